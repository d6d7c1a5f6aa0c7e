' Deletes employees and every record tied to them, either all at once or by a chosen set of
' paycodes, companies, departments or locations, working against either an Access database over
' OleDb or SQL Server. The check between them is servername = "Access", which picks con1 and OleDb
' types over con and SqlClient types, and it is repeated in the constructor, on load and at every
' delete. The filter controls build a comma-separated list of codes. QueryPopUp turns that list
' into grid selections and QueryResultValue turns the selected rows back into the list.
' SimpleDelete_Click splits the list, finds the affected paycodes and runs the same chain of
' deletes for each one, then removes the matching photo files.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
''' <summary>
''' A form whose grids feed the filter popups and whose single delete button does all the work, then
''' closes the form on success.
''' </summary>
Public Class XtraBulkDelete
    ''' <summary>
    ''' Look-and-feel object that carries the skin set in the constructor; it is passed to
    ''' XtraMessageBox.Show so the success message uses the same skin.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' SQL Server adapter; it is rebuilt for each Company, Department or Location delete to read
    ''' the paycodes that match the chosen codes.
    ''' </summary>
    Dim adap As SqlDataAdapter
    ''' <summary>
    ''' OleDb counterpart of adap, used on the same paths when servername is "Access".
    ''' </summary>
    Dim adapA As OleDbDataAdapter

    ''' <summary>
    ''' Holds the paycodes found by the last Company, Department or Location query; it is replaced
    ''' with a new DataSet before each fill, and the delete loop reads its first table.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Reused for every SQL Server delete; each statement assigns a new SqlCommand to it, so it
    ''' holds only the most recent one.
    ''' </summary>
    Dim cmd As New SqlCommand
    ''' <summary>
    ''' OleDb counterpart of cmd; it is likewise replaced for each statement.
    ''' </summary>
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Sets the table adapter connections before any Fill in Load runs, then fixes grid fonts and
    ''' the skin.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        ' The Access branch is empty, so the *1 adapters used on load keep whatever connection
        ' they were built with.
        If servername = "Access" Then
        Else

            ' Only the SQL Server adapters are pointed at the shared ConnectionString; these four
            ' are the ones Load fills when servername is not "Access".
            Me.TblCompanyTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblbranchTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblEmployeeTableAdapter.Connection.ConnectionString = ConnectionString


        End If
        ' All four popup grids get the same 10 pt Tahoma font through SetGridFont.
        SetGridFont(GridViewComp, New Font("Tahoma", 10))
        SetGridFont(GridViewDept, New Font("Tahoma", 10))
        SetGridFont(GridViewLocation, New Font("Tahoma", 10))
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
        ' Bound to this form so the skin applies here; ulf is also the owner passed to the success
        ' message box.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Lets the <size=...> markup in the success message render as formatting and not as
        ' literal text.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

    End Sub

    ''' <summary>
    ''' Fills the lookup tables for the active backend, binds the three code grids and sets the
    ''' controls for delete-all mode. Non-admin users are then forced into selective mode.
    ''' </summary>
    Private Sub XtraBulkDelete_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The employee grid is bound to EmpNonAdmin on both backends, not to the TblEmployee table
        ' filled below.
        GridControlEmp.DataSource = EmpNonAdmin
        ' Access uses the tables with a 1 suffix and their own adapters. SQL Server uses the plain
        ' tables, so the grids bind to whichever set was just filled.
        If servername = "Access" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)
            Me.TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)
            Me.Tblbranch1TableAdapter1.Fill(Me.CYNOTRADataSet.tblbranch1)
            Me.TblEmployee1TableAdapter1.Fill(Me.CYNOTRADataSet.TblEmployee1)

            Me.GridControlComp.DataSource = Me.CYNOTRADataSet.tblCompany1
            Me.GridControlDept.DataSource = Me.CYNOTRADataSet.tblDepartment1
            Me.GridControlLocation.DataSource = Me.CYNOTRADataSet.tblbranch1

        Else
            Me.TblCompanyTableAdapter.Fill(Me.CYNOTRADataSet.tblCompany)
            Me.TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)
            Me.TblbranchTableAdapter.Fill(Me.CYNOTRADataSet.tblbranch)
            Me.TblEmployeeTableAdapter.Fill(Me.CYNOTRADataSet.TblEmployee)

            Me.GridControlComp.DataSource = Me.CYNOTRADataSet.tblCompany
            Me.GridControlDept.DataSource = Me.CYNOTRADataSet.tblDepartment
            Me.GridControlLocation.DataSource = Me.CYNOTRADataSet.tblbranch

        End If
        ' Delete-all mode is the default: the filter label, combo and popup stay hidden until
        ' CheckEdit6 is checked.
        Me.CheckEdit5.Checked = True
        Me.LabelControl5.Visible = False
        Me.LabelControl7.Visible = False
        Me.ComboBoxEdit1.Visible = False
        Me.PopupContainerEdit1.Visible = False

        ' Any USERTYPE other than "A" cannot delete all employees or delete by company, department
        ' or location. CheckEdit5 is hidden, and checking CheckEdit6 runs its handler, which shows
        ' the filter controls set to Paycode.
        If Not USERTYPE = "A" Then
            Me.CheckEdit6.Checked = True
            Me.CheckEdit5.Visible = False
            Me.ComboBoxEdit1.Properties.Items.Remove("Company")
            Me.ComboBoxEdit1.Properties.Items.Remove("Department")
            Me.ComboBoxEdit1.Properties.Items.Remove("Location")
        End If
    End Sub


    ''' <summary>
    ''' Only hides the filter controls. Showing them again is left to CheckEdit6_CheckedChanged, so
    ''' unchecking this box has no effect of its own.
    ''' </summary>
    Private Sub CheckEdit5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit5.CheckedChanged
        If Me.CheckEdit5.Checked Then
            Me.LabelControl5.Visible = False
            Me.LabelControl7.Visible = False
            Me.ComboBoxEdit1.Visible = False
            Me.PopupContainerEdit1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Switches to selective mode, defaulting the filter to Paycode and showing the label, combo
    ''' and popup so a list of codes can be picked.
    ''' </summary>
    Private Sub CheckEdit6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit6.CheckedChanged
        If Me.CheckEdit6.Checked Then

            Me.ComboBoxEdit1.EditValue = "Paycode"
            Me.LabelControl5.Visible = True
            Me.LabelControl7.Visible = True
            Me.ComboBoxEdit1.Visible = True
            Me.PopupContainerEdit1.Visible = True

            ' Called directly so the popup is pointed at the employee grid and cleared even if
            ' setting EditValue did not raise SelectedIndexChanged.
            selectpopupdropdown()
        End If
    End Sub

    ''' <summary>
    ''' Changing the filter kind swaps the popup grid and clears any codes chosen for the previous
    ''' kind.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        selectpopupdropdown()
    End Sub
    ''' <summary>
    ''' Points PopupContainerEdit1 at the grid that matches the combo text and relabels it. A value
    ''' that matches none of the four cases leaves the label and popup control as they were.
    ''' </summary>
    Private Sub selectpopupdropdown()
        ' Clearing first stops a list of company codes, for example, from being read later as
        ' paycodes after the kind changes.
        Me.PopupContainerEdit1.EditValue = ""

        If Me.ComboBoxEdit1.EditValue = "Paycode" Then

            Me.LabelControl5.Visible = True
            Me.LabelControl5.Text = "Select Paycode"
            Me.PopupContainerEdit1.Visible = True
            Me.PopupContainerEdit1.Properties.PopupControl = Me.PopupContainerControlEmp
        ElseIf Me.ComboBoxEdit1.EditValue = "Company" Then

            Me.LabelControl5.Visible = True
            Me.LabelControl5.Text = "Select Company"
            Me.PopupContainerEdit1.Visible = True
            Me.PopupContainerEdit1.Properties.PopupControl = Me.PopupContainerControlCompany
        ElseIf Me.ComboBoxEdit1.EditValue = "Location" Then

            Me.LabelControl5.Visible = True
            Me.LabelControl5.Text = "Select Location"
            Me.PopupContainerEdit1.Visible = True
            Me.PopupContainerEdit1.Properties.PopupControl = Me.PopupContainerControlLocation
        ElseIf Me.ComboBoxEdit1.EditValue = "Department" Then

            Me.LabelControl5.Visible = True
            Me.LabelControl5.Text = "Select Department"
            Me.PopupContainerEdit1.Visible = True
            Me.PopupContainerEdit1.Properties.PopupControl = Me.PopupContainerControlDept
        End If


    End Sub

    ''' <summary>
    ''' Runs the deletes for the current mode, updates the status label on XtraMasterTest as it
    ''' goes, deletes photo files, then shows a success message and closes. An exception from any
    ''' delete is rethrown, so the message and Close are skipped and the form stays open.
    ''' </summary>
    Private Sub SimpleDelete_Click(sender As Object, e As EventArgs) Handles SimpleDelete.Click
        ' The wait cursor is reset to Default when the whole run finishes or a delete fails.
        Me.Cursor = Cursors.WaitCursor
        ' Unfiltered statements for delete-all mode. The selective paths reassign all of these
        ' except delprocdate to paycode-filtered versions before use.
        Dim delAllEmp As String = "delete  from TblEmployee"
        Dim delAllEmpshift As String = "delete from tblEmployeeShiftMaster"
        Dim delAllEmpLeave As String = "delete from tblLeaveLedger"
        Dim delAllEmpTimeReg As String = "delete from tblTimeRegister"
        Dim deldatalogtable As String = "delete from MachineRawPunch"
        Dim delleaveapplication As String = "delete from LeaveApplication"

        Dim delempsalassign As String = "DELETE from Pay_Master"
        Dim delempsalresult As String = "DELETE from PAY_RESULT"
        ' Only the delete-all path runs this; the per-employee paths never clear fptable.
        Dim delprocdate As String = "DELETE from fptable"
        ' CheckEdit5 checked means every employee is removed; otherwise ComboBoxEdit1 decides how
        ' the affected paycodes are found.
        If Me.CheckEdit5.Checked Then

            ' DoEvents lets the label repaint before the long-running deletes block the UI thread.
            XtraMasterTest.LabelControlStatus.Text = "Deleting All Employee"
            Application.DoEvents()
            If servername = "Access" Then
                ' The connection may already be open from elsewhere, so it is opened only when it
                ' is not, and the Finally block below closes it either way.
                If Not con1.State = ConnectionState.Open Then
                    con1.Open()
                End If
                ' The transaction must be started on the open con1 and passed to each command,
                ' because a command on a connection with a pending transaction is expected to be
                ' enlisted in it.
                Dim tran1 As OleDbTransaction = con1.BeginTransaction()
                Try
                cmd1 = New OleDbCommand(delAllEmp, con1, tran1)
                ' All statements run in one transaction. If one throws, the deletes are rolled
                ' back and the connection is still closed below.
                cmd1.ExecuteNonQuery()
                cmd1 = New OleDbCommand(delAllEmpshift, con1, tran1)
                cmd1.ExecuteNonQuery()
                cmd1 = New OleDbCommand(delAllEmpLeave, con1, tran1)
                cmd1.ExecuteNonQuery()
                cmd1 = New OleDbCommand(delAllEmpTimeReg, con1, tran1)
                cmd1.ExecuteNonQuery()


                cmd1 = New OleDbCommand(deldatalogtable, con1, tran1)
                cmd1.ExecuteNonQuery()

                cmd1 = New OleDbCommand(delleaveapplication, con1, tran1)
                cmd1.ExecuteNonQuery()


                'delemp salary

                cmd1 = New OleDbCommand(delempsalassign, con1, tran1)
                cmd1.ExecuteNonQuery()
                cmd1 = New OleDbCommand(delempsalresult, con1, tran1)
                cmd1.ExecuteNonQuery()

                'del shift temp
                cmd1 = New OleDbCommand(delprocdate, con1, tran1)
                cmd1.ExecuteNonQuery()
                ' Commits all nine deletes together. Nothing is made permanent until every
                ' statement has run.
                tran1.Commit()
                Catch
                    ' Resets the cursor before rethrowing, because the normal reset at the end of
                    ' the method is skipped.
                    tran1.Rollback()
                    Me.Cursor = Cursors.Default
                    Throw
                Finally
                ' Runs after the commit or the rollback, so the connection is closed on both
                ' success and failure.
                If Not con1.State = ConnectionState.Closed Then
                    con1.Close()
                End If
                End Try
            Else
                If Not con.State = ConnectionState.Open Then
                    con.Open()
                End If
                ' Same nine statements in the same order as the Access branch, all inside one
                ' SqlTransaction on con.
                Dim tran As SqlTransaction = con.BeginTransaction()
                Try
                cmd = New SqlCommand(delAllEmp, con, tran)
                cmd.ExecuteNonQuery()
                cmd = New SqlCommand(delAllEmpshift, con, tran)
                cmd.ExecuteNonQuery()
                cmd = New SqlCommand(delAllEmpLeave, con, tran)
                cmd.ExecuteNonQuery()
                cmd = New SqlCommand(delAllEmpTimeReg, con, tran)
                cmd.ExecuteNonQuery()

                cmd = New SqlCommand(deldatalogtable, con, tran)
                cmd.ExecuteNonQuery()

                cmd = New SqlCommand(delleaveapplication, con, tran)
                cmd.ExecuteNonQuery()

                'delemp salary
                cmd = New SqlCommand(delempsalassign, con, tran)
                cmd.ExecuteNonQuery()

                cmd = New SqlCommand(delempsalresult, con, tran)
                cmd.ExecuteNonQuery()

                'del shift temp
                cmd = New SqlCommand(delprocdate, con, tran)
                cmd.ExecuteNonQuery()
                tran.Commit()
                Catch
                    tran.Rollback()
                    Me.Cursor = Cursors.Default
                    Throw
                Finally
                If Not con.State = ConnectionState.Closed Then
                    con.Close()
                End If
                End Try
            End If

            ' Runs only after the database deletes have committed. Every file directly inside
            ' ./EmpImages is deleted, whatever its name or extension, and the path is relative to
            ' the current working directory.
            If IO.Directory.Exists("./EmpImages") Then
                Dim files() As String = IO.Directory.GetFiles("./EmpImages")
                For Each deltimg As String In files
                    IO.File.Delete(deltimg)
                Next
            End If


        Else
            ' Paycode mode works straight from the list typed or picked in the popup, without
            ' querying TblEmployee first.
            If Me.ComboBoxEdit1.EditValue = "Paycode" Then
                ' The popup value comes from QueryResultValue as codes joined by ", ". For
                ' example, "0001, 0002" splits into "0001" and " 0002", and Trim below gives
                ' "0001" and "0002". An empty value splits into one empty code, so the loop still
                ' runs once with "".
                Dim strpaycode() As String = Me.PopupContainerEdit1.EditValue.ToString.Split(",")
                For i = 0 To strpaycode.Length - 1
                    Dim empPaycode As String = strpaycode(i).Trim
                    XtraMasterTest.LabelControlStatus.Text = "Deleting Employee " + strpaycode(i).Trim
                    Application.DoEvents()
                    ' Every statement is rebuilt with a single @paycode parameter, so each loop
                    ' pass deletes the rows for just one employee.
                    delAllEmp = "delete  from TblEmployee where paycode=@paycode"

                    delAllEmpshift = "delete from tblEmployeeShiftMaster  where paycode=@paycode"
                    delAllEmpLeave = "delete from tblLeaveLedger  where paycode=@paycode"
                    delAllEmpTimeReg = "delete from tblTimeRegister  where paycode=@paycode"

                    deldatalogtable = "delete from MachineRawPunch  where paycode=@paycode"
                    delleaveapplication = "delete from LeaveApplication where paycode=@paycode"

                    'delemp salary
                    delempsalassign = "DELETE from Pay_Master where paycode=@paycode"

                    delempsalresult = "DELETE from PAY_RESULT where paycode=@paycode"

                    ' Each employee opens, uses and closes the connection on its own, so the
                    ' connection is back to closed between passes.
                    If servername = "Access" Then

                        If Not con1.State = ConnectionState.Open Then
                            con1.Open()
                        End If
                        ' These OleDb commands are built on con1 without a transaction argument.
                        ' OleDb binds parameters by position, and each statement has exactly one
                        ' placeholder, so the name "@paycode" is not what matches it.
                        cmd1 = New OleDbCommand(delAllEmp, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delAllEmpshift, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delAllEmpLeave, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delAllEmpTimeReg, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()


                        cmd1 = New OleDbCommand(deldatalogtable, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()

                        cmd1 = New OleDbCommand(delleaveapplication, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()


                        'delemp salary
                        cmd1 = New OleDbCommand(delempsalassign, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delempsalresult, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()

                        ' Closed here so the next pass starts from a closed connection. If a
                        ' delete above throws, this line is not reached.
                        If Not con1.State = ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If Not con.State = ConnectionState.Open Then
                            con.Open()
                        End If
                        ' One transaction per employee. A failure rolls back only this employee's
                        ' deletes; employees already committed in earlier passes stay deleted, and
                        ' the loop stops at the rethrow.
                        Dim tran As SqlTransaction = con.BeginTransaction()
                        Try
                        cmd = New SqlCommand(delAllEmp, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand(delAllEmpshift, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand(delAllEmpLeave, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand(delAllEmpTimeReg, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        cmd = New SqlCommand(deldatalogtable, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        cmd = New SqlCommand(delleaveapplication, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        'delemp salary
                        cmd = New SqlCommand(delempsalassign, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        cmd = New SqlCommand(delempsalresult, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        tran.Commit()
                        Catch
                            ' The cursor is restored here because the rethrow skips the reset at
                            ' the end of the method.
                            tran.Rollback()
                            Me.Cursor = Cursors.Default
                            Throw
                        Finally
                        If Not con.State = ConnectionState.Closed Then
                            con.Close()
                        End If
                        End Try
                    End If


                    ' Only that employee's photo, named from the trimmed paycode plus ".jpg", is
                    ' removed. It is checked first so a missing photo is simply skipped.
                    If IO.File.Exists("./EmpImages/" + strpaycode(i).Trim + ".jpg") Then
                        My.Computer.FileSystem.DeleteFile("./EmpImages/" + strpaycode(i).Trim + ".jpg")
                    End If

                Next
            Else
                ' The Company, Department and Location branches differ only in the column they
                ' filter on. Each fills ds with the matching paycodes, and the shared loop below
                ' deletes them.
                If Me.ComboBoxEdit1.EditValue = "Company" Then

                    Dim strcc() As String = Me.PopupContainerEdit1.EditValue.ToString.Split(",")
                    Dim arrcc As New List(Of String)
                    For i = 0 To strcc.Length - 1
                        arrcc.Add(strcc(i).Trim)
                    Next
                    ' One placeholder per chosen code keeps the codes out of the SQL text. For
                    ' example, three codes give "@p0, @p1, @p2", so the query ends with IN (@p0,
                    ' @p1, @p2).
                    Dim ccParams As New List(Of String)
                    For i = 0 To arrcc.Count - 1
                        ccParams.Add("@p" & i)
                    Next
                    Dim joinarrcc As String = String.Join(", ", ccParams.ToArray())
                    Dim dtEmp As String = "select PAYCODE  from TblEmployee where COMPANYCODE IN (" & joinarrcc & ") "
                    ds = New DataSet
                    If servername = "Access" Then
                        ' Parameters are added in the same order as the placeholders. This matters
                        ' for OleDb, which binds by position and ignores the names.
                        adapA = New OleDbDataAdapter(dtEmp, con1)
                        For i = 0 To arrcc.Count - 1
                            adapA.SelectCommand.Parameters.AddWithValue("@p" & i, arrcc(i))
                        Next
                        ' Fill opens and closes con1 itself when it finds it closed, so no
                        ' explicit Open is needed for this query.
                        adapA.Fill(ds)
                    Else
                        adap = New SqlDataAdapter(dtEmp, con)
                        For i = 0 To arrcc.Count - 1
                            adap.SelectCommand.Parameters.AddWithValue("@p" & i, arrcc(i))
                        Next
                        adap.Fill(ds)
                    End If
                ElseIf Me.ComboBoxEdit1.EditValue = "Department" Then

                    ' Same technique as the Company branch, filtering TblEmployee on
                    ' DEPARTMENTCODE.
                    Dim strdeptcode() As String = Me.PopupContainerEdit1.EditValue.ToString.Split(",")
                    Dim arrdeptcode As New List(Of String)
                    For i = 0 To strdeptcode.Length - 1
                        arrdeptcode.Add(strdeptcode(i).Trim)
                    Next
                    Dim deptParams As New List(Of String)
                    For i = 0 To arrdeptcode.Count - 1
                        deptParams.Add("@p" & i)
                    Next
                    Dim joinarrdeptcode As String = String.Join(", ", deptParams.ToArray())
                    Dim dtEmp As String = "select PAYCODE from TblEmployee where DEPARTMENTCODE IN (" & joinarrdeptcode & ") "
                    ds = New DataSet
                    If servername = "Access" Then

                        adapA = New OleDbDataAdapter(dtEmp, con1)
                        For i = 0 To arrdeptcode.Count - 1
                            adapA.SelectCommand.Parameters.AddWithValue("@p" & i, arrdeptcode(i))
                        Next
                        adapA.Fill(ds)
                    Else
                        adap = New SqlDataAdapter(dtEmp, con)
                        For i = 0 To arrdeptcode.Count - 1
                            adap.SelectCommand.Parameters.AddWithValue("@p" & i, arrdeptcode(i))
                        Next
                        adap.Fill(ds)
                    End If

                ElseIf Me.ComboBoxEdit1.EditValue = "Location" Then

                    ' Same technique as the Company branch, filtering TblEmployee on BRANCHCODE.
                    Dim strlocationcode() As String = Me.PopupContainerEdit1.EditValue.ToString.Split(",")
                    Dim arrlocationcode As New List(Of String)
                    For i = 0 To strlocationcode.Length - 1
                        arrlocationcode.Add(strlocationcode(i).Trim)
                    Next
                    Dim locationParams As New List(Of String)
                    For i = 0 To arrlocationcode.Count - 1
                        locationParams.Add("@p" & i)
                    Next
                    Dim joinarrlocationcode As String = String.Join(", ", locationParams.ToArray())
                    Dim dtEmp As String = "select PAYCODE from TblEmployee where BRANCHCODE IN (" & joinarrlocationcode & ")"
                    ds = New DataSet
                    If servername = "Access" Then
                        adapA = New OleDbDataAdapter(dtEmp, con1)
                        For i = 0 To arrlocationcode.Count - 1
                            adapA.SelectCommand.Parameters.AddWithValue("@p" & i, arrlocationcode(i))
                        Next
                        adapA.Fill(ds)
                    Else
                        adap = New SqlDataAdapter(dtEmp, con)
                        For i = 0 To arrlocationcode.Count - 1
                            adap.SelectCommand.Parameters.AddWithValue("@p" & i, arrlocationcode(i))
                        Next
                        adap.Fill(ds)
                    End If
                End If


                ' Walks the paycodes returned by whichever branch ran. With zero matching rows,
                ' the loop does nothing and the method still reports success.
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Paycodes are trimmed so the parameter value and the photo file name have no
                    ' padding.
                    Dim empPaycode As String = ds.Tables(0).Rows(i).Item("PAYCODE").ToString.Trim
                    XtraMasterTest.LabelControlStatus.Text = "Deleting Employee " + ds.Tables(0).Rows(i).Item("PAYCODE").ToString.Trim
                    Application.DoEvents()
                    delAllEmp = "delete  from TblEmployee where paycode=@paycode"

                    delAllEmpshift = "delete from tblEmployeeShiftMaster  where paycode=@paycode"
                    delAllEmpLeave = "delete from tblLeaveLedger  where paycode=@paycode"
                    delAllEmpTimeReg = "delete from tblTimeRegister  where paycode=@paycode"

                    deldatalogtable = "delete from MachineRawPunch  where paycode=@paycode"
                    delleaveapplication = "delete from LeaveApplication where paycode=@paycode"

                    'delemp salary
                    delempsalassign = "DELETE from Pay_Master where paycode=@paycode"

                    delempsalresult = "DELETE from PAY_RESULT where paycode=@paycode"

                    If servername = "Access" Then

                        If Not con1.State = ConnectionState.Open Then
                            con1.Open()
                        End If
                        cmd1 = New OleDbCommand(delAllEmp, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delAllEmpshift, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delAllEmpLeave, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delAllEmpTimeReg, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()


                        cmd1 = New OleDbCommand(deldatalogtable, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()

                        cmd1 = New OleDbCommand(delleaveapplication, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()


                        'delemp salary
                        cmd1 = New OleDbCommand(delempsalassign, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()
                        cmd1 = New OleDbCommand(delempsalresult, con1)
                        cmd1.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd1.ExecuteNonQuery()

                        If Not con1.State = ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If Not con.State = ConnectionState.Open Then
                            con.Open()
                        End If
                        ' As in the Paycode branch, each employee gets its own SQL Server
                        ' transaction, committed before the next row is handled.
                        Dim tran As SqlTransaction = con.BeginTransaction()
                        Try
                        cmd = New SqlCommand(delAllEmp, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand(delAllEmpshift, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand(delAllEmpLeave, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        cmd = New SqlCommand(delAllEmpTimeReg, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        cmd = New SqlCommand(deldatalogtable, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        cmd = New SqlCommand(delleaveapplication, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        'delemp salary
                        cmd = New SqlCommand(delempsalassign, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()

                        cmd = New SqlCommand(delempsalresult, con, tran)
                        cmd.Parameters.AddWithValue("@paycode", empPaycode)
                        cmd.ExecuteNonQuery()
                        tran.Commit()
                        Catch
                            tran.Rollback()
                            Me.Cursor = Cursors.Default
                            Throw
                        Finally
                        If Not con.State = ConnectionState.Closed Then
                            con.Close()
                        End If
                        End Try
                    End If

                    ' The photo path is built from the trimmed PAYCODE value, matching the naming
                    ' used in the Paycode branch.
                    If IO.File.Exists("./EmpImages/" + ds.Tables(0).Rows(i).Item("PAYCODE").ToString.Trim + ".jpg") Then
                        My.Computer.FileSystem.DeleteFile("./EmpImages/" + ds.Tables(0).Rows(i).Item("PAYCODE").ToString.Trim + ".jpg")
                    End If


                Next
            End If

        End If
        ' Clears the status text on XtraMasterTest so the last "Deleting ..." message does not
        ' stay on screen after the form closes.
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        ' The size tags render because AllowHtmlText was turned on in the constructor.
        XtraMessageBox.Show(ulf, "<size=10>Delete Success</size>", "<size=9>Success</size>")
        ' The form closes only after the message box is dismissed, so a new delete means opening
        ' the form again with freshly filled grids.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Before the popup opens, the grid matching the current kind is re-selected from the codes
    ''' already in the edit box, so reopening the popup shows the previous picks.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEdit1.QueryPopUp
        If Me.ComboBoxEdit1.EditValue = "Paycode" Then

            ' EditValue is Nothing only before anything has been set; selectpopupdropdown sets it
            ' to "", which takes the Else path.
            Dim obj As Object = Me.PopupContainerEdit1.EditValue
            If obj Is Nothing Then
                ' With no value, all previous selections are cleared.
                Me.GridViewEmp.ClearSelection()
            Else
                Dim strPaycode As String() = obj.ToString().Split(",")
                For Each val As String In strPaycode
                    ' LocateByValue matches the stored value exactly, so a trimmed code of one or
                    ' two characters is padded with spaces to three before the lookup. For
                    ' example, "7" becomes "7  " and "12" becomes "12 ". Codes of three or more
                    ' characters are only trimmed.
                    If val.Trim.Length = 1 Then
                        val = val.Trim + "  "
                    ElseIf val.Trim.Length = 2 Then
                        val = val.Trim + " "
                    Else
                        val = val.Trim
                    End If
                    ' LocateByValue returns the row handle of the first row whose PAYCODE equals
                    ' the padded text, and SelectRow adds that row to the selection.
                    Dim ind As Integer = Me.GridViewEmp.LocateByValue("PAYCODE", val)
                    Me.GridViewEmp.SelectRow(ind)
                Next
            End If
        ElseIf Me.ComboBoxEdit1.EditValue = "Company" Then

            Dim obj As Object = Me.PopupContainerEdit1.EditValue
            If obj Is Nothing Then
                Me.GridViewComp.ClearSelection()
            Else
                Dim strComapny As String() = obj.ToString().Split(",")
                For Each val As String In strComapny
                    ' Same padding rule as the Paycode branch, applied to company codes before
                    ' they are matched against COMPANYCODE.
                    If val.Trim.Length = 1 Then
                        val = val.Trim + "  "
                    ElseIf val.Trim.Length = 2 Then
                        val = val.Trim + " "
                    Else
                        val = val.Trim
                    End If
                    Dim ind As Integer = Me.GridViewComp.LocateByValue("COMPANYCODE", val)
                    Me.GridViewComp.SelectRow(ind)
                Next
            End If
        ElseIf Me.ComboBoxEdit1.EditValue = "Location" Then

            Dim obj As Object = Me.PopupContainerEdit1.EditValue
            If obj Is Nothing Then
                Me.GridViewLocation.ClearSelection()
            Else
                Dim strLocation As String() = obj.ToString().Split(",")
                For Each val As String In strLocation
                    ' Location codes are padded the same way before they are matched against
                    ' BRANCHCODE.
                    If val.Trim.Length = 1 Then
                        val = val.Trim + "  "
                    ElseIf val.Trim.Length = 2 Then
                        val = val.Trim + " "
                    Else
                        val = val.Trim
                    End If
                    Dim ind As Integer = Me.GridViewLocation.LocateByValue("BRANCHCODE", val)
                    Me.GridViewLocation.SelectRow(ind)
                Next
            End If
        ElseIf Me.ComboBoxEdit1.EditValue = "Department" Then

            Dim obj As Object = Me.PopupContainerEdit1.EditValue
            If obj Is Nothing Then
                Me.GridViewDept.ClearSelection()
            Else
                Dim strDepartment As String() = obj.ToString().Split(",")
                For Each val As String In strDepartment
                    ' Department codes are padded the same way before they are matched against
                    ' DEPARTMENTCODE.
                    If val.Trim.Length = 1 Then
                        val = val.Trim + "  "
                    ElseIf val.Trim.Length = 2 Then
                        val = val.Trim + " "
                    Else
                        val = val.Trim
                    End If
                    Dim ind As Integer = Me.GridViewDept.LocateByValue("DEPARTMENTCODE", val)
                    Me.GridViewDept.SelectRow(ind)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the popup closes, the value shown in PopupContainerEdit1 is rebuilt from the grid's
    ''' selected rows, so this list is exactly what SimpleDelete_Click later splits.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryResultValue(sender As Object, e As QueryResultValueEventArgs) Handles PopupContainerEdit1.QueryResultValue
        If Me.ComboBoxEdit1.EditValue = "Paycode" Then
            ' GetSelectedRows returns row handles in selection order, so the list follows that
            ' order and not the grid's display order.
            Dim indexes() As Integer = Me.GridViewEmp.GetSelectedRows()
            Dim strPaycode As New Text.StringBuilder()

            For Each index As Integer In indexes
                Dim row As DataRowView = CType(Me.GridViewEmp.GetRow(index), DataRowView)
                ' A separator goes in front of every code after the first. For example, selecting
                ' rows with codes "0001" and "0002" yields "0001, 0002", and selecting nothing
                ' yields "".
                If strPaycode.ToString().Length > 0 Then
                    strPaycode.Append(", ")
                End If
                ' The column is named "Paycode" here but "PAYCODE" in QueryPopUp. A DataRowView
                ' looks up column names without regard to case when only one column matches, so
                ' both refer to the same column.
                strPaycode.Append(row("Paycode"))
            Next
            ' The built string becomes the edit value, replacing whatever was there before the
            ' popup opened.
            e.Value = strPaycode.ToString()
        ElseIf Me.ComboBoxEdit1.EditValue = "Company" Then
            Dim indexes() As Integer = Me.GridViewComp.GetSelectedRows()
            Dim strComPany As New Text.StringBuilder()
            For Each index As Integer In indexes
                Dim row As DataRowView = CType(Me.GridViewComp.GetRow(index), DataRowView)
                If strComPany.ToString().Length > 0 Then
                    strComPany.Append(", ")
                End If
                strComPany.Append(row("COMPANYCODE"))
            Next
            e.Value = strComPany.ToString()
        ElseIf Me.ComboBoxEdit1.EditValue = "Location" Then
            Dim indexes() As Integer = Me.GridViewLocation.GetSelectedRows()
            Dim strLocation As New Text.StringBuilder()
            For Each index As Integer In indexes
                Dim row As DataRowView = CType(Me.GridViewLocation.GetRow(index), DataRowView)
                If strLocation.ToString().Length > 0 Then
                    strLocation.Append(", ")
                End If
                strLocation.Append(row("BRANCHCODE"))
            Next
            e.Value = strLocation.ToString()
        ElseIf Me.ComboBoxEdit1.EditValue = "Department" Then
            Dim indexes() As Integer = Me.GridViewDept.GetSelectedRows()
            Dim strDepartment As New Text.StringBuilder()
            For Each index As Integer In indexes
                Dim row As DataRowView = CType(Me.GridViewDept.GetRow(index), DataRowView)
                If strDepartment.ToString().Length > 0 Then
                    strDepartment.Append(", ")
                End If
                strDepartment.Append(row("DEPARTMENTCODE"))
            Next
            e.Value = strDepartment.ToString()
        End If

    End Sub


End Class
