' The Admin screens against the SQL Server stand-in: settings saved and read back, a bad entry each refuses, a user's rights as the
' main window loads them, the parallel database on a MariaDB the test starts, the licence and version requests the stand-in refuses.
Public Class AdminTests
    Inherits Fixture

    Sub New()
        Common.NavWidth = 1200 : Common.NavHeight = 800 : Common.IsSuperAdmin = False
    End Sub

    <Fact> Sub CommonSettingsAreSavedAndAnUploadNeedsItsLink()
        Dim scr = Open(New XtraTimeOfficePolicyNew)
        Fill(scr, "TextEditAutoDwnDur", "5")
        Ctl(scr, "ToggleSwitchCanteen").IsOn = True
        Click(scr, "SimpleButtonSave")
        Assert.Equal(("5", "Y", "5"), (Value("select AutoDwnDur from tblSetUp"), Value("select Canteen from tblSetUp"), Common.AutoDwnDur))
        Ctl(scr, "ToggleIsFENRIVO").IsOn = True
        Click(scr, "SimpleButtonSave")
        Assert.Equal("Upload Link Cannot be empty", Messages.Last)
        Assert.Equal("N", Value("select IsIOCL from tblSetUp"))
    End Sub

    <Fact> Sub EarlyComingOtFlagIsSavedAsItIsShown()
        Common.ExecSql("update tblSetUp set S_END = '2000-01-01 06:00', S_OUT = '2000-01-01 23:00', ISOTEARLYCOMEPLUSLATEDEP = 'Y', ISOTEARLYCOMING = 'Y', OTEARLYDUR = 15")
        Dim frm As New XtraTimeOfficePolicyEdit : frm.Show()
        Assert.True(Ctl(frm, "ToggleOTisAllowedInEarlyComing").IsOn)
        Click(frm, "SimpleButtonSave")
        Assert.Equal("Y 15", Rows("select ISOTEARLYCOMING, OTEARLYDUR from tblSetUp where SETUPID = 2")(0))
    End Sub

    <Fact> Sub SmsSettingIsSavedAndNeedsItsLink()
        Dim scr = Open(New XtraSMSSetting)
        Click(scr, "SimpleButton1")
        Assert.Equal("Please Enter Link.", Messages.Last)
        Fill(scr, "TextKey", "http://127.0.0.1/sms", "TextAllSms1", "Punched at")
        Ctl(scr, "ToggleSwitchAllPunch").IsOn = True
        Click(scr, "SimpleButton1")
        Assert.Equal(("http://127.0.0.1/sms", "Y", "Y", "Punched at"), (Value("select SMSKey from tblSMS"), Common.g_SMSApplicable, Common.g_isAllSMS, Common.g_AllContent1))
        Click(Open(New XtraBulkSMS), "SimpleButton2")
        Assert.Equal("Please select Employee or Location", Messages.Last)
    End Sub

    <Fact> Sub BackUpSettingIsSavedAndBacksUpThePunches()
        Dim scr = Open(New XtraDBBackUpSetting)
        Ctl(scr, "CheckEditAuto").Checked = True
        Fill(scr, "TextEditPath", Path.Combine(Work, "bk"), "TextEditDays", "7", "TextEditTime", "25:99")
        Click(scr, "SimpleButtonSave")
        Assert.StartsWith("BackUp Time", Messages.Last)
        Fill(scr, "TextEditTime", "18:52")
        Click(scr, "SimpleButtonSave")
        Assert.Equal(("Y", "7", "18:52"), (Value("select IsAutoBackUp from BackUpData"), Value("select AutoBackUpForDays from BackUpData"), Value("select BackUpTime from BackUpData")))
        Assert.True(Common.IsAutoBackUp)
        Assert.EndsWith(" 18:52", Common.NextAutoBackUpDateTime)
        Common.ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, MC_NO, INOUT, PAYCODE) values ('101', @p0, '1', 'I', 'E1')", Now.AddHours(-1))
        Click(scr, "SimpleButtonBackUp")
        Assert.StartsWith("101" & vbTab, File.ReadAllText(Directory.GetFiles(Path.Combine(Work, "bk")).Single))
    End Sub

    <Fact> Sub EmailSettingIsSavedAndReportsNeedALocation()
        Dim scr = Open(New XtraReportEmailSetting)
        Fill(scr, "TextServer", "127.0.0.1", "TextSender", "hr@acme.example", "TextUser", "hr", "TextPwd", "pw", "TextPort", "587", "TextSenderName", "HR")
        Click(scr, "SimpleButton2")
        Assert.Equal(("127.0.0.1", "587", "hr@acme.example"), (Value("select Server from tblMailSetup"), Value("select Port from tblMailSetup"), Value("select sender from tblMailSetup")))
        Click(scr, "SimpleButton1")
        Assert.Equal("Please select Location", Messages.Last)
        Ctl(scr, "PopupContainerEditLocation").EditValue = "B1"
        Ctl(scr, "PopupContainerEditReports").EditValue = "Daily Attendance"
        Click(scr, "SimpleButton1")
        Assert.Equal(("B1", "Daily Attendance", "10:00"), (Value("select BranchCode from ReportEmailSetting"), Value("select ReportType from ReportEmailSetting"), Value("select SentTime from ReportEmailSetting")))
    End Sub

    <Fact> Sub UserRightsSavedAreTheFlagsTheMainWindowLoads()
        XtraUserMgmt.UserID = ""
        Dim frm As New XtraUserMgmtEdit : frm.Show()
        Click(frm, "SimpleButton1")
        Assert.Equal("User name cannot be Empty", Messages.Last)
        Fill(frm, "TextEditUsr", "clerk", "TextEditPwd", "pw1")
        Ctl(frm, "CheckEditSMS").Checked = True
        Ctl(frm, "CheckEditBackup").Checked = True
        Click(frm, "SimpleButton1")
        Common.LoadUserMgmt("clerk")
        Assert.Equal(("Y", "Y", "N", "N", "Y"), (Common.SMSSetting, Common.BackUpSetting, Common.DBSetting, Common.ParallelSetting, Common.Admin))
    End Sub

    <Fact> Sub OtSetupIsSavedAndEmptyLimitsRefused()
        Dim frm As New XtraComplianceOT : frm.Show()
        Fill(frm, "mskOtperDay", "")
        Click(frm, "btnSave")
        Assert.Equal("OT Per Day cannot be Empty", Messages.Last)
        Fill(frm, "mskOtperDay", "2", "mskOtperWeek", "12", "mskOtMonthly", "48")
        Click(frm, "btnSave")
        Assert.Equal(("2", "12", "48"), (Value("select OTPERDAY from OTSETUP"), Value("select OTPERWEEK from OTSETUP"), Value("select OTMONTHLY from OTSETUP")))
    End Sub

    <Fact> Sub LicenceAndVersionRequestsAreRefusedWithTheProgramsMessages()
        Setting("LicenceServer", "127.0.0.1:" & Serve("dotnet", $"""{StandIn("LicenceService", "LicenceService.dll")}"" --port {{0}}"))
        Dim frm As New XtraCompanyInfo : frm.Show()
        Fill(frm, "TextEditCompanyName", "Acme", "MemoEditAddress", "1 Main Road", "TextEditCity", "Pune", "TextEditState", "MH", "TextEditPincode", "411001", "TextEditContact", "999", "TextEditEmail", "it@acme.example")
        Click(frm, "SimpleButtonVerify")
        Assert.Equal("Please make sure that you are connected to Internet, Try Offline Mode.", Messages.Last)
        Dim msg = "", ver = ""
        Assert.False(XtraAppInfo.checkUpdate(msg, ver))
        Assert.Contains("(403) Forbidden", msg)
    End Sub

    ' MariaDB on the port the screen's MySQL connection string names; old_mode keeps MySql.Data's collation query working.
    <Fact> Sub ParallelMySqlDatabaseIsCreatedAndReceivesThePunches()
        Directory.CreateDirectory(Path.Combine(Work, "maria"))
        Serve("/usr/sbin/mariadbd", $"--no-defaults --datadir=""{Work}/maria"" --socket=""{Work}/maria.sock"" --port=3306 --bind-address=127.0.0.1 --skip-grant-tables --user=root --old-mode=NO_NULL_COLLATION_IDS", 3306)
        Dim scr = Open(New XtraParallelSetting)
        Ctl(scr, "ToggleParallel").IsOn = True
        Ctl(scr, "ComboDBType").EditValue = "MY SQL"
        Fill(scr, "TextServerName", "127.0.0.1", "TextDBName", "pardb", "TextUser", "dv", "TextPwd", "pw", "TextTblName", "punches",
             "TextPresentCardNo", "cardno", "TextPunchDateTime", "punchtime", "TextDateTimeFormat", "yyyy-MM-dd HH:mm:ss", "TextName", "empname")
        Click(scr, "btnSave")
        Assert.Contains("Cannot find Database" & vbLf & "Do you want to create Database?", Messages.Select(Function(m) m?.Replace(vbCr, "")))
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO) values ('Y', 'E1', 'Asha', '101')")
        Dim punch = Date.Today.AddDays(1).AddHours(9)
        Common.ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, MC_NO, INOUT, PAYCODE, ISMANUAL) values ('101', @p0, '1', 'I', 'E1', 'N')", punch)
        Click(scr, "BtnManualAdd")
        Using c As New MySql.Data.MySqlClient.MySqlConnection("server=127.0.0.1;port=3306;uid=dv;pwd=pw;database=pardb")
            c.Open()
            Using r = New MySql.Data.MySqlClient.MySqlCommand("select cardno, punchtime, empname from punches", c).ExecuteReader()
                Assert.True(r.Read())
                Assert.Equal(("101", punch.ToString("yyyy-MM-dd HH:mm:ss"), "Asha"), (r.GetString(0), r.GetString(1), r.GetString(2)))
            End Using
        End Using
    End Sub

    ' The company, department and employees chosen for the report e-mail are saved with it and shown again.
    <Fact> Sub EmailSettingKeepsTheChosenCompanyDepartmentAndEmployees()
        Dim scr = Open(New XtraReportEmailSetting)
        Ctl(scr, "PopupContainerEditComp").EditValue = "C01"
        Ctl(scr, "PopupContainerEditDept").EditValue = "D1"
        Ctl(scr, "PopupContainerEditEmp").EditValue = "E1, E2"
        Ctl(scr, "PopupContainerEditLocation").EditValue = "B1"
        Ctl(scr, "PopupContainerEditReports").EditValue = "Daily Attendance"
        Click(scr, "SimpleButton1")
        Assert.Equal(("C01", "D1", "E1, E2"), (Value("select CompanyCode from ReportEmailSetting"), Value("select DepartmentCode from ReportEmailSetting"), Value("select Paycode from ReportEmailSetting")))
        Assert.Equal("E1, E2", Ctl(scr, "PopupContainerEditEmp").EditValue)
    End Sub

    ' A parallel table on the SQL Server stand-in, with a date written without separators.
    <Fact> Sub ParallelDateFormatWithoutSeparatorsIsSaved()
        Dim scr = Open(New XtraParallelSetting)
        Ctl(scr, "ToggleParallel").IsOn = True
        Ctl(scr, "ComboAuthMode").EditValue = "SQL Server"
        Fill(scr, "TextServerName", "127.0.0.1," & Port, "TextDBName", Db, "TextUser", "sa", "TextPwd", "pw", "TextTblName", "punches",
             "TextPresentCardNo", "cardno", "TextPunchDate", "pdate", "TextDateFormat", "yyyyMMdd")
        Click(scr, "btnSave")
        Assert.Equal("yyyyMMdd", Value("select PunchDateFormat from ParallelDB"))
    End Sub

    ' Manual Insert into a parallel table that was never created: the user is told the punch was not copied.
    <Fact> Sub ManualInsertThatFailsIsNotReportedAsDone()
        Seed("insert into ParallelDB (IsParallel, DBName, DBType, AuthMode, ServerName, UserName, Pwd, TblName, PreCardNo, PunchDateTime) " &
             $"values ('Y', '{Db}', 'SQL Server', 'SQL Server', '127.0.0.1,{Port}', 'sa', 'pw', 'punches', 'cardno', 'punchtime')",
             "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO) values ('Y', 'E1', 'Asha', '101')")
        Common.ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, MC_NO, INOUT, PAYCODE, ISMANUAL) values ('101', @p0, '1', 'I', 'E1', 'N')", Date.Today.AddHours(9))
        Common.LoadParallelDB()
        Dim frm = Open(New XtraParallelSetting)
        Ctl(frm, "DateEditFrmDate").EditValue = Date.Today
        Click(frm, "BtnManualAdd")
        Assert.Equal("Manual Insert failed for 1 of 1 records.", Messages.Last)
    End Sub

    ' A user name saved twice: the second save shows the database's refusal, logs no second add and closes the connection.
    <Fact> Sub UserSavedTwiceIsRefusedAndLoggedOnce()
        XtraUserMgmt.UserID = ""
        For i = 1 To 2
            Dim frm As New XtraUserMgmtEdit : frm.Show()
            Fill(frm, "TextEditUsr", "clerk", "TextEditPwd", "pw1")
            Click(frm, "SimpleButton1")
        Next
        Assert.Contains("Violation of PRIMARY KEY", Messages.Last)
        Assert.Equal(ConnectionState.Closed, Common.con.State)
        Assert.Single(File.ReadAllLines(Path.Combine(Work, "ProcessLog", "Log_" & Now.ToString("yyyyMMdd") & ".txt")), Function(l) l.EndsWith("User Add; User Name:clerk"))
    End Sub

    ' A main window's upload timer: a punch the link takes is sent once; the timer runs again after the database fails.
    <Theory>
    <InlineData(GetType(XtraMasterTest), "TimerIOCL")>
    <InlineData(GetType(XtraMasterDashBoard), "TimerIOCL")>
    <InlineData(GetType(XtraMasterDashBoard), "TimerFENRIVO")>
    Sub UploadTimerSendsAPunchOnceAndRunsAgainAfterAnError(form As Type, timer As String)
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, COMPANYCODE) values ('Y', 'E1', 'Asha', 'C1')", "insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('C1', 'One')",
             "insert into tblMachine (ID_NO, branch) values ('1', 'North')", "insert into MachineRawPunch (CARDNO, OFFICEPUNCH, MC_NO, INOUT, PAYCODE) values ('101', '2025-03-03 09:15:00', '1', 'I', 'E1')")
        Dim http As New Net.HttpListener, port = FreePort(), posts = 0
        http.Prefixes.Add($"http://127.0.0.1:{port}/") : http.Start()
        Threading.Tasks.Task.Run(Sub()
                                     Do : Dim c = http.GetContext() : posts += 1 : c.Response.Close() : Loop
                                 End Sub)
        Common.IsIOCL = "Y" : Common.IsFENRIVO = "Y" : Common.IOCLInterval = 1 : Common.FENRIVOInterval = 1 : Common.IOCLLink = $"http://127.0.0.1:{port}/"
        Try
            Using main = CType(Activator.CreateInstance(form), Form), t As New Timer
                Dim tick = Sub() form.GetMethod(timer & "_Tick", R.NonPublic Or R.Instance).Invoke(main, {Nothing, EventArgs.Empty})
                form.GetProperty(timer, R.NonPublic Or R.Instance).SetValue(main, t) ' the dashboard makes no FENRIVO timer
                tick() : tick()
                Assert.Equal(1, posts)
                Common.ConnectionString = $"Data Source=127.0.0.1,{FreePort()};User Id=sa;Password=pw;Connect Timeout=1" : Common.con = New SqlConnection(Common.ConnectionString)
                Try : tick() : Catch ex As Reflection.TargetInvocationException : End Try
                Assert.True(t.Enabled)
            End Using
        Finally
            http.Close() : Common.IsIOCL = "" : Common.IsFENRIVO = "" : Common.IOCLLink = ""
        End Try
    End Sub
End Class
