' Devices of dralaVia against the stand-in devices (DeviceStore) and the SQL Server stand-in: the device list's add, edit and
' delete, log downloads into MachineRawPunch, a template up to a device and back, and the real-time push listener.
Imports DeviceStandIn
Imports R = System.Reflection.BindingFlags

Public Class DevicesTests
    Implements IDisposable
    ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "dv003-dev-" & Guid.NewGuid.ToString("N"))
    ReadOnly Messages As New List(Of String)
    ReadOnly Server As Process
    ReadOnly Answer As New Timer With {.Interval = 100, .Enabled = True}
    ReadOnly Host As New Form
    Dim fillEdit As Action(Of XtraDeviceEdit)

    Sub New()
        Directory.CreateDirectory(Work) : Environment.CurrentDirectory = Work
        Environment.SetEnvironmentVariable("DRALAVIA_DEVICES", Path.Combine(Work, "devices.json"))
        Dim dir = Path.GetDirectoryName(GetType(Common).Assembly.Location)
        Dim standIn = {"../../SqlServer/debug/SqlServer.dll", "../../../../../stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll"}.Select(Function(p) Path.GetFullPath(Path.Combine(dir, p))).First(AddressOf File.Exists)
        Dim port = FreePort()
        Server = Process.Start(New ProcessStartInfo("dotnet", $"""{standIn}"" --port {port} --data ""{Work}""") With {.UseShellExecute = False})
        For i = 1 To 100
            Try : Using c As New Net.Sockets.TcpClient("127.0.0.1", port) : End Using : Exit For : Catch : Threading.Thread.Sleep(100) : End Try
        Next
        Common.servername = "127.0.0.1," & port
        Common.ConnectionString = $"Data Source=127.0.0.1,{port};Initial Catalog=D{Guid.NewGuid.ToString("N").Substring(0, 8)};User Id=sa;Password=pw"
        Common.con = New SqlConnection(Common.ConnectionString)
        Common.res_man = New Resources.ResourceManager("dralaVia.Res", GetType(Common).Assembly)
        Common.cul = Globalization.CultureInfo.CreateSpecificCulture("en")
        Common.IsSuperAdmin = True : Common.USER_R = "admin" : Common.Auth_Branch = "" : Common.AllowSeconds = "N"
        ' Modal boxes are noted and answered Yes; the download dialog takes today; the device dialog is filled and saved.
        AddHandler Answer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                        If TypeOf f Is XtraDownloadLogs Then
                                            Ctl(Of Button)(f, "SimpleButtonOK").PerformClick()
                                        ElseIf TypeOf f Is XtraDeviceEdit Then
                                            Dim fill = fillEdit : fillEdit = Nothing
                                            If fill IsNot Nothing Then fill(CType(f, XtraDeviceEdit))
                                            f.BeginInvoke(New Action(AddressOf Ctl(Of Button)(f, If(fill Is Nothing, "SimpleButtonCancel", "SimpleButtonSave")).PerformClick))
                                        Else
                                            Messages.Add(f.GetType().GetField("msgbox_text", R.NonPublic Or R.Instance)?.GetValue(f))
                                            f.DialogResult = DialogResult.Yes
                                        End If
                                    Next
                                End Sub
        For Each s In {"insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, SHIFTDURATION) values ('GEN', '1899-12-30 09:00:00', '1899-12-30 18:00:00', 540)",
                "insert into EmployeeGroup (GroupId, SHIFT, SHIFTTYPE, FIRSTOFFDAY, ISROUNDTHECLOCKWORK) values ('G1', 'GEN', 'F', 'SUN', 'N')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, DateOFJOIN, COMPANYCODE, EmployeeGroupId) values ('Y', 'E1', 'Asha', '000000000001', '2025-01-01', 'C01', 'G1')",
                "insert into tblEmployeeShiftMaster (PAYCODE, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK) values ('E1', 'GEN', 'F', 'N')",
                "insert into tblbranch (BRANCHCODE, BRANCHNAME) values ('B1', 'North')"}
            Common.ExecSql(s)
        Next
        Common.SetEmpGrpId() : Common.LoadGroupStruct()
        Host.Show()
    End Sub

    Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0) : l.Start() : FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
    End Function

    Shared Function Ctl(Of T As Control)(screen As Control, name As String) As T
        Return CType(screen.Controls.Find(name, True)(0), T)
    End Function

    Shared Sub Device(id As String, ip As String, model As String, Optional key As Integer = 0, Optional serial As String = "")
        Common.ExecSql("insert into tblMachine (ID_NO, LOCATION, DeviceType, A_R, IN_OUT, Purpose, commkey, branch, MAC_ADDRESS) values (@p0, @p1, @p2, 'T', 'I', 'A', @p3, 'North', @p4)", id, ip, model, key, serial)
    End Sub

    Shared Function Punches() As String()
        Return Common.FillTable("select CARDNO, OFFICEPUNCH, MC_NO, PAYCODE from MachineRawPunch order by OFFICEPUNCH").Rows.Cast(Of DataRow).Select(Function(r) $"{r(0).Trim} {CDate(r(1)):HH:mm} {r(2).Trim} {r(3).Trim}").ToArray
    End Function

    ' Hosts the device list as the main window does and ticks the rows of these devices.
    Function DeviceList(ParamArray ids As String()) As XtraDevice
        Dim d As New XtraDevice With {.Dock = DockStyle.Fill}
        Host.Controls.Clear() : Host.Controls.Add(d)
        Dim v = View(d, "GridControl1")
        For h = 0 To v.RowCount - 1
            If ids.Contains(v.GetRowCellValue(h, "ID_NO").ToString.Trim) Then v.SelectRow(h)
        Next
        Return d
    End Function

    ' Clicks a toolbar item of the screen, as the user does.
    Shared Sub Press(screen As Object, item As String)
        Dim b = GetType(DevExpress.XtraBars.BarItem)
        b.GetMethod("Click", R.NonPublic Or R.Instance).Invoke(screen.GetType().GetProperty(item, R.NonPublic Or R.Instance).GetValue(screen), Nothing)
    End Sub

    Shared Function View(screen As Control, grid As String) As DevExpress.XtraGrid.Views.Grid.GridView
        Return CType(Ctl(Of DevExpress.XtraGrid.GridControl)(screen, grid).MainView, DevExpress.XtraGrid.Views.Grid.GridView)
    End Function

    <Fact> Sub DeviceIsAddedEditedAndDeleted()
        Dim d = DeviceList()
        Dim v = View(d, "GridControl1")
        fillEdit = Sub(f)
                       Ctl(Of TextBox)(f, "TextEditID").Text = "7" : Ctl(Of TextBox)(f, "TextEditIP").Text = "10.0.0.7"
                       Ctl(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "ComboBoxEditType").EditValue = "TrueFace"
                       Ctl(Of DevExpress.XtraEditors.ComboBoxEdit)(f, "ComboBoxEditInOut").SelectedIndex = 2
                   End Sub
        v.GetType().GetMethod("NewItemRowClicked", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        Assert.Equal({"7", "10.0.0.7", "TrueFace", "B"}, Common.FillTable("select ID_NO, LOCATION, DeviceType, IN_OUT from tblMachine").Rows(0).ItemArray.Select(Function(x) x.ToString.Trim))
        Assert.Equal("Both", v.GetRowCellDisplayText(0, "IN_OUT"))
        fillEdit = Sub(f) Ctl(Of TextBox)(f, "TextEditIP").Text = "10.0.0.8"
        v.FocusedRowHandle = 0
        v.GetType().GetMethod("ShowEditForm", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        Assert.Equal("10.0.0.8", v.GetRowCellValue(0, "LOCATION").ToString.Trim)
        fillEdit = Sub(f)
                       Ctl(Of TextBox)(f, "TextEditID").Text = "7" : Ctl(Of TextBox)(f, "TextEditIP").Text = "10.0.0.9"
                   End Sub
        v.GetType().GetMethod("NewItemRowClicked", R.NonPublic Or R.Instance).Invoke(v, Nothing)
        Assert.Contains("Duplicate Device ID", Messages)
        Ctl(Of DevExpress.XtraGrid.GridControl)(d, "GridControl1").EmbeddedNavigator.Controls.OfType(Of Button).First(Function(b) b.Text = "−").PerformClick()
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
            Ctl(Of Button)(logs, "SimpleButtonNew").PerformClick()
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
            Ctl(Of Button)(f, "btnUploadFinger").PerformClick()
            Assert.Equal(("Asha", "TPL-6"), Store.With("10.0.0.3", Function(dev) (dev.User("1").Name, dev.User("1").Templates(6))))
            Common.ExecSql("delete from fptable")
            Ctl(Of Button)(f, "btnDownloadFinger").PerformClick()
        End Using
        Assert.Equal({"3 000000000001 Asha 6 TPL-6"}, Common.FillTable("select EMachineNumber, EnrollNumber, UserName, FingerNumber, Template from fptable").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(x) x.ToString.Trim))))
    End Sub

    ' EF45 through the UMX client (002) and the UMX terminal stand-in: a log without a user is passed over, the others are kept.
    <Fact> Sub EF45LogsWithAndWithoutAUserAreDownloaded()
        Dim dir = Path.GetDirectoryName(GetType(Common).Assembly.Location), port = FreePort()
        Dim exe = {"../../UMXDevice/debug/UMXDevice.exe", "../../../../../stubs/UMXDevice/bin/Debug/net48/UMXDevice.exe"}.Select(Function(p) Path.GetFullPath(Path.Combine(dir, p))).First(AddressOf File.Exists)
        File.WriteAllText("umx.json", "{""logs"":[{""id"":1,""event_type"":""Recognition"",""timestamp"":""2025-03-03T08:30:00"",""user_uuid"":""1""}," &
            "{""id"":2,""event_type"":""Recognition"",""timestamp"":""2025-03-03T08:31:00""},{""id"":3,""event_type"":""Recognition"",""timestamp"":""2025-03-03T17:45:00"",""user_uuid"":""1""}]}")
        Using umx = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {port} umx.json") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            umx.StandardOutput.ReadLine()
            Device("6", "127.0.0.1:" & port, "EF45")
            Press(DeviceList("6"), "BarButtonOldLogs")
            umx.Kill()
        End Using
        Assert.Equal({"000000000001 08:30 6 E1", "000000000001 17:45 6 E1"}, Punches())
    End Sub

    ' A terminal's push to the real-time HTTP listener is saved and shown.
    <Fact> Sub PushedPunchShowsInTheGridAndTheDatabase()
        Device("4", "10.0.0.4", "AI Series", 0, "AI0042")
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
        Assert.Equal({"000000000001 09:15 4 E1"}, Punches())
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose() : Host.Dispose()
        For Each f In Application.OpenForms.Cast(Of Form).ToList() : f.Dispose() : Next
        If Not Server.HasExited Then Server.Kill() : Server.WaitForExit()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Work, True)
    End Sub
End Class
