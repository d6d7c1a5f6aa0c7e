Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Resources
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Mask
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils

''' <summary>
''' Employee master screen. It lists employees from EmpNonAdmin and sends add and edit to a separate
''' dialog. Deleting an employee also removes their shift, leave, attendance, punch and pay rows.
''' The list can be exported to .xlsx. Every database step has an Access (OleDb) branch and a SQL
''' Server branch.
''' </summary>
Public Class XtraEmployee
    ''' <summary>
    ''' Passed to every message box here so it uses this control's iMaginary skin.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Paycode of the row last opened for editing, or "" when none could be read. It is Public
    ''' Shared, so it is readable without an instance of this control.
    ''' </summary>
    Public Shared EmpId As String
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Paycodes for the quick update dialog. It is filled just before the dialog opens and cleared
    ''' after it closes.
    ''' </summary>
    Public Shared EmpQuickList As New List(Of String)

    Sub New()
        InitializeComponent()
        ' For Access, the designer's adapter connection is left as it is. Otherwise it takes the
        ' shared SQL Server connection string. Throughout this class, servername = "Access"
        ' selects OleDb con1 over SqlClient con.
        If servername = "Access" Then
        Else
            Me.TblEmployeeTableAdapter.Connection.ConnectionString = Common.ConnectionString
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub XtraEmployee_Load(sender As Object, e As EventArgs) Handles Me.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' HTML text is allowed because every message here is wrapped in <size=...> tags.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition

        Common.loadEmp()
        loadEmp()

        ' Remove is enabled only when EmpDel is exactly "Y".
        If EmpDel <> "Y" Then
            Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Else
            Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = True
        End If
        ' The validity columns show for every value of IsNepali except "Y".
        If IsNepali = "Y" Then
            colValidityEndDate.Visible = False
            colValidityStartDate.Visible = False
        Else
            colValidityEndDate.Visible = True
            colValidityStartDate.Visible = True
        End If

        ' For ApplicationType "C", the device items are hidden: export to device, import from
        ' device and the TimeZone menu.
        If ApplicationType = "C" Then
            BarButtonItem1.Visibility = BarItemVisibility.Never
            BarButtonItem5.Visibility = BarItemVisibility.Never
            BarSubItem2.Visibility = BarItemVisibility.Never
        End If

    End Sub

    Private Sub loadEmp()
        GridControl1.DataSource = EmpNonAdmin

    End Sub

    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        ' Stamped as text in yyyy-MM-dd HH:mm:ss form, which sorts in the same order as the times
        ' it holds. The user is always the fixed value "admin".
        View.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        View.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs) Handles _
     GridView1.RowDeleted
        ' Both adapters write back pending changes in CYNOTRADataSet, TblEmployee first.
        Me.TblEmployeeTableAdapter.Update(CYNOTRADataSet.TblEmployee)
        Me.TblEmployee1TableAdapter1.Update(CYNOTRADataSet.TblEmployee1)
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles _
     GridView1.RowUpdated
        Me.TblEmployeeTableAdapter.Update(CYNOTRADataSet.TblEmployee)
        Me.TblEmployee1TableAdapter1.Update(CYNOTRADataSet.TblEmployee1)
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType = NavigatorButtonType.Remove Then
            ' Any answer other than Yes cancels the delete and keeps the grid from acting on the
            ' click.
            If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else

                ' Handled stops the grid from removing rows itself. The selected employees are
                ' deleted in the database below, and the grid is rebuilt from a reload afterwards.
                e.Handled = True
                Me.Cursor = Cursors.WaitCursor
                ' Handles are taken once. The grid's data is not reloaded until after the loop, so
                ' they stay valid while the statements run.
                Dim selectedRows As Integer() = GridView1.GetSelectedRows()
                For i As Integer = 0 To selectedRows.Length - 1
                    Dim rowHandle As Integer = selectedRows(i)
                    ' Group rows carry no PAYCODE cell and are skipped.
                    If Not GridView1.IsGroupRow(rowHandle) Then
                        Dim strPaycode As String
                        strPaycode = GridView1.GetRowCellValue(rowHandle, "PAYCODE").ToString.Trim()
                        XtraMasterTest.LabelControlStatus.Text = "Deleting Employee " & strPaycode
                        ' Lets the status label repaint for each employee. It also processes any
                        ' other pending input while the loop runs.
                        Application.DoEvents()

                        If servername = "Access" Then
                            If con1.State <> ConnectionState.Open Then
                                con1.Open()
                            End If
                            ' OleDb binds parameters by position, not by name. "@PAYCODE" is only
                            ' a label, and each command needs exactly one value for its single
                            ' "?".
                            cmd1 = New OleDbCommand("delete from tblEmployee where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("delete from tblEmployeeShiftMaster where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("delete from tblLeaveLedger where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("delete from tblTimeRegister where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("delete from MachineRawPunch where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("delete from MachineRawPunchAll where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("delete from LeaveApplication where PAYCODE=?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("DELETE from Pay_Master where PAYCODE = ?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            cmd1 = New OleDbCommand("DELETE from PAY_RESULT where PAYCODE = ?", con1)
                            cmd1.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd1.ExecuteNonQuery()
                            ' con1 is closed after every employee and reopened at the top of the
                            ' next pass.
                            con1.Close()
                        Else
                            If con.State <> ConnectionState.Open Then
                                con.Open()
                            End If
                            ' Each statement takes effect as it runs. If one throws, the deletions
                            ' already made for this and earlier employees remain, and the loop
                            ' stops there.
                            cmd = New SqlCommand("delete from tblEmployee where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("delete from tblEmployeeShiftMaster where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("delete from tblLeaveLedger where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("delete from tblTimeRegister where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("delete from MachineRawPunch where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("delete from MachineRawPunchAll where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("delete from LeaveApplication where PAYCODE=@PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("DELETE from Pay_Master where PAYCODE = @PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            cmd = New SqlCommand("DELETE from PAY_RESULT where PAYCODE = @PAYCODE", con)
                            cmd.Parameters.AddWithValue("@PAYCODE", strPaycode)
                            cmd.ExecuteNonQuery()
                            con.Close()
                        End If

                        ' The relative path resolves against the process's current directory. A
                        ' missing image is skipped without error.
                        If File.Exists("./EmpImages/" & strPaycode & ".jpg") Then
                            My.Computer.FileSystem.DeleteFile("./EmpImages/" & strPaycode & ".jpg")
                        End If
                        LogPost("Employee Delete;  Paycode=" & strPaycode)
                    End If
                Next
                XtraMasterTest.LabelControlStatus.Text = ""
                Application.DoEvents()
                ' Shared employee data is reloaded first, then the grid is rebound to EmpNonAdmin.
                ' Every handler in this class uses this order.
                Common.loadEmp()
                loadEmp()
                Me.Cursor = Cursors.Default
                XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
            End If
        End If
    End Sub

    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ' The new-item row needs EmpAdd and any other row needs EmpModi. Any value but "Y" refuses
        ' the form.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            If EmpAdd <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        Else
            If EmpModi <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        End If

        ' This runs after the permission test and before the master checks. Once EmpNonAdmin holds
        ' license.NoOfUsers rows or more, no edit form opens.
        If EmpNonAdmin.Rows.Count >= license.NoOfUsers Then
            XtraMessageBox.Show(ulf, "<size=10>Cannot add new Employee. Max Employee Limite Reached.</size>", "<size=9>dralaVia</size>")
            e.Allow = False
            Exit Sub
        End If

        ' EmpId is set before the master checks. It holds the focused row's trimmed paycode, or ""
        ' when the row cannot be read.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            EmpId = row("PAYCODE").ToString.Trim()
        Catch ex As Exception
            EmpId = ""
        End Try
        ' The grid's own edit form never opens. XtraEmployeeEdit is shown instead once every check
        ' below passes, and each early Exit Sub also leaves the form closed.
        e.Allow = False
        If servername = "Access" Then
            Dim adapA As OleDbDataAdapter
            Dim dsA As DataSet

            adapA = New OleDbDataAdapter("select count(*) from tblCompany", con1)
            dsA = New DataSet
            adapA.Fill(dsA)
            ' The count's string form is compared with 0 through VB conversion, so "0" means the
            ' master has no rows. These six masters are the tables both export queries join on.
            If dsA.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Company master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adapA = New OleDbDataAdapter("select count(*) from tblbranch", con1)
            dsA = New DataSet
            adapA.Fill(dsA)
            If dsA.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Location master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adapA = New OleDbDataAdapter("select count(*) from tblDepartment", con1)
            dsA = New DataSet
            adapA.Fill(dsA)
            If dsA.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Department master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adapA = New OleDbDataAdapter("select count(*) from tblCatagory", con1)
            dsA = New DataSet
            adapA.Fill(dsA)
            If dsA.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Catagory master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adapA = New OleDbDataAdapter("select count(*) from EmployeeGroup", con1)
            dsA = New DataSet
            adapA.Fill(dsA)
            If dsA.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Employee Group master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adapA = New OleDbDataAdapter("select count(*) from tblGrade", con1)
            dsA = New DataSet
            adapA.Fill(dsA)
            If dsA.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Grade master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
        Else
            Dim adap As SqlDataAdapter
            Dim ds As DataSet

            adap = New SqlDataAdapter("select count(*) from tblCompany", con)
            ds = New DataSet
            adap.Fill(ds)
            If ds.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Company master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adap = New SqlDataAdapter("select count(*) from tblbranch", con)
            ds = New DataSet
            adap.Fill(ds)
            If ds.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Location master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adap = New SqlDataAdapter("select count(*) from tblDepartment", con)
            ds = New DataSet
            adap.Fill(ds)
            If ds.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Department master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adap = New SqlDataAdapter("select count(*) from tblCatagory", con)
            ds = New DataSet
            adap.Fill(ds)
            If ds.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Catagory master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adap = New SqlDataAdapter("select count(*) from EmployeeGroup", con)
            ds = New DataSet
            adap.Fill(ds)
            If ds.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Employee Group master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            adap = New SqlDataAdapter("select count(*) from tblGrade", con)
            ds = New DataSet
            adap.Fill(ds)
            If ds.Tables(0).Rows(0).Item(0).ToString = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Grade master is empty. Cannot add new employee</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
        End If

        ' Modal. The grid is reloaded after it closes, whether or not anything was saved.
        XtraEmployeeEdit.ShowDialog()
        Common.loadEmp()
        loadEmp()

    End Sub

    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Master_EmployeeMasterExcel("")
    End Sub

    ''' <summary>
    ''' Exports in the import layout: 22 text columns. Admin users ("A") get every employee; others
    ''' are filtered by branch and company.
    ''' </summary>
    Sub Master_EmployeeMasterExcel(ByVal strsortorder As String)
        Dim selectcommand As String
        Dim straddress1, straddress2 As String

        Dim strSavePath As String
        Dim dlgSave As New SaveFileDialog
        dlgSave.Filter = "Office Files|*.xlsx;"
        dlgSave.ShowDialog()
        strSavePath = dlgSave.FileName

        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim ds As New DataSet

        If USERTYPE = "A" Then
            ' The comma joins act as inner joins. An employee is left out of the export if their
            ' company, department, grade, category, group or branch code has no matching row in
            ' its master table.
            selectcommand = "Select tblEmployee.PresentCardNo,tblEmployee.PayCode,tblEmployee.empname,tblcompany.companyname,tblDepartment.DepartmentName,tblgrade.gradename,tblcatagory.catagoryname,tblEmployee.DateOfBirth,tblEmployee.Sex,tblEmployee.BloodGroup,GuardianName,tblEmployee.Designation,tblEmployee.Address1,tblEmployee.Address2,tblemployee.telephone2,tblEmployee.DateOfJoin,tblEmployee.Qualification,tblEmployee.Experience,tblEmployee.Bus,tblCatagory.Cat,tblCatagory.CatagoryName, EmployeeGroup.GroupName, tblbranch.BRANCHNAME as Location, TblEmployee.E_MAIL1,TblEmployee.PINCODE1 as PIN, TblEmployee.TELEPHONE1 as Mobile, TblEmployee.TELEPHONE2 as UID, TblEmployee.PINCODE2 as PAN, TblEmployee.MachineCard  From tblEmployee, tblCompany, tblDepartment, tblgrade, tblCatagory, EmployeeGroup, tblbranch " & "Where tblgrade.gradeCode = tblEmployee.GradeCode And tblCatagory.Cat = tblEmployee.Cat And TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode and TblEmployee.BRANCHCODE=tblbranch.BRANCHCODE"
        Else
            ' Non-admin users see only their authorised branches and companies. Each
            ' comma-separated code is trimmed and its single quotes doubled before it goes into
            ' the IN list. An Auth_Branch of "B1, B2" gives IN ('B1', 'B2'). An empty list still
            ' splits into one element and becomes IN ('').
            Dim branchList As String() = Auth_Branch.Split(",")
            Dim branchCuster As New List(Of String)
            For i As Integer = 0 To branchList.Length - 1
                branchCuster.Add(branchList(i).Trim.Replace("'", "''"))
            Next
            Dim compList As String() = auth_comp.Split(",")
            Dim compCuster As New List(Of String)
            For i As Integer = 0 To compList.Length - 1
                compCuster.Add(compList(i).Trim.Replace("'", "''"))
            Next
            selectcommand = "Select tblEmployee.PresentCardNo,tblEmployee.PayCode,tblEmployee.empname,tblcompany.companyname,tblDepartment.DepartmentName,tblgrade.gradename,tblcatagory.catagoryname,tblEmployee.DateOfBirth,tblEmployee.Sex,tblEmployee.BloodGroup,GuardianName,tblEmployee.Designation,tblEmployee.Address1,tblEmployee.Address2,tblemployee.telephone2,tblEmployee.DateOfJoin,tblEmployee.Qualification,tblEmployee.Experience,tblEmployee.Bus,tblCatagory.Cat,tblCatagory.CatagoryName, EmployeeGroup.GroupName, tblbranch.BRANCHNAME as Location, TblEmployee.E_MAIL1,TblEmployee.PINCODE1 as PIN, TblEmployee.TELEPHONE1 as Mobile, TblEmployee.TELEPHONE2 as UID, TblEmployee.PINCODE2 as PAN, TblEmployee.MachineCard From tblEmployee, tblCompany, tblDepartment, tblgrade, tblCatagory, EmployeeGroup, tblbranch " & "Where tblgrade.gradeCode = tblEmployee.GradeCode And tblCatagory.Cat = tblEmployee.Cat And TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode and TblEmployee.BRANCHCODE=tblbranch.BRANCHCODE " & " and" & vbCrLf & " TblEmployee.BRANCHCODE IN ('" & String.Join("', '", branchCuster.ToArray()) & "') and tblCompany.COMPANYCODE IN ('" & String.Join("', '", compCuster.ToArray()) & "')"
        End If

        If servername = "Access" Then
            adapA = New OleDbDataAdapter(selectcommand, con1)
            adapA.Fill(ds)
        Else
            adap = New SqlDataAdapter(selectcommand, con)
            adap.Fill(ds)
        End If
        ' An empty result shows a message and returns before the cursor changes or the export grid
        ' is touched.
        If ds.Tables(0).Rows.Count < 1 Then

            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If

        Dim dtTab1 As DataTable
        Dim k As Integer
        Dim straddress11 As String
        Dim straddress21 As String
        dtTab1 = New DataTable


        Me.Cursor = Cursors.WaitCursor
        dtTab1 = New DataTable
        dtTab1.Columns.Add("User Number", GetType(String))
        dtTab1.Columns.Add("PayCode", GetType(String))
        dtTab1.Columns.Add("Employee Name", GetType(String))
        dtTab1.Columns.Add("Guardian's Name", GetType(String))
        dtTab1.Columns.Add("Company", GetType(String))
        dtTab1.Columns.Add("Department", GetType(String))
        dtTab1.Columns.Add("Employee Group", GetType(String))
        dtTab1.Columns.Add("Grade", GetType(String))
        dtTab1.Columns.Add("Category", GetType(String))
        dtTab1.Columns.Add("Date Of Join", GetType(String))
        dtTab1.Columns.Add("Date Of Birth", GetType(String))
        dtTab1.Columns.Add("Designation", GetType(String))
        dtTab1.Columns.Add("Gender", GetType(String))
        dtTab1.Columns.Add("Location", GetType(String))
        dtTab1.Columns.Add("Email", GetType(String))
        dtTab1.Columns.Add("Permanent Address", GetType(String))
        dtTab1.Columns.Add("PIN", GetType(String))
        dtTab1.Columns.Add("Mobile", GetType(String))
        dtTab1.Columns.Add("UID", GetType(String))
        dtTab1.Columns.Add("PAN", GetType(String))
        dtTab1.Columns.Add("Machine Card", GetType(String))
        dtTab1.Columns.Add("Temp Address", GetType(String))

        For p = 0 To ds.Tables(0).Rows.Count - 1
            straddress1 = ""
            straddress2 = ""
            If ds.Tables(0).Rows(p).Item("address1").ToString.Trim <> "" Then
                k = 1
                ' Copies the first 80 characters of the trimmed address and turns each CR and each
                ' LF into one space. For example, "12 Main St" CRLF "City" becomes "12 Main St
                ' City" with two spaces. Past the end, Mid returns "", so shorter addresses keep
                ' their length and longer ones are cut at 80.
                Do While k <= 80
                    If Mid(ds.Tables(0).Rows(p).Item("address1").ToString.Trim, k, 1) <> Chr(13) And Mid(ds.Tables(0).Rows(p).Item("address1").ToString.Trim, k, 1) <> Chr(10) Then
                        straddress1 = straddress1 & Mid(ds.Tables(0).Rows(p).Item("address1").ToString.Trim, k, 1)
                    Else
                        straddress1 = straddress1 & " "
                    End If
                    k = k + 1
                Loop
            Else
                straddress1 = ""
            End If
            straddress11 = straddress1
            If ds.Tables(0).Rows(p).Item("address2").ToString.Trim <> "" Then
                k = 1
                Do While k <= 80
                    If Mid(ds.Tables(0).Rows(p).Item("address2").ToString.Trim, k, 1) <> Chr(13) And Mid(ds.Tables(0).Rows(p).Item("address2").ToString.Trim, k, 1) <> Chr(10) Then
                        straddress2 = straddress2 & Mid(ds.Tables(0).Rows(p).Item("address2").ToString.Trim, k, 1)
                    Else
                        straddress2 = straddress2 & " "
                    End If
                    k = k + 1
                Loop
            Else
                straddress2 = ""
            End If
            straddress21 = straddress2

            Dim GuardianName As String = ""
            If ds.Tables(0).Rows(p).Item("GuardianName").ToString.Trim <> "" Then
                GuardianName = ds.Tables(0).Rows(p).Item("GuardianName").ToString.Trim
            End If

            ' Values go to dtTab1 columns by position, so this list must follow the Columns.Add
            ' order. The join date must be present and parseable in the current culture; an
            ' empty birth date is written as an empty cell.
            ' Output is dd/MM/yyyy whatever the culture.
            dtTab1.Rows.Add(ds.Tables(0).Rows(p).Item("presentcardno").ToString.Trim, ds.Tables(0).Rows(p).Item("paycode").ToString.Trim, ds.Tables(0).Rows(p).Item("EmpName").ToString.Trim, GuardianName, ds.Tables(0).Rows(p).Item("CompanyName").ToString.Trim, ds.Tables(0).Rows(p).Item("DepartmentName").ToString.Trim, ds.Tables(0).Rows(p).Item("GroupName").ToString.Trim, ds.Tables(0).Rows(p).Item("GradeName").ToString.Trim, ds.Tables(0).Rows(p).Item("CatagoryName").ToString.Trim, Convert.ToDateTime(ds.Tables(0).Rows(p).Item("DateOfJoin").ToString.Trim).ToString("dd/MM/yyyy"), If(ds.Tables(0).Rows(p).Item("DateOfbirth").ToString.Trim = "", "", Convert.ToDateTime(ds.Tables(0).Rows(p).Item("DateOfbirth").ToString.Trim).ToString("dd/MM/yyyy")), ds.Tables(0).Rows(p).Item("Designation").ToString.Trim, ds.Tables(0).Rows(p).Item("Sex").ToString.Trim, ds.Tables(0).Rows(p).Item("Location").ToString.Trim, ds.Tables(0).Rows(p).Item("E_MAIL1").ToString.Trim, straddress11, ds.Tables(0).Rows(p).Item("PIN").ToString.Trim, ds.Tables(0).Rows(p).Item("Mobile").ToString.Trim, ds.Tables(0).Rows(p).Item("UID").ToString.Trim, ds.Tables(0).Rows(p).Item("PAN").ToString.Trim, ds.Tables(0).Rows(p).Item("MachineCard").ToString.Trim, straddress21.Trim)

        Next
        Dim strFileToWrite As String
        strFileToWrite = strSavePath

        ' GridViewExport builds its columns from dtTab1 when bound. The widths below apply to
        ' those generated columns, since ColumnAutoWidth is off.
        GridControlExport.DataSource = dtTab1
        For i As Integer = 0 To dtTab1.Columns.Count - 1
            GridViewExport.Columns(i).Width = 100
        Next

        Application.DoEvents()
        ' The export and the opening of the file share one Try. A failure in either shows nothing
        ' to the user, and the method carries on. Process.Start opens the file with its associated
        ' program.
        Try

            GridControlExport.ExportToXlsx(strFileToWrite)
            OpenExported(strFileToWrite)
        Catch ex As Exception

        End Try

        ' Clearing the columns lets the next export regenerate them from its own table, which has
        ' a different column set.
        GridViewExport.Columns.Clear()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Full export: the import-layout columns plus personal, statutory, bank and validity fields,
    ''' 34 text columns in all. Dates that cannot be converted are left blank instead of stopping
    ''' the export.
    ''' </summary>
    Public Sub Master_EmployeeMasterExcelFull(ByVal strsortorder As String)
        Dim selectcommand As String
        Dim straddress1, straddress2 As String

        Dim strSavePath As String
        Dim dlgSave As New SaveFileDialog
        dlgSave.Filter = "Office Files|*.xlsx;"
        dlgSave.ShowDialog()
        strSavePath = dlgSave.FileName

        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim ds As New DataSet

        If USERTYPE = "A" Then
            selectcommand = "Select tblEmployee.PresentCardNo, tblEmployee.PayCode,tblEmployee.empname,tblEmployee.DateOfBirth,tblEmployee.DateOfJoin,tblEmployee.Sex,tblEmployee.BloodGroup,tblEmployee.GuardianName,tblEmployee.Designation,tblEmployee.Address1,tblEmployee.Address2,tblemployee.telephone2,tblEmployee.Qualification,tblEmployee.Experience,tblEmployee.Bus,TblEmployee.E_MAIL1,TblEmployee.PINCODE1 as PIN, TblEmployee.TELEPHONE1 as Mobile, TblEmployee.TELEPHONE2 as UID, TblEmployee.PINCODE2 as PAN, TblEmployee.MachineCard,TblEmployee.ISMARRIED,TblEmployee.Leavingdate,TblEmployee.LeavingReason,TblEmployee.VehicleNo,TblEmployee.PFNO,TblEmployee.PF_NO,TblEmployee.ESINO,TblEmployee.BankAcc,TblEmployee.bankCODE,TblEmployee.DESPANSARYCODE,TblEmployee.ValidityStartDate,TblEmployee.ValidityEndDate,tblcompany.companyname,tblCatagory.Cat,tblCatagory.CatagoryName,tblDepartment.DepartmentName,tblgrade.gradename,tblcatagory.catagoryname,EmployeeGroup.GroupName, tblbranch.BRANCHNAME as Location  " & " From tblEmployee, tblCompany, tblDepartment, tblgrade, tblCatagory, EmployeeGroup, tblbranch " & " Where(tblgrade.gradeCode = tblEmployee.GradeCode And tblCatagory.Cat = tblEmployee.Cat And " & " TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode And TblEmployee.BRANCHCODE = tblbranch.BRANCHCODE) "
        Else
            ' Same branch and company filter as the short export.
            Dim branchList As String() = Auth_Branch.Split(",")
            Dim branchCuster As New List(Of String)
            For i As Integer = 0 To branchList.Length - 1
                branchCuster.Add(branchList(i).Trim.Replace("'", "''"))
            Next
            Dim compList As String() = auth_comp.Split(",")
            Dim compCuster As New List(Of String)
            For i As Integer = 0 To compList.Length - 1
                compCuster.Add(compList(i).Trim.Replace("'", "''"))
            Next
            selectcommand = "Select tblEmployee.PresentCardNo, tblEmployee.PayCode,tblEmployee.empname,tblEmployee.DateOfBirth,tblEmployee.DateOfJoin,tblEmployee.Sex,tblEmployee.BloodGroup,tblEmployee.GuardianName,tblEmployee.Designation,tblEmployee.Address1,tblEmployee.Address2,tblemployee.telephone2,tblEmployee.Qualification,tblEmployee.Experience,tblEmployee.Bus,TblEmployee.E_MAIL1,TblEmployee.PINCODE1 as PIN, TblEmployee.TELEPHONE1 as Mobile, TblEmployee.TELEPHONE2 as UID, TblEmployee.PINCODE2 as PAN, TblEmployee.MachineCard,TblEmployee.ISMARRIED,TblEmployee.Leavingdate,TblEmployee.LeavingReason,TblEmployee.VehicleNo,TblEmployee.PFNO,TblEmployee.PF_NO,TblEmployee.ESINO,TblEmployee.BankAcc,TblEmployee.bankCODE,TblEmployee.DESPANSARYCODE,TblEmployee.ValidityStartDate,TblEmployee.ValidityEndDate,tblcompany.companyname,tblCatagory.Cat,tblCatagory.CatagoryName,tblDepartment.DepartmentName,tblgrade.gradename,tblcatagory.catagoryname,EmployeeGroup.GroupName, tblbranch.BRANCHNAME as Location  " & " From tblEmployee, tblCompany, tblDepartment, tblgrade, tblCatagory, EmployeeGroup, tblbranch " & " Where(tblgrade.gradeCode = tblEmployee.GradeCode And tblCatagory.Cat = tblEmployee.Cat And " & " TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId And tblEmployee.CompanyCode = tblCompany.CompanyCode And tblEmployee.DepartmentCode = tblDepartment.DepartmentCode And TblEmployee.BRANCHCODE = tblbranch.BRANCHCODE) and" & vbCrLf & " TblEmployee.BRANCHCODE IN ('" & String.Join("', '", branchCuster.ToArray()) & "') and tblCompany.COMPANYCODE IN ('" & String.Join("', '", compCuster.ToArray()) & "') "
        End If

        If servername = "Access" Then
            adapA = New OleDbDataAdapter(selectcommand, con1)
            adapA.Fill(ds)
        Else
            adap = New SqlDataAdapter(selectcommand, con)
            adap.Fill(ds)
        End If
        If ds.Tables(0).Rows.Count < 1 Then

            XtraMessageBox.Show(ulf, "<size=10>No Data Available For this Report.</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If

        Dim dtTab1 As DataTable
        Dim k As Integer
        Dim straddress11 As String
        Dim straddress21 As String
        dtTab1 = New DataTable


        Me.Cursor = Cursors.WaitCursor
        dtTab1 = New DataTable
        dtTab1.Columns.Add("User Number", GetType(String))
        dtTab1.Columns.Add("PayCode", GetType(String))
        dtTab1.Columns.Add("Employee Name", GetType(String))
        dtTab1.Columns.Add("Guardian's Name", GetType(String))
        dtTab1.Columns.Add("Company", GetType(String))
        dtTab1.Columns.Add("Department", GetType(String))
        dtTab1.Columns.Add("Employee Group", GetType(String))
        dtTab1.Columns.Add("Grade", GetType(String))
        dtTab1.Columns.Add("Category", GetType(String))
        dtTab1.Columns.Add("Date Of Join", GetType(String))
        dtTab1.Columns.Add("Date Of Birth", GetType(String))
        dtTab1.Columns.Add("Designation", GetType(String))
        dtTab1.Columns.Add("Gender", GetType(String))
        dtTab1.Columns.Add("Location", GetType(String))
        dtTab1.Columns.Add("Email", GetType(String))
        dtTab1.Columns.Add("Permanent Address", GetType(String))
        dtTab1.Columns.Add("PIN", GetType(String))
        dtTab1.Columns.Add("Mobile", GetType(String))
        dtTab1.Columns.Add("UID", GetType(String))
        dtTab1.Columns.Add("PAN", GetType(String))
        dtTab1.Columns.Add("Machine Card", GetType(String))
        dtTab1.Columns.Add("ISMARRIED", GetType(String))
        dtTab1.Columns.Add("Leavingdate", GetType(String))
        dtTab1.Columns.Add("LeavingReason", GetType(String))
        dtTab1.Columns.Add("VehicleNo", GetType(String))
        dtTab1.Columns.Add("PFNO", GetType(String))
        dtTab1.Columns.Add("PF_NO", GetType(String))
        dtTab1.Columns.Add("ESINO", GetType(String))
        dtTab1.Columns.Add("BankAcc", GetType(String))
        dtTab1.Columns.Add("bankCODE", GetType(String))
        dtTab1.Columns.Add("DESPANSARYCODE", GetType(String))
        dtTab1.Columns.Add("ValidityStartDate", GetType(String))
        dtTab1.Columns.Add("ValidityEndDate", GetType(String))
        dtTab1.Columns.Add("Temp Address", GetType(String))

        For p = 0 To ds.Tables(0).Rows.Count - 1
            straddress1 = ""
            straddress2 = ""
            If ds.Tables(0).Rows(p).Item("address1").ToString.Trim <> "" Then
                k = 1
                ' Same rule as the short export: the first 80 characters are kept, and each CR or
                ' LF becomes one space.
                Do While k <= 80
                    If Mid(ds.Tables(0).Rows(p).Item("address1").ToString.Trim, k, 1) <> Chr(13) And Mid(ds.Tables(0).Rows(p).Item("address1").ToString.Trim, k, 1) <> Chr(10) Then
                        straddress1 = straddress1 & Mid(ds.Tables(0).Rows(p).Item("address1").ToString.Trim, k, 1)
                    Else
                        straddress1 = straddress1 & " "
                    End If
                    k = k + 1
                Loop
            Else
                straddress1 = ""
            End If
            straddress11 = straddress1
            If ds.Tables(0).Rows(p).Item("address2").ToString.Trim <> "" Then
                k = 1
                Do While k <= 80
                    If Mid(ds.Tables(0).Rows(p).Item("address2").ToString.Trim, k, 1) <> Chr(13) And Mid(ds.Tables(0).Rows(p).Item("address2").ToString.Trim, k, 1) <> Chr(10) Then
                        straddress2 = straddress2 & Mid(ds.Tables(0).Rows(p).Item("address2").ToString.Trim, k, 1)
                    Else
                        straddress2 = straddress2 & " "
                    End If
                    k = k + 1
                Loop
            Else
                straddress2 = ""
            End If
            straddress21 = straddress2

            Dim GuardianName As String = ""
            If ds.Tables(0).Rows(p).Item("GuardianName").ToString.Trim <> "" Then
                GuardianName = ds.Tables(0).Rows(p).Item("GuardianName").ToString.Trim
            End If

            Dim Leavingdate As String = ""
            ' An empty or unparseable date leaves the field blank instead of stopping the export.
            Try
                If (ds.Tables(0).Rows(p).Item("Leavingdate").ToString.Trim = "") Then
                    Leavingdate = ""

                Else
                    Leavingdate = Convert.ToDateTime(ds.Tables(0).Rows(p).Item("Leavingdate").ToString.Trim).ToString("dd/MM/yyyy")
                End If
            Catch ex As Exception
            End Try

            Dim DateOFBIRTH As String = ""
            Try
                If (ds.Tables(0).Rows(p).Item("DateOfJoin").ToString.Trim = "") Then
                    DateOFBIRTH = ""

                Else
                    ' The names are crossed. DateOFBIRTH is filled from DateOfJoin and DateOFJOIN
                    ' from DateOfBirth. Rows.Add then passes DateOFBIRTH into the "Date Of Join"
                    ' column, so each column still gets its matching date.
                    DateOFBIRTH = Convert.ToDateTime(ds.Tables(0).Rows(p).Item("DateOfJoin").ToString.Trim).ToString("dd/MM/yyyy")
                End If
            Catch ex As Exception
            End Try

            Dim DateOFJOIN As String = ""
            Try
                If (ds.Tables(0).Rows(p).Item("DateOfbirth").ToString.Trim = "") Then
                    DateOFJOIN = ""

                Else
                    DateOFJOIN = Convert.ToDateTime(ds.Tables(0).Rows(p).Item("DateOfbirth").ToString.Trim).ToString("dd/MM/yyyy")
                End If
            Catch ex As Exception
            End Try
            Dim ValidityStartDate As String = ""
            Try
                If (ds.Tables(0).Rows(p).Item("ValidityStartDate").ToString.Trim = "") Then
                    ValidityStartDate = ""

                Else
                    ValidityStartDate = Convert.ToDateTime(ds.Tables(0).Rows(p).Item("ValidityStartDate").ToString.Trim).ToString("dd/MM/yyyy")
                End If
            Catch ex As Exception
            End Try
            Dim ValidityEndDate As String = ""
            Try
                If (ds.Tables(0).Rows(p).Item("ValidityEndDate").ToString.Trim = "") Then
                    ValidityEndDate = ""

                Else
                    ValidityEndDate = Convert.ToDateTime(ds.Tables(0).Rows(p).Item("ValidityEndDate").ToString.Trim).ToString("dd/MM/yyyy")
                End If
            Catch ex As Exception
            End Try
            ' Values go to dtTab1 columns by position, so this list must follow the Columns.Add
            ' order exactly. The temp address comes last.
            dtTab1.Rows.Add(ds.Tables(0).Rows(p).Item("presentcardno").ToString.Trim, ds.Tables(0).Rows(p).Item("paycode").ToString.Trim, ds.Tables(0).Rows(p).Item("EmpName").ToString.Trim, GuardianName, ds.Tables(0).Rows(p).Item("CompanyName").ToString.Trim, ds.Tables(0).Rows(p).Item("DepartmentName").ToString.Trim, ds.Tables(0).Rows(p).Item("GroupName").ToString.Trim, ds.Tables(0).Rows(p).Item("GradeName").ToString.Trim, ds.Tables(0).Rows(p).Item("CatagoryName").ToString.Trim, DateOFBIRTH, DateOFJOIN, ds.Tables(0).Rows(p).Item("Designation").ToString.Trim, ds.Tables(0).Rows(p).Item("Sex").ToString.Trim, ds.Tables(0).Rows(p).Item("Location").ToString.Trim, ds.Tables(0).Rows(p).Item("E_MAIL1").ToString.Trim, straddress11, ds.Tables(0).Rows(p).Item("PIN").ToString.Trim, ds.Tables(0).Rows(p).Item("Mobile").ToString.Trim, ds.Tables(0).Rows(p).Item("UID").ToString.Trim, ds.Tables(0).Rows(p).Item("PAN").ToString.Trim, ds.Tables(0).Rows(p).Item("MachineCard").ToString.Trim, ds.Tables(0).Rows(p).Item("ISMARRIED").ToString.Trim, Leavingdate, ds.Tables(0).Rows(p).Item("LeavingReason").ToString.Trim, ds.Tables(0).Rows(p).Item("VehicleNo").ToString.Trim, ds.Tables(0).Rows(p).Item("PFNO").ToString.Trim, ds.Tables(0).Rows(p).Item("PF_NO").ToString.Trim, ds.Tables(0).Rows(p).Item("ESINO").ToString.Trim, ds.Tables(0).Rows(p).Item("BankAcc").ToString.Trim, ds.Tables(0).Rows(p).Item("bankCODE").ToString.Trim, ds.Tables(0).Rows(p).Item("DESPANSARYCODE").ToString.Trim, ValidityStartDate, ValidityEndDate, straddress21)
        Next
        Dim strFileToWrite As String
        strFileToWrite = strSavePath
        ' Cleared before binding as well, so columns left from the short export do not carry over.
        GridViewExport.Columns.Clear()
        GridControlExport.DataSource = dtTab1

        For i As Integer = 0 To dtTab1.Columns.Count - 1
            Try
                GridViewExport.Columns(i).Width = 100
            Catch ex As Exception

            End Try
        Next

        Application.DoEvents()
        Try

            GridControlExport.ExportToXlsx(strFileToWrite)
            OpenExported(strFileToWrite)
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
        GridViewExport.Columns.Clear()

    End Sub


    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' The list is reloaded under a wait cursor after the dialog closes, whatever the dialog
        ' did.
        XtraEmployeeUpload.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        XtraEmployeeCopyToDevice.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        XtraTimeZoneZK.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        XtraEmployeeCopyFromDevice.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        XtraBulkDelete.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        XtraTimeZoneBio.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        ' Fills the shared EmpQuickList with the paycodes of the checked rows, skipping group
        ' rows.
        Dim selectedRows As Integer() = GridView1.GetSelectedRows()
        For i As Integer = 0 To selectedRows.Length - 1
            Dim rowHandle As Integer = selectedRows(i)
            If Not GridView1.IsGroupRow(rowHandle) Then
                EmpQuickList.Add(GridView1.GetRowCellValue(rowHandle, "PAYCODE").ToString.Trim())
            End If
        Next

        ' With no checked rows, the dialog is not opened.
        If EmpQuickList.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No Employees Selected</size>", "<size=9>dralaVia</size>")
            XtraMasterTest.LabelControlStatus.Text = ""
            Exit Sub
        End If

        XtraEmployeeQuickEdit.ShowDialog()
        ' EmpQuickList is shared, so it is emptied once the dialog closes. Otherwise the next
        ' quick update would still carry these paycodes.
        EmpQuickList.Clear()
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        Common.loadEmp()
        loadEmp()
    End Sub

    Private Sub BarButtonItemImExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImExport.ItemClick
        Master_EmployeeMasterExcel("")
        Common.LogPost("Employee Export As Per Import Format")
    End Sub

    Private Sub BarButtonItemFullExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFullExport.ItemClick
        Master_EmployeeMasterExcelFull("")
        Common.LogPost("Employee Full Export")
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        XtraEmployeeExperiedValidity.ShowDialog()
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        XtraEmployeeExcelToDevice.ShowDialog()

    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        XtraTimeZoneZK.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        XtraTimeZoneBio.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        XtraTimeZoneUltra.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        loadEmp()
        Me.Cursor = Cursors.Default
    End Sub
End Class
