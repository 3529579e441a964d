<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResource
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResource))
        Me.tlpResource = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.wmpReceive = New AxWMPLib.AxWindowsMediaPlayer
        Me.Label2 = New System.Windows.Forms.Label
        Me.tlpPictureBox = New System.Windows.Forms.TableLayoutPanel
        Me.pcbRalreNexFashion = New System.Windows.Forms.PictureBox
        Me.pcbDalviTor = New System.Windows.Forms.PictureBox
        Me.pcbJaltara = New System.Windows.Forms.PictureBox
        Me.tlpResource.SuspendLayout()
        CType(Me.wmpReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPictureBox.SuspendLayout()
        CType(Me.pcbRalreNexFashion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbDalviTor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbJaltara, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpResource
        '
        Me.tlpResource.ColumnCount = 2
        Me.tlpResource.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.36986!))
        Me.tlpResource.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.63014!))
        Me.tlpResource.Controls.Add(Me.Label1, 0, 0)
        Me.tlpResource.Controls.Add(Me.wmpReceive, 0, 2)
        Me.tlpResource.Controls.Add(Me.Label2, 0, 1)
        Me.tlpResource.Controls.Add(Me.tlpPictureBox, 1, 2)
        Me.tlpResource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpResource.Location = New System.Drawing.Point(0, 0)
        Me.tlpResource.Name = "tlpResource"
        Me.tlpResource.RowCount = 3
        Me.tlpResource.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.76191!))
        Me.tlpResource.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.23809!))
        Me.tlpResource.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.tlpResource.Size = New System.Drawing.Size(292, 273)
        Me.tlpResource.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "윈도우 미디어 플레이어"
        '
        'wmpReceive
        '
        Me.wmpReceive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wmpReceive.Enabled = True
        Me.wmpReceive.Location = New System.Drawing.Point(3, 45)
        Me.wmpReceive.Name = "wmpReceive"
        Me.wmpReceive.OcxState = CType(resources.GetObject("wmpReceive.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wmpReceive.Size = New System.Drawing.Size(143, 225)
        Me.wmpReceive.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "WMPLib"
        '
        'tlpPictureBox
        '
        Me.tlpPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpPictureBox.ColumnCount = 1
        Me.tlpPictureBox.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPictureBox.Controls.Add(Me.pcbRalreNexFashion, 0, 0)
        Me.tlpPictureBox.Controls.Add(Me.pcbDalviTor, 0, 1)
        Me.tlpPictureBox.Controls.Add(Me.pcbJaltara, 0, 2)
        Me.tlpPictureBox.Location = New System.Drawing.Point(152, 45)
        Me.tlpPictureBox.Name = "tlpPictureBox"
        Me.tlpPictureBox.RowCount = 4
        Me.tlpPictureBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPictureBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPictureBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPictureBox.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPictureBox.Size = New System.Drawing.Size(137, 225)
        Me.tlpPictureBox.TabIndex = 3
        '
        'pcbRalreNexFashion
        '
        Me.pcbRalreNexFashion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbRalreNexFashion.Image = CType(resources.GetObject("pcbRalreNexFashion.Image"), System.Drawing.Image)
        Me.pcbRalreNexFashion.Location = New System.Drawing.Point(3, 3)
        Me.pcbRalreNexFashion.Name = "pcbRalreNexFashion"
        Me.pcbRalreNexFashion.Size = New System.Drawing.Size(131, 50)
        Me.pcbRalreNexFashion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbRalreNexFashion.TabIndex = 2
        Me.pcbRalreNexFashion.TabStop = False
        '
        'pcbDalviTor
        '
        Me.pcbDalviTor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbDalviTor.Image = CType(resources.GetObject("pcbDalviTor.Image"), System.Drawing.Image)
        Me.pcbDalviTor.Location = New System.Drawing.Point(3, 59)
        Me.pcbDalviTor.Name = "pcbDalviTor"
        Me.pcbDalviTor.Size = New System.Drawing.Size(131, 50)
        Me.pcbDalviTor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbDalviTor.TabIndex = 2
        Me.pcbDalviTor.TabStop = False
        '
        'pcbJaltara
        '
        Me.pcbJaltara.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbJaltara.Image = CType(resources.GetObject("pcbJaltara.Image"), System.Drawing.Image)
        Me.pcbJaltara.Location = New System.Drawing.Point(3, 115)
        Me.pcbJaltara.Name = "pcbJaltara"
        Me.pcbJaltara.Size = New System.Drawing.Size(131, 50)
        Me.pcbJaltara.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbJaltara.TabIndex = 2
        Me.pcbJaltara.TabStop = False
        '
        'frmResource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.tlpResource)
        Me.Name = "frmResource"
        Me.Text = "frmResource"
        Me.tlpResource.ResumeLayout(False)
        Me.tlpResource.PerformLayout()
        CType(Me.wmpReceive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPictureBox.ResumeLayout(False)
        CType(Me.pcbRalreNexFashion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbDalviTor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbJaltara, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpResource As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents wmpReceive As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tlpPictureBox As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pcbRalreNexFashion As System.Windows.Forms.PictureBox
    Friend WithEvents pcbDalviTor As System.Windows.Forms.PictureBox
    Friend WithEvents pcbJaltara As System.Windows.Forms.PictureBox
End Class
