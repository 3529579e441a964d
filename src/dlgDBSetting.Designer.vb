<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDBSetting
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
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btnFile = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtIP1 = New System.Windows.Forms.TextBox
        Me.txtIP2 = New System.Windows.Forms.TextBox
        Me.txtIP3 = New System.Windows.Forms.TextBox
        Me.txtIP4 = New System.Windows.Forms.TextBox
        Me.txtEncrypt1 = New System.Windows.Forms.TextBox
        Me.txtEncrypt2 = New System.Windows.Forms.TextBox
        Me.txtEncrypt3 = New System.Windows.Forms.TextBox
        Me.txtEncrypt4 = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.txtEncryptPort = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(398, 77)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(69, 24)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "적용"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(398, 107)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(69, 24)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "닫기"
        '
        'btnFile
        '
        Me.btnFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnFile.Location = New System.Drawing.Point(398, 47)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(69, 24)
        Me.btnFile.TabIndex = 1
        Me.btnFile.TabStop = False
        Me.btnFile.Text = "찾기..."
        Me.btnFile.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "파일선택:"
        '
        'txtFile
        '
        Me.txtFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtFile, 9)
        Me.txtFile.Location = New System.Drawing.Point(78, 48)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(314, 21)
        Me.txtFile.TabIndex = 3
        Me.txtFile.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "새IP입력:"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 13
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Cancel_Button, 11, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.OK_Button, 11, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFile, 11, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtFile, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtIP1, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtIP2, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtIP3, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtIP4, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEncrypt1, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEncrypt2, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEncrypt3, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEncrypt4, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 9, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPort, 10, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtEncryptPort, 10, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(481, 149)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label3, 10)
        Me.Label3.Location = New System.Drawing.Point(78, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(371, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "DB IP가 설정된 파일을 선택한 후 새IP를 입력하고 적용을 누릅니다."
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(130, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(9, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "."
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(197, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(9, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "."
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(264, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(9, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "."
        '
        'txtIP1
        '
        Me.txtIP1.Location = New System.Drawing.Point(78, 77)
        Me.txtIP1.Name = "txtIP1"
        Me.txtIP1.Size = New System.Drawing.Size(46, 21)
        Me.txtIP1.TabIndex = 5
        '
        'txtIP2
        '
        Me.txtIP2.Location = New System.Drawing.Point(145, 77)
        Me.txtIP2.Name = "txtIP2"
        Me.txtIP2.Size = New System.Drawing.Size(46, 21)
        Me.txtIP2.TabIndex = 5
        '
        'txtIP3
        '
        Me.txtIP3.Location = New System.Drawing.Point(212, 77)
        Me.txtIP3.Name = "txtIP3"
        Me.txtIP3.Size = New System.Drawing.Size(46, 21)
        Me.txtIP3.TabIndex = 5
        '
        'txtIP4
        '
        Me.txtIP4.Location = New System.Drawing.Point(279, 77)
        Me.txtIP4.Name = "txtIP4"
        Me.txtIP4.Size = New System.Drawing.Size(46, 21)
        Me.txtIP4.TabIndex = 5
        '
        'txtEncrypt1
        '
        Me.txtEncrypt1.Enabled = False
        Me.txtEncrypt1.Location = New System.Drawing.Point(78, 107)
        Me.txtEncrypt1.Name = "txtEncrypt1"
        Me.txtEncrypt1.Size = New System.Drawing.Size(46, 21)
        Me.txtEncrypt1.TabIndex = 5
        '
        'txtEncrypt2
        '
        Me.txtEncrypt2.Enabled = False
        Me.txtEncrypt2.Location = New System.Drawing.Point(145, 107)
        Me.txtEncrypt2.Name = "txtEncrypt2"
        Me.txtEncrypt2.Size = New System.Drawing.Size(46, 21)
        Me.txtEncrypt2.TabIndex = 5
        '
        'txtEncrypt3
        '
        Me.txtEncrypt3.Enabled = False
        Me.txtEncrypt3.Location = New System.Drawing.Point(212, 107)
        Me.txtEncrypt3.Name = "txtEncrypt3"
        Me.txtEncrypt3.Size = New System.Drawing.Size(46, 21)
        Me.txtEncrypt3.TabIndex = 5
        '
        'txtEncrypt4
        '
        Me.txtEncrypt4.Enabled = False
        Me.txtEncrypt4.Location = New System.Drawing.Point(279, 107)
        Me.txtEncrypt4.Name = "txtEncrypt4"
        Me.txtEncrypt4.Size = New System.Drawing.Size(46, 21)
        Me.txtEncrypt4.TabIndex = 5
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(331, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(9, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = ","
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(346, 77)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(46, 21)
        Me.txtPort.TabIndex = 5
        '
        'txtEncryptPort
        '
        Me.txtEncryptPort.Enabled = False
        Me.txtEncryptPort.Location = New System.Drawing.Point(346, 107)
        Me.txtEncryptPort.Name = "txtEncryptPort"
        Me.txtEncryptPort.Size = New System.Drawing.Size(46, 21)
        Me.txtEncryptPort.TabIndex = 5
        '
        'dlgDBSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(481, 149)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDBSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "서버 IP 설정"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnFile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEncrypt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEncrypt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEncrypt3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEncrypt4 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtEncryptPort As System.Windows.Forms.TextBox

End Class
