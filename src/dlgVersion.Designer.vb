<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgVersion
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
        Me.dgvVersion = New System.Windows.Forms.DataGridView
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colProgram = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFile = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colDownload = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUpload = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colConfer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.dgvVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvVersion
        '
        Me.dgvVersion.AllowUserToAddRows = False
        Me.dgvVersion.AllowUserToDeleteRows = False
        Me.dgvVersion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvVersion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colProgram, Me.colVersion, Me.colFile, Me.colDownload, Me.colUpload, Me.colConfer})
        Me.dgvVersion.Location = New System.Drawing.Point(12, 12)
        Me.dgvVersion.Name = "dgvVersion"
        Me.dgvVersion.ReadOnly = True
        Me.dgvVersion.Size = New System.Drawing.Size(560, 260)
        Me.dgvVersion.TabIndex = 0
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        '
        'colProgram
        '
        Me.colProgram.HeaderText = "프로그램명"
        Me.colProgram.Name = "colProgram"
        '
        'colVersion
        '
        Me.colVersion.HeaderText = "버젼"
        Me.colVersion.Name = "colVersion"
        '
        'colFile
        '
        Me.colFile.HeaderText = "파일경로"
        Me.colFile.Name = "colFile"
        '
        'colDownload
        '
        Me.colDownload.HeaderText = "다운로드가능"
        Me.colDownload.Name = "colDownload"
        '
        'colUpload
        '
        Me.colUpload.HeaderText = "업로드일자"
        Me.colUpload.Name = "colUpload"
        '
        'colConfer
        '
        Me.colConfer.HeaderText = "비고"
        Me.colConfer.Name = "colConfer"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(503, 280)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(69, 24)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "닫기"
        '
        'dlgVersion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(584, 316)
        Me.Controls.Add(Me.dgvVersion)
        Me.Controls.Add(Me.Cancel_Button)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgVersion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "버젼 관리"
        CType(Me.dgvVersion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvVersion As System.Windows.Forms.DataGridView
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProgram As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDownload As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUpload As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colConfer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
