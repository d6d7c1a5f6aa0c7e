' Canteen, visitors and the Excel uploads of dralaVia against the SQL Server stand-in: a meal slab, a canteen report row,
' a visitor in and out with the pass, an employee upload from a workbook, and the entries those screens refuse.
Public Class VisitorsTests
    Inherits Fixture

    Sub New()
        Seed("insert into EmployeeGroup (GroupId, GroupName, SHIFT, SHIFTTYPE) values ('001', 'General', 'GEN', 'F')",
                "insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('001', 'Acme')", "insert into tblDepartment (DEPARTMENTCODE, DEPARTMENTNAME) values ('001', 'Stores')",
                "insert into tblCatagory (CAT, CATAGORYNAME) values ('001', 'Staff')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, COMPANYCODE, DEPARTMENTCODE, CAT, DATEOFJOIN) values ('Y', 'E1', 'Asha', '00000001', '001', '001', '001', '2024-01-01')")
        Common.auth_comp = "001" : Common.SetEmpGrpId() : Common.LoadGroupStruct() : Common.loadEmp()
    End Sub

    Public Overrides Sub Dispose()
        license.NoOfUsers = 0 : MyBase.Dispose()
    End Sub

    Function Slab(id As String, start As String, [end] As String) As String()
        XtraCanteenTimeSlab.GpId = ""
        Dim f As New XtraCanteenTimeSlabEdit : f.Show()
        Ctl(f, "TextEditShift").Text = id : Ctl(f, "TextEditBFStrt").Text = start : Ctl(f, "TextEditBFEnd").Text = [end]
        Click(f, "SimpleButton1")
        Return Rows("select Shift, MealType from tblTimeSlab order by Shift")
    End Function

    <Fact> Sub MealSlabIsSavedAndAnOverlapRefused()
        Assert.Equal({"01 B"}, Slab("01", "08:00", "09:30"))
        Assert.Equal({"01 B"}, Slab("02", "09:00", "10:00"))
        Assert.Equal("Time slab already defined", Messages.Last)
        Dim uc = Open(New XtraCanteenTimeSlab)
        Ctl(uc, "ToggleSwitch1").IsOn = True : Click(uc, "SimpleButton2")
        Assert.Equal("Y", Value("select Allowed from tblMealSettings"))
    End Sub

    <Fact> Sub MealSlabEnclosingAnotherIsRefused()
        Slab("01", "08:00", "09:30")
        Assert.Equal({"01 B"}, Slab("02", "07:00", "10:00"))
        Assert.Equal("Time slab already defined", Messages.Last)
    End Sub

    <Fact> Sub MealMenuOfTheDayIsSaved()
        Dim uc = Open(New XtraCanteenMealMenu)
        Click(uc, "SimpleButton1")
        Assert.Equal("Please Add menu Items", Messages.Last)
        Ctl(uc, "TextEdit1").Text = "Idli" : Click(uc, "SimpleButton2") : Click(uc, "SimpleButton1")
        Assert.Equal({"Idli B"}, Rows("select tblmenu_item, tblmenu_mealtype from tblmenu"))
    End Sub

    <Fact> Sub MealMenuSaveKeepsTheOtherMealsOfTheDay()
        Seed($"insert into tblmenu (tblmenu_date, tblmenu_item, tblmenu_mealtype) values ('{Now:yyyy-MM-dd}', 'Dosa', 'L')")
        Dim uc = Open(New XtraCanteenMealMenu)
        Ctl(uc, "TextEdit1").Text = "Idli" : Click(uc, "SimpleButton2") : Click(uc, "SimpleButton1")
        Assert.Equal({"Idli B", "Dosa L"}, Rows("select tblmenu_item, tblmenu_mealtype from tblmenu order by tblmenu_mealtype"))
    End Sub

    <Fact> Sub CanteenReportCountsMealsOfTheMonth()
        Common.ExecSql("insert into tblcanteen (CARDNO, OFFICEPUNCH, PURPOSE) values ('00000001', @p0, 'B'), ('00000001', @p1, 'L')", Now.Date.AddHours(8), Now.Date.AddHours(13))
        Dim uc = Open(New XtraCanteenReport)
        Ctl(uc, "CheckText").Checked = False : Ctl(uc, "CheckEditA").Checked = True
        Click(uc, "SimpleButton1")
        Assert.Equal({"001 E1 00000001 Asha  001 001 000 0002"}, Common.tbl.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Dim reports = Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(GetType(Common).Assembly.Location), "Reports"))
        Ctl(uc, "CheckText").Checked = True
        Click(uc, "SimpleButton1")
        Dim srp = reports.GetFiles("*.SRP").OrderBy(Function(f) f.LastWriteTime).Last()
        Assert.Contains(File.ReadAllLines(srp.FullName), Function(l) l.StartsWith("001  E1"))
        Assert.Contains(File.ReadAllLines(srp.FullName), Function(l) l.Trim = "Acme")
        Ctl(uc, "DateEdit2").DateTime = Now.AddMonths(2)
        Click(uc, "SimpleButton1")
        Assert.Equal("Date difference cannot be more than one month", Messages.Last)
    End Sub

    <Fact> Sub CanteenDateWiseReportCountsEachMealOnceWithTwoDivisions()
        Seed("insert into tblDivision (DivisionCode, DivisionName) values ('002', 'Works')")
        Common.ExecSql("insert into tblcanteen (CARDNO, OFFICEPUNCH, PURPOSE) values ('00000001', @p0, 'B'), ('00000001', @p1, 'L')", Now.Date.AddHours(8), Now.Date.AddHours(13))
        Dim uc = Open(New XtraCanteenReport)
        Ctl(uc, "CheckText").Checked = False : Ctl(uc, "CheckEditA").Checked = True : Ctl(uc, "CheckEdit4").Checked = True
        Click(uc, "SimpleButton1")
        Assert.Equal({"001 E1 00000001 Asha  001 001 000 0002"}, Common.tbl.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Where(Function(x, i) i <> 1))))
    End Sub

    <Fact> Sub CanteenMonthlyReportCountsEachMealOnceWithTwoDivisions()
        Seed("insert into tblDivision (DivisionCode, DivisionName) values ('002', 'Works')")
        Common.ExecSql("insert into tblcanteen (CARDNO, OFFICEPUNCH, PURPOSE) values ('00000001', @p0, 'B'), ('00000001', @p1, 'L')", Now.Date.AddHours(8), Now.Date.AddHours(13))
        Dim uc = Open(New XtraCanteenReport)
        Ctl(uc, "CheckText").Checked = False : Ctl(uc, "CheckEditA").Checked = True
        Click(uc, "SimpleButton1")
        Assert.Equal({"001 E1 00000001 Asha  001 001 000 0002"}, Common.tbl.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    <Fact> Sub CanteenWorkCodeReportCountsEveryPunchOfTheDay()
        Seed("insert into TblCanteenWorkCode (WorkCode, WorkCodeName) values ('1', 'Tea')")
        Common.ExecSql("insert into tblcanteen (CARDNO, OFFICEPUNCH, PURPOSE, WorkCode) values ('00000001', @p0, 'B', '1'), ('00000001', @p1, 'B', '1')", Now.Date.AddHours(8), Now.Date.AddHours(11))
        Dim uc = Open(New XtraCanteenReport)
        Ctl(uc, "CheckEditA").Checked = True : Ctl(uc, "CheckEditWorkCode").Checked = True
        Ctl(uc, "DateEdit1").DateTime = Now.Date : Ctl(uc, "DateEdit2").DateTime = Now.Date
        Click(uc, "SimpleButton1")
        Assert.Equal({Now.ToString("dd/MM/yyyy") & "  ", "E1 Asha 2", "  "}, Common.tbl.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    Function Visitor(phone As String) As XtraVisitorEntry
        Dim uc = Open(New XtraVisitorEntry)
        Ctl(uc, "TextEditPhone").Text = phone : Ctl(uc, "TextEditName").Text = "Ravi" : Ctl(uc, "TextEditVComp").Text = "Globex" : Ctl(uc, "MemoEditAddress").Text = "5 Park St"
        Ctl(uc, "LookUpEditEmp").EditValue = "E1" : Ctl(uc, "LookUpEditDept").EditValue = "001"
        Click(uc, "SimpleButtonSave")
        Return uc
    End Function

    <Fact> Sub CameraTakesTheVisitorsPicture()
        Dim f As New TakePictureDialog : f.Show()
        Ctl(f, "TextEditCamera").Text = "rtsp://127.0.0.1/cam" : Click(f, "SimpleButtonStart") : Click(f, "SimpleButtonTake") : Click(f, "SimpleButtonOK")
        Assert.NotNull(f.Image)
    End Sub

    <Fact> Sub VisitorComesInWithAPassAndGoesOut()
        Visitor("")
        Assert.Equal("Visitor Phone Number cannot be empty", Messages.Last)
        Visitor("555000111")
        Dim visit = Rows("select VISIT_NO, Visitor_Name, EMPLOYEECODE, purpose from tblVisitorTransaction").Single.Split(" "c)
        Assert.Equal({"Ravi", "E1", "O"}, visit.Skip(1))
        Dim until = Now.AddSeconds(10)
        Do Until Directory.GetFiles(Work, "document_*.png").Any() OrElse Now > until : Application.DoEvents() : Threading.Thread.Sleep(50) : Loop
        Assert.Single(Directory.GetFiles(Work, "document_*.png"))
        Assert.Equal(1, CType(Ctl(Open(New XtraVisitorGrid), "GridControl1").DataSource, DataTable).Rows.Count)
        XtraVisitorGrid.VISIT_NO = visit(0)
        Dim out As New XtraVisitorOut : out.Show()
        Ctl(out, "TextEditOutTime").Text = "17:30"
        Click(out, "SimpleButtonSave")
        Assert.Equal("17:30", Value("select OUTTIME from tblVisitorTransaction"))
    End Sub

    Function Employees(ParamArray data()() As Object) As String()
        Upload(New XtraEmployeeUpload, "", data)
        Return Rows("select PAYCODE, PRESENTCARDNO, EMPNAME, COMPANYCODE from TblEmployee order by PAYCODE")
    End Function

    <Fact> Sub EmployeeUploadAddsTheWorkbooksRowsWithinTheLicence()
        license.NoOfUsers = 0
        Assert.Equal({"E1 00000001 Asha 001"}, Employees({"7", "E7", "Mira"}))
        Assert.Equal("Max User License Is 0", Messages.Last)
        license.NoOfUsers = 500
        Assert.Equal({"E1 00000001 Asha 001", "E2 000000000102 Vikram 002", "E3 000000000103 Lata 001"},
                     Employees({"102", "E2", "Vikram", "", "Globex", "Stores", "General"}, {"103", "E3", "Lata", "", "Acme", "Stores", "General"}))
        Assert.Equal("Employee Master Updation Completed", Messages.Last)
    End Sub

    <Fact> Sub PayrollUploadSetsPayOfKnownEmployeesOnly()
        Dim pay = Function(code As String) {code, 20000, 1000, 1250, 1600, 5000}.Concat(Enumerable.Repeat(Of Object)(0, 20)).Concat({"Y", "N", "N", "N", "2024-04-01", "PF" & code, "", "Y"}).ToArray
        Assert.Equal(" Not Added In Employee Master. PayCode  : E9", Upload(New XtraEmployeeUploadPayroll, "", pay("E1"), pay("E9")))
        Assert.Equal({"E1 20000.00 1000.00 1250.00 1600.00 5000.00 28850.00 PFE1"}, Rows("select Pay_Master.PAYCODE, VBASIC, VDA_RATE, VHRA_RATE, VCONV_RATE, VMED_RATE, VGross, PFNO from Pay_Master, TblEmployee where TblEmployee.PAYCODE = Pay_Master.PAYCODE"))
        Dim sample = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PayrollUpload.xls")).Worksheets(1)
        Assert.Equal({"Basic", "DA", "HRA", "Conveyance", "Medical"}, Enumerable.Range(2, 5).Select(Function(c) sample.Cells(1, c).Value))
    End Sub

    Dim Reply As DialogResult = DialogResult.Yes

    ' A modal box is noted and answered with Reply.
    Protected Overrides Sub Answer(f As Form)
        MyBase.Answer(f) : f.DialogResult = Reply
    End Sub

    ' Visitor Entry: answering No to saving without a picture saves nothing, so the picture can be added.
    <Fact> Sub VisitorWithoutPictureIsNotSavedWhenAnsweredNo()
        Reply = DialogResult.No
        Visitor("555000111")
        Assert.Equal("Are you sure you dont want to Add visitor Image", Messages.Last)
        Assert.Empty(Rows("select VISIT_NO from tblVisitorTransaction"))
    End Sub

    ' Visitor Entry: a cleared employee lookup is asked for, not a crash.
    <Fact> Sub VisitorWithClearedEmployeeIsAskedForOne()
        Dim uc = Open(New XtraVisitorEntry)
        Fill(uc, "TextEditPhone", "555000111", "TextEditName", "Ravi", "TextEditVComp", "Globex", "MemoEditAddress", "5 Park St")
        Ctl(uc, "LookUpEditEmp").EditValue = Nothing
        Click(uc, "SimpleButtonSave")
        Assert.Equal("Please select Employee whom to Meet fail", Messages.Last)
        Assert.Empty(Rows("select VISIT_NO from tblVisitorTransaction"))
    End Sub

    ' Visitor Entry: reopening the device list keeps every device chosen before, also after the first.
    <Fact> Sub VisitorDeviceListKeepsTheChosenDevices()
        Seed("insert into tblMachine (ID_NO, LOCATION, DeviceType) values ('101', '10.0.0.1', 'TF-01'), ('102', '10.0.0.2', 'TF-01')")
        Dim uc = Open(New XtraVisitorEntry), pe = Ctl(uc, "PopupContainerEdit1")
        pe.EditValue = "101, 102"
        GetType(DevExpress.XtraEditors.PopupContainerEdit).GetMethod("Opening", R.NonPublic Or R.Instance).Invoke(pe, Nothing)
        Assert.Equal(2, DevicesTests.View(uc, "GridControl1").GetSelectedRows().Length)
    End Sub

End Class
