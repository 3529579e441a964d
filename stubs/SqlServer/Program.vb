' Stand-in for Microsoft SQL Server, which can't be had on these machines.
' mono SqlServer.exe <data folder> [port]: TDS on TCP (1433 when no port is given), each
' database a SQLite file <data folder>/<database>.db, and the SQL Server Browser on UDP 1434,
' which answers any instance name with that TCP port.
Module Program

    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <data folder> [port]")
            Environment.Exit(2)
        End If
        Dim intPort As Integer = If(args.Length > 1, Integer.Parse(args(1)), 1433)
        intPort = New TdsServer(args(0)).Start(intPort)
        StartBrowser(intPort)
        Console.WriteLine("SQL Server stand-in: TCP " & intPort & ", databases in " & Path.GetFullPath(args(0)))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' SQL Server Browser: a CLNT_UCAST_INST request (0x04 + instance name) gets an SVR_RESP
    ''' (0x05, length, then "ServerName;...;tcp;port;;") that names the TCP port.
    ''' </summary>
    Private Sub StartBrowser(ByVal intTcpPort As Integer)
        Dim udp As UdpClient
        Try
            udp = New UdpClient(New IPEndPoint(IPAddress.Any, 1434))
        Catch ex As SocketException
            Console.Error.WriteLine("SQL Server Browser not started (UDP 1434): " & ex.Message)
            Return
        End Try
        Dim thBrowser As New Thread(
            Sub()
                While True
                    Dim ipRemote As New IPEndPoint(IPAddress.Any, 0)
                    Dim bytRequest() As Byte = udp.Receive(ipRemote)
                    If bytRequest.Length < 1 OrElse bytRequest(0) <> 4 Then Continue While
                    Dim strInstance As String = Encoding.ASCII.GetString(bytRequest, 1, bytRequest.Length - 1).TrimEnd(ChrW(0))
                    Dim bytText() As Byte = Encoding.ASCII.GetBytes("ServerName;" & Dns.GetHostName() & ";InstanceName;" & strInstance &
                                                                   ";IsClustered;No;Version;11.0.2100.60;tcp;" & intTcpPort & ";;")
                    Dim bytAnswer(bytText.Length + 2) As Byte
                    bytAnswer(0) = 5
                    bytAnswer(1) = CByte(bytText.Length And &HFF)
                    bytAnswer(2) = CByte(bytText.Length >> 8)
                    bytText.CopyTo(bytAnswer, 3)
                    udp.Send(bytAnswer, bytAnswer.Length, ipRemote)
                End While
            End Sub)
        thBrowser.IsBackground = True
        thBrowser.Start()
    End Sub
End Module
