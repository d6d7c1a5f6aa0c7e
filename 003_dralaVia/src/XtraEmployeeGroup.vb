' Shows employee groups in a grid and keeps them in sync with either an Access or a SQL Server
' database, picking the table adapter and connection by whether servername is "Access". The
' SecAdd, SecModi and SecDel flags decide whether adding, editing and deleting are allowed.
' Deleting from the navigator goes through confirmation and reference checks, removes the group's
' leave-ledger rows, then lets the grid drop the row so RowDeleted can save it. Editing skips the
' grid's own edit form: the focused group id goes into the shared GpId field, XtraEmpGrpEdit opens
' modally, and the grid is refilled afterwards.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.XtraEditors

Public Class XtraEmployeeGroup
    Dim adap1 As SqlDataAdapter
    Dim adap As SqlDataAdapter
    Dim ds As DataSet
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Set in EditFormShowing just before XtraEmpGrpEdit opens. It falls back to an empty string
    ''' when reading GroupId from the focused row throws.
    ''' </summary>
    Public Shared GpId As String

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' The Access backend binds the EmployeeGroup1 table and every other backend binds
        ' EmployeeGroup, so every later Fill and Update must pick the matching adapter.
        If servername = "Access" Then
            Me.EmployeeGroup1TableAdapter.Fill(Me.CYNOTRADataSet.EmployeeGroup1)
            GridControl1.DataSource = Me.CYNOTRADataSet.EmployeeGroup1
        Else
            ' The connection string is set before Fill so the adapter queries the configured
            ' server rather than the one it was built with.
            Me.EmployeeGroupTableAdapter.Connection.ConnectionString = ConnectionString
            Me.EmployeeGroupTableAdapter.Fill(Me.CYNOTRADataSet.EmployeeGroup)
            GridControl1.DataSource = Me.CYNOTRADataSet.EmployeeGroup
        End If
        Call SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub XtraEmployeeGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        ' Only the exact value "Y" enables the Remove button; any other value, including an empty
        ' one, disables it.
        If SecDel <> "Y" Then
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Else
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = True
        End If
    End Sub


    Private Sub GridView1_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

    End Sub

    Private Sub GridView1_RowDeleted(ByVal sender As System.Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        ' Both adapters are updated whichever backend is active, so the deleted row is written
        ' through whichever table is bound.
        Me.EmployeeGroupTableAdapter.Update(Me.CYNOTRADataSet.EmployeeGroup)
        EmployeeGroup1TableAdapter.Update(Me.CYNOTRADataSet.EmployeeGroup1)
        SetEmpGrpId()
        Call LoadGroupStruct()
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Me.EmployeeGroupTableAdapter.Update(Me.CYNOTRADataSet.EmployeeGroup)
        EmployeeGroup1TableAdapter.Update(Me.CYNOTRADataSet.EmployeeGroup1)
    End Sub
    ''' <summary>
    ''' Replaces the English captions of the edit form buttons with localized text. Only controls
    ''' two levels below the panel are searched.
    ''' </summary>
    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        'Change to Local if needed
        For Each ctl As Control In e.Panel.Controls
            For Each ctl1 As Control In ctl.Controls
                If ctl1.Text = "Update" Then
                    ctl1.Text = res_man.GetString("save", cul)
                End If
                If ctl1.Text = "Cancel" Then
                    ctl1.Text = res_man.GetString("cancel", cul)
                End If
            Next
        Next
    End Sub
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then
            'Change Message Text for Localization
            If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                ' When the user declines, setting Handled stops the grid's default removal, so
                ' nothing is deleted.
                Me.Validate()
                e.Handled = True
            Else

                'Checking whether any record present or not
                Dim ds As DataSet = New DataSet
                Dim sql As String = "select * from EmployeeGroup"
                If servername = "Access" Then
                    Dim adap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sql, con1)
                    adap.Fill(ds)
                Else
                    Dim adap As SqlDataAdapter = New SqlDataAdapter(sql, con)
                    adap.Fill(ds)
                End If


                ' Counts every group. With exactly one row the delete is refused so at least one
                ' group remains; with two or more it continues.
                If ds.Tables(0).Rows.Count = 1 Then
                    Me.Validate()
                    e.Handled = True
                    XtraMessageBox.Show(ulf, "<size=10>Minimum one record is necessary.</size>", "<size=9>Error</size>")
                    Exit Sub
                End If


                ' The focused row's trimmed GroupId feeds both the employee count query and the
                ' ledger delete below.
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim grpvar As String = dr("GroupId").ToString.Trim
                sql = "select count(*) from TblEmployee where EmployeeGroupId = @GroupId"
                Dim ds1 As DataSet = New DataSet
                If servername = "Access" Then
                    Dim adap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sql, con1)
                    adap.SelectCommand.Parameters.AddWithValue("@GroupId", grpvar)
                    adap.Fill(ds1)
                Else
                    Dim adap As SqlDataAdapter = New SqlDataAdapter(sql, con)
                    adap.SelectCommand.Parameters.AddWithValue("@GroupId", grpvar)
                    adap.Fill(ds1)
                End If


                ' The count is read as text and converted to a number. Any value above zero, for
                ' example 3 employees, cancels the delete before anything is removed.
                If Convert.ToDouble(ds1.Tables(0).Rows(0).Item(0).ToString) > 0 Then
                    XtraMessageBox.Show(ulf, "<size=10>Employee Group already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Validate()
                    e.Handled = True
                    Exit Sub
                End If

                ' Ledger rows are deleted straight away, before the grid removes the group row and
                ' before RowDeleted saves the group table.
                sql = "DELETE from EmployeeGroupLeaveLedger where GroupId = @GroupId"

                If servername = "Access" Then
                    ' The connection is opened only if it is not already open, and it is closed
                    ' after the statement in either case.
                    If con1.State = ConnectionState.Open Then
                    Else
                        con1.Open()
                    End If
                    Dim cmd2 As System.Data.OleDb.OleDbCommand = New OleDb.OleDbCommand(sql, con1)
                    cmd2.Parameters.AddWithValue("@GroupId", grpvar)
                    cmd2.ExecuteNonQuery()
                    con1.Close()
                Else
                    If con.State = ConnectionState.Open Then
                    Else
                        con.Open()
                    End If
                    Dim cmd2 As SqlClient.SqlCommand = New SqlCommand(sql, con)
                    cmd2.Parameters.AddWithValue("@GroupId", grpvar)
                    cmd2.ExecuteNonQuery()
                    con.Close()
                End If

                ' Records the deleted group id in the log.
                LogPost("Employee Group Delete; Group Id=" & grpvar)
            End If

        End If
    End Sub



    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ' A new item row needs SecAdd and an existing row needs SecModi. Without that permission
        ' the edit form is refused and nothing else runs.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            If SecAdd <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        Else
            If SecModi <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        End If
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            GpId = dr("GroupId").ToString.Trim
        Catch ex As Exception
            GpId = ""
        End Try

        ' Setting Allow to False on every path keeps the grid's built-in edit form from appearing.
        ' All editing goes through XtraEmpGrpEdit instead.
        e.Allow = False

        ' If tblShiftMaster has no rows, the dialog is never opened. This check applies to
        ' existing rows as well as new ones.
        If servername = "Access" Then
            Dim adap1 As System.Data.OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select count(*) from tblShiftMaster", con1)
            ds = New DataSet
            adap1.Fill(ds)
            If Convert.ToDouble(ds.Tables(0).Rows(0).Item(0).ToString) = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Shift master is empty. Cannot add new Employee Group</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Else
            adap = New SqlDataAdapter("select count(*) from tblShiftMaster", con)
            ds = New DataSet
            adap.Fill(ds)
            If Convert.ToDouble(ds.Tables(0).Rows(0).Item(0).ToString) = 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Shift master is empty. Cannot add new Employee Group</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        ' Opens the dialog modally, so the refill below runs only after it closes. Only the table
        ' for the active backend is refilled, which picks up whatever the dialog saved.
        XtraEmpGrpEdit.ShowDialog()
        If servername = "Access" Then
            EmployeeGroup1TableAdapter.Fill(Me.CYNOTRADataSet.EmployeeGroup1)
        Else
            Me.EmployeeGroupTableAdapter.Fill(Me.CYNOTRADataSet.EmployeeGroup)
        End If
    End Sub

End Class
