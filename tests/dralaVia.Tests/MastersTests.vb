' Masters, employees and transactions against the SQL Server stand-in: the company, department and dispensary grids, the
' employee group, holiday, employee and quick update dialogs, manual entry, data maintenance and OT maintenance.
Public Class MastersTests
    Inherits Fixture
    Shared ReadOnly D As Date = #3/3/2025#

    Sub New()
        Seed("insert into tblShiftMaster (SHIFT, STARTTIME, ENDTIME, SHIFTDURATION) values ('GEN', '1899-12-30 09:00:00', '1899-12-30 18:00:00', 540)",
                "insert into EmployeeGroup (GroupId, GroupName, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK, ISOT, OTRATE) values ('G1', 'Day', 'GEN', 'F', 'N', 'Y', '100'), ('G2', 'Other', 'GEN', 'F', 'Y', 'N', '0')",
                "insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('C1', 'One'), ('C2', 'Two')", "insert into tblbranch (BRANCHCODE, BRANCHNAME) values ('L1', 'Loc')",
                "insert into tblDepartment (DEPARTMENTCODE, DEPARTMENTNAME) values ('D1', 'Dep'), ('D2', 'Dep2')", "insert into tblCatagory (CAT, CATAGORYNAME) values ('K1', 'Cat')",
                "insert into tblGrade (GradeCode, GradeName) values ('R1', 'Grade')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, DateOFJOIN, COMPANYCODE, DEPARTMENTCODE, BRANCHCODE, EmployeeGroupId) values ('Y', 'E1', 'Ann', '1', '2025-01-01', 'C1', 'D1', 'L1', 'G1')",
                "insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, SHIFT, ISROUNDTHECLOCKWORK) values ('E1', '1', 'GEN', 'N')")
        Common.SetEmpGrpId() : Common.LoadGroupStruct() : Common.loadEmp()
    End Sub

    Function Count(sql As String, ParamArray v() As Object) As Integer
        Return CInt(Value("select count(*) " & sql, v))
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
    <InlineData("XtraGrade", "tblGrade", "GradeCode", "GradeName")>
    <InlineData("XtraBankMaster", "tblBank", "BANKCODE", "BANKNAME")>
    Sub MasterGridAddsEditsDeletesAndRefusesBadCodes(screen As String, table As String, code As String, name As String)
        Common.ExecSql($"delete from {table}") : Common.GrdDel = "Y"
        Dim s = Open(CType(Activator.CreateInstance(GetType(Common).Assembly.GetType("dralaVia." & screen)), Control))
        Dim grid = Ctl(s, "GridControl1"), v = grid.MainView
        Assert.True(AddRow(v, code, "A1", name, "First") And AddRow(v, code, "A2", name, "Second"))
        v.FocusedRowHandle = v.LocateByValue(code, "A1") : v.SetRowCellValue(v.FocusedRowHandle, name, "Renamed") : v.UpdateCurrentRow()
        Assert.Equal("Renamed", Value($"select {name} from {table} where {code} = 'A1'"))
        Common.ExecSql($"update TblEmployee set {code} = 'A2'")
        Remove(grid, v.LocateByValue(code, "A2"))
        Assert.Contains(Messages, Function(m) m IsNot Nothing AndAlso m.Contains("already assigned to Employee"))
        Remove(grid, v.LocateByValue(code, "A1"))
        Assert.Equal(1, Count($"from {table}")) : Assert.Equal(1, Count($"from {table} where {code} = 'A2'"))
        Assert.False(AddRow(v, code, "", name, "No code"))
        v.SetRowCellValue(v.FocusedRowHandle, code, "A2")
        Assert.False(v.UpdateCurrentRow())
    End Sub

    ' Editing a row of a master grid saves it once and logs it once, with the old and new value.
    <Theory>
    <InlineData("XtraBankMaster", "tblBank", "BANKCODE", "BANKNAME", "Bank")>
    <InlineData("XtraGrade", "tblGrade", "GradeCode", "GradeName", "Grade")>
    <InlineData("XtraShift", "tblShiftMaster", "SHIFT", "SHIFTPOSITION", "Shift")>
    Sub MasterEditIsLoggedOnceWithItsChanges(screen As String, table As String, code As String, name As String, logged As String)
        Common.ExecSql($"delete from {table}") : Seed($"insert into {table} ({code}, {name}) values ('B1', 'State Bank')")
        Dim v = Ctl(Open(CType(Activator.CreateInstance(GetType(Common).Assembly.GetType("dralaVia." & screen)), Control)), "GridControl1").MainView
        v.FocusedRowHandle = v.LocateByValue(code, "B1") : v.SetRowCellValue(v.FocusedRowHandle, name, "SBI") : v.UpdateCurrentRow()
        Dim log = File.ReadAllText(Path.Combine(Work, "ProcessLog", "Log_" & Now.ToString("yyyyMMdd") & ".txt"))
        Assert.Equal("SBI", Value($"select {name} from {table} where {code} = 'B1'"))
        Assert.Equal(1, log.Split(vbTab).Count(Function(x) x.StartsWith(logged)))
        Assert.Contains($"{name}: 'State Bank' " & ChrW(&H2192) & " 'SBI'", log)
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
        Assert.Equal(("Day", "15", "3"), (Value("select GroupName from EmployeeGroup where GroupId = 'G1'"), Value("select PERMISLATEARRIVAL from EmployeeGroup where GroupId = 'G1'"), Value("select count(*) from EmployeeGroup")))
        Assert.Equal("15", Value("select PERMISLATEARRIVAL from tblEmployeeShiftMaster where PAYCODE = 'E1'"))
        Assert.Equal(3, Common.EmpGrpArr.Count(Function(g) g.GroupId IsNot Nothing))
    End Sub

    <Fact> Sub HolidayDialogWritesTheWholeKeyAndProcessesTheDay()
        Call New Common().DutyRoster("E1", D.ToString("yyyy-MM-dd"), "N")
        Save(New XtraHolidayEntryEdit, ("DateEditHDate", D), ("TextEditHoliday", "Fest"), ("CheckedComboBoxEditComp", "C1, C2"))
        Assert.Equal(2, Count("from Holiday where HDate = @p0 and BRANCHCODE = '' and DEPARTMENTCODE = ''", D))
        Assert.Equal("HLD", Value("select STATUS from tblTimeRegister where PAYCODE = 'E1' and DateOFFICE = @p0", D))
        Save(New XtraHolidayEntryEdit, ("DateEditHDate", D), ("TextEditHoliday", "Again"), ("CheckedComboBoxEditComp", "C1"))
        Assert.Contains(Messages, Function(m) m IsNot Nothing AndAlso m.StartsWith("Holiday already exists"))
        Save(New XtraHolidayEntryEdit, ("DateEditHDate", D.AddDays(1)), ("TextEditHoliday", "No company"), ("CheckedComboBoxEditComp", ""))
        Assert.Equal(2, Count("from Holiday"))
    End Sub

    <Fact> Sub EmployeeDialogAddsEditsAndRefusesDuplicates()
        XtraEmployee.EmpId = ""
        Dim add = Sub(pay As String, card As String) Save(New XtraEmployeeEdit, ("TextEditPaycode", pay), ("TextEditCard", card), ("TextEditName", "N" & pay), ("DateEditBirth", #1/1/1990#), ("LookUpEditGroup", "G2"))
        add("E2", "2") : add("E3", "3")
        Assert.Equal(("C1", "G2", "Y"), (Value("select COMPANYCODE from TblEmployee where PAYCODE = 'E2'"), Value("select EmployeeGroupId from TblEmployee where PAYCODE = 'E2'"), Value("select ISROUNDTHECLOCKWORK from tblEmployeeShiftMaster where PAYCODE = 'E3'")))
        Assert.True(Count("from tblTimeRegister where PAYCODE = 'E3'") > 0)
        add("E2", "4") : add("E4", "3")
        Assert.Equal({"Duplicate Paycode", "Duplicate User Number"}, Messages.Where(Function(m) m IsNot Nothing AndAlso m.StartsWith("Duplicate")))
        Save(New XtraEmployeeEdit, ("TextEditPaycode", "E5"), ("TextEditCard", "5"), ("TextEditName", ""))
        Assert.Equal(3, Count("from TblEmployee"))
        XtraEmployee.EmpId = "E2"
        Save(New XtraEmployeeEdit, ("TextEditName", "Changed"), ("LookUpEditGroup", "G1"))
        Assert.Equal(("Changed", "N"), (Value("select EMPNAME from TblEmployee where PAYCODE = 'E2'"), Value("select ISROUNDTHECLOCKWORK from tblEmployeeShiftMaster where PAYCODE = 'E2'")))
        XtraEmployee.EmpQuickList.AddRange({"E2", "E3"})
        Save(New XtraEmployeeQuickEdit, ("LookUpEditDept", "D2"))
        XtraEmployee.EmpQuickList.Clear()
        Assert.Equal({"D1", "D2", "D2"}, Common.FillTable("select DEPARTMENTCODE from TblEmployee order by PAYCODE").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString.Trim))
    End Sub

    ' A numeric User Number is kept as the upload keeps it and the device paths look it up: padded to 12 digits.
    <Fact> Sub NumericUserNumberIsStoredPadded()
        XtraEmployee.EmpId = ""
        Save(New XtraEmployeeEdit, ("TextEditPaycode", "E2"), ("TextEditCard", "3"), ("TextEditName", "Ravi"))
        Assert.Equal(("000000000003", "000000000003"), (Value("select PRESENTCARDNO from TblEmployee where PAYCODE = 'E2'"), Value("select CARDNO from tblEmployeeShiftMaster where PAYCODE = 'E2'")))
    End Sub

    <Fact> Sub ManualEntryAddsAndDeletesPunchesAndProcessesTheDay()
        Dim m = Open(New XtraManualEntry)
        Ctl(m, "LookUpEditEmp").EditValue = "E1" : Ctl(m, "DateEditFrom").DateTime = D : Ctl(m, "DateEditTo").DateTime = D
        For Each t In {"09:00", "18:00", "18:00", "9.30"}
            Ctl(m, "TextEditPunch").Text = t : Ctl(m, "SimpleButtonAdd").PerformClick()
        Next
        Assert.Equal(2, Count("from MachineRawPunch where ISMANUAL = 'Y'"))
        Assert.Equal(2, Messages.Count)
        Assert.Equal(("P", "540"), (Value("select STATUS from tblTimeRegister where DateOFFICE = @p0", D), Value("select HOURSWORKED from tblTimeRegister where DateOFFICE = @p0", D)))
        Ctl(m, "GridControl1").MainView.FocusedRowHandle = 1
        Ctl(m, "SimpleButtonDelete").PerformClick()
        Assert.Equal(("MIS", 1), (Value("select STATUS from tblTimeRegister where DateOFFICE = @p0", D), Count("from MachineRawPunch")))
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

    ' A day's manual OT and its approval are stored through the time register's adapter, when the row is added and when it is changed.
    <Fact> Sub TimeRegisterAdapterStoresManualOTAndApproval()
        Setting("CYNOTRAConnectionString", Common.ConnectionString)
        Dim t = New CYNOTRADataSet().Tables("tblTimeRegister"), a As Object = New CYNOTRADataSetTableAdapters.tblTimeRegisterTableAdapter
        Dim r = t.NewRow() : r("PAYCODE") = "E1" : r("DateOFFICE") = D : r("ManOTDuration") = "90" : r("OTApprove") = "N" : t.Rows.Add(r)
        a.Update({r})
        Assert.Equal({"90 N"}, Rows("select ManOTDuration, OTApprove from tblTimeRegister"))
        r("ManOTDuration") = "120" : r("OTApprove") = "Y" : a.Update({r})
        Assert.Equal({"120 Y"}, Rows("select ManOTDuration, OTApprove from tblTimeRegister"))
    End Sub

    <Fact> Sub PayrollEmployeeDialogSavesThePayMasterRow()
        XtraEmployeePayroll.EmpId = "E1"
        For Each basic In {"x", "20000"}
            Dim f As New XtraEmployeePaySetup : f.Show()
            Dim v = Ctl(f, "GridControl1").MainView
            v.SetRowCellValue(v.LocateByValue("Field", "VBASIC"), "Value", basic) : Ctl(f, "SimpleButtonSave").PerformClick()
        Next
        Assert.Equal({"Invalid value for VBASIC"}, Messages)
        Assert.Equal(20000, CDbl(Value("select VBASIC from Pay_Master where PAYCODE = 'E1'")))
    End Sub

    <Fact> Sub QuickUpdatedValidityEndingTodayIsListedAsExpiring()
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, ValidityEndDate) values ('Y', 'E2', 'Bob', '2', '2099-12-31')")
        XtraEmployee.EmpQuickList.Add("E1")
        Dim q As New XtraEmployeeQuickEdit : q.Show()
        CType(Ctl(q, "DateEditValidTo"), DateTimePicker).Value = Now : Ctl(q, "SimpleButtonSave").PerformClick()
        XtraEmployee.EmpQuickList.Clear()
        Dim f As New XtraEmployeeExperiedValidity : f.Show()
        Dim v = Ctl(f, "GridControl2").MainView
        Assert.Equal({"E1"}, Enumerable.Range(0, v.DataRowCount).Select(Function(h) v.GetRowCellValue(h, "PAYCODE").ToString.Trim))
    End Sub

    <Fact> Sub BulkDeleteRemovesTheChosenPaycodes()
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO) values ('Y', 'E2', 'Bob', '2'), ('Y', 'E3', 'Cy', '3')")
        Common.USERTYPE = "A"
        Dim b As New XtraBulkDelete : b.Show()
        Ctl(b, "CheckEdit6").Checked = True : Ctl(b, "PopupContainerEdit1").EditValue = "E2,E3"
        Ctl(b, "SimpleDelete").PerformClick()
        Assert.Equal({"E1"}, Rows("select PAYCODE from TblEmployee"))
        Assert.Equal("1", Value("select count(*) from tblEmployeeShiftMaster"))
    End Sub

    ' Reopening the paycode popup selects every code already chosen again, so closing it keeps them all.
    <Fact> Sub BulkDeleteReopenedPopupKeepsEveryChosenPaycode()
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO) values ('Y', '000000000002', 'Bob', '2'), ('Y', '000000000003', 'Cy', '3')")
        Common.USERTYPE = "A" : Common.loadEmp()
        Dim b As New XtraBulkDelete : b.Show()
        Ctl(b, "CheckEdit6").Checked = True
        Dim p = Ctl(b, "PopupContainerEdit1") : p.EditValue = "000000000002, 000000000003"
        p.Controls(1).PerformClick()
        GetType(DevExpress.XtraEditors.PopupHostEdit).GetField("drop", R.NonPublic Or R.Instance).GetValue(p).Close()
        Ctl(b, "SimpleDelete").PerformClick()
        Assert.Equal({"E1"}, Rows("select PAYCODE from TblEmployee"))
    End Sub

    ' Each dialog shown, filled and saved; an empty BrId/CatId adds, a code edits.
    Sub Dialog(f As Form, save As String, ParamArray nameText() As String)
        f.Show() : Fill(f, nameText) : Click(f, save) : f.Dispose()
    End Sub

    <Fact> Sub LocationAndCategoryDialogsAddEditAndRefuseDuplicates()
        Common.ExecSql("delete from tblbranch") : Common.ExecSql("delete from tblCatagory")
        XtraBranch.BrId = "" : XtraCategory.CatId = ""
        For Each c In {"A1", "A2", "A1", ""}
            Dialog(New XtraBranchEdit, "SimpleButton1", "TextLocCode", c, "TextName", "N" & c)
            If c <> "" Then Dialog(New XtraCategoryEdit, "SimpleButton1", "TextEdit1", c, "TextEdit2", "N" & c)
        Next
        XtraBranch.BrId = "A2" : Dialog(New XtraBranchEdit, "SimpleButton1", "TextName", "Two")
        XtraCategory.CatId = "A2" : Dialog(New XtraCategoryEdit, "SimpleButton1", "TextEdit2", "Two")
        Assert.Equal({"A1 NA1", "A2 Two"}, Rows("select BRANCHCODE, BRANCHNAME from tblbranch order by BRANCHCODE"))
        Assert.Equal({"A1 NA1", "A2 Two"}, Rows("select CAT, CATAGORYNAME from tblCatagory order by CAT"))
        Assert.Equal(3, Messages.Where(Function(m) m IsNot Nothing AndAlso (m.StartsWith("Dup") OrElse m.Contains("cannot be empty"))).Count)
    End Sub

    ' A new category with a blank code is refused: a row keyed '' could never be opened for editing.
    <Fact> Sub CategoryDialogRefusesABlankCode()
        XtraCategory.CatId = ""
        Dialog(New XtraCategoryEdit, "SimpleButton1", "TextEdit1", "", "TextEdit2", "NoCode")
        Assert.Equal(0, Count("from tblCatagory where CATAGORYNAME = 'NoCode'"))
    End Sub

    ' Editing a location whose row is gone adds it, and leaves the devices that have no location as they are.
    <Fact> Sub LocationDialogOnAMissingRowAddsItAndLeavesTheDevices()
        Seed("insert into tblMachine (ID_NO, branch) values ('1', '')")
        XtraBranch.BrId = "ZZ"
        Dialog(New XtraBranchEdit, "SimpleButton1", "TextLocCode", "L9", "TextName", "Nine")
        Assert.Equal("", Value("select branch from tblMachine where ID_NO = '1'"))
        Assert.Equal("Nine", Value("select BRANCHNAME from tblbranch where BRANCHCODE = 'L9'"))
    End Sub

    <Fact> Sub ShiftGridWorksOutTheDurationOfANightShift()
        Dim s = Open(New XtraShift), v = Ctl(s, "GridControl1").MainView
        v.AddNewRow()
        For Each x In {("SHIFT", "NHT"), ("STARTTIME", "22:00"), ("ENDTIME", "06:00")} : v.SetRowCellValue(v.FocusedRowHandle, x.Item1, x.Item2) : Next
        Assert.True(v.UpdateCurrentRow())
        Assert.Equal("480", Value("select SHIFTDURATION from tblShiftMaster where SHIFT = 'NHT'"))
        v.AddNewRow() : v.SetRowCellValue(v.FocusedRowHandle, "SHIFT", "GEN")
        Assert.False(v.UpdateCurrentRow())
    End Sub

    ' Deleting a holiday reprocesses its day for every employee, also when one of them has no shift master row.
    <Fact> Sub HolidayDeleteReprocessesTheDayPastAnEmployeeWithoutShiftMaster()
        Seed("insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, DateOFJOIN, COMPANYCODE, EmployeeGroupId) values ('Y', 'E2', 'Bob', '2', '2025-01-01', 'C1', 'G1')",
             "insert into Holiday (HDate, HOLIDAY, COMPANYCODE, BRANCHCODE, DEPARTMENTCODE) values ('2025-03-03', 'Fest', 'C1', '', '')")
        Call New Common().DutyRoster("E1", D.ToString("yyyy-MM-dd"), "N")
        Assert.Equal("HLD", Value("select STATUS from tblTimeRegister where PAYCODE = 'E1' and DateOFFICE = @p0", D))
        Remove(Ctl(Open(New XtraHolidayEntry), "GridControl1"), 0)
        Assert.Equal(0, Count("from Holiday"))
        Assert.Equal("A", Value("select STATUS from tblTimeRegister where PAYCODE = 'E1' and DateOFFICE = @p0", D))
    End Sub
End Class
