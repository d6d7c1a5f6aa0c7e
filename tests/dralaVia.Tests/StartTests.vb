' The start of dralaVia against the SQL Server stand-in: login's start-up, logging in, a refused password, XtraDB's db.txt.
Public Class StartTests
    Inherits Fixture
    Dim fillDb As Action(Of Form)

    Sub New()
        File.WriteAllText("db.txt", $"127.0.0.1:{Port},{Db},Sql,sa,pw,S")
        Setting("FtpServer", "127.0.0.1")
    End Sub

    ' XtraDB is filled by fillDb; the other modal boxes are noted and closed.
    Protected Overrides Sub Answer(f As Form)
        If TypeOf f IsNot XtraDB Then
            Messages.Add(MessageText(f)) : f.Close()
        ElseIf fillDb IsNot Nothing Then
            fillDb(f) : fillDb = Nothing
        End If
    End Sub

    ' Shows a new login window (its Load runs the start-up).
    Shared Function Start() As login
        Dim frm = CType(Activator.CreateInstance(GetType(login), True), login)
        frm.Show()
        Return frm
    End Function

    Shared Function LogIn(user As String, password As String, frm As login) As XtraMasterTest
        Fill(frm, "TextEdit1", user, "TextEdit2", password)
        Click(frm, "SimpleButton1")
        Return Application.OpenForms.OfType(Of XtraMasterTest).FirstOrDefault(Function(m) m.Visible)
    End Function

    <Fact> Sub FreshDatabaseIsRecordedAndRunsItsTrial()
        Assert.True(Start().Visible)
        Assert.Equal(Date.Today, CDate(Table("select InstalledDate from InstallSystemInfo").Rows(0)(0)).Date)
        Assert.Equal("1", Value("select count(*) from dralaViaSystemInfo"))
        Assert.Equal(4, File.ReadAllLines("License.lic").Length)
        Assert.True(license.TrialPerioad)
        Assert.False(license.TrialExpired)
    End Sub

    <Fact> Sub BuiltInAdminOpensTheMainWindow()
        Assert.NotNull(LogIn("admin", "superadmin", Start()))
        Assert.True(Common.IsSuperAdmin)
        Assert.Equal("A", Common.USERTYPE)
        Assert.Equal("Y", Common.Admin)
    End Sub

    <Fact> Sub UserRowLogsInWithItsRights()
        Dim frm = Start()
        Seed("insert into tblUser (USER_R, PASSWORD, USERTYPE, Main, Employee, Admin) values ('clerk', 'pw1', 'U', 'Y', 'Y', 'N')",
             "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME) values ('Y', 'E1', 'A'), ('Y', 'E2', 'B')",
             $"insert into tblTimeRegister (PAYCODE, DateOFFICE, IN1, WO_VALUE) values ('E1', '{Date.Today:yyyy-MM-dd} 00:00:00', '{Date.Today:yyyy-MM-dd} 09:00:00', 0), ('E2', '{Date.Today:yyyy-MM-dd} 00:00:00', NULL, 0)")
        Dim main = LogIn("clerk", "pw1", frm)
        Assert.NotNull(main)
        Assert.Equal(("clerk", "U", "Y", "N"), (Common.USER_R, Common.USERTYPE, Common.Employee, Common.Admin))
        Assert.Equal("2", Ctl(main, "lablTotal").Text)
        Assert.Equal("1", Ctl(main, "lablPre").Text)
    End Sub

    <Fact> Sub WrongPasswordIsRefused()
        Seed("insert into tblUser (USER_R, PASSWORD, USERTYPE) values ('clerk', 'pw1', 'U')")
        Assert.Null(LogIn("clerk", "pw2", Start()))
        Assert.Contains(Common.res_man.GetString("loginfail_msg", Common.cul), Messages)
    End Sub

    <Fact> Sub XtraDBWritesTheDbTxtThatTheNextStartReads()
        File.WriteAllText("db.txt", "")
        fillDb = Sub(f) ' the shown host window keeps XtraDB's closing from ending the program
                     Fill(f, "TextEditServer", "127.0.0.1:" & Port, "TextEditDB", Db, "TextEditUser", "sa", "TextEditPassword", "pw")
                     f.BeginInvoke(New Action(AddressOf CType(Ctl(f, "SimpleButtonSave"), Button).PerformClick)) ' after this tick: Mono's timer does not tick again inside its own tick
                 End Sub
        Start()
        Assert.Equal($"127.0.0.1:{Port},{Db},Sql,sa,pw,S", File.ReadAllText("db.txt"))
        Start()
        Assert.Equal("1", Value("select count(*) from InstallSystemInfo")) ' the next start reached the database
    End Sub

    ' Today's days with no week-off value (NULL) are counted on the main window's dashboard.
    <Fact> Sub DashBoardCountsDaysWithoutAWeekOffValue()
        Dim frm = Start()
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME) values ('Y', 'E1', 'A'), ('Y', 'E2', 'B')",
             $"insert into tblTimeRegister (PAYCODE, DateOFFICE, IN1) values ('E1', '{Date.Today:yyyy-MM-dd} 00:00:00', '{Date.Today:yyyy-MM-dd} 09:00:00'), ('E2', '{Date.Today:yyyy-MM-dd} 00:00:00', NULL)")
        Dim main = LogIn("admin", "superadmin", frm)
        Assert.Equal("2", Ctl(main, "lablTotal").Text)
    End Sub

    ' The roster the main window builds at start: an employee joining after the first of the month gets it from the joining day,
    ' also when listed after one who joins later still.
    <Fact> Sub StartRosterOfALateJoinerBeginsOnTheJoiningDay()
        Dim frm = Start()
        Seed("insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, SHIFTDURATION) values ('GEN', '1899-12-30 09:00:00', '1899-12-30 18:00:00', 540)",
             "insert into EmployeeGroup (GroupId, SHIFT, SHIFTTYPE, FIRSTOFFDAY, ISROUNDTHECLOCKWORK) values ('G1', 'GEN', 'F', 'SUN', 'N')",
             $"insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, DateOFJOIN, EmployeeGroupId) values ('Y', 'E1', 'A', '{Date.Today.AddDays(10):yyyy-MM-dd}', 'G1'), ('Y', 'E2', 'B', '{Date.Today.AddDays(5):yyyy-MM-dd}', 'G1')")
        Assert.NotNull(LogIn("admin", "superadmin", frm))
        Assert.Equal(Date.Today.AddDays(5), CDate(Value("select min(DateOFFICE) from tblTimeRegister where PAYCODE = 'E2'")))
    End Sub

    ' A menu page shown again holds a new screen; the screen it replaced is disposed, not left alive outside the window.
    <Theory>
    <InlineData("XtraAdminMenu", 1, 4)>
    <InlineData("XtraMasterMenu", 1, 2)>
    <InlineData("XtraLeaveMgmt", 1, 2)>
    <InlineData("XtraCanteenMenu", 0, 1)>
    Sub MenuPageShownAgainDisposesTheScreenItReplaced(menu As String, a As Integer, b As Integer)
        Dim m = Open(CType(Activator.CreateInstance(GetType(Common).Assembly.GetType("dralaVia." & menu)), Control)), pane = Ctl(m, "NavigationPane1")
        pane.SelectedPageIndex = a
        Dim page As Control = Ctl(m, "NavigationPage" & (a + 1)), old = page.Controls(0)
        pane.SelectedPageIndex = b : pane.SelectedPageIndex = a
        Assert.True(old.IsDisposed)
        Assert.Equal(1, page.Controls.Count)
    End Sub
End Class
