<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test in a fresh current folder (where the login keeps config.txt and the
''' downloads) and pumps the Windows Forms message queue for the forms under test.
''' </summary>
Public MustInherit Class FormTestBase
    Implements IDisposable

    Protected ReadOnly strFolder As String = Path.Combine(Path.GetTempPath(), "melogin-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly strOldFolder As String = Environment.CurrentDirectory
    Private ReadOnly tmrModals As New Timer With {.Interval = 100}

    Protected Sub New()
        Directory.CreateDirectory(strFolder)
        Environment.CurrentDirectory = strFolder
    End Sub

    Protected Sub WriteConfig(ParamArray strLines() As String)
        File.WriteAllLines(Path.Combine(strFolder, "config.txt"), strLines)
    End Sub

    ''' <summary>Pumps messages until the condition holds; False when the time runs out first.</summary>
    Protected Shared Function PumpUntil(ByVal fnDone As Func(Of Boolean), Optional ByVal intSeconds As Integer = 20) As Boolean
        Dim datEnd As Date = Date.Now.AddSeconds(intSeconds)
        While Not fnDone()
            If Date.Now > datEnd Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>
    ''' From now on, each modal window that the code under test opens is handed to seen, then
    ''' answered with its accept button, or closed when it has none.
    ''' </summary>
    Protected Sub CloseModals(ByVal seen As Action(Of Form))
        AddHandler tmrModals.Tick,
            Sub()
                For Each frmModal As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                    seen(frmModal)
                    If frmModal.AcceptButton IsNot Nothing Then frmModal.AcceptButton.PerformClick() Else frmModal.Close()
                Next
            End Sub
        tmrModals.Start()
    End Sub

    Protected Shared Function ShowLogin() As frmLogIn_bak
        Dim frmLogin As New frmLogIn_bak
        frmLogin.Show()
        PumpUntil(Function() frmLogin.Text.Contains(" Ver "))
        Return frmLogin
    End Function

    Protected Function LogIn(ByVal strUserName As String, ByVal strPassword As String, Optional ByVal bManagerMode As Boolean = False) As frmLogIn_bak
        Dim frmLogin As frmLogIn_bak = ShowLogin()
        frmLogin.txtProgram.Text = "Master English"
        frmLogin.txtHTTPServer.Text = strWebServer
        frmLogin.txtUserName.Text = strUserName
        frmLogin.txtPassword.Text = strPassword
        frmLogin.chkManagerMode.Checked = bManagerMode
        frmLogin.btnOK.PerformClick()
        Return frmLogin
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrModals.Dispose()
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
            frmOpen.Close()
        Next
        Environment.CurrentDirectory = strOldFolder
        Try
            Directory.Delete(strFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
