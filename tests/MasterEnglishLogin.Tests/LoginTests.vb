''' <summary>
''' Logs in through frmLogIn_bak against a prepared database and checks what follows. The checks
''' cover the builds saved and their names, the arguments of the started build, the user's row,
''' config.txt, and the captions of modal windows. The build stored in the database is ArgsRecorder,
''' so its args.txt proves that the login started it and with what arguments.
''' </summary>
Public Class LoginTests
    Inherits FormTestBase

    Private Shared ReadOnly bytBuild() As Byte = File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ArgsRecorder.exe"))

    ''' <summary>Waits for the started build (ArgsRecorder) and returns its arguments.</summary>
    Private Shared Function StartedBuildArguments() As String
        ' The length check waits until ArgsRecorder has written args.txt, not just created it;
        ' after PumpUntil's default 20 seconds the test fails with this message.
        Assert.True(PumpUntil(Function() File.Exists("args.txt") AndAlso New FileInfo("args.txt").Length > 0), "the build was not started")
        Return File.ReadAllText("args.txt")
    End Function

    <Fact>
    Public Sub LogInSavesTheBuildsUpdatesTheUserAndStartsTheProgram()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, '홍길동', 'pw', '학생', '길동', 1.0, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Helper', 1.2, NULL, X'414243', 1, NULL, NULL);
                        INSERT INTO 버젼관리 VALUES (2, 'Master English', 1.5, NULL, @Build, 1, NULL, NULL);", bytBuild)

        Dim frmLogin As frmLogIn_bak = LogIn("홍길동", "pw")

        ' The version, user, authority, 1, database address as IP,port, and program come joined by
        ' colons, so ArgsRecorder's space join leaves them as one line.
        Assert.Equal("1.5:홍길동:학생:1:127.0.0.1," & SQL_PORT & ":Master English", StartedBuildArguments())
        ' A non-administrator's build is saved as program, user and authority run together, with
        ' .exe.
        Assert.Equal(bytBuild, File.ReadAllBytes(Path.Combine(strFolder, "Master English홍길동학생.exe")))
        ' Helper is saved under its bare program name, holding the blob X'414243' as bytes 65, 66,
        ' 67.
        Assert.Equal(New Byte() {65, 66, 67}, File.ReadAllBytes(Path.Combine(strFolder, "Helper")))
        Assert.Equal(1.5, CDbl(QueryValue("SELECT 최종버젼 FROM 사용자정보 WHERE ID = 1")))
        Assert.IsType(Of Date)(QueryValue("SELECT 최근접속 FROM 사용자정보 WHERE ID = 1"))
        ' The first three lines of config.txt are the program, the version started and the web
        ' server.
        Assert.Equal({"Master English", "1.5", strWebServer}, File.ReadAllLines(Path.Combine(strFolder, "config.txt")).Take(3))
        Assert.True(frmLogin.IsDisposed)
    End Sub

    <Fact>
    Public Sub AdministratorGetsTheNewestBuildEvenIfNotDownloadableAsTheProgramExe()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, 'admin', 'pw', '관리자', 'A', 1.0, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Master English', 1.5, NULL, X'00', 1, NULL, NULL);
                        INSERT INTO 버젼관리 VALUES (2, 'Master English', 1.6, NULL, @Build, 0, NULL, NULL);", bytBuild)

        LogIn("admin", "pw")

        Assert.StartsWith("1.6:admin:관리자:1:", StartedBuildArguments())
        ' The administrator's build goes under the plain program name, and version 1.6 wins though
        ' its row has 0 where 1.5 has 1.
        Assert.Equal(bytBuild, File.ReadAllBytes(Path.Combine(strFolder, "Master English.exe")))
    End Sub

    <Fact>
    Public Sub UpToDateUserStartsTheSavedBuildWithoutDownloadingIt()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, '홍길동', 'pw', '학생', '길동', 1.5, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Master English', 1.5, NULL, X'00', 1, NULL, NULL);", Nothing)
        Dim strSaved As String = Path.Combine(strFolder, "Master English홍길동학생.exe")
        File.WriteAllBytes(strSaved, bytBuild)

        LogIn("홍길동", "pw")

        Assert.StartsWith("1.5:홍길동:학생:1:", StartedBuildArguments())
        ' The user's version 1.5 already matches the newest one, so the saved file is started as
        ' it was.
        Assert.Equal(bytBuild, File.ReadAllBytes(strSaved))
    End Sub

    <Fact>
    Public Sub UserGetsTheProgramsUpdateThoughAnotherProgramIsNewer()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, '홍길동', 'pw', '학생', '길동', 1.5, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Helper', 2.0, NULL, X'00', 1, NULL, NULL);
                        INSERT INTO 버젼관리 VALUES (2, 'Master English', 1.6, NULL, @Build, 1, NULL, NULL);", bytBuild)
        File.WriteAllBytes(Path.Combine(strFolder, "Master English홍길동학생.exe"), bytBuild)

        LogIn("홍길동", "pw")

        Assert.StartsWith("1.6:홍길동:학생:1:", StartedBuildArguments())
        ' Helper's 2.0 is ignored because only this program's versions count. The 5-decimal
        ' precision tolerates 1.6000000238, which 1.6 becomes after passing through a Single.
        Assert.Equal(1.6, CDbl(QueryValue("SELECT 최종버젼 FROM 사용자정보 WHERE ID = 1")), 5)
    End Sub

    <Fact>
    Public Sub NewBuildReplacesOnlyFilesNamedAfterTheProgramInAFolderNamedAfterIt()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, 'admin', 'pw', '관리자', 'A', 1.0, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Helper', 1.2, NULL, X'414243', 1, NULL, NULL);
                        INSERT INTO 버젼관리 VALUES (2, 'Master English', 1.5, NULL, @Build, 1, NULL, NULL);", bytBuild)
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(strFolder, "Master English Tests")).FullName
        File.WriteAllBytes("Master Englishadmin학생.exe", bytBuild)
        Dim lstCaptions As New List(Of String)
        CloseModals(Sub(frmModal) lstCaptions.Add(frmModal.Text))

        LogIn("admin", "pw")

        ' No modal window appears, although a per-user build already exists in this folder.
        Assert.Empty(lstCaptions)
        StartedBuildArguments()
        ' Ordinal order puts upper case first: Helper, Master English.exe, args.txt, config.txt.
        ' The per-user build written above is absent from that list.
        Assert.Equal({"Helper", "Master English.exe", "args.txt", "config.txt"}, Directory.GetFiles(".").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub UnreachableDatabaseShowsAMessageAndEnablesOKAgain()
        PublishAddress("1983.1000.1000.1009,100009") ' 127.0.0.1, port 1, where nothing listens
        Dim lstCaptions As New List(Of String)
        CloseModals(Sub(frmModal) lstCaptions.Add(frmModal.Text))

        Dim frmLogin As frmLogIn_bak = LogIn("홍길동", "pw")

        ' A single caption shows one failed connection raises one message.
        Assert.Equal({"DB서버오류"}, lstCaptions)
        Assert.True(frmLogin.Visible AndAlso frmLogin.btnOK.Enabled)
    End Sub

    <Fact>
    Public Sub WrongPasswordDownloadsNothingAndEnablesOKAgainEachTime()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, '홍길동', 'pw', '학생', '길동', 1.0, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Master English', 1.5, NULL, @Build, 1, NULL, NULL);", bytBuild)
        Dim lstCaptions As New List(Of String)
        CloseModals(Sub(frmModal) lstCaptions.Add(frmModal.Text))

        Dim frmLogin As frmLogIn_bak = LogIn("홍길동", "wrong")
        Dim swRetries As Stopwatch = Stopwatch.StartNew()
        frmLogin.btnOK.PerformClick()
        frmLogin.btnOK.PerformClick()

        ' One attempt comes from LogIn and two from the clicks, so there are three captions, one
        ' per attempt.
        Assert.Equal({"입력오류", "입력오류", "입력오류"}, lstCaptions)
        Assert.InRange(swRetries.Elapsed.TotalSeconds, 0, 30)
        Assert.True(frmLogin.btnOK.Enabled)
        ' No build is saved and config.txt is not written after a refused login.
        Assert.Empty(Directory.GetFiles(strFolder))
    End Sub

    <Fact>
    Public Sub DeveloperInManagerModeSeesEveryVersionNewestFirst()
        CreateDatabase("INSERT INTO 사용자정보 VALUES (1, '김개발', 'pw', '개발자', '개발', 1.0, NULL);
                        INSERT INTO 버젼관리 VALUES (1, 'Master English', 1.0, NULL, @Build, 1, NULL, NULL);
                        INSERT INTO 버젼관리 VALUES (2, 'Master English', 1.5, NULL, @Build, 0, NULL, NULL);
                        INSERT INTO 버젼관리 VALUES (3, 'Helper', 1.5, NULL, X'00', 1, NULL, NULL);", bytBuild)
        Dim lstRows As New List(Of String)
        CloseModals(Sub(frmModal)
                        If TypeOf frmModal Is dlgVersion Then lstRows.AddRange(CType(frmModal, dlgVersion).dgvVersion.Rows.Cast(Of DataGridViewRow).Select(
                                                       Function(r) String.Join(" ", r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value)))
                    End Sub)

        Dim frmLogin As frmLogIn_bak = LogIn("김개발", "pw", True)

        ' Rows run from the highest ID down and include the row with 0, and Helper's row is listed
        ' as well. The Single 1.0 is formatted by String.Join as 1.
        Assert.Equal({"3 Helper 1.5", "2 Master English 1.5", "1 Master English 1"}, lstRows)
        Assert.True(File.Exists(Path.Combine(strFolder, "config.txt")))
        ' Only the list is shown: config.txt is written, but no build is saved or started.
        Assert.False(File.Exists(Path.Combine(strFolder, "Master English.exe")))
        Assert.True(frmLogin.Visible AndAlso frmLogin.btnOK.Enabled)
    End Sub
End Class
