Imports System.IO
Imports System.Data.SqlClient
Imports System.Net

Public Class frmLogIn_bak
    ''' <summary>
    ''' strProgram is filled from txtProgram when OK is clicked and gives the database, account and
    ''' build names. sglVersion starts from config.txt, is replaced by the user's 최종버젼 at login, and
    ''' is written back by saveLogin.
    ''' </summary>
    Public strProgram As String = "", sglVersion As Single = 0

    ''' <summary>
    ''' strSecIP and strSecPort hold the raw values read from config.txt or the HTTP server. strIP
    ''' and strPort are the digit-converted forms that setIP builds for the connection string.
    ''' </summary>
    Private strIP As String = "", strPort As String = "", strSecIP As String = "", strSecPort As String = ""
    ''' <summary>
    ''' Holds one row of the 버젼관리 table, built either from an open reader or from separate values,
    ''' and handed to dlgVersion.
    ''' </summary>
    Public Class clsVersion
        Public intID As Integer
        Public sglVersion As Single
        Public strProgram As String
        Public strFile As String
        Public strConfer As String
        Public bDownload As Boolean
        Public datUpload As Date
        Public aRow As DataGridViewRow

        ''' <summary>
        ''' ID and 버젼 are assigned directly, so the reader must have both columns with non-null
        ''' values. Each other column is copied only when it is not DBNull; otherwise the field
        ''' keeps its default.
        ''' </summary>
        Public Sub New(ByVal dtr As SqlDataReader)
            intID = dtr.Item("ID")
            sglVersion = dtr.Item("버젼")

            If Not IsDBNull(dtr.Item("프로그램명")) Then strProgram = dtr.Item("프로그램명")
            If Not IsDBNull(dtr.Item("파일경로")) Then strFile = dtr.Item("파일경로")
            If Not IsDBNull(dtr.Item("비고")) Then strConfer = dtr.Item("비고")
            If Not IsDBNull(dtr.Item("다운로드가능")) Then bDownload = dtr.Item("다운로드가능")
            If Not IsDBNull(dtr.Item("업로드일자")) Then datUpload = dtr.Item("업로드일자")
        End Sub
        Public Sub New(ByVal pintID As Integer, ByVal pstrProgram As String,
                       ByVal psglVersion As Single, ByVal pstrFile As String,
                       ByVal pbDownload As Boolean, ByVal pdatUpload As Date,
                       ByVal pstrConfer As String)
            intID = pintID
            sglVersion = psglVersion
            strProgram = pstrProgram
            strFile = pstrFile
            strConfer = pstrConfer
            bDownload = pbDownload
            datUpload = pdatUpload
        End Sub
    End Class

    ''' <summary>
    ''' Overwrites config.txt in the current directory with one value per line, in the order
    ''' frmLogIn_Shown reads them back. The password line is written only when chkSave is checked,
    ''' so the file has seven or eight lines.
    ''' </summary>
    Private Sub saveLogin()
        Dim sw As New StreamWriter(System.Environment.CurrentDirectory & "\config.txt", False)
        sw.WriteLine(txtProgram.Text)
        sw.WriteLine(sglVersion.ToString())
        sw.WriteLine(txtHTTPServer.Text)
        sw.WriteLine(strSecIP)
        sw.WriteLine(strSecPort)
        sw.WriteLine(txtUserName.Text)
        sw.WriteLine(chkSave.Checked.ToString())
        If chkSave.Checked Then sw.WriteLine(txtPassword.Text)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Builds strIP group by group. Each dot-separated group loses its first character and keeps at
    ''' most the next three. It is then parsed to drop leading zeros, and every digit d becomes
    ''' 10-d, with 0 staying 0. For example "x123" gives "123" and then "987", and "x012" gives "12"
    ''' and then "98".
    ''' </summary>
    Private Sub setIP(ByVal strOriginalIP As String, ByVal strTempPort As String)
        Dim strNums() As String = strOriginalIP.Split(".")
        Dim strOriginal As String, strConvert As String, i As Integer
        strIP = ""
        For Each strOriginal In strNums
            If strIP.Length > 0 Then
                strIP &= "."
            End If
            ' A group of one character or less, or one that does not parse, stops the loop. strIP
            ' then keeps only the groups converted so far, including a dot already appended for
            ' the stopped group.
            If strOriginal.Length > 3 Then
                strOriginal = strOriginal.Substring(1, 3)
            ElseIf strOriginal.Length > 1 Then
                strOriginal = strOriginal.Substring(1, strOriginal.Length - 1)
            Else : Exit For
            End If
            Try
                strOriginal = Integer.Parse(strOriginal).ToString()
            Catch ex As Exception
                Exit For
            End Try
            For i = 0 To strOriginal.Length - 1
                strConvert = strOriginal.Substring(i, 1)
                strConvert = (10 - Integer.Parse(strConvert)).ToString()
                ' 10-0 gives "10", which is mapped back to a single 0 so that each input digit
                ' yields exactly one output digit.
                If strConvert = "10" Then strConvert = "0"
                strIP &= strConvert
            Next i
        Next strOriginal
        Dim strTempConvert As String
        strPort = ""
        ' The port follows the same rule: the first character is skipped and the next five are
        ' parsed. Any failure, including a string shorter than six characters, falls back to a
        ' fixed digit string that then goes through the same conversion.
        Try
            strTempPort = Integer.Parse(strTempPort.Substring(1, 5)).ToString()
        Catch ex As Exception
            strTempPort = "9677"
        End Try
        For i = 0 To strTempPort.Length - 1
            strTempConvert = strTempPort.Substring(i, 1)
            strTempConvert = (10 - Integer.Parse(strTempConvert)).ToString()
            If strTempConvert = "10" Then strTempConvert = "0"
            strPort &= strTempConvert
        Next i
    End Sub

    ''' <summary>
    ''' Fetches DBSetting/&lt;program&gt;.html from the server typed in txtHTTPServer, with spaces
    ''' removed from both parts, and splits its text on commas into address and port. A failed
    ''' request leaves strIP, strPort and the raw values unchanged.
    ''' </summary>
    Private Sub setIPfromHTTP()
        Dim httpReq As HttpWebRequest = WebRequest.Create("http://" & txtHTTPServer.Text.Replace(" ", "") & "/DBSetting/" & strProgram.Replace(" ", "") & ".html")
        Dim strIPandPort() As String
        Dim data As Byte()
        ReDim data(1023)
        Try
            Using httpResp As WebResponse = httpReq.GetResponse
                ' Only one Read of at most 1024 bytes is made. Bytes not filled stay zero and are
                ' decoded as null characters after the last field.
                httpResp.GetResponseStream.Read(data, 0, 1024)
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

        Dim strIPinfo As String = System.Text.Encoding.Default.GetString(data)
        strIPandPort = strIPinfo.Split(",")
        strSecIP = strIPandPort(0)
        strSecPort = strIPandPort(1)

        ' The converted values replace those derived from config.txt in frmLogIn_Shown. saveLogin
        ' later stores the raw strSecIP and strSecPort.
        Call setIP(strSecIP, strSecPort)
    End Sub

    ''' <summary>
    ''' Deletes each file in the current directory whose name contains strProgram, except
    ''' strFileName. GetFiles returns full paths, so strFileName must be a full path built from the
    ''' same directory string for the exception to match. An empty strProgram deletes nothing.
    ''' </summary>
    Private Sub deleteAlready(ByVal strProgram As String, ByVal strFileName As String)
        For Each strTemp As String In My.Computer.FileSystem.GetFiles(System.Environment.CurrentDirectory)
            If strProgram.Length > 0 And Path.GetFileName(strTemp).IndexOf(strProgram) >= 0 And strTemp.Equals(strFileName) = False Then
                My.Computer.FileSystem.DeleteFile(strTemp)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks up a PictureBox named "pcb" plus the program text inside frmResource.tlpPictureBox.
    ''' When there is none, the cast or the Image access throws and the logo is left as it is.
    ''' </summary>
    Private Sub frmLogIn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strPictureName As String = "pcb" & txtProgram.Text
            pcbLogo.Image = CType(frmResource.tlpPictureBox.Controls.Item(strPictureName), PictureBox).Image
        Catch ex As Exception 'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Restores the last session from config.txt, then derives strIP and strPort, sets the caption,
    ''' and reruns the logo lookup now that txtProgram holds the stored program name.
    ''' </summary>
    Private Sub frmLogIn_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Dim fInfo As New FileInfo(System.Environment.CurrentDirectory & "\config.txt")
            If fInfo.Exists Then
                Dim sr As New System.IO.StreamReader(fInfo.FullName)
                ' Lines are read in saveLogin's order. If the file is shorter, ReadLine returns
                ' Nothing, the Trim call throws, and the outer Catch skips every remaining line.
                Dim strHTTPServer As String, strProgramName As String = sr.ReadLine()
                If "".Equals(strProgramName.Trim) Then
                    txtProgram.Text = "ThePlace"
                Else
                    txtProgram.Text = strProgramName
                End If

                Try
                    sglVersion = Single.Parse(sr.ReadLine())
                Catch ex As Exception
                    sglVersion = 0
                End Try

                strHTTPServer = sr.ReadLine()
                If "".Equals(strHTTPServer.Trim) Then
                    txtHTTPServer.Text = "www.ixromex.example"
                Else
                    txtHTTPServer.Text = strHTTPServer
                End If

                strSecIP = sr.ReadLine()
                strSecPort = sr.ReadLine()
                ' Commas are stripped from the stored port before setIP reads it.
                strSecPort = strSecPort.Replace(",", "")

                txtUserName.Text = sr.ReadLine()
                Try
                    ' A missing or unparsable flag leaves chkSave as it was, and the password line
                    ' is read only when the box ends up checked.
                    chkSave.Checked = Boolean.Parse(sr.ReadLine())
                Catch ex As Exception

                End Try
                If chkSave.Checked Then txtPassword.Text = sr.ReadLine()
                sr.Close()
            End If
        Catch
        End Try

        ' Also runs when config.txt is missing. In that case both values are empty: the address
        ' loop stops at once and the port falls back to the fixed digits.
        Call setIP(strSecIP, strSecPort)

        Me.Text = txtProgram.Text & "  " & "Ver " & sglVersion.ToString()
        Call frmLogIn_Load(sender, e)


        txtPassword.Focus()
    End Sub

    ''' <summary>
    ''' Logs in against the program's database. Developers in manager mode then get the version
    ''' dialog. Everyone else downloads companion files and the build, records their version and
    ''' login time, saves the settings, and starts the build with the login details as arguments.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        strProgram = txtProgram.Text

        ' User names containing either Korean spelling or "test" in any case skip the HTTP lookup
        ' and use a fixed local SQL Express instance.
        If txtUserName.Text.IndexOf("테스트") >= 0 Or txtUserName.Text.IndexOf("태스트") >= 0 Or txtUserName.Text.ToLower.IndexOf("test") >= 0 Then
            strIP = "lanladex-PC\SQLEXPRESS"
            strPort = "1433"
        Else
            Call setIPfromHTTP()
        End If
        btnOK.Enabled = False

        Dim dba As SqlCommand, dbc As SqlConnection, dtr As SqlDataReader, strTempConn As String
        If txtUserName.Text.IndexOf("테스트") >= 0 Or txtUserName.Text.IndexOf("태스트") >= 0 Or txtUserName.Text.ToLower.IndexOf("test") >= 0 Then
            ' The connection string is made by replacing the current gstrIP, gstrUser,
            ' gstrPassword and gstrDatabase values inside gstrConn, so those globals must still
            ' match text in gstrConn. Test users get the instance without a port and names built
            ' from the program with spaces removed. Other users also have "Test" removed, except
            ' "Master English", which uses a fixed password.
            strTempConn = gstrConn.Replace(gstrIP, strIP).Replace(gstrUser, strProgram.Replace(" ", "") & "User").Replace(gstrPassword, strProgram.Replace(" ", "") & "<DB_PASSWORD_SUFFIX>").Replace(gstrDatabase, strProgram.Replace(" ", ""))
        Else
            If strProgram.Equals("Master English") Then
                strTempConn = gstrConn.Replace(gstrIP, strIP & "," & strPort).Replace(gstrUser, strProgram.Replace(" ", "") & "User").Replace(gstrPassword, "<DB_PASSWORD>").Replace(gstrDatabase, strProgram.Replace(" ", ""))
            Else
                strTempConn = gstrConn.Replace(gstrIP, strIP & "," & strPort).Replace(gstrUser, strProgram.Replace(" ", "").Replace("Test", "") & "User").Replace(gstrPassword, strProgram.Replace(" ", "").Replace("Test", "") & "<DB_PASSWORD_SUFFIX>").Replace(gstrDatabase, strProgram.Replace(" ", "").Replace("Test", ""))
            End If
        End If

        dbc = New SqlConnection(strTempConn)
        dba = dbc.CreateCommand

        Dim intID As Integer = -1, i As Integer, strSQL As String = "", strName As String = "", strPassword As String = "", strAuthority As String = "", strChatName As String = "User"

        ' IndexOf > 0 needs "개발" after the first character of the user name. In this mode a failed
        ' open shows dlgDBSetting instead of an error message.
        If chkManagerMode.Checked And txtUserName.Text.IndexOf("개발") > 0 Then
            Try
                dbc.Open()
                gstrConn = strTempConn
            Catch ex As Exception
                btnOK.Enabled = True
                dlgDBSetting.TopMost = True
                dlgDBSetting.ShowDialog()
                Exit Sub
            End Try
        Else
            Try
                dbc.Open()
            Catch ex As Exception
                MsgBox("DB서버에 접속할 수 없습니다.", MsgBoxStyle.Critical, "DB서버오류")
                btnOK.Enabled = True
                Exit Sub
            End Try
            ' gstrConn is replaced only after a successful open, so a failed attempt keeps the
            ' previous template for the next try.
            gstrConn = strTempConn
        End If

        strSQL = "Select * "
        strSQL &= "From 사용자정보 "
        strSQL &= "Where 성명=@UserName and 비밀번호=@Password "
        dba.CommandText = strSQL
        dba.Parameters.Clear()
        dba.Parameters.AddWithValue("@UserName", txtUserName.Text)
        dba.Parameters.AddWithValue("@Password", txtPassword.Text)

        dtr = dba.ExecuteReader()

        ' No matching row for the parameterised name and password shows a mismatch message, closes
        ' the connection and re-enables OK.
        If Not dtr.HasRows() Then
            MsgBox("비밀번호가 일치하지 않습니다.", MsgBoxStyle.Information, "입력오류")
            dtr.Close()
            dbc.Close()
            btnOK.Enabled = True
            Exit Sub
        End If

        dtr.Read()

        ' Only the first row is used. Columns are matched by name, and any that are absent keep
        ' their defaults, such as intID -1 or the version loaded from config.txt.
        For i = 0 To dtr.FieldCount - 1
            If "ID".Equals(dtr.GetName(i)) Then
                intID = dtr.Item(i)
            ElseIf "최종버젼".Equals(dtr.GetName(i)) Then
                sglVersion = dtr.Item(i)
            ElseIf "성명".Equals(dtr.GetName(i)) Then
                strName = dtr.Item(i)
            ElseIf "비밀번호".Equals(dtr.GetName(i)) Then
                strPassword = dtr.Item(i)
            ElseIf "권한".Equals(dtr.GetName(i)) Then
                strAuthority = dtr.Item(i)
            ElseIf "대화명".Equals(dtr.GetName(i)) Then
                strChatName = dtr.Item(i)
            End If
        Next
        dtr.Close()

        Me.Text = strProgram & "  " & "Ver " & sglVersion.ToString()
        ' Developers in manager mode get the full version list, newest first, in dlgVersion, and
        ' no build is downloaded or started. After the dialog closes, the placeholder globals are
        ' set from strIP, strPort and the program name, in the form used for non-test connections.
        If strAuthority = "개발자" And chkManagerMode.Checked Then
            strSQL = "Select ID, 프로그램명, 버젼, 파일경로, 다운로드가능, 업로드일자, 비고 "
            strSQL &= "From 버젼관리 "
            strSQL &= "Order by 버젼 desc, 프로그램명 "
            dba.CommandText = strSQL

            dtr = dba.ExecuteReader()
            dlgVersion.clear()
            While dtr.Read()
                dlgVersion.addVersion(New clsVersion(dtr))
            End While
            dtr.Close()
            dbc.Close()

            dlgVersion.listUp()
            dlgVersion.strUserName = strName
            dlgVersion.strAuthority = strAuthority
            dlgVersion.ShowDialog(Me)
            btnOK.Enabled = True

            gstrIP = strIP & "," & strPort
            gstrUser = strProgram.Replace(" ", "") & "User"
            gstrDatabase = strProgram.Replace(" ", "")
            If strProgram.Equals("Master English") Then
                gstrPassword = "<DB_PASSWORD>"
            Else
                gstrPassword = strProgram.Replace(" ", "") & "<DB_PASSWORD_SUFFIX>"
            End If
            saveLogin()
            Exit Sub
        End If

        ' Companion files: each downloadable row for another program, with a version above the
        ' user's last version, is saved in the current directory under its 프로그램명 value,
        ' overwriting any file of that name.
        strSQL = "Select ID, 프로그램명, 버젼, 파일경로, 소스, 다운로드가능, 업로드일자, 비고 "
        strSQL &= "From 버젼관리 "
        strSQL &= "Where 프로그램명<>@Program "
        strSQL &= " and 버젼 > " & sglVersion.ToString() & " "
        strSQL &= " and 다운로드가능=1 "
        dba.CommandText = strSQL
        dba.Parameters.Clear()
        dba.Parameters.AddWithValue("@Program", strProgram.Replace("Test", ""))

        dtr = dba.ExecuteReader()
        ' sglProgramVersion keeps the user's version for restoring after the loop. The query text
        ' is already built, so raising sglVersion inside the loop does not change which rows come
        ' back.
        Dim strPath As String, bytBinary() As Byte, fst As FileStream, sglProgramVersion As Single = sglVersion
        While dtr.Read()
            If Not IsDBNull(dtr.Item("버젼")) Then
                If dtr.Item("버젼") > sglVersion Then sglVersion = dtr.Item("버젼")
            End If

            strPath = System.Environment.CurrentDirectory + "\" + dtr.Item("프로그램명")
            bytBinary = dtr.Item("소스")

            fst = Nothing
            Try
                fst = New FileStream(strPath, FileMode.Create)
            Catch ex As Exception
                dtr.Close()
                dbc.Close()

                MsgBox("파일 처리에 실패했습니다. 다시 시도 해주세요.", MsgBoxStyle.Critical, "파일 오류")
                btnOK.Enabled = True
                Exit Sub
            End Try
            fst.Write(bytBinary, 0, bytBinary.Length)
            fst.Close()
            ' The bar is set to 50 after each companion file, and DoEvents lets the form repaint
            ' while OK stays disabled.
            pgbDownload.Value = 50
            Application.DoEvents()
        End While
        dtr.Close()
        ' sglVersion is the program's own version: the other programs' newer versions must not hide its update.
        sglVersion = sglProgramVersion


        ' Users other than developers and administrators get their own build file, named program
        ' plus user name plus authority: program "Shop", user "UserA" and authority "Staff" give
        ' "ShopUserAStaff.exe".
        If strAuthority <> "개발자" And strAuthority <> "관리자" Then
            strPath = System.Environment.CurrentDirectory & "\" & strProgram & strName & strAuthority & ".exe"
        Else
            strPath = System.Environment.CurrentDirectory & "\" & strProgram & ".exe"
        End If
        ' The build is saved and started without "Test" in its file name; the folder's name stays as it is.
        Dim strTarget As String = System.Environment.CurrentDirectory & strPath.Substring(System.Environment.CurrentDirectory.Length).Replace("Test", "")
        ' With chkLatestVersion checked, or for developers and administrators, the highest-ID row
        ' for this program is fetched whatever its version or download flag. Otherwise only the
        ' highest-ID downloadable row is taken, and only when newer than sglVersion. If the file
        ' at strPath, the name before "Test" is removed, does not exist, that row is fetched
        ' regardless of version.
        If chkLatestVersion.Checked Or strAuthority = "개발자" Or strAuthority = "관리자" Then
            ' 새로운 버전 확인하고 다운로드를 받아야 하는가?
            strSQL = "Select ID, 프로그램명, 버젼, 파일경로, 소스, 다운로드가능, 업로드일자, 비고 "
            strSQL &= "From 버젼관리 "
            strSQL &= "Where ID = (Select max(ID) From 버젼관리 Where 프로그램명=@Program Group by 프로그램명) "
        Else
            Dim fileProgram As New FileInfo(strPath)
            strSQL = "Select ID, 프로그램명, 버젼, 파일경로, 소스, 다운로드가능, 업로드일자, 비고 "
            strSQL &= "From 버젼관리 "
            strSQL &= "Where 프로그램명=@Program "
            If fileProgram.Exists Then strSQL &= " and 버젼 > " & sglVersion.ToString() & " "
            strSQL &= " and ID = (Select max(ID) From 버젼관리 Where 다운로드가능=1 and 프로그램명=@Program Group by 프로그램명) "
            strSQL &= " and 다운로드가능=1 "
        End If
        dba.CommandText = strSQL
        dba.Parameters.Clear()
        dba.Parameters.AddWithValue("@Program", strProgram.Replace("Test", ""))
        ' Allows 120 seconds for the query that returns the binary 소스 column.
        dba.CommandTimeout = 120

        Dim bytBinarySet() As Byte, fstSet As FileStream

        dtr = dba.ExecuteReader()
        If dtr.HasRows Then
            dtr.Read()

            If Not IsDBNull(dtr.Item("버젼")) Then
                If dtr.Item("버젼") > sglVersion Then sglVersion = dtr.Item("버젼")
            End If

            bytBinarySet = dtr.Item("소스")

            fstSet = Nothing
            Try
                ' Older files containing the program name are removed first, keeping strTarget. If
                ' that or creating the file fails, every other process whose name starts with
                ' "SolutionLoader" is killed and the create is retried once. A second failure
                ' shows an error and ends the login.
                Call deleteAlready(strProgram.Replace("Test", ""), strTarget)
                fstSet = New FileStream(strTarget, FileMode.Create)
            Catch ex As Exception
                Dim CurrentProc As Process = Process.GetCurrentProcess()
                Dim objProc As Process

                For Each objProc In Process.GetProcesses()
                    If objProc.ProcessName.StartsWith("SolutionLoader") AndAlso _
                                        objProc.Id <> CurrentProc.Id Then
                        objProc.Kill()
                    End If
                Next

                Try
                    fstSet = New FileStream(strTarget, FileMode.Create)
                Catch ex2 As Exception
                    dtr.Close()
                    dbc.Close()

                    MsgBox("파일 처리에 실패했습니다. 다시 시도 해주세요.", MsgBoxStyle.Critical, "파일 오류")
                    btnOK.Enabled = True
                    Exit Sub
                End Try
            End Try
            fstSet.Write(bytBinarySet, 0, bytBinarySet.Length)
            fstSet.Close()
            ' The bar reaches 100 only when a build was actually written.
            pgbDownload.Value = 100
            Application.DoEvents()
        End If
        dtr.Close()

        ' The user's row gets the highest version reached and the server time. Since sglVersion
        ' was restored after the companion loop, only the program's own download can raise it
        ' here. Zero affected rows only shows a message, and the login continues.
        strSQL = "Update 사용자정보 set 최종버젼=" & sglVersion.ToString() & ", 최근접속=getDate() Where ID=" & intID.ToString()
        dba.CommandText = strSQL
        If dba.ExecuteNonQuery() = 0 Then
            MsgBox("사용자 접속시간 갱신에 실패했습니다.", MsgBoxStyle.Information, "DB서버오류")
        End If
        dbc.Close()

        Call saveLogin()

        Dim proc As New Process
        proc.StartInfo.FileName = strTarget
        ' Arguments are colon-separated: version, name, authority, user ID, server, and program
        ' name without "Test". Test users pass the instance without a port; others pass
        ' "address,port".
        If txtUserName.Text.IndexOf("테스트") >= 0 Or txtUserName.Text.IndexOf("태스트") >= 0 Or txtUserName.Text.ToLower.IndexOf("test") >= 0 Then
            proc.StartInfo.Arguments = sglVersion.ToString() & ":" & strName & ":" & strAuthority & ":" & intID.ToString() & ":" & strIP & ":" & strProgram.Replace("Test", "")
        Else
            proc.StartInfo.Arguments = sglVersion.ToString() & ":" & strName & ":" & strAuthority & ":" & intID.ToString() & ":" & strIP & "," & strPort & ":" & strProgram.Replace("Test", "")
        End If
        Try
            proc.Start()
        Catch ex As Exception
            btnOK.Enabled = True
            MsgBox("프로그램 실행에 실패했습니다. 개발자나 관리자에게 문의하세요.", MsgBoxStyle.Critical, "")
            Exit Sub
        End Try

        ' The form closes only after the build has started. A failed start re-enables OK and keeps
        ' the form open.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub txtUserName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress, txtProgram.KeyPress, txtHTTPServer.KeyPress
        ' Enter in the user name, program or server box moves focus to the password box. Setting
        ' Handled stops the key from reaching the text box.
        If e.KeyChar = vbCr Then
            e.Handled = True
            txtPassword.Focus()
        End If
    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            ' Enter in the password box moves focus to OK without clicking it.
            btnOK.Focus()
        End If
    End Sub

    Private Sub chkManagerMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkManagerMode.CheckedChanged
        txtUserName.Focus()
    End Sub

    Private Sub cmbProgram_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        txtUserName.Focus()
    End Sub
End Class
