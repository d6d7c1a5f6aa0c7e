' The start of dralaVia against the SQL Server stand-in: login's start-up, logging in, a refused password, XtraDB's db.txt.
Public Class StartTests
    Implements IDisposable
    ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "dv003-" & Guid.NewGuid.ToString("N"))
    ReadOnly Db As String = "T" & Guid.NewGuid.ToString("N").Substring(0, 8)
    ReadOnly Messages As New List(Of String)
    ReadOnly Server As Process
    ReadOnly Port As Integer
    Dim answer As Timer
    Dim fillDb As Action(Of Form)

    Sub New()
        Directory.CreateDirectory(Work)
        Environment.CurrentDirectory = Work
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0) : l.Start() : Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Dim dir = Path.GetDirectoryName(GetType(login).Assembly.Location)
        Dim standIn = {"../../SqlServer/debug/SqlServer.dll", "../../../../../stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll"}.Select(Function(p) Path.GetFullPath(Path.Combine(dir, p))).First(AddressOf File.Exists)
        Server = Process.Start(New ProcessStartInfo("dotnet", $"""{standIn}"" --port {Port} --data sql") With {.UseShellExecute = False, .WorkingDirectory = Work})
        For i = 1 To 100
            Try : Using c As New Net.Sockets.TcpClient("127.0.0.1", Port) : End Using : Exit For : Catch : Threading.Thread.Sleep(100) : End Try
        Next
        File.WriteAllText("db.txt", $"127.0.0.1:{Port},{Db},Sql,sa,pw,S")
        CType(GetType(login).Assembly.GetType("dralaVia.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.SettingsBase)("FtpServer") = "127.0.0.1"
    End Sub

    ' Shows a new login window (its Load runs the start-up); a timer answers the modal boxes it and the main window open.
    Function Start() As login
        If answer Is Nothing Then
            answer = New Timer With {.Interval = 200, .Enabled = True}
            AddHandler answer.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                            If TypeOf f Is XtraDB Then
                                                If fillDb IsNot Nothing Then fillDb(f) : fillDb = Nothing
                                            ElseIf f.Modal Then
                                                Messages.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
        End If
        Dim frm = CType(Activator.CreateInstance(GetType(login), True), login)
        frm.Show()
        Return frm
    End Function

    Shared Sub SetText(frm As Form, name As String, text As String)
        frm.Controls.Find(name, True)(0).Text = text
    End Sub

    Shared Function LogIn(user As String, password As String, frm As login) As XtraMasterTest
        SetText(frm, "TextEdit1", user) : SetText(frm, "TextEdit2", password)
        CType(frm.Controls.Find("SimpleButton1", True)(0), Button).PerformClick()
        Return Application.OpenForms.OfType(Of XtraMasterTest).FirstOrDefault(Function(m) m.Visible)
    End Function

    Function Sql(query As String) As Object
        Using con As New SqlConnection($"Data Source=127.0.0.1,{Port};Initial Catalog={Db};User Id=sa;Password=pw")
            con.Open()
            Return New SqlCommand(query, con).ExecuteScalar()
        End Using
    End Function

    <Fact> Sub FreshDatabaseIsRecordedAndRunsItsTrial()
        Dim frm = Start()
        Assert.True(frm.Visible)
        Assert.Equal(Date.Today, CDate(Sql("select InstalledDate from InstallSystemInfo")).Date)
        Assert.Equal(1, Sql("select count(*) from dralaViaSystemInfo"))
        Assert.Equal(4, File.ReadAllLines("License.lic").Length)
        Assert.True(license.TrialPerioad)
        Assert.False(license.TrialExpired)
    End Sub

    <Fact> Sub BuiltInAdminOpensTheMainWindow()
        Dim main = LogIn("admin", "superadmin", Start())
        Assert.NotNull(main)
        Assert.True(Common.IsSuperAdmin)
        Assert.Equal("A", Common.USERTYPE)
        Assert.Equal("Y", Common.Admin)
    End Sub

    <Fact> Sub UserRowLogsInWithItsRights()
        Dim frm = Start()
        Sql("insert into tblUser (USER_R, PASSWORD, USERTYPE, Main, Employee, Admin) values ('clerk', 'pw1', 'U', 'Y', 'Y', 'N')")
        Sql("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME) values ('Y', 'E1', 'A'), ('Y', 'E2', 'B')")
        Sql($"insert into tblTimeRegister (PAYCODE, DateOFFICE, IN1, WO_VALUE) values ('E1', '{Date.Today:yyyy-MM-dd} 00:00:00', '{Date.Today:yyyy-MM-dd} 09:00:00', 0), ('E2', '{Date.Today:yyyy-MM-dd} 00:00:00', NULL, 0)")
        Dim main = LogIn("clerk", "pw1", frm)
        Assert.NotNull(main)
        Assert.Equal(("clerk", "U", "Y", "N"), (Common.USER_R, Common.USERTYPE, Common.Employee, Common.Admin))
        Assert.Equal("2", main.Controls.Find("lablTotal", True)(0).Text)
        Assert.Equal("1", main.Controls.Find("lablPre", True)(0).Text)
    End Sub

    <Fact> Sub WrongPasswordIsRefused()
        Sql("insert into tblUser (USER_R, PASSWORD, USERTYPE) values ('clerk', 'pw1', 'U')")
        Assert.Null(LogIn("clerk", "pw2", Start()))
        Assert.Contains(Common.res_man.GetString("loginfail_msg", Common.cul), Messages)
    End Sub

    <Fact> Sub XtraDBWritesTheDbTxtThatTheNextStartReads()
        File.WriteAllText("db.txt", "")
        Dim host As New Form : host.Show() ' a visible window keeps XtraDB's closing from ending the program
        fillDb = Sub(f)
                     SetText(f, "TextEditServer", "127.0.0.1:" & Port) : SetText(f, "TextEditDB", Db)
                     SetText(f, "TextEditUser", "sa") : SetText(f, "TextEditPassword", "pw")
                     f.BeginInvoke(New Action(AddressOf CType(f.Controls.Find("SimpleButtonSave", True)(0), Button).PerformClick)) ' after this tick: Mono's timer does not tick again inside its own tick
                 End Sub
        Start()
        Assert.Equal($"127.0.0.1:{Port},{Db},Sql,sa,pw,S", File.ReadAllText("db.txt"))
        Start()
        Assert.Equal(1, Sql("select count(*) from InstallSystemInfo")) ' the next start reached the database
        host.Dispose()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        answer?.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).ToList() ' with their timers: XtraMasterTest's Dispose leaves its components
            CType(f.GetType().GetField("components", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f), IDisposable)?.Dispose()
            f.Dispose()
        Next
        If Not Server.HasExited Then Server.Kill() : Server.WaitForExit()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Work, True)
    End Sub
End Class
