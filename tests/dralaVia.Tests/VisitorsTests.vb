' Canteen, visitors and the Excel uploads of dralaVia against the SQL Server stand-in: a meal slab, a canteen report row,
' a visitor in and out with the pass, an employee upload from a workbook, and the entries those screens refuse.
Public Class VisitorsTests
    Implements IDisposable
    ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "dvvis-" & Guid.NewGuid.ToString("N"))
    ReadOnly Messages As New List(Of String)
    ReadOnly Server As Process
    ReadOnly Answer As New Timer With {.Interval = 100, .Enabled = True}
    ReadOnly Host As New Form With {.Width = 1200, .Height = 800}

    Sub New()
        Directory.CreateDirectory(Work)
        Environment.CurrentDirectory = Work
        Dim dir = Path.GetDirectoryName(GetType(Common).Assembly.Location)
        Dim standIn = {"../../SqlServer/debug/SqlServer.dll", "../../../../../stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll"}.Select(Function(p) Path.Combine(dir, p)).First(AddressOf File.Exists)
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0) : l.Start() : Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Server = Process.Start(New ProcessStartInfo("dotnet", $"""{standIn}"" --port {port} --data sql") With {.UseShellExecute = False, .WorkingDirectory = Work})
        For i = 1 To 100
            Try : Using c As New Net.Sockets.TcpClient("127.0.0.1", port) : End Using : Exit For : Catch : Threading.Thread.Sleep(100) : End Try
        Next
        Common.servername = "127.0.0.1," & port
        Common.ConnectionString = $"Data Source=127.0.0.1,{port};Initial Catalog=Vis;User Id=sa;Password=pw"
        Common.con = New SqlConnection(Common.ConnectionString)
        Common.res_man = New Resources.ResourceManager("dralaVia.Res", GetType(Common).Assembly)
        Common.cul = Globalization.CultureInfo.CreateSpecificCulture("en")
        AddHandler Answer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                        Messages.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f))
                                        f.DialogResult = DialogResult.Yes
                                    Next
                                End Sub
        For Each s In {"insert into EmployeeGroup (GroupId, GroupName, SHIFT, SHIFTTYPE) values ('001', 'General', 'GEN', 'F')",
                "insert into tblCompany (COMPANYCODE, COMPANYNAME) values ('001', 'Acme')", "insert into tblDepartment (DEPARTMENTCODE, DEPARTMENTNAME) values ('001', 'Stores')",
                "insert into tblCatagory (CAT, CATAGORYNAME) values ('001', 'Staff')", "insert into tblDivision (DivisionCode, DivisionName) values ('001', 'Main')",
                "insert into TblEmployee (ACTIVE, PAYCODE, EMPNAME, PRESENTCARDNO, COMPANYCODE, DEPARTMENTCODE, CAT, DATEOFJOIN) values ('Y', 'E1', 'Asha', '00000001', '001', '001', '001', '2024-01-01')"}
            Common.ExecSql(s)
        Next
        Common.auth_comp = "001" : Common.SetEmpGrpId() : Common.LoadGroupStruct() : Common.loadEmp()
        Host.Show()
    End Sub

    Shared Function Ctl(host As Control, name As String) As Object
        Return host.Controls.Find(name, True)(0)
    End Function

    Function Screen(uc As UserControl) As UserControl
        Host.Controls.Clear() : Host.Controls.Add(uc) : Application.DoEvents()
        Return uc
    End Function

    Shared Function Rows(sql As String) As String()
        Return Common.FillTable(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) v.ToString.Trim))).ToArray
    End Function

    Function Slab(id As String, start As String, [end] As String) As String()
        XtraCanteenTimeSlab.GpId = ""
        Dim f As New XtraCanteenTimeSlabEdit : f.Show()
        Ctl(f, "TextEditShift").Text = id : Ctl(f, "TextEditBFStrt").Text = start : Ctl(f, "TextEditBFEnd").Text = [end]
        Ctl(f, "SimpleButton1").PerformClick()
        Return Rows("select Shift, MealType from tblTimeSlab order by Shift")
    End Function

    <Fact> Sub MealSlabIsSavedAndAnOverlapRefused()
        Assert.Equal({"01 B"}, Slab("01", "08:00", "09:30"))
        Assert.Equal({"01 B"}, Slab("02", "09:00", "10:00"))
        Assert.Equal("Time slab already defined", Messages.Last)
    End Sub

    <Fact> Sub CanteenReportCountsMealsOfTheMonth()
        Common.ExecSql("insert into tblcanteen (CARDNO, OFFICEPUNCH, PURPOSE) values ('00000001', @p0, 'B'), ('00000001', @p1, 'L')", Now.Date.AddHours(8), Now.Date.AddHours(13))
        Dim uc = Screen(New XtraCanteenReport)
        Ctl(uc, "CheckText").Checked = False : Ctl(uc, "CheckEditA").Checked = True
        CType(Ctl(uc, "SimpleButton1"), Button).PerformClick()
        Assert.Equal({"001 E1 00000001 Asha  001 001 000 0002"}, Common.tbl.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Ctl(uc, "DateEdit2").DateTime = Now.AddMonths(2)
        Ctl(uc, "SimpleButton1").PerformClick()
        Assert.Equal("Date difference cannot be more than one month", Messages.Last)
    End Sub

    Function Visitor(phone As String) As XtraVisitorEntry
        Dim uc = CType(Screen(New XtraVisitorEntry), XtraVisitorEntry)
        Ctl(uc, "TextEditPhone").Text = phone : Ctl(uc, "TextEditName").Text = "Ravi" : Ctl(uc, "TextEditVComp").Text = "Globex" : Ctl(uc, "MemoEditAddress").Text = "5 Park St"
        Ctl(uc, "LookUpEditEmp").EditValue = "E1" : Ctl(uc, "LookUpEditDept").EditValue = "001"
        Ctl(uc, "SimpleButtonSave").PerformClick()
        Return uc
    End Function

    <Fact> Sub VisitorComesInWithAPassAndGoesOut()
        Visitor("")
        Assert.Equal("Visitor Phone Number cannot be empty", Messages.Last)
        Visitor("555000111")
        Dim visit = Rows("select VISIT_NO, Visitor_Name, EMPLOYEECODE, purpose from tblVisitorTransaction").Single.Split(" "c)
        Assert.Equal({"Ravi", "E1", "O"}, visit.Skip(1))
        Dim until = Now.AddSeconds(10)
        Do Until Directory.GetFiles(Work, "document_*.png").Any() OrElse Now > until : Application.DoEvents() : Threading.Thread.Sleep(50) : Loop
        Assert.Single(Directory.GetFiles(Work, "document_*.png"))
        Dim grid = Screen(New XtraVisitorGrid)
        Assert.Equal(1, CType(Ctl(grid, "GridControl1").DataSource, DataTable).Rows.Count)
        XtraVisitorGrid.VISIT_NO = visit(0)
        Dim out As New XtraVisitorOut : out.Show()
        Ctl(out, "TextEditOutTime").Text = "17:30"
        Ctl(out, "SimpleButtonSave").PerformClick()
        Assert.Equal("17:30", Common.FillTable("select OUTTIME from tblVisitorTransaction").Rows(0)(0).ToString.Trim)
    End Sub

    ' Writes the rows from row 2 of a new workbook and uploads it with the given screen.
    Function Upload(f As Form, ParamArray data()() As Object) As String
        Dim xl As New Microsoft.Office.Interop.Excel.Application, book = xl.Workbooks.Add(), file = Path.Combine(Work, Guid.NewGuid.ToString("N") & ".xlsx")
        For r = 0 To data.Length - 1
            For c = 0 To data(r).Length - 1 : xl.Cells(r + 2, c + 1) = data(r)(c) : Next
        Next
        book.SaveAs(file) : xl.Quit()
        f.Show() : Ctl(f, "TextEdit1").Text = file
        Ctl(f, "SimpleButton1").PerformClick()
        Return Messages.Last
    End Function

    Function Employees(ParamArray data()() As Object) As String()
        Upload(New XtraEmployeeUpload, data)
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
        Assert.Equal(" Not Added In Employee Master. PayCode  : E9", Upload(New XtraEmployeeUploadPayroll, pay("E1"), pay("E9")))
        Assert.Equal({"E1 20000.00 1000.00 5000.00 28850.00 PFE1"}, Rows("select Pay_Master.PAYCODE, VBASIC, VDA_RATE, VHRA_RATE, VGross, PFNO from Pay_Master, TblEmployee where TblEmployee.PAYCODE = Pay_Master.PAYCODE"))
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Answer.Dispose() : Common.auth_comp = Nothing : license.NoOfUsers = 0
        For Each f In Application.OpenForms.Cast(Of Form).ToList() : f.Dispose() : Next
        If Not Server.HasExited Then Server.Kill() : Server.WaitForExit()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Work, True)
    End Sub
End Class
