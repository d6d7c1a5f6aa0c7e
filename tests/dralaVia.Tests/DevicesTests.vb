' Devices of dralaVia against the stand-in devices (DeviceStore) and the SQL Server stand-in: the device list's add, edit and
' delete, log downloads into MachineRawPunch, a template up to a device and back, and the real-time push listener.

Public Class DevicesTests
    Inherits Fixture
    Dim fillEdit As Action(Of Form)

    Sub New()
        Environment.SetEnvironmentVariable("DRALAVIA_DEVICES", Path.Combine(Work, "devices.json"))
        Common.IsSuperAdmin = True : Common.AllowSeconds = "N"
        Seed("insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, SHIFTDURATION) values ('GEN', '1899-12-30 09:00:00', '1899-12-30 18:00:00', 540)",
                "insert into EmployeeGroup (GroupId, SHIFT, SHIFTTYPE, FIRSTOFFDAY, ISROUNDTHECLOCKWORK) values ('G1', 'GEN', 'F', 'SUN', 'N')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, DateOFJOIN, COMPANYCODE, EmployeeGroupId) values ('Y', 'E1', 'Asha', '000000000001', '2025-01-01', 'C01', 'G1')",
                "insert into tblEmployeeShiftMaster (PAYCODE, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK) values ('E1', 'GEN', 'F', 'N')",
                "insert into tblbranch (BRANCHCODE, BRANCHNAME) values ('B1', 'North')")
        Common.SetEmpGrpId() : Common.LoadGroupStruct()
    End Sub

    ' The download dialog takes today; the device dialog is filled by fillEdit and saved (cancelled when there is none).
    Protected Overrides Sub Answer(f As Form)
        If TypeOf f Is XtraDownloadLogs Then
            Click(f, "SimpleButtonOK")
        ElseIf TypeOf f Is XtraDeviceEdit Then
            Dim fill = fillEdit : fillEdit = Nothing
            fill?.Invoke(f)
            f.BeginInvoke(New Action(AddressOf CType(Ctl(f, If(fill Is Nothing, "SimpleButtonCancel", "SimpleButtonSave")), Button).PerformClick))
        ElseIf TypeOf f Is XtraTimeZoneEditZK Then
            fillEdit(f)
            f.BeginInvoke(New Action(AddressOf CType(Ctl(f, "btnTZCreate"), Button).PerformClick))
        Else
            MyBase.Answer(f)
        End If
    End Sub

    Shared Sub Device(id As String, ip As String, model As String, Optional key As Integer = 0, Optional serial As String = "")
        Common.ExecSql("insert into tblMachine (ID_NO, LOCATION, DeviceType, A_R, IN_OUT, Purpose, commkey, branch, MAC_ADDRESS) values (@p0, @p1, @p2, 'T', 'I', 'A', @p3, 'North', @p4)", id, ip, model, key, serial)
    End Sub

    Shared Function Punches() As String()
        Return Common.FillTable("select CARDNO, OFFICEPUNCH, MC_NO, PAYCODE from MachineRawPunch order by OFFICEPUNCH").Rows.Cast(Of DataRow).Select(Function(r) $"{r(0).Trim} {CDate(r(1)):HH:mm} {r(2).Trim} {r(3).Trim}").ToArray
    End Function

    ' Hosts the device list as the main window does and ticks the rows of these devices.
    Function DeviceList(ParamArray ids As String()) As XtraDevice
        Dim d = Open(New XtraDevice)
        Dim v = View(d, "GridControl1")
        For h = 0 To v.RowCount - 1
            If ids.Contains(v.GetRowCellValue(h, "ID_NO").ToString.Trim) Then v.SelectRow(h)
        Next
        Return d
    End Function

    ' Clicks a toolbar item of the screen, as the user does.
    Shared Sub Press(screen As Object, item As String)
        GetType(DevExpress.XtraBars.BarItem).GetMethod("Click", R.NonPublic Or R.Instance).Invoke(screen.GetType().GetProperty(item, R.NonPublic Or R.Instance).GetValue(screen), Nothing)
    End Sub

    Shared Function View(screen As Control, grid As String) As DevExpress.XtraGrid.Views.Grid.GridView
        Return CType(Ctl(screen, grid).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
    End Function

    <Fact> Sub DeviceIsAddedEditedAndDeleted()
        Dim d = DeviceList()
        Dim v = View(d, "GridControl1")
        fillEdit = Sub(f)
                       Ctl(f, "TextEditID").Text = "7" : Ctl(f, "TextEditIP").Text = "10.0.0.7"
                       Ctl(f, "ComboBoxEditType").EditValue = "TrueFace"
                       Ctl(f, "ComboBoxEditInOut").SelectedIndex = 2
                   End Sub
        v.GetType().GetMethod("NewItemRowClicked", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        Assert.Equal({"7", "10.0.0.7", "TrueFace", "B"}, Common.FillTable("select ID_NO, LOCATION, DeviceType, IN_OUT from tblMachine").Rows(0).ItemArray.Select(Function(x) x.ToString.Trim))
        Assert.Equal("Both", v.GetRowCellDisplayText(0, "IN_OUT"))
        fillEdit = Sub(f) Ctl(f, "TextEditIP").Text = "10.0.0.8"
        v.FocusedRowHandle = 0
        v.GetType().GetMethod("ShowEditForm", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        Assert.Equal("10.0.0.8", v.GetRowCellValue(0, "LOCATION").ToString.Trim)
        fillEdit = Sub(f)
                       Ctl(f, "TextEditID").Text = "7" : Ctl(f, "TextEditIP").Text = "10.0.0.9"
                   End Sub
        v.GetType().GetMethod("NewItemRowClicked", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        Assert.Contains("Duplicate Device ID", Messages)
        CType(Ctl(d, "GridControl1"), DevExpress.XtraGrid.GridControl).EmbeddedNavigator.Controls.OfType(Of Button).First(Function(b) b.Text = "−").PerformClick()
        Assert.Equal(0, Common.FillTable("select * from tblMachine").Rows.Count)
        Assert.Equal(0, v.RowCount)
    End Sub

    ' TF-01 clock: All Logs reads every punch, New Logs only those the clock has not given before.
    <Fact> Sub AllAndNewLogsOfAClockGoIntoMachineRawPunch()
        Device("5", "10.0.0.5", "TF-01")
        Store.AddLog("10.0.0.5", "1", #3/3/2025 9:02:00 AM#) : Store.AddLog("10.0.0.5", "99", #3/3/2025 9:03:00 AM#)
        Press(DeviceList("5"), "BarButtonOldLogs")
        Assert.Equal({"000000000001 09:02 5 E1"}, Punches())
        Assert.Equal("Online", Common.FillTable("select Status from tblMachine").Rows(0)(0).ToString)
        Common.ExecSql("delete from MachineRawPunch")
        Store.AddLog("10.0.0.5", "1", #3/3/2025 6:01:00 PM#)
        Using logs As New XtraCommunicationForm
            logs.Show()
            View(logs, "GridControl1").SelectRow(0)
            Click(logs, "SimpleButtonNew")
        End Using
        Assert.Equal({"000000000001 18:01 5 E1"}, Punches())
    End Sub

    <Fact> Sub TrueFaceLogsOfTheChosenDaysAreDownloaded()
        Device("2", "10.0.0.2", "TrueFace", 37777)
        Store.AddLog("10.0.0.2", "1", Date.Today.AddHours(9)) : Store.AddLog("10.0.0.2", "1", Date.Today.AddDays(-3).AddHours(9))
        Press(DeviceList("2"), "BarButtonOldLogs")
        Assert.Equal({"000000000001 09:00 2 E1"}, Punches())
        Assert.Equal(Date.Today, CDate(Common.FillTable("select OFFICEPUNCH from MachineRawPunch").Rows(0)(0)).Date)
    End Sub

    ' The licence whitelist stays in force: a trial knows no serial numbers, so a ZK clock's logs are refused.
    <Fact> Sub ZKLogsAreRefusedForASerialOutsideTheLicence()
        Device("3", "10.0.0.3", "ZK(TFT)")
        Store.AddLog("10.0.0.3", "1", #3/3/2025 9:00:00 AM#)
        Press(DeviceList("3"), "BarButtonOldLogs")
        Assert.Contains(Messages, Function(m) m IsNot Nothing AndAlso m.StartsWith("Invalid Serial number SN"))
        Assert.Empty(Punches())
    End Sub

    ' Template Management: a fingerprint row of fptable up to a ZK clock, then back from it into fptable.
    <Fact> Sub TemplateGoesUpToAZKClockAndComesBack()
        Device("3", "10.0.0.3", "ZK(TFT)")
        Common.ExecSql("insert into fptable (EMachineNumber, EnrollNumber, UserName, FingerNumber, Privilege, Password, Cardnumber, Template, DeviceType) values (3, '1', 'Asha', 6, 0, '', '', 'TPL-6', 'ZK(TFT)')")
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : View(f, "GridControl2").SelectRow(0)
            Click(f, "btnUploadFinger")
            Assert.Equal(("Asha", "TPL-6"), Store.With("10.0.0.3", Function(dev) (dev.User("1").Name, dev.User("1").Templates(6))))
            Common.ExecSql("delete from fptable")
            Click(f, "btnDownloadFinger")
        End Using
        Assert.Equal({"3 000000000001 Asha 6 TPL-6"}, Common.FillTable("select EMachineNumber, EnrollNumber, UserName, FingerNumber, Template from fptable").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(x) x.ToString.Trim))))
    End Sub

    ' Template Management > Enable User: a ZK clock row without a comm key ends the run with the screen usable again.
    <Fact> Sub EnableUserOnAClockWithoutACommKeyLeavesTheScreenUsable()
        Device("3", "10.0.0.3", "ZK(TFT)") : Common.ExecSql("update tblMachine set commkey = null")
        Common.ExecSql("insert into fptable (EMachineNumber, EnrollNumber, UserName, FingerNumber, Privilege, DeviceType) values (3, '1', 'Asha', 6, 0, 'ZK(TFT)')")
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : View(f, "GridControl2").SelectRow(0)
            Try : Click(f, "BtnEnable") : Catch ex As FormatException : End Try
            Assert.True(Ctl(f, "BtnEnable").Enabled)
            Assert.Equal(Cursors.Default, f.Cursor)
        End Using
    End Sub

    ' Template Management: a TF-01 fingerprint of a user without a photo comes down once, not again as a face (50).
    <Fact> Sub TF01FingerprintWithoutPhotoComesDownOnce()
        Device("5", "10.0.0.5", "TF-01")
        Store.With("10.0.0.5", Sub(dev) dev.User("1", True).Templates(0) = Convert.ToBase64String(Enumerable.Repeat(CByte(7), 1888).ToArray))
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0)
            Click(f, "btnDownloadFinger")
        End Using
        Assert.Equal({"5 000000000001 0"}, Rows("select EMachineNumber, EnrollNumber, FingerNumber from fptable"))
    End Sub

    ' Template Management: the photos of two TF-01 users both come down as faces (50), not only the first user's.
    <Fact> Sub TF01PhotoOfEachUserComesDown()
        Device("5", "10.0.0.5", "TF-01")
        Store.With("10.0.0.5", Sub(dev)
                                   For Each id In {"1", "2"}
                                       dev.User(id, True).Templates(0) = Convert.ToBase64String(Enumerable.Repeat(CByte(7), 1888).ToArray)
                                       dev.User(id).Photo = Convert.ToBase64String({1, 2, 3})
                                   Next
                               End Sub)
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0)
            Click(f, "btnDownloadFinger")
        End Using
        Assert.Equal({"000000000001 0", "000000000001 50", "000000000002 0", "000000000002 50"}, Rows("select EnrollNumber, FingerNumber from fptable order by EnrollNumber, FingerNumber"))
    End Sub

    ' Template Management, TF-01 with user 0 (each employee's card in turn): a twelve-digit card number does not end the run,
    ' so the employee after it still comes down.
    <Fact> Sub TF01DownloadByCardGoesOnPastATwelveDigitCard()
        Device("5", "10.0.0.5", "TF-01")
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO) values ('Y', 'E2', 'Long', '123456789012')",
             "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO) values ('Y', 'E3', 'Ravi', '000000000003')")
        Store.With("10.0.0.5", Sub(dev) dev.User("3", True).Templates(0) = Convert.ToBase64String(New Byte(1887) {}))
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : f.GetType().GetProperty("ToggleDownloadAll", R.NonPublic Or R.Instance).GetValue(f).IsOn = False
            f.GetType().GetProperty("TextSelectUser", R.NonPublic Or R.Instance).GetValue(f).Text = "0"
            Click(f, "btnDownloadFinger")
        End Using
        Assert.Equal({"000000000003"}, Rows("select EnrollNumber from fptable"))
    End Sub

    ' Template Management: a TF-01 template of a text enroll number goes up to a TF-01 clock.
    <Fact> Sub TF01TemplateOfATextIdGoesUp()
        Device("5", "10.0.0.5", "TF-01")
        Common.ExecSql("insert into fptable (EMachineNumber, EnrollNumber, UserName, FingerNumber, Privilege, Template_Face, DeviceType) values (5, 'A7', 'Ravi', 0, 0, @p0, 'TF-01')", New Byte(1887) {})
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : View(f, "GridControl2").SelectRow(0)
            Click(f, "btnUploadFinger")
        End Using
        Assert.Equal(("Ravi", True), Store.With("10.0.0.5", Function(dev) (dev.User("A7")?.Name, dev.User("A7")?.Templates.ContainsKey(0))))
    End Sub

    ' Template Management > Clear Device Data: a TF-01 clock is left without users and logs.
    <Fact> Sub ClearDeviceDataEmptiesATF01Clock()
        Device("5", "10.0.0.5", "TF-01") : Common.loadDevice() : Common.AdminPASSWORD = "pw"
        Store.With("10.0.0.5", Sub(dev) dev.User("7", True)) : Store.AddLog("10.0.0.5", "7", #3/3/2025 9:00:00 AM#)
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : f.GetType().GetProperty("TextPassword", R.NonPublic Or R.Instance).GetValue(f).Text = "pw"
            Click(f, "btnClearDeviceData")
        End Using
        Assert.Equal((0, 0), Store.With("10.0.0.5", Function(dev) (dev.Users.Count, dev.Logs.Count)))
    End Sub

    ' Template Management > Delete from Device: a TF-01 user of a twelve-digit enroll number is deleted from the clock.
    <Fact> Sub TF01UserOfATwelveDigitIdIsDeletedFromTheClock()
        Device("5", "10.0.0.5", "TF-01") : Common.AdminPASSWORD = "pw"
        Common.ExecSql("insert into fptable (EMachineNumber, EnrollNumber, UserName, FingerNumber, Privilege, DeviceType) values (5, '123456789012', 'Long', 0, 0, 'TF-01')")
        Store.With("10.0.0.5", Sub(dev) dev.User("123456789012", True))
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : View(f, "GridControl2").SelectRow(0)
            f.GetType().GetProperty("TextPassword", R.NonPublic Or R.Instance).GetValue(f).Text = "pw"
            Click(f, "btnDeleteFrmDevice")
        End Using
        Assert.Equal(0, Store.With("10.0.0.5", Function(dev) dev.Users.Count))
    End Sub

    ' Template Management, a TrueFace downloaded twice with Finger ticked: the face keeps its own row (50), the fingerprint row
    ' gets no face, and the card row keeps the administrator's authority (Administrators, 2).
    <Fact> Sub TrueFaceDownloadedTwiceKeepsFaceFingerAndCardRowsApart()
        Device("2", "10.0.0.2", "TrueFace", 37777)
        Store.With("10.0.0.2", Sub(dev)
                                   Dim u = dev.User("1", True)
                                   u.Name = "Asha" : u.Privilege = 1 : u.Card = "555" : u.Face = "RkFDRQ==" : u.Templates(0) = "RlA="
                               End Sub)
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : f.GetType().GetProperty("CheckFP", R.NonPublic Or R.Instance).GetValue(f).Checked = True
            Click(f, "btnDownloadFinger") : Click(f, "btnDownloadFinger")
        End Using
        Assert.Equal({"0 0 N", "11 2 N", "50 0 Y"}, Rows("select FingerNumber, Privilege, case when Template_Face is null then 'N' else 'Y' end from fptable order by FingerNumber"))
    End Sub

    ' Template Management (Ultra): a face uploaded to a TrueFace reaches it, and its login is given back.
    <Fact> Sub TrueFaceUploadSendsTheFaceAndLogsOut()
        Device("2", "10.0.0.2", "TrueFace", 37777)
        Common.ExecSql("insert into fptable (EMachineNumber, EnrollNumber, UserName, FingerNumber, Privilege, Template_Face, DeviceType) values (2, '1', 'Asha', 50, 0, @p0, 'TrueFace')", New Byte() {70, 65, 67, 69})
        Common.loadDevice() : Common.loadLocation()
        Dim logins = CType(GetType(NetSDKCS.NETClient).GetField("logins", R.NonPublic Or R.Static).GetValue(Nothing), Collections.IDictionary), before = logins.Count
        Using f As New XtraFaceDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : View(f, "GridControl2").SelectRow(0)
            Click(f, "btnUploadFinger")
        End Using
        Assert.Equal("RkFDRQ==", Store.With("10.0.0.2", Function(dev) dev.User("1").Face))
        Assert.Equal(before, logins.Count)
    End Sub

    ' Export to Device: a ticked employee goes up to the ticked clocks as a user under its card number.
    <Fact> Sub EmployeeGoesUpToTheClocks()
        Device("3", "10.0.0.3", "ZK(TFT)") : Device("5", "10.0.0.5", "TF-01")
        Using f As New XtraEmployeeCopyToDevice
            f.Show()
            View(f, "GridControl1").SelectAll() : View(f, "GridControl2").SelectRow(0)
            Click(f, "SimpleButtonExport")
        End Using
        Assert.Equal({"Asha", "Asha"}, {"10.0.0.3", "10.0.0.5"}.Select(Function(ip) Store.With(ip, Function(dev) dev.User("1")?.Name)))
        Assert.Contains("2 uploaded", Messages)
    End Sub

    ' Time zones (Bio Pro): a zone read from a ZK clock is edited in its dialog and written back to the clock.
    <Fact> Sub TimeZoneOfAZKClockIsEdited()
        Device("3", "10.0.0.3", "ZK(TFT)") : Common.USERTYPE = "A"
        fillEdit = Sub(f)
                       Ctl(f, "TxtSunStrtTime").Text = "09:00" : Ctl(f, "TxtSunEndTime").Text = "18:00"
                   End Sub
        Using f As New XtraTimeZoneZK
            f.Show()
            View(f, "GridControl1").SelectRow(0)
            Click(f, "btnGetTZ")
            Dim v = View(f, "GridControl3")
            v.FocusedRowHandle = 1
            v.GetType().GetMethod("ShowEditForm", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        End Using
        Assert.StartsWith("09001800", Store.With("10.0.0.3", Function(dev) dev.TimeZones(2)))
    End Sub

    ' Import From Device: a TF-01 clock's users become employees under their own names.
    <Fact> Sub UsersOfAClockBecomeEmployees()
        Device("5", "10.0.0.5", "TF-01")
        Store.With("10.0.0.5", Sub(dev) dev.User("7", True).Name = "Ravi") : Common.loadDevice()
        Using f As New XtraEmployeeCopyFromDevice
            f.Show()
            View(f, "GridControl1").SelectRow(0)
            Click(f, "btnUploadFinger")
        End Using
        Assert.Equal("Ravi", Common.FillTable("select EMPNAME from TblEmployee where PRESENTCARDNO = '000000000007'").Rows(0)(0).ToString.Trim)
    End Sub

    ' EF45 through the UMX client (002) and the UMX terminal stand-in: a log without a user is passed over, the others are kept.
    <Fact> Sub EF45LogsWithAndWithoutAUserAreDownloaded()
        File.WriteAllText("umx.json", "{""logs"":[{""id"":1,""event_type"":""Recognition"",""timestamp"":""2025-03-03T08:30:00"",""user_uuid"":""1""}," &
            "{""id"":2,""event_type"":""Recognition"",""timestamp"":""2025-03-03T08:31:00""},{""id"":3,""event_type"":""Recognition"",""timestamp"":""2025-03-03T17:45:00"",""user_uuid"":""1""}]}")
        Device("6", "127.0.0.1:" & Serve("mono", $"""{StandIn("UMXDevice", "UMXDevice.exe")}"" {{0}} umx.json"), "EF45")
        Press(DeviceList("6"), "BarButtonOldLogs")
        Assert.Equal({"000000000001 08:30 6 E1", "000000000001 17:45 6 E1"}, Punches())
    End Sub

    ' An EF45 log's matched face is kept in EF45_LogsImages beside the program, though the program runs in another folder.
    <Fact> Sub EF45LogImageIsStoredBesideTheProgram()
        Dim png As New MemoryStream, images = Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), "EF45_LogsImages")
        Call New Drawing.Bitmap(2, 2).Save(png, Drawing.Imaging.ImageFormat.Png)
        If Directory.Exists(images) Then Directory.Delete(images, True)
        File.WriteAllText("umx.json", "{""logs"":[{""id"":1,""event_type"":""Recognition"",""timestamp"":""2025-03-03T08:30:00"",""user_uuid"":""1"",""matched_faceimage_data"":""" & Convert.ToBase64String(png.ToArray) & """}]}")
        Device("6", "127.0.0.1:" & Serve("mono", $"""{StandIn("UMXDevice", "UMXDevice.exe")}"" {{0}} umx.json"), "EF45")
        Press(DeviceList("6"), "BarButtonOldLogs")
        Try
            Assert.True(File.Exists(Path.Combine(images, "1_20250303083000.jpg")))
        Finally
            If Directory.Exists(images) Then Directory.Delete(images, True)
        End Try
    End Sub

    ' EF45 template download with Create Employee: a user whose subject can't be read is not saved, so no employee is made of it.
    <Fact> Sub EF45UserWithoutASubjectBecomesNoEmployee()
        File.WriteAllText("umx.json", "{""users"":[{""user_uuid"":""7""},{""user_uuid"":""8""}],""subjects"":[{""user_uuid"":""7"",""last_name"":""Ravi""}]}")
        Device("6", "127.0.0.1:" & Serve("mono", $"""{StandIn("UMXDevice", "UMXDevice.exe")}"" {{0}} umx.json"), "EF45")
        Common.loadDevice() : Common.loadLocation()
        Using f As New XtraFringerDataMgmt
            f.Show()
            View(f, "GridControl1").SelectRow(0) : f.GetType().GetProperty("ToggleCreateEmp", R.NonPublic Or R.Instance).GetValue(f).IsOn = True
            Click(f, "btnDownloadFinger")
        End Using
        Assert.Equal({"000000000007 Ravi"}, Rows("select PRESENTCARDNO, EMPNAME from TblEmployee where PAYCODE <> 'E1'"))
    End Sub

    ' A terminal's push to the real-time HTTP listener is saved and shown, though a punch saved before it bears the same or a
    ' later DownloadedTime (kept to the second: two pushes in one second).
    <Fact> Sub PushedPunchShowsInTheGridAndTheDatabase()
        Device("4", "10.0.0.4", "AI Series", 0, "AI0042")
        Seed($"insert into MachineRawPunch (CARDNO, OFFICEPUNCH, MC_NO, PAYCODE, DownloadedTime) values ('000000000001', '2025-03-03 09:14:00', '4', 'E1', '{Now.AddMinutes(1):yyyy-MM-dd HH:mm:ss}')")
        Dim port = FreePort()
        ' The other listeners take any free port (0).
        Common.ExecSql("update tblSetup set BioPort = 0, ZKPort = 0, Ultra800Port = 0, Bio1EcoPort = 0, TF01Port = 0, TWIR102Port = 0, Bio2Port = 0, AIPort = @p0", port)
        Using f As New XtraRealTimePunches
            f.Show()
            Dim post = Threading.Tasks.Task.Run(Function()
                                                     Using c As New Net.WebClient
                                                         c.Headers("dev_id") = "AI0042" : c.Headers("request_code") = "realtime_glog"
                                                         Return c.UploadString($"http://127.0.0.1:{port}/", "{""userId"":""1"",""time"":""20250303091500"",""verifyMode"":""1""}")
                                                     End Using
                                                 End Function)
            Dim until = Now.AddSeconds(20)
            While Not post.IsCompleted AndAlso Now < until : Application.DoEvents() : End While
            ' SetText adds the punch as the grid's new row.
            Dim v = View(f, "GridControl1"), h = v.GetRowHandle(v.DataRowCount)
            Assert.Equal({"000000000001", "E1", "Asha", "09:15"}, {1, 2, 3, 6}.Select(Function(i) v.GetRowCellValue(h, v.Columns(i)).ToString))
            f.Close()
        End Using
        Assert.Equal({"000000000001 09:14 4 E1", "000000000001 09:15 4 E1"}, Punches())
    End Sub

    ' An Ultra800 callback whose body comes in two parts, the second after the listener's wait, is saved whole.
    <Fact> Sub Ultra800CallbackInTwoPartsIsSaved()
        Device("8", "10.0.0.8", "Ultra800", 0, "U800")
        Dim port = FreePort()
        Common.ExecSql("update tblSetup set BioPort = 0, ZKPort = 0, AIPort = 0, Bio1EcoPort = 0, TF01Port = 0, TWIR102Port = 0, Bio2Port = 0, Ultra800Port = @p0", port)
        Dim body = "{""personId"":""1"",""time"":""1740973500000"",""deviceKey"":""U800"",""base64"":""" & New String("A"c, 4000) & """}"
        Using f As New XtraRealTimePunches
            f.Show()
            Threading.Tasks.Task.Run(Sub()
                                         Using c As New Net.Sockets.TcpClient("127.0.0.1", port), s = c.GetStream
                                             Dim head = Text.Encoding.ASCII.GetBytes($"POST /lan/IdentifyCallBack HTTP/1.1{vbCrLf}Content-Length: {body.Length}{vbCrLf}{vbCrLf}{body.Substring(0, 100)}")
                                             s.Write(head, 0, head.Length) : Threading.Thread.Sleep(1500)
                                             s.Write(Text.Encoding.ASCII.GetBytes(body.Substring(100)), 0, body.Length - 100)
                                             s.ReadByte()
                                         End Using
                                     End Sub)
            Dim v = View(f, "GridControl1"), until = Now.AddSeconds(10)
            While v.GetRowCellValue(v.GetRowHandle(v.DataRowCount), v.Columns(1)) Is Nothing AndAlso Now < until : Application.DoEvents() : End While
            f.Close()
        End Using
        Assert.Equal({"000000000001 09:15 8 E1"}, Punches())
    End Sub

    ' The TrueFace monitor in a fresh session (Master > Employee not opened): a terminal's punch is saved and shown.
    <Fact> Sub TrueFacePunchIsSavedAndShownInAFreshSession()
        Common.EmpNonAdminGrp = New DataTable
        Device("2", "10.0.0.12", "TrueFace", 37777, Store.With("10.0.0.12", Function(dev) dev.Serial))
        Using f As New XtraRealTimePunchesUltra
            f.Show()
            Try
                Store.AddLog("10.0.0.12", "1", #3/3/2025 9:15:00 AM#)
                Dim v = View(f, "GridControl1"), until = Now.AddSeconds(10)
                While Ctl(f, "lblTotal").Text = "Total : 0" AndAlso Now < until : Application.DoEvents() : End While
                Assert.Equal({"000000000001 09:15 2 E1"}, Punches())
                Assert.Equal("Asha", v.GetRowCellValue(v.GetRowHandle(v.DataRowCount), "Name"))
            Finally
                NetSDKCS.NETClient.StopLoadPic(GetType(XtraRealTimePunchesUltra).GetField("m_RealLoadID", R.NonPublic Or R.Instance).GetValue(f))
            End Try
        End Using
    End Sub

    ' Device Status: a TrueFace terminal's users are counted page by page into tblMachine.
    <Fact> Sub DeviceStatusCountsTheUsersOfATrueFace()
        Device("2", "10.0.0.2", "TrueFace", 37777)
        For Each id In {"1", "2"} : Store.With("10.0.0.2", Sub(dev) dev.User(id, True)) : Next
        Press(DeviceList(), "BarButtonItem6")
        Assert.Equal("2", Value("select UserCount from tblMachine"))
    End Sub

    ' Device > Device Management > Ultra/TrueFace: after All Logs the list still holds the Ultra family only.
    <Fact> Sub UltraListStaysUltraAfterAllLogs()
        Device("2", "10.0.0.2", "TrueFace", 37777) : Device("5", "10.0.0.5", "TF-01")
        Dim d = CType(Ctl(Open(New XtraDeviceUltra), "Devices"), XtraDevice), v = View(d, "GridControl1")
        v.SelectRow(0)
        Press(d, "BarButtonOldLogs")
        Assert.Equal({"2"}, Enumerable.Range(0, v.RowCount).Select(Function(h) v.GetRowCellValue(h, "ID_NO").ToString.Trim))
    End Sub

    ' A Hikvision terminal's punch handed to the real-time monitor is saved under its terminal's number.
    <Fact> Sub HikvisionPunchIsSavedUnderItsTerminal()
        Device("3", "10.0.0.3", "HKSeries")
        Common.loadDevice()
        Using f As New XtraRealTimePunchesUltra
            f.Show()
            f.saveattlog("1", #3/3/2025 9:15:00 AM#, "", "", "", "", "", "10.0.0.3", "", 75)
        End Using
        Assert.Equal({"000000000001 09:15 3 E1"}, Punches())
    End Sub

    ' A TrueFace terminal whose time zone in the device list is 05:30: its punch is stored 5 h 30 min later.
    <Fact> Sub TrueFacePunchTakesTheTimeZoneOfItsTerminal()
        Device("2", "10.0.0.12", "TrueFace", 37777, Store.With("10.0.0.12", Function(dev) dev.Serial))
        Seed("update tblMachine set TimeZone = '05:30'")
        Using f As New XtraRealTimePunchesUltra
            f.Show()
            Try
                Store.AddLog("10.0.0.12", "1", #3/3/2025 9:15:00 AM#)
                Dim until = Now.AddSeconds(10)
                While Ctl(f, "lblTotal").Text = "Total : 0" AndAlso Now < until : Application.DoEvents() : End While
                Assert.Equal({"000000000001 14:45 2 E1"}, Punches())
            Finally
                NetSDKCS.NETClient.StopLoadPic(GetType(XtraRealTimePunchesUltra).GetField("m_RealLoadID", R.NonPublic Or R.Instance).GetValue(f))
            End Try
        End Using
    End Sub

    ' The real-time monitor closed and opened again: an AI terminal's push reaches the new monitor.
    <Fact> Sub PushReachesTheMonitorOpenedAgain()
        Device("4", "10.0.0.4", "AI Series", 0, "AI0042")
        Dim port = FreePort()
        Common.ExecSql("update tblSetup set BioPort = 0, ZKPort = 0, Ultra800Port = 0, Bio1EcoPort = 0, TF01Port = 0, TWIR102Port = 0, Bio2Port = 0, AIPort = @p0", port)
        Using f As New XtraRealTimePunches
            f.Show() : f.Close()
        End Using
        Using f As New XtraRealTimePunches
            f.Show()
            Dim post = Threading.Tasks.Task.Run(Function()
                                                     Using c As New Net.WebClient
                                                         c.Headers("dev_id") = "AI0042" : c.Headers("request_code") = "realtime_glog"
                                                         Return c.UploadString($"http://127.0.0.1:{port}/", "{""userId"":""1"",""time"":""20250303091500"",""verifyMode"":""1""}")
                                                     End Using
                                                 End Function)
            Dim until = Now.AddSeconds(20)
            While Not post.IsCompleted AndAlso Now < until : Application.DoEvents() : End While
            Dim v = View(f, "GridControl1")
            Assert.Equal("Asha", Convert.ToString(v.GetRowCellValue(v.GetRowHandle(v.DataRowCount), v.Columns(3))))
            f.Close()
        End Using
    End Sub

    ' An AI terminal's push that a database without MachineRawPunch.VerifyMode cannot store: the terminal gets an error, not
    ' the OK, and no SMS tells of the punch.
    <Fact> Sub PushThatIsNotStoredSendsNoSMS()
        Device("4", "10.0.0.4", "AI Series", 0, "AI0042")
        Seed("update TblEmployee set TELEPHONE1 = '9800000001'", "insert into tblSMS (SMSKey, IsAll, AllSMS1) values ('http://127.0.0.1/sms', 'Y', 'Punched at')",
             "alter table MachineRawPunch drop column VerifyMode")
        Common.g_SMSApplicable = ""
        Dim port = FreePort()
        Common.ExecSql("update tblSetup set BioPort = 0, ZKPort = 0, Ultra800Port = 0, Bio1EcoPort = 0, TF01Port = 0, TWIR102Port = 0, Bio2Port = 0, AIPort = @p0", port)
        Using f As New XtraRealTimePunches
            f.Show()
            Dim post = Threading.Tasks.Task.Run(Function()
                                                     Using c As New Net.WebClient
                                                         c.Headers("dev_id") = "AI0042" : c.Headers("request_code") = "realtime_glog"
                                                         Return c.UploadString($"http://127.0.0.1:{port}/", "{""userId"":""1"",""time"":""20250303091500"",""verifyMode"":""1""}")
                                                     End Using
                                                 End Function)
            Dim until = Now.AddSeconds(20)
            While Not post.IsCompleted AndAlso Now < until : Application.DoEvents() : End While
            Assert.True(post.IsFaulted)
            f.Close()
        End Using
        Common.g_SMSApplicable = ""
        Assert.False(Directory.Exists(Path.Combine(Work, "SMSLog")))
    End Sub

    ' A Bio terminal's door-open log that a database without MachineRawPunch.Temperature cannot store: no OK goes back, no SMS.
    <Fact> Sub DoorLogThatIsNotStoredGetsNoOKAndSendsNoSMS()
        Seed("update TblEmployee set TELEPHONE1 = '9800000001'", "insert into tblSMS (SMSKey, IsAll, AllSMS1) values ('http://127.0.0.1/sms', 'Y', 'Punched at')",
             "alter table MachineRawPunch drop column Temperature")
        Common.g_SMSApplicable = ""
        Dim port = FreePort()
        Common.ExecSql("update tblSetup set AIPort = 0, ZKPort = 0, Ultra800Port = 0, Bio1EcoPort = 0, TF01Port = 0, TWIR102Port = 0, Bio2Port = 0, BioPort = @p0", port)
        Using f As New XtraRealTimePunches
            f.Show()
            Dim c As New Net.Sockets.TcpClient("127.0.0.1", port) With {.ReceiveTimeout = 5000}
            Dim r As New StreamReader(c.GetStream()), w As New StreamWriter(c.GetStream()) With {.AutoFlush = True}
            w.WriteLine("{""kind"":""door"",""astrLogText"":""{\""log_id\"":\""5\"",\""user_id\"":\""1\"",\""fk_device_id\"":\""1\"",\""verify_mode\"":\""FP\"",\""io_mode\"":\""1\"",\""io_time\"":\""20250303091500\""}""}")
            Dim reply = Threading.Tasks.Task.Run(Function()
                                                      Try : Return r.ReadLine() : Catch ex As IOException : Return Nothing : End Try
                                                  End Function)
            While Not reply.IsCompleted : Application.DoEvents() : End While
            Assert.Null(reply.Result)
            c.Close() : f.Close()
        End Using
        Common.g_SMSApplicable = ""
        Assert.False(Directory.Exists(Path.Combine(Work, "SMSLog")))
    End Sub
End Class
