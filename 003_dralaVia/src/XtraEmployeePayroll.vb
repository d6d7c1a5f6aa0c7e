' Shows a grid of employees with their basic and gross pay from Pay_Master, deletes an employee's
' payroll rows, and opens dialogs to edit a single employee or to upload payroll data. Load sizes
' the form and splitter and then calls setEmpGrid. Each action handler ends by calling setEmpGrid
' again, so the grid is always rebuilt from the database rather than patched in memory. Every
' database step branches on servername: "Access" uses OleDb on con1, and anything else uses
' SqlClient on con. The shared EmpId is written just before the modal setup dialog opens.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Resources

Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class XtraEmployeePayroll

    ''' <summary>
    ''' Created in Load and passed to every XtraMessageBox here, so the confirmation and error boxes
    ''' use the form's skin.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' cmd and cmd1 are replaced with a new command for each delete statement, so their initial
    ''' instances are never executed.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Shared, so it holds the paycode picked last on any instance; it is set just before
    ''' XtraEmployeePaySetup is shown.
    ''' </summary>
    Public Shared EmpId As String
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent, because GridView1 exists only once the designer code has
        ' built it.
        Common.SetGridFont(GridView1, New System.Drawing.Font("Tahoma", 11))
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub XtraEmployeePayroll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight

        SplitContainerControl1.Width = SplitContainerControl1.Parent.Width
        ' The splitter is set to 85% of the parent width, for example 1000 px gives 1000*85/100 =
        ' 850; a fractional result such as 850.85 for 1001 px is rounded when stored in the
        ' integer property.
        SplitContainerControl1.SplitterPosition = SplitContainerControl1.Parent.Width * 85 / 100
        ' Publishes the resulting width and splitter position to Common so that other code can
        ' share them.
        Common.splitforMasterMenuWidth = SplitContainerControl1.Width
        Common.SplitterPosition = SplitContainerControl1.SplitterPosition
        setEmpGrid()
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        ' Only the Remove button gets custom handling, but the rebuild at the end of this handler
        ' runs for every navigator button click.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' Runs validation on the form's active control before the focused row is read.
                Validate()
                ' Marking the event handled stops the grid from removing the row itself. If the
                ' user answers No, the grid's own removal touches only the in-memory table, and
                ' the rebuild below restores it.
                e.Handled = True

                ' The lookup uses "PAYCODE" while the grid column is named "Paycode"; DataRow name
                ' lookup ignores case when the match is unambiguous.
                Dim dr As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
                Dim empid As String = dr("PAYCODE").ToString.Trim
                ' The three deletes run one after another for the same paycode without a
                ' transaction. An exception after the first delete leaves the earlier deletes
                ' applied and shows only ex.Message.
                Dim cmdstr As String = "Delete from Pay_Master WHERE PAYCODE=@PAYCODE"
                Try
                    If servername = "Access" Then
                        If con1.State <> ConnectionState.Open Then
                            con1.Open()
                        End If
                        cmd1 = New OleDbCommand(cmdstr, con1)
                        ' OleDb binds parameters by position, not by name; with a single parameter
                        ' per statement the name has no effect.
                        cmd1.Parameters.AddWithValue("@PAYCODE", empid)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand("DELETE from PAY_RESULT where PAYCODE = @PAYCODE", con1)
                        cmd1.Parameters.AddWithValue("@PAYCODE", empid)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand("DELETE from PAY_REIMURSH where PAYCODE = @PAYCODE", con1)
                        cmd1.Parameters.AddWithValue("@PAYCODE", empid)
                        cmd1.ExecuteNonQuery()
                        ' The ConnectionState value is converted to Boolean here: Closed is 0 and
                        ' gives False, while Open is 1 and gives True.
                        If con1.State Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Open Then
                            con.Open()
                        End If
                        cmd = New SqlCommand(cmdstr, con)
                        cmd.Parameters.AddWithValue("@PAYCODE", empid)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand("DELETE from PAY_RESULT where PAYCODE = @PAYCODE", con)
                        cmd.Parameters.AddWithValue("@PAYCODE", empid)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand("DELETE from PAY_REIMURSH where PAYCODE = @PAYCODE", con)
                        cmd.Parameters.AddWithValue("@PAYCODE", empid)
                        cmd.ExecuteNonQuery()
                        If con.State Then con.Close()

                    End If
                Catch ex As Exception
                    XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Closes whichever connection this branch used, including after an exception.
                    If servername = "Access" Then
                        If con1.State <> ConnectionState.Closed Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Closed Then con.Close()
                    End If
                End Try
            End If

        End If
        setEmpGrid()
    End Sub

    Private Sub setEmpGrid()
        ' Detaching first means the grid stays empty if the method exits early below.
        GridControl1.DataSource = Nothing
        Dim dtEmp As New DataTable
        dtEmp.Columns.Add("Paycode")
        dtEmp.Columns.Add("Employee Name")
        dtEmp.Columns.Add("Departent")
        ' Columns are untyped, so pay values are shown as the trimmed text from the database. Rows
        ' are added with VGross before VBasic to match this column order.
        dtEmp.Columns.Add("VGross")
        dtEmp.Columns.Add("VBasic")
        Dim MyCommand As String
        Dim MyAdapter As SqlDataAdapter
        Dim ds1, ds As DataSet
        Dim MyAdapter1 As OleDbDataAdapter


        ds = New DataSet
        ' "E" lists every employee and leaves the pay cells blank when there is no Pay_Master row.
        ' "I" lists only employees that have one. Any other value leaves the table empty.
        If XtraFullPayrollMenuMaster.PayEmpMster = "E" Then
            ' A USERTYPE of "A" sees all employees. Other users are limited to the comma-separated
            ' Auth_Branch list.
            If USERTYPE = "A" Then
                If servername = "Access" Then
                    ' The Access query uses an inner join, so employees whose department code has
                    ' no match are left out. The SQL Server query below uses a subquery, which
                    ' keeps them with an empty department name.
                    MyCommand = "select T.Paycode, T.EMPNAME, D.DEPARTMENTNAME as DEPName from TblEmployee T, tblDepartment D where D.DEPARTMENTCODE = T.DEPARTMENTCODE order by T.PRESENTCARDNO"
                    MyAdapter1 = New OleDbDataAdapter(MyCommand, con1)
                    MyAdapter1.Fill(ds)
                Else
                    MyCommand = "select PAYCODE,EMPNAME,  (select DEPARTMENTNAME from tblDepartment where tblDepartment.DEPARTMENTCODE = TblEmployee.DEPARTMENTCODE) as DEPName from TblEmployee order by PRESENTCARDNO"
                    MyAdapter = New SqlDataAdapter(MyCommand, con)
                    MyAdapter.Fill(ds)
                End If
            Else
                ' For example, Auth_Branch "B1, B2" becomes IN ('B1', 'B2'). Each code is trimmed,
                ' and any single quote is doubled so that it stays inside its literal.
                Dim branches() As String = Auth_Branch.Split(",")
                Dim branchCode As New List(Of String)()
                For i As Integer = 0 To branches.Length - 1
                    branchCode.Add(branches(i).Trim().Replace("'", "''"))
                Next

                If servername = "Access" Then
                    MyCommand = "select T.Paycode, T.EMPNAME, D.DEPARTMENTNAME as DEPName from TblEmployee T, tblDepartment D where D.DEPARTMENTCODE = T.DEPARTMENTCODE and T.BRANCHCODE IN ('" & String.Join("', '", branchCode.ToArray()) & "') order by T.PRESENTCARDNO"
                    MyAdapter1 = New OleDbDataAdapter(MyCommand, con1)
                    MyAdapter1.Fill(ds)
                Else
                    MyCommand = "select PAYCODE,EMPNAME,  (select DEPARTMENTNAME from tblDepartment where tblDepartment.DEPARTMENTCODE = TblEmployee.DEPARTMENTCODE) as DEPName from TblEmployee where BRANCHCODE IN ('" & String.Join("', '", branchCode.ToArray()) & "') order by PRESENTCARDNO"
                    MyAdapter = New SqlDataAdapter(MyCommand, con)
                    MyAdapter.Fill(ds)
                End If
            End If
            ' With no employees the method returns before the DataSource is assigned, so the grid
            ' stays cleared.
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            ' Runs one Pay_Master query per employee. The adapter's Fill opens and closes the
            ' connection itself when it is closed.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                MyCommand = "select VBASIC,VGross from Pay_Master where PAYCODE = @PAYCODE"
                ds1 = New DataSet
                If servername = "Access" Then
                    MyAdapter1 = New OleDbDataAdapter(MyCommand, con1)
                    MyAdapter1.SelectCommand.Parameters.AddWithValue("@PAYCODE", ds.Tables(0).Rows(i)("paycode").ToString.Trim)
                    MyAdapter1.Fill(ds1)
                Else
                    MyAdapter = New SqlDataAdapter(MyCommand, con)
                    MyAdapter.SelectCommand.Parameters.AddWithValue("@PAYCODE", ds.Tables(0).Rows(i)("paycode").ToString.Trim)
                    MyAdapter.Fill(ds1)
                End If
                Dim VBasic As String
                Dim VGross As String
                ' An employee without a Pay_Master row still gets a grid row, with empty basic and
                ' gross values.
                If ds1.Tables(0).Rows.Count = 0 Then
                    VBasic = ""
                    VGross = ""
                Else
                    VBasic = ds1.Tables(0).Rows(0)("VBASIC").ToString.Trim
                    VGross = ds1.Tables(0).Rows(0)("VGross").ToString.Trim
                End If

                ' Only the text before the first space of the paycode is shown; for example "E01
                ' X" becomes "E01".
                dtEmp.Rows.Add(ds.Tables(0).Rows(i)("Paycode").ToString.Split(" ")(0), ds.Tables(0).Rows(i)("EMPNAME").ToString, ds.Tables(0).Rows(i)("DEPName").ToString, VGross, VBasic)
            Next
        ElseIf XtraFullPayrollMenuMaster.PayEmpMster = "I" Then
            If USERTYPE = "A" Then
                If servername = "Access" Then
                    MyCommand = "select T.Paycode, T.EMPNAME, D.DEPARTMENTNAME as DEPName from TblEmployee T, tblDepartment D where D.DEPARTMENTCODE = T.DEPARTMENTCODE order by T.PRESENTCARDNO"
                    MyAdapter1 = New OleDbDataAdapter(MyCommand, con1)
                    MyAdapter1.Fill(ds)
                Else
                    MyCommand = "select PAYCODE,EMPNAME,  (select DEPARTMENTNAME from tblDepartment where tblDepartment.DEPARTMENTCODE = TblEmployee.DEPARTMENTCODE) as DEPName from TblEmployee order by PRESENTCARDNO"
                    MyAdapter = New SqlDataAdapter(MyCommand, con)
                    MyAdapter.Fill(ds)
                End If
            Else
                Dim branches() As String = Auth_Branch.Split(",")
                Dim branchCode As New List(Of String)()
                For i As Integer = 0 To branches.Length - 1
                    branchCode.Add(branches(i).Trim().Replace("'", "''"))
                Next

                If servername = "Access" Then
                    MyCommand = "select T.Paycode, T.EMPNAME, D.DEPARTMENTNAME as DEPName from TblEmployee T, tblDepartment D where D.DEPARTMENTCODE = T.DEPARTMENTCODE and T.BRANCHCODE IN ('" & String.Join("', '", branchCode.ToArray()) & "') order by T.PRESENTCARDNO"
                    MyAdapter1 = New OleDbDataAdapter(MyCommand, con1)
                    MyAdapter1.Fill(ds)
                Else
                    MyCommand = "select PAYCODE,EMPNAME,  (select DEPARTMENTNAME from tblDepartment where tblDepartment.DEPARTMENTCODE = TblEmployee.DEPARTMENTCODE) as DEPName from TblEmployee where BRANCHCODE IN ('" & String.Join("', '", branchCode.ToArray()) & "') order by PRESENTCARDNO"
                    MyAdapter = New SqlDataAdapter(MyCommand, con)
                    MyAdapter.Fill(ds)
                End If
            End If
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                MyCommand = "select VBASIC,VGross from Pay_Master where PAYCODE = @PAYCODE"
                ds1 = New DataSet
                If servername = "Access" Then
                    MyAdapter1 = New OleDbDataAdapter(MyCommand, con1)
                    MyAdapter1.SelectCommand.Parameters.AddWithValue("@PAYCODE", ds.Tables(0).Rows(i)("paycode").ToString.Trim)
                    MyAdapter1.Fill(ds1)
                Else
                    MyAdapter = New SqlDataAdapter(MyCommand, con)
                    MyAdapter.SelectCommand.Parameters.AddWithValue("@PAYCODE", ds.Tables(0).Rows(i)("paycode").ToString.Trim)
                    MyAdapter.Fill(ds1)
                End If
                If ds1.Tables(0).Rows.Count = 0 Then
                    ' In this mode, employees without a Pay_Master row are left out of the grid
                    ' entirely.
                    Continue For
                Else
                    Dim VBasic = ds1.Tables(0).Rows(0)("VBASIC").ToString.Trim
                    Dim VGross = ds1.Tables(0).Rows(0)("VGross").ToString.Trim
                    dtEmp.Rows.Add(ds.Tables(0).Rows(i)("Paycode").ToString.Split(" ")(0), ds.Tables(0).Rows(i)("EMPNAME").ToString, ds.Tables(0).Rows(i)("DEPName").ToString, VGross, VBasic)
                End If

            Next
        End If
        Dim dsTemp As New DataSet
        dsTemp.Tables.Add(dtEmp)
        GridControl1.DataSource = dtEmp
    End Sub

    Private Sub GridView1_EditFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ' If no data row is focused, dr is Nothing and the lookup throws. The Catch then sets
        ' EmpId to an empty string.
        Dim dr As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Try
            XtraEmployeePayroll.EmpId = dr("PAYCODE").ToString.Trim
        Catch ex As Exception
            XtraEmployeePayroll.EmpId = ""
        End Try

        ' Cancels the grid's inline edit form so that editing happens in the XtraEmployeePaySetup dialog instead.
        e.Allow = False
        ' ShowDialog blocks until the setup dialog closes. Only then is the grid rebuilt, so any
        ' pay changes appear immediately.
        XtraEmployeePaySetup.ShowDialog()

        setEmpGrid()
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' After the modal upload dialog closes, Common.loadEmp runs and then the grid is rebuilt,
        ' both under a wait cursor.
        XtraEmployeeUploadPayroll.ShowDialog()
        Me.Cursor = Cursors.WaitCursor
        Common.loadEmp()
        setEmpGrid()
        Me.Cursor = Cursors.Default

    End Sub

End Class
