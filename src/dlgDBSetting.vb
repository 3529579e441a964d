' Collects four IPv4 octets and a port, turns each into a digit-scrambled code, and writes the
' codes to a file the user picks. Leaving an input box fills its matching scrambled box through
' getEncrypt or getEncryptPort. btnFile stores the target path in strFile. OK checks only the
' scrambled boxes and the path, then overwrites the file with one line of the form a.b.c.d,port
' built from the codes.
Imports System.IO

Public Class dlgDBSetting
    
    ''' <summary>
    ''' Holds the path chosen in btnFile_Click and stays Nothing until a file is picked, which OK
    ''' rejects.
    ''' </summary>
    Dim strFile As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        OpenFileDialog1.CheckFileExists = False

        If IsNothing(strFile) Or "".Equals(strFile) Then
            MsgBox("저장할 파일을 선택하세요.", vbCritical, "선택오류")
            Return
        End If

        ' Checks the scrambled boxes rather than the raw inputs, so an entry its Leave handler
        ' turned into an empty string stops the save here.
        If "".Equals(txtEncrypt1.Text) Or "".Equals(txtEncrypt2.Text) Or "".Equals(txtEncrypt3.Text) Or "".Equals(txtEncrypt4.Text) Or "".Equals(txtEncryptPort.Text) Then
            MsgBox("IP와 포트를 올바르게 입력하세요.", vbCritical, "입력오류")
            Return
        End If

        If MsgBox("입력하신 IP를 새 DBSetting으로 저장하시겠습니까?", vbOKCancel, "저장확인") = vbCancel Then
            Return
        End If
        Try

            Dim sWriter As StreamWriter

            ' False replaces an existing file instead of appending, and Write adds no line break
            ' after the text.
            sWriter = New StreamWriter(strFile, False)
            sWriter.Write(txtEncrypt1.Text & "." & txtEncrypt2.Text & "." & txtEncrypt3.Text & "." & txtEncrypt4.Text & "," & txtEncryptPort.Text)

            ' 물리적파일 종료해야됨
            sWriter.Close()

            MsgBox("정상적으로 저장되었습니다.", MsgBoxStyle.OkOnly, "저장성공")

        Catch ex As Exception
            ' Returning here skips setting DialogResult, so the dialog stays open and the user can
            ' choose another file.
            MsgBox("파일 저장에 실패했습니다.", vbCritical, "저장실패")
            Return
        End Try

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function getEncrypt(ByVal strIP As String) As String
        Dim strT As String
        Dim i As Integer

        If IsNothing(strIP) Then Return ""
        strIP = strIP.Trim
        ' IsNumeric also accepts forms such as "1.5" or "-3". The first makes Integer.Parse throw
        ' and becomes -1, and the second parses, so both are rejected by the range check below.
        If Not IsNumeric(strIP) Then Return ""

        Dim iIP As Integer
        Try
            iIP = Integer.Parse(strIP)
        Catch ex As Exception
            iIP = -1
        End Try

        ' An out-of-range value yields "", which later blocks the save in OK.
        If iIP > 255 Or iIP < 0 Then Return ""

        ' Pads to exactly three digits so the loop can read three characters, e.g. 5 becomes
        ' "005".
        strIP = iIP.ToString()
        If strIP.Length = 1 Then
            strIP = "00" + strIP
        ElseIf strIP.Length = 2 Then
            strIP = "0" + strIP
        ElseIf strIP.Length > 3 Then
            strIP = strIP.Substring(0, 3)
        End If

        getEncrypt = ""
        ' Each nonzero digit d becomes 10 - d and zero stays zero, so 192 gives "918".
        For i = 0 To 2
            strT = strIP.Chars(i)
            If strT = "0" Then
                getEncrypt = getEncrypt & "0"
            Else
                getEncrypt = getEncrypt & (10 - Integer.Parse(strT)).ToString()
            End If
        Next

        ' The leading "1" makes every code four characters, so 192 ends as "1918" and 5 as "1005".
        getEncrypt = "1" & getEncrypt
    End Function

    Private Function getEncryptPort(ByVal strPort As String) As String
        Dim strT As String
        Dim i As Integer

        If IsNothing(strPort) Then Return ""
        strPort = strPort.Trim
        If Not IsNumeric(strPort) Then Return ""

        Dim iPort As Integer
        Try
            iPort = Integer.Parse(strPort)
        Catch ex As Exception
            iPort = -1
        End Try

        If iPort > 65535 Or iPort < 0 Then Return ""

        ' Pads to five digits, the width of 65535, so the loop can read five characters.
        strPort = iPort.ToString()
        If strPort.Length = 1 Then
            strPort = "0000" + strPort
        ElseIf strPort.Length = 2 Then
            strPort = "000" + strPort
        ElseIf strPort.Length = 3 Then
            strPort = "00" + strPort
        ElseIf strPort.Length = 4 Then
            strPort = "0" + strPort
        ElseIf strPort.Length > 5 Then
            strPort = strPort.Substring(0, 5)
        End If

        getEncryptPort = ""
        ' Uses the same digit rule as getEncrypt, so port 1433 pads to "01433" and becomes
        ' "09677".
        For i = 0 To 4
            strT = strPort.Chars(i)
            If strT = "0" Then
                getEncryptPort = getEncryptPort & "0"
            Else
                getEncryptPort = getEncryptPort & (10 - Integer.Parse(strT)).ToString()
            End If
        Next

        ' The result is always six characters, e.g. "109677" for port 1433.
        getEncryptPort = "1" & getEncryptPort
    End Function

    ''' <summary>
    ''' The scrambled boxes are refreshed only when an input box loses focus, and OK saves what
    ''' they hold once none of them is empty.
    ''' </summary>
    Private Sub txtIP1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP1.Leave
        txtEncrypt1.Text = getEncrypt(txtIP1.Text)
    End Sub

    Private Sub txtIP2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP2.Leave
        txtEncrypt2.Text = getEncrypt(txtIP2.Text)
    End Sub

    Private Sub txtIP3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP3.Leave
        txtEncrypt3.Text = getEncrypt(txtIP3.Text)
    End Sub

    Private Sub txtIP4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP4.Leave
        txtEncrypt4.Text = getEncrypt(txtIP4.Text)
    End Sub

    Private Sub txtPort_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPort.Leave
        txtEncryptPort.Text = getEncryptPort(txtPort.Text)
    End Sub

    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFile.Click
        ' Starts browsing in a fixed folder, and the filter shows every file type.
        OpenFileDialog1.InitialDirectory = "c:\Inetpub\wwwroot\MasterEnglish\DBSetting"
        OpenFileDialog1.Filter = "모든파일(*.*)|*.*"

        ' Cancelling keeps any earlier choice in strFile and txtFile.
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' OK_Button_Click reads the path from strFile, and txtFile only displays it.
        strFile = OpenFileDialog1.FileName
        txtFile.Text = strFile

    End Sub
End Class
