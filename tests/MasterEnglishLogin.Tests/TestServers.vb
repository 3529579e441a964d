''' <summary>
''' The SQL Server stand-in (in this process) and a static web server for DBSetting files,
''' shared by the log-in tests; the database is made anew for each test.
''' </summary>
Friend Module TestServers
    Private ReadOnly strRoot As String = Path.Combine(Path.GetTempPath(), "melogin-servers-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly strDatabaseFile As String = Path.Combine(strRoot, "MasterEnglish.db")
    ' A port with a 0 digit, and the line that dlgDBSetting writes for 127.0.0.1 and that port.
    Public Const SQL_PORT As Integer = 10433
    Public Const ADDRESS_LINE As String = "1983.1000.1000.1009,190677"
    Public ReadOnly strWebServer As String = StartWebServer()

    Sub New()
        Directory.CreateDirectory(Path.Combine(strRoot, "DBSetting"))
        Call New SqlServer.TdsServer(strRoot).Start(SQL_PORT)
    End Sub

    Private Function StartWebServer() As String
        Dim tcpFree As New Sockets.TcpListener(IPAddress.Loopback, 0)
        tcpFree.Start()
        Dim strAddress As String = "127.0.0.1:" & CType(tcpFree.LocalEndpoint, IPEndPoint).Port
        tcpFree.Stop()
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://" & strAddress & "/")
        listener.Start()
        Dim thServe As New Threading.Thread(
            Sub()
                While True
                    Dim ctx As HttpListenerContext = listener.GetContext()
                    Dim strFile As String = Path.Combine(strRoot, ctx.Request.Url.AbsolutePath.TrimStart("/"c))
                    If File.Exists(strFile) Then
                        Dim bytBody() As Byte = File.ReadAllBytes(strFile)
                        ctx.Response.ContentLength64 = bytBody.Length
                        ctx.Response.OutputStream.Write(bytBody, 0, bytBody.Length)
                    Else
                        ctx.Response.StatusCode = 404
                    End If
                    ctx.Response.Close()
                End While
            End Sub)
        thServe.IsBackground = True
        thServe.Start()
        Return strAddress
    End Function

    ''' <summary>Serves the scrambled address as DBSetting/MasterEnglish.html.</summary>
    Public Sub PublishAddress(Optional ByVal strLine As String = ADDRESS_LINE)
        File.WriteAllText(Path.Combine(strRoot, "DBSetting", "MasterEnglish.html"), strLine)
    End Sub

    ''' <summary>Makes the database from the shipped schema.sql, then runs the inserts, @Build bound to the build (DropDatabase has served the address).</summary>
    Public Sub CreateDatabase(ByVal strInserts As String, ByVal bytBuild() As Byte)
        DropDatabase()
        Using db As New SqliteConnection("Data Source=" & strDatabaseFile)
            db.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")) & strInserts, db)
                cmd.Parameters.AddWithValue("@Build", bytBuild)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Removes the database, so that the stand-in refuses log-ins to it.</summary>
    Public Sub DropDatabase()
        SqlConnection.ClearAllPools()
        File.Delete(strDatabaseFile)
        PublishAddress()
    End Sub

    Public Function QueryValue(ByVal strSQL As String) As Object
        Using db As New SqliteConnection("Data Source=" & strDatabaseFile)
            db.Open()
            Return New SqliteCommand(strSQL, db).ExecuteScalar()
        End Using
    End Function
End Module
