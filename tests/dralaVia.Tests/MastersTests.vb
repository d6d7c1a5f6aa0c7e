' Masters, employees and transactions against the SQL Server stand-in: the company, department and dispensary grids, the
' employee group, holiday, employee and quick update dialogs, manual entry, data maintenance and OT maintenance.
Public Class MastersTests
    Implements IDisposable
    ReadOnly Messages As New List(Of String)
    ReadOnly Server As Process
    ReadOnly Answer As New Timer With {.Interval = 100, .Enabled = True}
    ReadOnly Host As New Form
    ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "dv003-" & Guid.NewGuid.ToString("N"))
    Shared ReadOnly D As Date = #3/3/2025#

    Sub New()
        Dim dir = Path.GetDirectoryName(GetType(Common).Assembly.Location)
        Dim standIn = {"../../SqlServer/debug/SqlServer.dll", "../../../../../stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll"}.Select(Function(p) Path.GetFullPath(Path.Combine(dir, p))).First(AddressOf File.Exists)
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0) : l.Start() : Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Server = Process.Start(New ProcessStartInfo("dotnet", $"""{standIn}"" --port {port} --data ""{Work}""") With {.UseShellExecute = False})
        For i = 1 To 100
            Try : Using c As New Net.Sockets.TcpClient("127.0.0.1", port) : End Using : Exit For : Catch : Threading.Thread.Sleep(100) : End Try
        Next
        Common.servername = "127.0.0.1," & port
        Common.ConnectionString = $"Data Source=127.0.0.1,{port};Initial Catalog=M{Guid.NewGuid.ToString("N").Substring(0, 8)};User Id=sa;Password=pw"
        Common.con = New SqlConnection(Common.ConnectionString)
        Common.res_man = New Resources.ResourceManager("dralaVia.Res", GetType(Common).Assembly)
        Common.cul = Globalization.CultureInfo.CreateSpecificCulture("en")
        Common.USER_R = "admin" : Common.auth_comp = "" : Common.Auth_dept = "" : Common.Auth_Branch = ""
        AddHandler Answer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                        Messages.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))
                                        f.DialogResult = DialogResult.Yes
                                    Next
                                End Sub
        For Each s In {"insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, SHIFTDURATION) values ('GEN', '1899-12-30 09:00:00', '1899-12-30 18:00:00', 540)",
                "insert into EmployeeGroup (GroupId, GroupName, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK, ISOT, OTRATE) values ('G1', 'Day', 'GEN', 'F', 'N', 'Y', '100'), ('G2', 'Other', 'GEN', 'F', 'Y', 'N', '0')",
                "insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('C1', 'One'), ('C2', 'Two')", "insert into tblbranch (BRANCHCODE, BRANCHNAME) values ('L1', 'Loc')",
                "insert into tblDepartment (DEPARTMENTCODE, DEPARTMENTNAME) values ('D1', 'Dep'), ('D2', 'Dep2')", "insert into tblCatagory (CAT, CATAGORYNAME) values ('K1', 'Cat')",
                "insert into tblGrade (GradeCode, GradeName) values ('R1', 'Grade')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, DateOFJOIN, COMPANYCODE, DEPARTMENTCODE, BRANCHCODE, EmployeeGroupId) values ('Y', 'E1', 'Ann', '1', '2025-01-01', 'C1', 'D1', 'L1', 'G1')",
                "insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, SHIFT, ISROUNDTHECLOCKWORK) values ('E1', '1', 'GEN', 'N')"}
            Common.ExecSql(s)
        Next
        Common.SetEmpGrpId() : Common.LoadGroupStruct() : Common.loadEmp()
        Host.Show()
    End Sub

    Shared Function Ctl(screen As Control, name As String) As Object
        Return screen.Controls.Find(name, True)(0)
    End Function

    Shared Function Count(sql As String, ParamArray v() As Object) As Integer
        Return CInt(Common.FillTable("select count(*) " & sql, v).Rows(0)(0))
    End Function

    Shared Function Cell(sql As String, ParamArray v() As Object) As String
        Return Common.FillTable(sql, v).Rows(0)(0).ToString.Trim
    End Function

    Function Open(Of T As Control)(c As T) As T
        Host.Controls.Clear() : c.Dock = DockStyle.Fill : Host.Controls.Add(c)
        Return c
    End Function

    ' A dialog shown as a window, its fields set, then Save clicked.
    Shared Sub Save(f As Form, ParamArray fields() As (String, Object))
        f.Show()
        For Each x In fields
            If TypeOf Ctl(f, x.Item1) Is TextBox Then Ctl(f, x.Item1).Text = x.Item2 Else Ctl(f, x.Item1).EditValue = x.Item2
        Next
        Ctl(f, "SimpleButtonSave").PerformClick()
        f.Dispose()
    End Sub

    ' The grid's navigator Remove button on its focused row.
    Shared Sub Remove(grid As Object, h As Integer)
        grid.MainView.FocusedRowHandle = h
        CType(grid.EmbeddedNavigator.Controls(5), Button).PerformClick()
    End Sub

    Shared Function AddRow(view As Object, codeCol As String, code As String, nameCol As String, name As String) As Boolean
        view.AddNewRow()
        view.SetRowCellValue(view.FocusedRowHandle, codeCol, code) : view.SetRowCellValue(view.FocusedRowHandle, nameCol, name)
        Return view.UpdateCurrentRow()
    End Function

    <Theory>
    <InlineData("XtraCompany", "tblCompany", "COMPANYCODE", "COMPANYNAME")>
    <InlineData("XtraDeparment", "tblDepartment", "DEPARTMENTCODE", "DEPARTMENTNAME")>
    <InlineData("XtraDespansary", "tblDESPANSARY", "DESPANSARYCODE", "DESPANSARYNAME")>
    Sub MasterGridAddsEditsDeletesAndRefusesBadCodes(screen As String, table As String, code As String, name As String)
        Common.ExecSql($"delete from {table}")
        Dim s = Open(CType(Activator.CreateInstance(GetType(Common).Assembly.GetType("dralaVia." & screen)), Control))
        Dim grid = Ctl(s, "GridControl1"), v = grid.MainView
        Assert.True(AddRow(v, code, "A1", name, "First") And AddRow(v, code, "A2", name, "Second"))
        v.FocusedRowHandle = v.LocateByValue(code, "A1") : v.SetRowCellValue(v.FocusedRowHandle, name, "Renamed") : v.UpdateCurrentRow()
        Assert.Equal("Renamed", Cell($"select {name} from {table} where {code} = 'A1'"))
        Common.ExecSql($"update TblEmployee set {code} = 'A2'")
        Remove(grid, v.LocateByValue(code, "A2"))
        Assert.Contains(Messages, Function(m) m IsNot Nothing AndAlso m.Contains("already assigned to Employee"))
        Remove(grid, v.LocateByValue(code, "A1"))
        Assert.Equal(1, Count($"from {table}")) : Assert.Equal(1, Count($"from {table} where {code} = 'A2'"))
        Assert.False(AddRow(v, code, "", name, "No code"))
        v.SetRowCellValue(v.FocusedRowHandle, code, "A2")
        Assert.False(v.UpdateCurrentRow())
    End Sub

    <Fact> Sub EmployeeGroupDialogAddsEditsAndCopiesTheRulesToItsEmployees()
        XtraEmployeeGroup.GpId = ""
        Save(New XtraEmpGrpEdit, ("TextEditGroupId", "G3"), ("TextEditGroupName", "Night"), ("LookUpEditShift", "GEN"), ("CheckEditRTC", True))
        Save(New XtraEmpGrpEdit, ("TextEditGroupId", "G3"), ("TextEditGroupName", "Again"), ("LookUpEditShift", "GEN"))
        Assert.Contains("Duplicate Group Id", Messages)
        Save(New XtraEmpGrpEdit, ("TextEditGroupId", "G4"), ("TextEditGroupName", ""), ("LookUpEditShift", "GEN"))
        Assert.Equal(0, Count("from EmployeeGroup where GroupId = 'G4'"))
        XtraEmployeeGroup.GpId = "G1"
        Save(New XtraEmpGrpEdit, ("TextEditLate", "15"))
        Assert.Equal(("Day", "15", "3"), (Cell("select GroupName from EmployeeGroup where GroupId = 'G1'"), Cell("select PERMISLATEARRIVAL from EmployeeGroup where GroupId = 'G1'"), Cell("select count(*) from EmployeeGroup")))
        Assert.Equal("15", Cell("select PERMISLATEARRIVAL from tblEmployeeShiftMaster where PAYCODE = 'E1'"))
        Assert.Equal(3, Common.EmpGrpArr.Count(Function(g) g.GroupId IsNot Nothing))
    End Sub

    <Fact> Sub HolidayDialogWritesTheWholeKeyAndProcessesTheDay()
        Call New Common().DutyRoster("E1", D.ToString("yyyy-MM-dd"), "N")
        Save(New XtraHolidayEntryEdit, ("DateEditHDate", D), ("TextEditHoliday", "Fest"), ("CheckedComboBoxEditComp", "C1, C2"))
        Assert.Equal(2, Count("from Holiday where HDate = @p0 and BRANCHCODE = '' and DEPARTMENTCODE = ''", D))
        Assert.Equal("HLD", Cell("select STATUS from tblTimeRegister where PAYCODE = 'E1' and DateOFFICE = @p0", D))
        Save(New XtraHolidayEntryEdit, ("DateEditHDate", D), ("TextEditHoliday", "Again"), ("CheckedComboBoxEditComp", "C1"))
        Assert.Contains(Messages, Function(m) m IsNot Nothing AndAlso m.StartsWith("Holiday already exists"))
        Save(New XtraHolidayEntryEdit, ("DateEditHDate", D.AddDays(1)), ("TextEditHoliday", "No company"), ("CheckedComboBoxEditComp", ""))
        Assert.Equal(2, Count("from Holiday"))
    End Sub

    <Fact> Sub EmployeeDialogAddsEditsAndRefusesDuplicates()
        XtraEmployee.EmpId = ""
        Dim add = Sub(pay As String, card As String) Save(New XtraEmployeeEdit, ("TextEditPaycode", pay), ("TextEditCard", card), ("TextEditName", "N" & pay), ("DateEditBirth", #1/1/1990#), ("LookUpEditGroup", "G2"))
        add("E2", "2") : add("E3", "3")
        Assert.Equal(("C1", "G2", "Y"), (Cell("select COMPANYCODE from TblEmployee where PAYCODE = 'E2'"), Cell("select EmployeeGroupId from TblEmployee where PAYCODE = 'E2'"), Cell("select ISROUNDTHECLOCKWORK from tblEmployeeShiftMaster where PAYCODE = 'E3'")))
        Assert.True(Count("from tblTimeRegister where PAYCODE = 'E3'") > 0)
        add("E2", "4") : add("E4", "3")
        Assert.Equal({"Duplicate Paycode", "Duplicate User Number"}, Messages.Where(Function(m) m IsNot Nothing AndAlso m.StartsWith("Duplicate")))
        Save(New XtraEmployeeEdit, ("TextEditPaycode", "E5"), ("TextEditCard", "5"), ("TextEditName", ""))
        Assert.Equal(3, Count("from TblEmployee"))
        XtraEmployee.EmpId = "E2"
        Save(New XtraEmployeeEdit, ("TextEditName", "Changed"), ("LookUpEditGroup", "G1"))
        Assert.Equal(("Changed", "N"), (Cell("select EMPNAME from TblEmployee where PAYCODE = 'E2'"), Cell("select ISROUNDTHECLOCKWORK from tblEmployeeShiftMaster where PAYCODE = 'E2'")))
        XtraEmployee.EmpQuickList.AddRange({"E2", "E3"})
        Save(New XtraEmployeeQuickEdit, ("LookUpEditDept", "D2"))
        XtraEmployee.EmpQuickList.Clear()
        Assert.Equal({"D1", "D2", "D2"}, Common.FillTable("select DEPARTMENTCODE from TblEmployee order by PAYCODE").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString.Trim))
    End Sub

    <Fact> Sub ManualEntryAddsAndDeletesPunchesAndProcessesTheDay()
        Dim m = Open(New XtraManualEntry)
        Ctl(m, "LookUpEditEmp").EditValue = "E1" : Ctl(m, "DateEditFrom").DateTime = D : Ctl(m, "DateEditTo").DateTime = D
        For Each t In {"09:00", "18:00", "18:00", "9.30"}
            Ctl(m, "TextEditPunch").Text = t : Ctl(m, "SimpleButtonAdd").PerformClick()
        Next
        Assert.Equal(2, Count("from MachineRawPunch where ISMANUAL = 'Y'"))
        Assert.Equal(2, Messages.Count)
        Assert.Equal(("P", "540"), (Cell("select STATUS from tblTimeRegister where DateOFFICE = @p0", D), Cell("select HOURSWORKED from tblTimeRegister where DateOFFICE = @p0", D)))
        Ctl(m, "GridControl1").MainView.FocusedRowHandle = 1
        Ctl(m, "SimpleButtonDelete").PerformClick()
        Assert.Equal(("MIS", 1), (Cell("select STATUS from tblTimeRegister where DateOFFICE = @p0", D), Count("from MachineRawPunch")))
    End Sub

    <Fact> Sub DataMaintenanceReplacesTheDaysTimes()
        Common.ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, ISMANUAL, PAYCODE) values ('1', @p0, 'N', 'E1'), ('1', @p1, 'N', 'E1')", D.AddHours(9), D.AddHours(18))
        Common.ReprocessEmp("E1", D, D)
        Dim m = Open(New XtraDataMaintenance)
        Ctl(m, "LookUpEditEmp").EditValue = "E1" : Ctl(m, "DateEditFrom").DateTime = D : Ctl(m, "DateEditTo").DateTime = D
        Ctl(m, "SimpleButtonShow").PerformClick()
        Ctl(m, "TextEditIn1").Text = "8x" : Ctl(m, "SimpleButtonSave").PerformClick()
        Ctl(m, "TextEditIn1").Text = "08:30" : Ctl(m, "TextEditOut2").Text = "18:00" : Ctl(m, "SimpleButtonSave").PerformClick()
        Dim r = Common.FillTable("select * from tblTimeRegister where DateOFFICE = @p0", D).Rows(0)
        Assert.Equal((D.AddHours(8.5), "Y", 570), (CDate(r("IN1")), r("IN1MANNUAL").ToString, CInt(r("HOURSWORKED"))))
        Assert.Equal(0, Count("from MachineRawPunch where OFFICEPUNCH = @p0", D.AddHours(9)))
        Assert.Single(Messages)
    End Sub

    <Fact> Sub OTMaintenanceSetsApprovedOvertime()
        Common.ExecSql("insert into tblTimeRegister (PAYCODE, DateOFFICE, OTDURATION, OTAMOUNT) values ('E1', @p0, 60, 100)", D)
        Dim m = Open(New XtraOTMaintenance)
        Ctl(m, "DateEditFrom").DateTime = D : Ctl(m, "DateEditTo").DateTime = D
        Ctl(m, "SimpleButtonShow").PerformClick()
        Ctl(m, "TextEditOT").Text = "1.5" : Ctl(m, "SimpleButtonSave").PerformClick()
        Ctl(m, "TextEditOT").Text = "01:30" : Ctl(m, "CheckEditApprove").Checked = True : Ctl(m, "SimpleButtonSave").PerformClick()
        Dim r = Common.FillTable("select * from tblTimeRegister where DateOFFICE = @p0", D).Rows(0)
        Assert.Equal((90, 150.0, "Y"), (CInt(r("OTDURATION")), CDbl(r("OTAMOUNT")), r("OTApprove").ToString))
        Assert.Single(Messages)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose() : Host.Dispose()
        If Not Server.HasExited Then Server.Kill() : Server.WaitForExit()
        Directory.Delete(Work, True)
    End Sub
End Class
