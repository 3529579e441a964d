''' <summary>
''' Tests the log-in form's start-up and keyboard handling: one test writes a configuration with the
''' inherited WriteConfig and checks what the form shows; one drives Enter and Cancel on the form;
''' one checks the logo chosen for a saved program named DalviTor.
''' </summary>
Public Class StartTests
    Inherits FormTestBase

    <Fact>
    Public Sub StartShowsTheSavedLogin()
        WriteConfig("Master English", "1.5", "127.0.0.1:8000", "1918.1862.1000.1090", "109677", "홍길동", "True", "secret")

        Dim frmLogin As frmLogIn_bak = ShowLogin()

        ' The title joins the saved program name and version with two spaces.
        Assert.Equal("Master English  Ver 1.5", frmLogin.Text)
        Assert.Equal("Master English", frmLogin.txtProgram.Text)
        Assert.Equal("127.0.0.1:8000", frmLogin.txtHTTPServer.Text)
        Assert.Equal("홍길동", frmLogin.txtUserName.Text)
        Assert.True(frmLogin.chkSave.Checked)
        Assert.Equal("secret", frmLogin.txtPassword.Text)
    End Sub

    <Fact>
    Public Sub EnterMovesToThePasswordThenToOKAndCancelCloses()
        Dim frmLogin As frmLogIn_bak = ShowLogin()
        ' OnKeyPress is protected, so reflection invokes it to raise KeyPress with Enter
        ' (character 13) as if typed.
        Dim fnPressEnter As Action(Of Control) =
            Sub(ctl) GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyPressEventArgs(ChrW(13))})

        For Each txtBox As TextBox In {frmLogin.txtUserName, frmLogin.txtProgram, frmLogin.txtHTTPServer}
            ' Focus is parked on Cancel first, so each assertion shows that Enter moved it.
            frmLogin.btnCancel.Focus()
            fnPressEnter(txtBox)
            Assert.Same(frmLogin.txtPassword, frmLogin.ActiveControl)
        Next
        fnPressEnter(frmLogin.txtPassword)
        Assert.Same(frmLogin.btnOK, frmLogin.ActiveControl)

        frmLogin.btnCancel.PerformClick()
        Assert.True(frmLogin.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedProgramsLogo()
        WriteConfig("DalviTor", "1.0", "127.0.0.1:8000", "", "", "홍길동", "False")

        Dim frmLogin As frmLogIn_bak = ShowLogin()

        ' Assert.Same requires the very Image instance held by frmResource's pcbDalviTor, not an
        ' equal copy.
        Assert.Same(Global.MasterEnglishLogin.My.MyProject.Forms.frmResource.pcbDalviTor.Image, frmLogin.pcbLogo.Image)
    End Sub
End Class
