<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogo
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.pcbRalraTix = New System.Windows.Forms.PictureBox
        Me.pcbDravaFen = New System.Windows.Forms.PictureBox
        Me.pcbRalreNexFashion = New System.Windows.Forms.PictureBox
        Me.pcbDalviTor = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.pcbRalraTix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbDravaFen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbRalreNexFashion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbDalviTor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pcbRalraTix, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pcbDravaFen, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pcbRalreNexFashion, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pcbDalviTor, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox6, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox7, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox8, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(292, 273)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'pcbRalraTix
        '
        Me.pcbRalraTix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbRalraTix.Location = New System.Drawing.Point(3, 3)
        Me.pcbRalraTix.Name = "pcbRalraTix"
        Me.pcbRalraTix.Size = New System.Drawing.Size(67, 62)
        Me.pcbRalraTix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbRalraTix.TabIndex = 0
        Me.pcbRalraTix.TabStop = False
        '
        'pcbDravaFen
        '
        Me.pcbDravaFen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbDravaFen.Location = New System.Drawing.Point(76, 3)
        Me.pcbDravaFen.Name = "pcbDravaFen"
        Me.pcbDravaFen.Size = New System.Drawing.Size(67, 62)
        Me.pcbDravaFen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbDravaFen.TabIndex = 0
        Me.pcbDravaFen.TabStop = False
        '
        'pcbRalreNexFashion
        '
        Me.pcbRalreNexFashion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbRalreNexFashion.Location = New System.Drawing.Point(149, 3)
        Me.pcbRalreNexFashion.Name = "pcbRalreNexFashion"
        Me.pcbRalreNexFashion.Size = New System.Drawing.Size(67, 62)
        Me.pcbRalreNexFashion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbRalreNexFashion.TabIndex = 0
        Me.pcbRalreNexFashion.TabStop = False
        '
        'pcbDalviTor
        '
        Me.pcbDalviTor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbDalviTor.Location = New System.Drawing.Point(222, 3)
        Me.pcbDalviTor.Name = "pcbDalviTor"
        Me.pcbDalviTor.Size = New System.Drawing.Size(67, 62)
        Me.pcbDalviTor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbDalviTor.TabIndex = 0
        Me.pcbDalviTor.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(3, 71)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(67, 50)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(76, 71)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(67, 50)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 0
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(149, 71)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(67, 50)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(222, 71)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(67, 50)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 0
        Me.PictureBox8.TabStop = False
        '
        'frmLogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmLogo"
        Me.Text = "frmLogo"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.pcbRalraTix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbDravaFen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbRalreNexFashion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbDalviTor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pcbRalraTix As System.Windows.Forms.PictureBox
    Friend WithEvents pcbDravaFen As System.Windows.Forms.PictureBox
    Friend WithEvents pcbRalreNexFashion As System.Windows.Forms.PictureBox
    Friend WithEvents pcbDalviTor As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
End Class
