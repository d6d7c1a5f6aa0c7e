' Shows the leave master table in a grid and keeps it in step with either an Access or a SQL
' Server database, picked by comparing `servername` with "Access". The constructor fills one of
' two typed tables and binds the grid to it. Grid events then default new rows, check and
' normalise rows, write changes through the table adapters and block deletion of codes still used
' in `LeaveApplication`. Editing goes to a separate modal dialog, after which the bound table is
' refilled.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class XtraLeaveMaster

    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel

    ''' <summary>
    ''' Set from the focused row just before the edit dialog opens, so code outside this form can
    ''' see which row is being edited. It is empty when the row has no value or no row is focused,
    ''' because the exception in that case is caught.
    ''' </summary>
    Public Shared LEAVEFIELD As String

    Public Sub New()

        InitializeComponent()
        ' In Access mode the adapter keeps its own connection string and fills `tblLeaveMaster1`.
        ' In SQL mode the adapter is pointed at `ConnectionString` before filling
        ' `tblLeaveMaster`. Later refills use the same choice.
        If servername = "Access" Then
            Me.TblLeaveMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblLeaveMaster1)
            GridControl1.DataSource = CYNOTRADataSet.tblLeaveMaster1
        Else
            Me.TblLeaveMasterTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblLeaveMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblLeaveMaster)
            GridControl1.DataSource = Me.CYNOTRADataSet.tblLeaveMaster
        End If
        SetGridFont(GridView1, New Font("Tahoma", 11))

    End Sub

    Private Sub XtraLeaveMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.Width = SplitContainerControl1.Parent.Width
        ' Gives the left panel 85% of the parent width, for example a parent 1000 wide puts the
        ' splitter at 850.
        SplitContainerControl1.SplitterPosition = SplitContainerControl1.Parent.Width * 85 / 100
        splitforMasterMenuWidth = SplitContainerControl1.Width

        SplitterPosition = SplitContainerControl1.SplitterPosition

        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

    End Sub

    ''' <summary>
    ''' The audit fields are stamped on every new row. The defaults below are applied only when the
    ''' focused row is the grid's new-item row.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        View.SetRowCellValue(e.RowHandle, "LastModifiedDate", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        View.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")

        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then

            View.SetRowCellValue(e.RowHandle, "LEAVETYPE", "Leave")
            Dim ds06 As New DataSet
            ' The next code is derived from the current maximum `LEAVEFIELD`. Characters two and
            ' three are converted to a number, one is added, and the result is padded to two
            ' digits. For example, "L07" gives "07" + 1 = 8, which becomes "L08". The maximum is
            ' compared as text, so the sequence stays ordered only while codes keep two digits.
            Dim sSql06 As String = "SELECT max(LEAVEFIELD) as LEAVE from tblLeaveMaster "
            If servername = "Access" Then
                Dim adapA06 As OleDbDataAdapter
                adapA06 = New OleDbDataAdapter(sSql06, con1)
                adapA06.Fill(ds06)
            Else
                Dim adap06 As SqlDataAdapter
                adap06 = New SqlDataAdapter(sSql06, con)
                adap06.Fill(ds06)
            End If
            ' With an empty table `MAX` returns NULL, whose text is empty, so numbering starts at
            ' "L01".
            If ds06.Tables(0).Rows(0)(0).ToString.Trim = "" Then
                View.SetRowCellValue(e.RowHandle, "LEAVEFIELD", "L01")
            Else
                View.SetRowCellValue(e.RowHandle, "LEAVEFIELD", "L" + (ds06.Tables(0).Rows(0)(0).ToString.Substring(1, 2) + 1).ToString("00"))
            End If
            View.SetRowCellValue(e.RowHandle, "ISOFFINCLUDE", "N")
            View.SetRowCellValue(e.RowHandle, "ISHOLIDAYINCLUDE", "N")
            View.SetRowCellValue(e.RowHandle, "ISLEAVEACCRUAL", "N")
            View.SetRowCellValue(e.RowHandle, "isMonthly", "N")
            View.SetRowCellValue(e.RowHandle, "isCompOffType", "N")
            View.SetRowCellValue(e.RowHandle, "FIXED", "N")
            View.SetRowCellValue(e.RowHandle, "SMIN", 0)
            View.SetRowCellValue(e.RowHandle, "ExpiryDays", 0)
            View.SetRowCellValue(e.RowHandle, "SMAX", 0)
            View.SetRowCellValue(e.RowHandle, "PRESENT", 0)
            View.SetRowCellValue(e.RowHandle, "LEAVE", 0)
            View.SetRowCellValue(e.RowHandle, "LEAVELIMIT", 0)

        End If

    End Sub

    ''' <summary>
    ''' Both adapters are called whichever backend is in use. Only the table filled at construction
    ''' holds rows, so only its adapter has changes to send.
    ''' </summary>
    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted

        Me.TblLeaveMasterTableAdapter.Update(Me.CYNOTRADataSet.tblLeaveMaster)
        Me.TblLeaveMaster1TableAdapter1.Update(Me.CYNOTRADataSet.tblLeaveMaster1)
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" + res_man.GetString("deletesuccess", cul) + "</size>", res_man.GetString("msgsuccess", cul))

    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Me.TblLeaveMasterTableAdapter.Update(Me.CYNOTRADataSet.tblLeaveMaster)
        Me.TblLeaveMaster1TableAdapter1.Update(Me.CYNOTRADataSet.tblLeaveMaster1)
    End Sub

    ''' <summary>
    ''' Code and description are read by column position 1 and 2, not by name. Each failed check
    ''' overwrites `ErrorText`, so only the last failure's message is shown.
    ''' </summary>
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow

        Dim row1 As DataRow
        row1 = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim code As String = row1.Item(1).ToString().Trim()
        If code = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>Leave Code " + res_man.GetString("cannot_be_empty", cul) + ","
        End If

        Dim description As String = row1.Item(2).ToString().Trim()
        If description = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>Leave Description " + res_man.GetString("cannot_be_empty", cul) + ","
        End If

        ' Accepts either the word or its letter and stores only the single letter.
        ' `CustomColumnDisplayText` turns the letter back into the word for display. Any other
        ' value marks the row invalid.
        Dim leavetype As String = row1("LEAVETYPE").ToString().Trim()
        If leavetype = "Leave" OrElse leavetype = "L" Then
            row1("LEAVETYPE") = "L"
        ElseIf leavetype = "Absent" OrElse leavetype = "A" Then
            row1("LEAVETYPE") = "A"
        ElseIf leavetype = "Present" OrElse leavetype = "P" Then
            row1("LEAVETYPE") = "P"
        ElseIf leavetype = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>Leave Type " + res_man.GetString("cannot_be_empty", cul) + ","
        Else
            e.Valid = False
            e.ErrorText = "<size=10>Leave Type " + res_man.GetString("is_invalid", cul) + ","
        End If

        ' The duplicate check runs only for rows being added, so an existing row keeps its code.
        ' On a match the method exits before restamping the audit fields.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            Dim ds01 As New DataSet
            Dim sSql01 As String = "select LEAVECODE from tblLeaveMaster where LEAVECODE = @LEAVECODE"
            If servername = "Access" Then
                Dim adapA01 As OleDbDataAdapter
                adapA01 = New OleDbDataAdapter(sSql01, con1)
                adapA01.SelectCommand.Parameters.AddWithValue("@LEAVECODE", row1("LEAVECODE").ToString())
                adapA01.Fill(ds01)

            Else
                Dim adap01 As SqlDataAdapter
                adap01 = New SqlDataAdapter(sSql01, con)
                adap01.SelectCommand.Parameters.AddWithValue("@LEAVECODE", row1("LEAVECODE").ToString())
                adap01.Fill(ds01)
            End If
            If ds01.Tables(0).Rows.Count > 0 Then
                e.Valid = False
                e.ErrorText = "<size=10>Duplicate Leave code ,"
                Exit Sub
            End If
        End If

        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
        View.SetRowCellValue(e.RowHandle, "LastModifiedDate", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        View.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")

    End Sub

    ''' <summary>
    ''' Setting `Allow` to False stops the grid's built-in edit form, and `XtraLeaveMasterEdit` is
    ''' shown modally instead. The table is refilled after the dialog closes so the grid reflects
    ''' whatever the dialog saved.
    ''' </summary>
    Private Sub GridView1_EditFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            LEAVEFIELD = row("LEAVEFIELD").ToString().Trim()
        Catch ex As Exception
            LEAVEFIELD = ""
        End Try
        e.Allow = False
        XtraLeaveMasterEdit.ShowDialog()
        If servername = "Access" Then
            Me.TblLeaveMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblLeaveMaster1)
        Else
            Me.TblLeaveMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblLeaveMaster)
        End If

    End Sub

    ''' <summary>
    ''' Only the letters L, A and P are mapped to words. Other values show as stored. A null cell
    ''' makes `CStr` throw, and the empty `Catch` then leaves the default text in place.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
            If e.Column.FieldName = "LEAVETYPE" Then
                Dim leavetype As String = CStr(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "LEAVETYPE"))
                If leavetype = "L" Then
                    e.DisplayText = "Leave"
                ElseIf leavetype = "A" Then
                    e.DisplayText = "Absent"
                ElseIf leavetype = "P" Then
                    e.DisplayText = "Present"
                End If
            End If
        Catch ex1 As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles only the navigator's Remove button. Setting `Handled` to True cancels the removal.
    ''' When the removal is not cancelled, the grid deletes the row and `RowDeleted` writes the
    ''' deletion to the database.
    ''' </summary>
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick

        If (e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove) Then

            If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" + res_man.GetString("askdelete", cul) + "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else
                Dim row As DataRow
                row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                If row Is Nothing Then Exit Sub
                Dim LeaveCode01 As String = row("LEAVECODE").ToString().Trim()

                Dim ds01 As New DataSet
                ' Counts leave applications that use this code. Any use blocks the deletion.
                Dim sSql01 As String = "select count(*) from LeaveApplication where LeaveCode = @LeaveCode"
                If servername = "Access" Then
                    Dim adapA01 As OleDbDataAdapter
                    adapA01 = New OleDbDataAdapter(sSql01, con1)
                    adapA01.SelectCommand.Parameters.AddWithValue("@LeaveCode", LeaveCode01)
                    adapA01.Fill(ds01)
                Else
                    Dim adap01 As SqlDataAdapter
                    adap01 = New SqlDataAdapter(sSql01, con)
                    adap01.SelectCommand.Parameters.AddWithValue("@LeaveCode", LeaveCode01)
                    adap01.Fill(ds01)
                End If

                ' The count's text is compared with 0 numerically, so for example "3" blocks the
                ' deletion and "0" lets it through to be logged.
                If ds01.Tables(0).Rows(0)(0).ToString > 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Leave already applied for Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Validate()
                    e.Handled = True
                    Exit Sub
                Else
                    LogPost("Leave Master Delete; LeaveCode:" + LeaveCode01)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Buttons are found by their English captions one level below the panel's controls and
    ''' relabelled from the resource strings. The `LEAVEFIELD` editor is disabled because that value
    ''' is generated in `InitNewRow`.
    ''' </summary>
    Private Sub GridView1_EditFormPrepared(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        For Each C As Control In e.Panel.Controls
            For Each CS As Control In C.Controls
                If CS.Text = "Update" Then CS.Text = res_man.GetString("save", cul)
                If CS.Text = "Cancel" Then CS.Text = res_man.GetString("cancel", cul)
            Next
        Next
        e.BindableControls(colLEAVEFIELD).Enabled = False
    End Sub

    ''' <summary>
    ''' Sets size 9 through `SetFont` on each top-level control of the popup edit form, and centres
    ''' the form over its parent.
    ''' </summary>
    Private Sub GridView1_ShowingPopupEditForm(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        For Each control As Control In e.EditForm.Controls
            SetFont(control, 9)
        Next control
        e.EditForm.StartPosition = FormStartPosition.CenterParent
    End Sub

End Class
