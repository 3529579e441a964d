''' <summary>
''' Drives dlgDBSetting through its text boxes and buttons as a user would, and checks what it
''' writes and the captions of the modal windows it raises. ShowDialogWith opens the dialog and
''' starts recording modal captions into lstMessages. Because of that, a test that logs in
''' afterwards reads the newest caption from the same list.
''' </summary>
Public Class DBSettingTests
    Inherits FormTestBase

    Private ReadOnly lstMessages As New List(Of String)

    ''' <summary>Types into dlgDBSetting's boxes as a user would, leaving each one for the next.</summary>
    Private Function ShowDialogWith(ByVal ParamArray strValues() As String) As dlgDBSetting
        Dim dlg As New dlgDBSetting
        dlg.Show()
        CloseModals(Sub(frmModal) lstMessages.Add(frmModal.Text))
        Dim txtBoxes() As TextBox = {dlg.txtIP1, dlg.txtIP2, dlg.txtIP3, dlg.txtIP4, dlg.txtPort}
        For i As Integer = 0 To txtBoxes.Length - 1
            txtBoxes(i).Focus()
            txtBoxes(i).Text = strValues(i)
            ' Pumping after each value lets the dialog handle the focus change before the next box
            ' is filled.
            Application.DoEvents()
        Next
        ' Moving focus to OK makes the port box lose focus as well, so its handling is done before
        ' the dialog is returned.
        dlg.OK_Button.Focus()
        Application.DoEvents()
        Return dlg
    End Function

    <Fact>
    Public Sub WrittenAddressLeadsTheLoginToThatIPAndPort()
        Dim strFile As String = Path.Combine(strFolder, "MasterEnglish.html")
        File.WriteAllText(strFile, "")
        Dim dlg As dlgDBSetting = ShowDialogWith("127", "0", "0", "1", SQL_PORT.ToString())
        dlg.OpenFileDialog1.FileName = strFile
        dlg.btnFile.PerformClick()
        dlg.OK_Button.PerformClick()

        Assert.Equal(ADDRESS_LINE, File.ReadAllText(strFile))
        Assert.Equal(DialogResult.OK, dlg.DialogResult)

        ' Served, the line leads the login to the stand-in, which answers that the user is unknown.
        CreateDatabase("", Nothing)
        PublishAddress(File.ReadAllText(strFile))
        LogIn("nobody", "pw")
        Assert.Equal("입력오류", lstMessages.Last())
    End Sub

    <Fact>
    Public Sub UnreachableDatabaseInManagerModeOpensTheDialog()
        DropDatabase()
        CloseModals(Sub(frmModal) lstMessages.Add(frmModal.GetType().Name))

        LogIn("김개발", "pw", True)

        ' Only type names are recorded, so this shows that the dialog is the single modal window
        ' raised, with no message box before it.
        Assert.Equal({"dlgDBSetting"}, lstMessages)
    End Sub

    <Fact>
    Public Sub NoFileChosenWritesNothing()
        Dim dlg As dlgDBSetting = ShowDialogWith("127", "0", "0", "1", "1433")
        dlg.OK_Button.PerformClick()

        Assert.Equal({"선택오류"}, lstMessages)
        Assert.Empty(Directory.GetFiles(strFolder))
    End Sub

    <Fact>
    Public Sub OutOfRangeOrNonNumericLeavesTheScrambledBoxEmptyAndWritesNothing()
        Dim strFile As String = Path.Combine(strFolder, "MasterEnglish.html")
        File.WriteAllText(strFile, ADDRESS_LINE)
        Dim dlg As dlgDBSetting = ShowDialogWith("10", "256", "1.5", "x", "65536")

        ' Only the in-range value 10 gets a scrambled counterpart; 256, 1.5, x and 65536 leave
        ' theirs empty.
        Assert.Equal({"1090", "", "", "", ""}, {dlg.txtEncrypt1.Text, dlg.txtEncrypt2.Text, dlg.txtEncrypt3.Text, dlg.txtEncrypt4.Text, dlg.txtEncryptPort.Text})
        dlg.OpenFileDialog1.FileName = strFile
        dlg.btnFile.PerformClick()
        dlg.OK_Button.PerformClick()
        Assert.Equal("입력오류", lstMessages.Last())
        ' The file already held ADDRESS_LINE, so equality shows the refused OK left it as it was.
        Assert.Equal(ADDRESS_LINE, File.ReadAllText(strFile))
    End Sub
End Class
