' Stand-in for Microsoft SQL Server: TDS 7.4 without encryption (PRELOGIN, LOGIN7, SQL batches,
' RPC sp_executesql), each statement run on SQLite through Mono.Data.Sqlite. Only what the
' login's SQL needs: no TLS, MARS, transactions or authentication.
Public Class TdsServer

    Private ReadOnly strFolder As String

    Public Sub New(ByVal pstrFolder As String)
        strFolder = pstrFolder
        SqliteFunction.RegisterFunction(GetType(GetDateFunction))
    End Sub

    ''' <summary>Listens on the port (0 picks a free one) and returns the port.</summary>
    Public Function Start(ByVal intPort As Integer) As Integer
        Dim listener As New TcpListener(IPAddress.Any, intPort)
        listener.Start()
        Dim thAccept As New Thread(
            Sub()
                While True
                    Dim client As TcpClient = listener.AcceptTcpClient()
                    Dim thSession As New Thread(AddressOf New TdsSession(client, strFolder).Run)
                    thSession.IsBackground = True
                    thSession.Start()
                End While
            End Sub)
        thAccept.IsBackground = True
        thAccept.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    <SqliteFunction(Name:="getDate", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class GetDateFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            ' Gives the local time as text with milliseconds, whereas SQL Server's GETDATE gives a
            ' datetime value.
            Return Date.Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
        End Function
    End Class
End Class

''' <summary>One client connection: reads TDS messages and answers them.</summary>
Friend Class TdsSession

    Private Const PACKET_SIZE As Integer = 4096, SERVER_NAME As String = "SQL Server stand-in"
    Private Const DONE_MORE As Short = &H1, DONE_ERROR As Short = &H2, DONE_COUNT As Short = &H10, DONE_ATTN As Short = &H20
    Private Const CMD_SELECT As Short = &HC1, CMD_UPDATE As Short = &HC5
    Private Const TOKEN_DONE As Byte = &HFD, TOKEN_DONEPROC As Byte = &HFE, TOKEN_DONEINPROC As Byte = &HFF
    ' Latin1_General_CI_AS, sort id 52 (code page 1252); the text itself goes as UCS-2.
    Private Shared ReadOnly bytCollation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly client As TcpClient, stream As NetworkStream, strFolder As String
    Private db As SqliteConnection
    Private bytPacketID As Byte

    Public Sub New(ByVal pClient As TcpClient, ByVal pstrFolder As String)
        client = pClient
        stream = pClient.GetStream()
        strFolder = pstrFolder
    End Sub

    Public Sub Run()
        Try
            Do
                Dim bytType As Byte
                Dim bytMessage() As Byte = ReadMessage(bytType)
                If bytMessage Is Nothing Then Exit Do
                Select Case bytType
                    Case &H12 : SendPreLogin()
                    Case &H10 : If Not LogIn(bytMessage) Then Exit Do
                    Case &H1 : RunBatch(bytMessage)
                    Case &H3 : RunRpc(bytMessage)
                    Case &H6 : SendTokens(Sub(w) WriteDone(w, TOKEN_DONE, DONE_ATTN, 0, 0))
                    Case Else : SendError("Unsupported TDS message type " & bytType & ".", TOKEN_DONE)
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
            ' the client went away
        Finally
            If db IsNot Nothing Then db.Dispose()
            client.Close()
        End Try
    End Sub

    ''' <summary>Joins the packets of one message; Nothing when the connection ends.</summary>
    Private Function ReadMessage(ByRef bytType As Byte) As Byte()
        Dim msMessage As New MemoryStream
        Dim bytHeader(7) As Byte
        Do
            If Not ReadFully(bytHeader) Then Return Nothing
            bytType = bytHeader(0)
            Dim bytData((bytHeader(2) * 256 + bytHeader(3)) - 9) As Byte
            If Not ReadFully(bytData) Then Return Nothing
            msMessage.Write(bytData, 0, bytData.Length)
        Loop While (bytHeader(1) And 1) = 0
        Return msMessage.ToArray()
    End Function

    Private Function ReadFully(ByVal bytBuffer() As Byte) As Boolean
        Dim intRead As Integer = 0
        While intRead < bytBuffer.Length
            Dim intCount As Integer = stream.Read(bytBuffer, intRead, bytBuffer.Length - intRead)
            If intCount = 0 Then Return False
            intRead += intCount
        End While
        Return True
    End Function

    ''' <summary>Sends a tabular result message, split into packets of PACKET_SIZE.</summary>
    Private Sub SendMessage(ByVal bytMessage() As Byte)
        Dim intOffset As Integer = 0
        Do
            Dim intCount As Integer = Math.Min(PACKET_SIZE - 8, bytMessage.Length - intOffset)
            Dim bLast As Boolean = intOffset + intCount = bytMessage.Length
            Dim intLength As Integer = intCount + 8
            bytPacketID = CByte((bytPacketID + 1) And &HFF)
            Dim bytHeader() As Byte = {4, CByte(If(bLast, 1, 0)), CByte(intLength >> 8), CByte(intLength And &HFF), 0, 51, bytPacketID, 0}
            stream.Write(bytHeader, 0, 8)
            stream.Write(bytMessage, intOffset, intCount)
            intOffset += intCount
        Loop While intOffset < bytMessage.Length
        stream.Flush()
    End Sub

    Private Sub SendTokens(ByVal writeTokens As Action(Of BinaryWriter))
        Dim msTokens As New MemoryStream
        writeTokens(New BinaryWriter(msTokens))
        SendMessage(msTokens.ToArray())
    End Sub

    ''' <summary>PRELOGIN answer: version, ENCRYPTION = 2 (not supported, so no TLS), no instance, no MARS.</summary>
    Private Sub SendPreLogin()
        SendMessage(New Byte() {
            0, 0, 21, 0, 6,
            1, 0, 27, 0, 1,
            2, 0, 28, 0, 1,
            4, 0, 29, 0, 1,
            &HFF,
            11, 0, 8, 52, 0, 0,
            2, 0, 0})
    End Sub

    ''' <summary>LOGIN7: opens the database named by the login (Initial Catalog); user and password are not checked.</summary>
    Private Function LogIn(ByVal bytLogin() As Byte) As Boolean
        Dim strDatabase As String = Encoding.Unicode.GetString(bytLogin, BitConverter.ToUInt16(bytLogin, 68), 2 * BitConverter.ToUInt16(bytLogin, 70))
        Dim strFile As String = Path.Combine(strFolder, strDatabase & ".db")
        If strDatabase = "" OrElse Not File.Exists(strFile) Then
            SendTokens(Sub(w)
                           WriteError(w, 4060, "Cannot open database """ & strDatabase & """ requested by the login. The login failed.")
                           WriteDone(w, TOKEN_DONE, DONE_ERROR, 0, 0)
                       End Sub)
            Return False
        End If
        db = New SqliteConnection("Data Source=" & strFile & ";Version=3")
        db.Open()
        SendTokens(Sub(w)
                       w.Write(CByte(&HE3)) : w.Write(CUShort(3 + 2 * (strDatabase.Length + "master".Length)))
                       w.Write(CByte(1)) : WriteBVarChar(w, strDatabase) : WriteBVarChar(w, "master")
                       w.Write(CByte(&HE3)) : w.Write(CUShort(3 + bytCollation.Length))
                       w.Write(CByte(7)) : w.Write(CByte(bytCollation.Length)) : w.Write(bytCollation) : w.Write(CByte(0))
                       w.Write(CByte(&HAD)) : w.Write(CUShort(10 + 2 * SERVER_NAME.Length))
                       w.Write(CByte(1)) : w.Write(New Byte() {&H74, 0, 0, 4})
                       WriteBVarChar(w, SERVER_NAME) : w.Write(New Byte() {11, 0, 8, 52})
                       WriteDone(w, TOKEN_DONE, 0, 0, 0)
                   End Sub)
        Return True
    End Function

    ''' <summary>SQL batch: ALL_HEADERS, then the text in UCS-2.</summary>
    Private Sub RunBatch(ByVal bytBatch() As Byte)
        Dim intStart As Integer = BitConverter.ToInt32(bytBatch, 0)
        Execute(Encoding.Unicode.GetString(bytBatch, intStart, bytBatch.Length - intStart), New Dictionary(Of String, Object), TOKEN_DONE)
    End Sub

    ''' <summary>
    ''' RPC sp_executesql (procedure id 10): the statement, the parameter declarations, then the
    ''' named parameters, which SQLite takes as @Name.
    ''' </summary>
    Private Sub RunRpc(ByVal bytRpc() As Byte)
        Dim rd As New BinaryReader(New MemoryStream(bytRpc))
        rd.BaseStream.Position = rd.ReadInt32()
        Dim intNameLength As Integer = rd.ReadUInt16()
        ' Any RPC other than sp_executesql, called by its procedure id, gets an error here; SQL
        ' Server also runs procedures called by name and its other special procedure ids.
        If intNameLength <> &HFFFF OrElse rd.ReadUInt16() <> 10 Then
            SendError("Only sp_executesql is supported.", TOKEN_DONEPROC)
            Return
        End If
        rd.ReadUInt16() ' option flags
        Dim lstValues As New List(Of Object), lstNames As New List(Of String)
        While rd.BaseStream.Position < bytRpc.Length
            lstNames.Add(Encoding.Unicode.GetString(rd.ReadBytes(2 * rd.ReadByte())))
            rd.ReadByte() ' status flags
            Dim bytType As Byte = rd.ReadByte()
            ' Only NVARCHAR and NCHAR parameters are read; SQL Server takes the other TDS
            ' parameter types too, such as int or datetime.
            If bytType <> &HE7 AndAlso bytType <> &HEF Then
                SendError("Parameter type 0x" & Hex(bytType) & " is not supported.", TOKEN_DONEPROC)
                Return
            End If
            rd.ReadUInt16() ' max length
            rd.ReadBytes(5) ' collation
            Dim intLength As Integer = rd.ReadUInt16()
            lstValues.Add(If(intLength = &HFFFF, CObj(DBNull.Value), Encoding.Unicode.GetString(rd.ReadBytes(intLength))))
        End While
        Dim dicParameters As New Dictionary(Of String, Object)
        ' The declaration string in the second value is skipped, so parameter types are never
        ' checked against it as SQL Server does.
        For i As Integer = 2 To lstValues.Count - 1
            dicParameters(lstNames(i)) = lstValues(i)
        Next
        Execute(CStr(lstValues(0)), dicParameters, TOKEN_DONEPROC)
    End Sub

    ''' <summary>
    ''' Runs the SQL on SQLite and sends each result set (COLMETADATA, ROW, DONE), or the row count
    ''' of a statement without results, or SQLite's error as an ERROR token. An RPC's answer ends
    ''' with RETURNSTATUS and DONEPROC.
    ''' </summary>
    Private Sub Execute(ByVal strSQL As String, ByVal dicParameters As Dictionary(Of String, Object), ByVal bytFinal As Byte)
        Dim bytInner As Byte = If(bytFinal = TOKEN_DONEPROC, TOKEN_DONEINPROC, TOKEN_DONE)
        Dim msTokens As New MemoryStream, w As New BinaryWriter(msTokens)
        Try
            Using cmd As New SqliteCommand(strSQL, db)
                For Each kvp As KeyValuePair(Of String, Object) In dicParameters
                    cmd.Parameters.AddWithValue(kvp.Key, kvp.Value)
                Next
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    Dim bResults As Boolean = False
                    Do
                        If rdr.FieldCount > 0 Then
                            WriteDone(w, bytInner, DONE_COUNT Or DONE_MORE, CMD_SELECT, WriteResult(w, rdr))
                            bResults = True
                        End If
                    Loop While rdr.NextResult()
                    If Not bResults Then WriteDone(w, bytInner, DONE_COUNT Or DONE_MORE, CMD_UPDATE, Math.Max(0, rdr.RecordsAffected))
                End Using
            End Using
        Catch ex As Exception When TypeOf ex Is SqliteException OrElse TypeOf ex Is FormatException
            ' Every SQLite or format failure goes out as error 50000 with severity 16 and SQLite's
            ' message, whereas SQL Server sends the number and severity of the actual error.
            SendError(ex.Message, bytFinal)
            Return
        End Try
        If bytFinal = TOKEN_DONEPROC Then
            w.Write(CByte(&H79)) : w.Write(0)
        End If
        WriteDone(w, bytFinal, 0, 0, 0)
        SendMessage(msTokens.ToArray())
    End Sub

    ''' <summary>COLMETADATA and one ROW a row; returns the row count.</summary>
    Private Function WriteResult(ByVal w As BinaryWriter, ByVal rdr As SqliteDataReader) As Integer
        Dim lstRows As New List(Of Object())
        While rdr.Read()
            Dim objValues(rdr.FieldCount - 1) As Object
            rdr.GetValues(objValues)
            lstRows.Add(objValues)
        End While
        ' Each column's type is that of its first value, else the declared type.
        Dim typColumns(rdr.FieldCount - 1) As Type
        w.Write(CByte(&H81)) : w.Write(CUShort(rdr.FieldCount))
        For i As Integer = 0 To rdr.FieldCount - 1
            Dim intColumn As Integer = i
            Dim objFirst As Object = lstRows.Select(Function(r) r(intColumn)).FirstOrDefault(Function(v) Not IsDBNull(v))
            ' SQL Server describes a column by its declared type; here the first non-null value
            ' decides it, falling back to the type SQLite reports for the column.
            typColumns(i) = If(objFirst IsNot Nothing, objFirst.GetType(), rdr.GetFieldType(i))
            w.Write(0) : w.Write(CUShort(1))
            Select Case True
                Case typColumns(i) Is GetType(Integer) : w.Write(New Byte() {&H26, 4})
                Case typColumns(i) Is GetType(Long) : w.Write(New Byte() {&H26, 8})
                Case typColumns(i) Is GetType(Single) : w.Write(New Byte() {&H6D, 4})
                Case typColumns(i) Is GetType(Double) : w.Write(New Byte() {&H6D, 8})
                Case typColumns(i) Is GetType(Boolean) : w.Write(New Byte() {&H68, 1})
                Case typColumns(i) Is GetType(Date) : w.Write(New Byte() {&H6F, 8})
                Case typColumns(i) Is GetType(Byte()) : w.Write(CByte(&HA5)) : w.Write(UShort.MaxValue)
                Case Else
                    typColumns(i) = GetType(String)
                    w.Write(CByte(&HE7)) : w.Write(UShort.MaxValue) : w.Write(bytCollation)
            End Select
            WriteBVarChar(w, rdr.GetName(i))
        Next
        For Each objValues() As Object In lstRows
            w.Write(CByte(&HD1))
            For i As Integer = 0 To objValues.Length - 1
                WriteValue(w, typColumns(i), objValues(i))
            Next
        Next
        Return lstRows.Count
    End Function

    Private Shared Sub WriteValue(ByVal w As BinaryWriter, ByVal typColumn As Type, ByVal objValue As Object)
        If IsDBNull(objValue) Then
            If typColumn Is GetType(String) OrElse typColumn Is GetType(Byte()) Then w.Write(ULong.MaxValue) Else w.Write(CByte(0))
            Return
        End If
        Select Case True
            Case typColumn Is GetType(Integer) : w.Write(CByte(4)) : w.Write(Convert.ToInt32(objValue))
            Case typColumn Is GetType(Long) : w.Write(CByte(8)) : w.Write(Convert.ToInt64(objValue))
            Case typColumn Is GetType(Single) : w.Write(CByte(4)) : w.Write(Convert.ToSingle(objValue))
            Case typColumn Is GetType(Double) : w.Write(CByte(8)) : w.Write(Convert.ToDouble(objValue))
            Case typColumn Is GetType(Boolean) : w.Write(CByte(1)) : w.Write(Convert.ToBoolean(objValue))
            Case typColumn Is GetType(Date)
                ' days since 1900-01-01, then three-hundredths of a second since midnight
                Dim datValue As Date = Convert.ToDateTime(objValue)
                w.Write(CByte(8)) : w.Write(CInt((datValue.Date - New Date(1900, 1, 1)).TotalDays))
                w.Write(CUInt(Math.Floor(datValue.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else
                ' PLP: total length, one chunk, then the terminator
                Dim bytValue() As Byte = If(typColumn Is GetType(String), Encoding.Unicode.GetBytes(objValue.ToString()), CType(objValue, Byte()))
                w.Write(CULng(bytValue.Length))
                If bytValue.Length > 0 Then w.Write(bytValue.Length) : w.Write(bytValue)
                w.Write(0)
        End Select
    End Sub

    Private Sub SendError(ByVal strMessage As String, ByVal bytFinal As Byte)
        SendTokens(Sub(w)
                       WriteError(w, 50000, strMessage)
                       WriteDone(w, bytFinal, DONE_ERROR, 0, 0)
                   End Sub)
    End Sub

    Private Shared Sub WriteError(ByVal w As BinaryWriter, ByVal intNumber As Integer, ByVal strMessage As String)
        Dim bytMessage() As Byte = Encoding.Unicode.GetBytes(strMessage)
        w.Write(CByte(&HAA)) : w.Write(CUShort(4 + 1 + 1 + 2 + bytMessage.Length + 1 + 1 + 4))
        w.Write(intNumber) : w.Write(CByte(1)) : w.Write(CByte(16))
        w.Write(CUShort(strMessage.Length)) : w.Write(bytMessage)
        w.Write(CByte(0)) : w.Write(CByte(0)) : w.Write(1)
    End Sub

    Private Shared Sub WriteDone(ByVal w As BinaryWriter, ByVal bytToken As Byte, ByVal shtStatus As Short, ByVal shtCommand As Short, ByVal lngCount As Long)
        w.Write(bytToken) : w.Write(shtStatus) : w.Write(shtCommand) : w.Write(lngCount)
    End Sub

    Private Shared Sub WriteBVarChar(ByVal w As BinaryWriter, ByVal strText As String)
        w.Write(CByte(strText.Length)) : w.Write(Encoding.Unicode.GetBytes(strText))
    End Sub
End Class
