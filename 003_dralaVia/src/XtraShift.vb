' Maintains the shift master table in an editable DevExpress grid. The table is loaded through one
' of two table adapters, chosen by whether servername is "Access", and is saved through both
' adapters after each row update or deletion. Time-of-day columns carry a 1899-12-30 date part,
' while duration columns are stored as whole minutes. Those minutes are shown as "HH:mm" by
' CustomColumnDisplayText, rewritten as "HH:mm" text when the edit form opens, and parsed back
' into minutes in ValidateRow. CellValueChanged recalculates the shift duration and lunch end
' during editing. Navigator deletes must pass a confirmation, a last-record check and an
' EmployeeGroup usage check, and saves and deletes are recorded with LogPost.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient

Public Class XtraShift
    ''' <summary>
    ''' Look-and-feel built in Load and passed to every XtraMessageBox call in this class; it is
    ''' Nothing until Load has run.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Keyed first by grid row handle, then by field name, and filled by the CellValueChanging
    ''' handler with the value each field had before its first change in that row. Nothing in this
    ''' class removes entries, so a handle keeps the earliest value recorded for it.
    ''' </summary>
    Private originalValues As New Dictionary(Of Integer, Dictionary(Of String, Object))

    Public Sub New()
        InitializeComponent()
        ' The "Access" branch fills and binds tblShiftMaster1, and any other server binds
        ' tblShiftMaster, so the grid shows exactly one of the two tables.
        If servername = "Access" Then
            Me.TblShiftMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblShiftMaster1)
            Me.GridControl1.DataSource = Me.CYNOTRADataSet.tblShiftMaster1
        Else
            ' The connection string is assigned before Fill because Fill opens the adapter's
            ' connection.
            Me.TblShiftMasterTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblShiftMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblShiftMaster)
            Me.GridControl1.DataSource = Me.CYNOTRADataSet.tblShiftMaster
        End If
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub

    Private Sub XtraShift_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form takes its size from NavWidth and NavHeight and its splitter position from
        ' SplitterPosition before the skinned look-and-feel is created.
        Me.Width = NavWidth
        Me.Height = NavHeight

        SplitContainerControl1.SplitterPosition = SplitterPosition
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' AllowHtmlText makes the <size=...> tags in this class's message texts take effect
        ' instead of appearing literally.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' Captions are assigned by column index, so indexes 0 to 12 must match the designer's
        ' column order. Index 7 keeps its designer caption.
        GridView1.Columns(0).Caption = res_man.GetString("shiftcode", cul)
        GridView1.Columns(1).Caption = res_man.GetString("shiftstart", cul)
        GridView1.Columns(2).Caption = res_man.GetString("shiftend", cul)
        GridView1.Columns(3).Caption = res_man.GetString("shifthour", cul)
        GridView1.Columns(4).Caption = res_man.GetString("lunchstart", cul)
        GridView1.Columns(5).Caption = res_man.GetString("lunchduration", cul)
        GridView1.Columns(6).Caption = res_man.GetString("lunchend", cul)
        GridView1.Columns(8).Caption = res_man.GetString("overtimedeductafter", cul)
        GridView1.Columns(9).Caption = res_man.GetString("overtimestertsfter", cul)
        GridView1.Columns(10).Caption = res_man.GetString("overtimededuction", cul)
        GridView1.Columns(11).Caption = res_man.GetString("lunchdeduction", cul)
        GridView1.Columns(12).Caption = res_man.GetString("shiftpos", cul)
        ' Only SftDel = "Y" enables the navigator's Remove button. Any other value, including an
        ' empty one, disables it.
        If SftDel <> "Y" Then
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Else
            GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs when the new-item row is started. It stamps the modification fields and gives
    ''' SHIFTPOSITION a default, because ValidateRow rejects an empty SHIFTPOSITION.
    ''' </summary>
    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim objview As GridView = sender
        ' The date is stored as "yyyy-MM-dd HH:mm:ss" text rather than as a DateTime value, for
        ' example "2020-01-31 14:05:00".
        objview.SetRowCellValue(e.RowHandle, "LastModifiedDate", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        objview.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' "DAY" is applied only when the focused row is the new-item row.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            objview.SetRowCellValue(e.RowHandle, "SHIFTPOSITION", "DAY")
        End If

    End Sub

    ''' <summary>
    ''' Raised after a removal has passed the checks in the navigator ButtonClick handler. Update
    ''' pushes the deletion to the database before the success message, so an exception from Update
    ''' stops the message from appearing.
    ''' </summary>
    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        Me.TblShiftMasterTableAdapter.Update(Me.CYNOTRADataSet.tblShiftMaster)
        Me.TblShiftMaster1TableAdapter1.Update(Me.CYNOTRADataSet.tblShiftMaster1)
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    ' Not a RowUpdated handler: GridView1_RowUpdated saves and logs each row once, after listing its changes.
    Private Sub GridView1_RowUpdated1(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        ' Saves through both adapters, then posts a short add or update log entry, chosen by
        ' whether the focused row is still the new-item row.
        Me.TblShiftMasterTableAdapter.Update(Me.CYNOTRADataSet.tblShiftMaster)
        Me.TblShiftMaster1TableAdapter1.Update(Me.CYNOTRADataSet.tblShiftMaster1)
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            LogPost("Shift Add; ")
        Else
            LogPost("Shift Update;")
        End If
    End Sub

    ''' <summary>
    ''' CellValueChanging fires before the editor's new value is committed, so GetRowCellValue still
    ''' returns the pre-edit value here.
    ''' </summary>
    Private Sub GridView1_RowCellValueChanging(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles GridView1.CellValueChanging

        Dim view As GridView = sender
        Dim rowHandle As Integer = e.RowHandle

        If Not originalValues.ContainsKey(rowHandle) Then
            originalValues(rowHandle) = New Dictionary(Of String, Object)
        End If

        ' Only the first change to a field is recorded. For example, editing SHIFTPOSITION from
        ' DAY to NIGHT and then to EVENING leaves DAY stored for that row handle.
        If Not originalValues(rowHandle).ContainsKey(e.Column.FieldName) Then
            Dim originalValue = view.GetRowCellValue(rowHandle, e.Column)
            originalValues(rowHandle)(e.Column.FieldName) = originalValue
        End If
    End Sub

    ''' <summary>
    ''' Logs a per-column change summary for edited rows. It relies on the row still holding its
    ''' pre-edit Original version, so the summary is built before the Update below accepts the changes.
    ''' </summary>
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView1.RowUpdated
        ' shiftID stays "" when e.Row is not a DataRowView or the table has no SHIFT column, and
        ' the log line then ends with an empty ID.
        Dim shiftID As String = ""
        Dim changeSummary As String = ""

        Try
            Dim drv As DataRowView = TryCast(e.Row, DataRowView)
            If drv IsNot Nothing Then
                Dim modifiedRow As DataRow = drv.Row
                If modifiedRow.Table.Columns.Contains("SHIFT") Then
                    ' The code is trimmed, so trailing padding in the stored value does not appear
                    ' in the log.
                    shiftID = modifiedRow("SHIFT").ToString().Trim()
                End If

                ' A row added since the last AcceptChanges has no Original version, so a new shift
                ' gets this fallback text. The log line for a new row does not include the summary
                ' anyway.
                If Not modifiedRow.HasVersion(DataRowVersion.Original) Then
                    changeSummary = "Original version not available for this row."
                Else
                    For Each col As DataColumn In modifiedRow.Table.Columns
                        ' LastModifiedDate is skipped because ValidateRow restamps it on each
                        ' validated edit, so it would appear in every summary. LastModifiedBy is
                        ' still compared.
                        If col.ColumnName = "LastModifiedDate" Then Continue For

                        ' Values are compared as strings, and DBNull becomes "" through ToString.
                        ' For example, changing SHIFTPOSITION from DAY to NIGHT appends
                        ' "SHIFTPOSITION: 'DAY' → 'NIGHT'" and a newline.
                        Dim originalValue As String = modifiedRow(col.ColumnName, DataRowVersion.Original)?.ToString()
                        Dim currentValue As String = modifiedRow(col.ColumnName, DataRowVersion.Current)?.ToString()

                        If Not String.Equals(originalValue, currentValue) Then
                            changeSummary &= String.Format("{0}: '{1}' → '{2}'", col.ColumnName, originalValue, currentValue) & Environment.NewLine
                        End If
                    Next

                    ' An edit that writes the same values back, or changes only LastModifiedDate,
                    ' logs "No changes detected.".
                    If String.IsNullOrEmpty(changeSummary) Then
                        changeSummary = "No changes detected."
                    End If
                End If
            End If
        Catch ex As Exception
            ' A comparison error becomes the summary text instead of stopping the save, and the
            ' Update calls below run either way.
            changeSummary = "Error during comparison: " & ex.Message
        End Try
        Me.TblShiftMasterTableAdapter.Update(Me.CYNOTRADataSet.tblShiftMaster)
        Me.TblShiftMaster1TableAdapter1.Update(Me.CYNOTRADataSet.tblShiftMaster1)
        ' The add or update wording depends on the focused row handle, not on e.Row, and only the
        ' update wording carries the change summary.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            LogPost("Shift Added With ID: " & shiftID)
        Else
            LogPost("Shift Updated With ID: " & shiftID & Environment.NewLine & "Changes:" & Environment.NewLine & changeSummary)
        End If

    End Sub

    ''' <summary>
    ''' Intercepts the navigator's Remove button. Setting e.Handled = True cancels the removal.
    ''' Leaving it False lets the grid delete the focused row, which raises RowDeleted and saves the
    ''' deletion.
    ''' </summary>
    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick

        If e.Button.ButtonType = NavigatorButtonType.Remove Then

            Dim result As DialogResult = XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Any answer other than Yes keeps the row.
            If result <> DialogResult.Yes Then
                Me.Validate()
                e.Handled = True
            Else
                ' The whole tblShiftMaster table is read only to count its rows. When exactly one
                ' row remains, the delete is refused, so this button cannot empty the table.
                Dim ds As New DataSet
                Dim qur As String = "select * from tblShiftMaster"
                If servername = "Access" Then
                    Dim da11 As New System.Data.OleDb.OleDbDataAdapter(qur, con1)
                    da11.Fill(ds)
                Else
                    Dim da11 As New SqlDataAdapter(qur, con)
                    da11.Fill(ds)
                End If
                If ds.Tables(0).Rows.Count = 1 Then
                    Me.Validate()
                    e.Handled = True
                    XtraMessageBox.Show(ulf, "<size=10>Minimum one record is necessary.</size>", "<size=9>Error</size>")
                    Exit Sub
                End If
                ' The code is taken from the focused row and trimmed before it is matched against
                ' EmployeeGroup.SHIFT.
                Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                Dim tbNm As String = row("SHIFT").ToString.Trim
                If servername = "Access" Then
                    ' OleDb binds ? placeholders by position, so the name "@SHIFT" plays no part
                    ' and only the order of added parameters matters. The SqlClient branch below
                    ' binds by name.
                    Dim da11 As New OleDbDataAdapter("select count(*) from EmployeeGroup where SHIFT = ?", con1)
                    da11.SelectCommand.Parameters.AddWithValue("@SHIFT", tbNm)
                    ds = New DataSet
                    da11.Fill(ds)
                    ' A non-zero count means at least one EmployeeGroup row uses this code, so the
                    ' removal is cancelled through e.Handled.
                    If ds.Tables(0).Rows(0)(0).ToString() > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Shift already assigned to Employee Group. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Exit Sub
                    End If
                Else
                    Dim da11 As New SqlDataAdapter("select count(*) from EmployeeGroup where SHIFT = @SHIFT", con)
                    da11.SelectCommand.Parameters.AddWithValue("@SHIFT", tbNm)
                    ds = New DataSet
                    da11.Fill(ds)
                    If ds.Tables(0).Rows(0)(0).ToString() > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Shift already assigned to Employee Group. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.Validate()
                        e.Handled = True
                        Exit Sub
                    End If
                End If
                ' Reached only when both checks pass. The log entry is written before the grid
                ' performs the removal, and the database change follows in RowDeleted.
                LogPost("Shift Delete; Shift Code: " & tbNm)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs before an edited row is posted. It checks required fields and duplicate codes, converts
    ''' the "HH:mm" duration text back into minutes, moves time columns onto a 1899-12-30 date,
    ''' checks that lunch falls within the shift, and stamps the modification fields. Each failing
    ''' check overwrites e.ErrorText, so only the last failure's message is shown.
    ''' </summary>
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow

        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim tmpDT As DateTime
        ' Values that are only whitespace count as empty after Trim.
        Dim tbNm As String = row("SHIFTPOSITION").ToString.Trim
        If tbNm = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("shiftpos", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
        End If

        tbNm = row("SHIFT").ToString.Trim
        If tbNm = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("shiftcode", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
        End If

        ' The duplicate lookup runs only for new rows, since EditFormPrepared disables the code
        ' editor for existing rows. The lookup queries the database, not the bound table.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            If servername = "Access" Then
                Dim da11 As New OleDbDataAdapter("select SHIFT from tblShiftMaster where SHIFT = ?", con1)
                ' The parameter value is the row's first column, compared against SHIFT in
                ' tblShiftMaster.
                da11.SelectCommand.Parameters.AddWithValue("@SHIFT", row(0).ToString())
                Dim ds11 As New DataSet
                da11.Fill(ds11)
                If ds11.Tables(0).Rows.Count > 0 Then
                    e.Valid = False
                    e.ErrorText = "<size=10>Duplicate shift Code ,"
                End If
            Else
                Dim da1 As New SqlDataAdapter("select SHIFT from tblShiftMaster where SHIFT = @SHIFT", con)
                da1.SelectCommand.Parameters.AddWithValue("@SHIFT", row(0).ToString())
                Dim ds1 As New DataSet
                da1.Fill(ds1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    e.Valid = False
                    e.ErrorText = "<size=10>Duplicate shift Code ,"
                End If
            End If
        End If

        ' The prompt appears when any of these ten columns is empty. LUNCHENDTIME and
        ' SHIFTDURATION are not part of this test, but both are still normalized below.
        If row("STARTTIME").ToString = "" Or row("ENDTIME").ToString = "" Or row("LUNCHTIME").ToString = "" Or row("LUNCHDURATION").ToString = "" Or _
            row("OTSTARTAFTER").ToString = "" Or row("OTDEDUCTHRS").ToString = "" Or row("OTDEDUCTAFTER").ToString = "" Or row("LUNCHDEDUCTION").ToString = "" _
            Or row("ShiftEarly").ToString = "" Or row("ShiftLate").ToString = "" Then
            Dim result As DialogResult = XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("emptyfieldmsgshift", cul) & vbNewLine & res_man.GetString("wantcontinue", cul) & "</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Yes applies the same normalization as the Else branch below. No discards the pending
            ' edits, closes the form and returns before the lunch check and the timestamps.
            If result = DialogResult.Yes Then
                ' A blank time becomes midnight on 1899-12-30, and a filled time keeps only its
                ' clock part on that date: "22:15" becomes "1899-12-30 22:15:00". The lunch check
                ' below treats exactly 1899-12-30 00:00:00 as no lunch.
                If row("STARTTIME").ToString = "" Then
                    row("STARTTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
                Else
                    tmpDT = Convert.ToDateTime(row("STARTTIME").ToString.Trim)
                    row("STARTTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
                End If

                If row("ENDTIME").ToString = "" Then
                    row("ENDTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
                Else
                    tmpDT = Convert.ToDateTime(row("ENDTIME").ToString.Trim)
                    row("ENDTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
                End If

                If row("LUNCHTIME").ToString = "" Then
                    row("LUNCHTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
                Else
                    tmpDT = Convert.ToDateTime(row("LUNCHTIME").ToString.Trim)
                    row("LUNCHTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
                End If

                If row("LUNCHENDTIME").ToString = "" Then
                    row("LUNCHENDTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
                Else
                    tmpDT = Convert.ToDateTime(row("LUNCHENDTIME").ToString.Trim)
                    row("LUNCHENDTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
                End If

                ' Durations arrive as "HH:mm" text from EditFormShowing and are stored back as
                ' whole minutes: "01:30" parses as 01:30 today and becomes 1*60+30 = 90. A blank
                ' becomes 0. Seconds are dropped, and because Hour never exceeds 23, this
                ' conversion yields at most 1439 minutes.
                If row("LUNCHDURATION").ToString = "" Then
                    row("LUNCHDURATION") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("LUNCHDURATION").ToString.Trim)
                    row("LUNCHDURATION") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

                If row("SHIFTDURATION").ToString = "" Then
                    row("SHIFTDURATION") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("SHIFTDURATION").ToString.Trim)
                    row("SHIFTDURATION") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

                If row("OTSTARTAFTER").ToString = "" Then
                    row("OTSTARTAFTER") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("OTSTARTAFTER").ToString.Trim)
                    row("OTSTARTAFTER") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

                If row("OTDEDUCTHRS").ToString = "" Then
                    row("OTDEDUCTHRS") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("OTDEDUCTHRS").ToString.Trim)
                    row("OTDEDUCTHRS") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

                If row("LUNCHDEDUCTION").ToString = "" Then
                    row("LUNCHDEDUCTION") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("LUNCHDEDUCTION").ToString.Trim)
                    row("LUNCHDEDUCTION") = tmpDT.Hour * 60 + tmpDT.Minute
                End If
                If row("OTDEDUCTAFTER").ToString = "" Then
                    row("OTDEDUCTAFTER") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("OTDEDUCTAFTER").ToString.Trim)
                    row("OTDEDUCTAFTER") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

                If row("ShiftEarly").ToString = "" Then
                    row("ShiftEarly") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("ShiftEarly").ToString.Trim)
                    row("ShiftEarly") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

                If row("ShiftLate").ToString = "" Then
                    row("ShiftLate") = 0
                Else
                    tmpDT = Convert.ToDateTime(row("ShiftLate").ToString.Trim)
                    row("ShiftLate") = tmpDT.Hour * 60 + tmpDT.Minute
                End If

            Else
                GridView1.CancelUpdateCurrentRow()
                GridView1.CloseEditForm()
                Exit Sub
            End If

        Else
            ' Same normalization as in the Yes branch above, applied without a prompt when none of
            ' the ten checked columns is empty.
            If row("STARTTIME").ToString = "" Then
                row("STARTTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
            Else
                tmpDT = Convert.ToDateTime(row("STARTTIME").ToString.Trim)
                row("STARTTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
            End If

            If row("ENDTIME").ToString = "" Then
                row("ENDTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
            Else
                tmpDT = Convert.ToDateTime(row("ENDTIME").ToString.Trim)
                row("ENDTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
            End If

            If row("LUNCHTIME").ToString = "" Then
                row("LUNCHTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
            Else
                tmpDT = Convert.ToDateTime(row("LUNCHTIME").ToString.Trim)
                row("LUNCHTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
            End If

            If row("LUNCHENDTIME").ToString = "" Then
                row("LUNCHENDTIME") = Convert.ToDateTime("1899-12-30 00:00:00")
            Else
                tmpDT = Convert.ToDateTime(row("LUNCHENDTIME").ToString.Trim)
                row("LUNCHENDTIME") = "1899-12-30 " & tmpDT.ToString("HH:mm:ss")
            End If

            If row("LUNCHDURATION").ToString = "" Then
                row("LUNCHDURATION") = 0
            Else
                tmpDT = Convert.ToDateTime(row("LUNCHDURATION").ToString.Trim)
                row("LUNCHDURATION") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("SHIFTDURATION").ToString = "" Then
                row("SHIFTDURATION") = 0
            Else
                tmpDT = Convert.ToDateTime(row("SHIFTDURATION").ToString.Trim)
                row("SHIFTDURATION") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("OTSTARTAFTER").ToString = "" Then
                row("OTSTARTAFTER") = 0
            Else
                tmpDT = Convert.ToDateTime(row("OTSTARTAFTER").ToString.Trim)
                row("OTSTARTAFTER") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("OTDEDUCTHRS").ToString = "" Then
                row("OTDEDUCTHRS") = 0
            Else
                tmpDT = Convert.ToDateTime(row("OTDEDUCTHRS").ToString.Trim)
                row("OTDEDUCTHRS") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("LUNCHDEDUCTION").ToString = "" Then
                row("LUNCHDEDUCTION") = 0
            Else
                tmpDT = Convert.ToDateTime(row("LUNCHDEDUCTION").ToString.Trim)
                row("LUNCHDEDUCTION") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("OTDEDUCTAFTER").ToString = "" Then
                row("OTDEDUCTAFTER") = 0
            Else
                tmpDT = Convert.ToDateTime(row("OTDEDUCTAFTER").ToString.Trim)
                row("OTDEDUCTAFTER") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("ShiftEarly").ToString = "" Then
                row("ShiftEarly") = 0
            Else
                tmpDT = Convert.ToDateTime(row("ShiftEarly").ToString.Trim)
                row("ShiftEarly") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

            If row("ShiftLate").ToString = "" Then
                row("ShiftLate") = 0
            Else
                tmpDT = Convert.ToDateTime(row("ShiftLate").ToString.Trim)
                row("ShiftLate") = tmpDT.Hour * 60 + tmpDT.Minute
            End If

        End If

        ' For an overnight shift, where start is later than end, the end moves to the next day and
        ' an earlier lunch moves with it. Example: start 22:00, end 06:00, lunch 02:00 gives end
        ' 1899-12-31 06:00 and lunch 1899-12-31 02:00, which lies inside the window. A parse
        ' failure falls into the empty Catch and leaves e.Valid unchanged.
        Try
            Dim tmpLunchStartDT As DateTime = Convert.ToDateTime(row("LUNCHTIME").ToString.Trim)
            Dim tmpShiftStartDT As DateTime = Convert.ToDateTime(row("STARTTIME").ToString.Trim)
            Dim tmpShiftEndDT As DateTime = Convert.ToDateTime(row("ENDTIME").ToString.Trim)

            If tmpShiftStartDT > tmpShiftEndDT Then
                tmpShiftEndDT = tmpShiftEndDT.AddDays(1)
                If tmpLunchStartDT < tmpShiftStartDT Then
                    tmpLunchStartDT = tmpLunchStartDT.AddDays(1)
                End If
            End If

            ' A lunch start of exactly 1899-12-30 00:00:00, the value blank lunch times receive
            ' above, skips the range check.
            If tmpLunchStartDT.ToString("yyyy-MM-dd HH:mm:ss") <> "1899-12-30 00:00:00" Then
                If tmpLunchStartDT < tmpShiftStartDT Or tmpLunchStartDT > tmpShiftEndDT Then
                    e.Valid = False
                    e.ErrorText = "<size=10>" & res_man.GetString("lunchstart", cul) & " " & res_man.GetString("notinrange", cul) & ","
                End If
            End If
        Catch ex As Exception
        End Try
        ' The stamps are written through the view after all checks, including when e.Valid is
        ' False.
        Dim view As GridView = DirectCast(sender, GridView)
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    ''' <summary>
    ''' Duration columns hold minutes but display as "HH:mm". For 510, 510 \ 60 = 8 and 510 Mod 60 =
    ''' 30, shown as "08:30". A value that does not convert to a number, such as the "HH:mm" text
    ''' written by EditFormShowing, raises inside the Try and the default display text is kept.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Try
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim view As ColumnView = TryCast(sender, ColumnView)
            If e.Column.FieldName = "SHIFTDURATION" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "SHIFTDURATION").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "SHIFTDURATION").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "LUNCHDURATION" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "LUNCHDURATION").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "LUNCHDURATION").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "OTSTARTAFTER" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "OTSTARTAFTER").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "OTSTARTAFTER").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "OTDEDUCTHRS" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "OTDEDUCTHRS").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "OTDEDUCTHRS").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "LUNCHDEDUCTION" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "LUNCHDEDUCTION").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "LUNCHDEDUCTION").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "OTDEDUCTAFTER" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "OTDEDUCTAFTER").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "OTDEDUCTAFTER").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "ShiftEarly" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "ShiftEarly").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "ShiftEarly").ToString.Trim) Mod 60).ToString("00")
            If e.Column.FieldName = "ShiftLate" Then e.DisplayText = (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "ShiftLate").ToString.Trim) \ 60).ToString("00") & ":" & (Convert.ToDouble(view.GetListSourceRowCellValue(e.ListSourceRowIndex, "ShiftLate").ToString.Trim) Mod 60).ToString("00")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The edit form opens only for users with the matching right: SftAdd = "Y" for the new-item
    ''' row and SftModi = "Y" for existing rows. Otherwise e.Allow = False blocks it.
    ''' </summary>
    Private Sub GridView1_EditFormShowing(ByVal sender As Object, ByVal e As EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            If SftAdd <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        Else
            If SftModi <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        End If
        ' Rewrites each minute-valued duration as "HH:mm" text so the form's editors show
        ' clock-style values, and ValidateRow parses them back into minutes. Example: 90 becomes
        ' "01:30". If a value is not numeric, the Catch stops at that column and the columns after
        ' it stay in minutes.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            Dim tmStr As String
            row("SHIFTDURATION") = ((CLng(row("SHIFTDURATION").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("SHIFTDURATION").ToString.Trim) Mod 60).ToString("00"))
            Dim gv As GridView = CType(GridControl1.FocusedView, GridView)
            tmStr = ((CLng(row("LUNCHDURATION").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("LUNCHDURATION").ToString.Trim) Mod 60).ToString("00"))
            ' LUNCHDURATION is set through the view instead of the DataRow. The view raises
            ' CellValueChanged, whose LUNCHDURATION branch recomputes LUNCHENDTIME.
            gv.SetRowCellValue(gv.FocusedRowHandle, "LUNCHDURATION", tmStr)

            row("OTSTARTAFTER") = ((CLng(row("OTSTARTAFTER").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("OTSTARTAFTER").ToString.Trim) Mod 60).ToString("00"))
            row("OTDEDUCTHRS") = ((CLng(row("OTDEDUCTHRS").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("OTDEDUCTHRS").ToString.Trim) Mod 60).ToString("00"))
            row("OTDEDUCTAFTER") = ((CLng(row("OTDEDUCTAFTER").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("OTDEDUCTAFTER").ToString.Trim) Mod 60).ToString("00"))
            row("LUNCHDEDUCTION") = ((CLng(row("LUNCHDEDUCTION").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("LUNCHDEDUCTION").ToString.Trim) Mod 60).ToString("00"))

            row("ShiftEarly") = ((CLng(row("ShiftEarly").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("ShiftEarly").ToString.Trim) Mod 60).ToString("00"))
            row("ShiftLate") = ((CLng(row("ShiftLate").ToString.Trim) \ 60).ToString("00") & ":" & (CDbl(row("ShiftLate").ToString.Trim) Mod 60).ToString("00"))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recalculates dependent values during editing. A start or end change recomputes
    ''' SHIFTDURATION, a lunch start or length change recomputes LUNCHENDTIME, and a LUNCHDEDUCTION
    ''' change adjusts SHIFTDURATION. The values written back go to SHIFTDURATION and LUNCHENDTIME,
    ''' which match none of the branches, so the handler does not chain further.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim gv As GridView = CType(GridControl1.FocusedView, GridView)
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            If e.Column.FieldName = "STARTTIME" Then
                Dim startDT As DateTime = Convert.ToDateTime(row("STARTTIME").ToString.Trim)
                Dim endDT As DateTime = Convert.ToDateTime(row("ENDTIME").ToString.Trim)
                Dim tmSpn As String
                ' When start is later than end, the shift crosses midnight and the end is moved a
                ' day forward. So 22:00 to 06:00 is taken as 06:00 next day minus 22:00, an 8-hour
                ' span, instead of a negative one.
                If startDT > endDT Then
                    tmSpn = Convert.ToDateTime(row("ENDTIME").ToString.Trim).AddDays(1).Subtract(Convert.ToDateTime(row("STARTTIME").ToString.Trim)).ToString("t")
                Else
                    tmSpn = Convert.ToDateTime(row("ENDTIME").ToString.Trim).Subtract(Convert.ToDateTime(row("STARTTIME").ToString.Trim)).ToString("t")
                End If
                gv.SetRowCellValue(gv.FocusedRowHandle, "SHIFTDURATION", tmSpn.Substring(0, 5))
            End If
            If e.Column.FieldName = "ENDTIME" Then
                Dim startDT As DateTime = Convert.ToDateTime(row("STARTTIME").ToString.Trim)
                Dim endDT As DateTime = Convert.ToDateTime(row("ENDTIME").ToString.Trim)
                Dim tmSpn As DateTime
                If startDT > endDT Then
                    tmSpn = CDate(Convert.ToDateTime(row("ENDTIME").ToString.Trim).AddDays(1).Subtract(Convert.ToDateTime(row("STARTTIME").ToString.Trim)).ToString("t"))
                Else
                    tmSpn = CDate(Convert.ToDateTime(row("ENDTIME").ToString.Trim).Subtract(Convert.ToDateTime(row("STARTTIME").ToString.Trim)).ToString("t"))
                End If
                gv.SetRowCellValue(gv.FocusedRowHandle, "SHIFTDURATION", tmSpn.ToString("HH:mm"))
                ' After an end-time change, a non-zero LUNCHDEDUCTION is subtracted from the
                ' duration. A blank deduction is treated as midnight today, which reads 00:00, so
                ' nothing is subtracted. Example: duration 09:00 with deduction "01:00" gives
                ' 09:00 minus 60 minutes = 08:00.
                Dim deductAfter As DateTime
                If row("LUNCHDEDUCTION").ToString.Trim = "" Then
                    deductAfter = CDate(Now.ToString("yyyy-MM-dd 00:00:00"))
                Else
                    deductAfter = Convert.ToDateTime(row("LUNCHDEDUCTION").ToString.Trim)
                End If
                If deductAfter.ToString("HH:mm") <> "00:00" Then
                    Dim newLunch As DateTime = Convert.ToDateTime(row("SHIFTDURATION").ToString.Trim)
                    Dim addMinutes As Integer = deductAfter.Hour * 60 + deductAfter.Minute
                    tmSpn = newLunch.AddMinutes(-addMinutes)
                    gv.SetRowCellValue(gv.FocusedRowHandle, "SHIFTDURATION", tmSpn.ToString("HH:mm"))
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' Lunch end is lunch start plus the hours and minutes of LUNCHDURATION: 13:00 with
            ' "00:45" gives 13:45.
            If e.Column.FieldName = "LUNCHTIME" Then
                Dim startDT As DateTime = Convert.ToDateTime(row("LUNCHTIME").ToString.Trim)
                Dim durationDT As DateTime = Convert.ToDateTime(row("LUNCHDURATION").ToString.Trim)
                Dim addMinutes As Integer = durationDT.Hour * 60 + durationDT.Minute
                Dim endDT As DateTime = startDT.AddMinutes(addMinutes)
                gv.SetRowCellValue(gv.FocusedRowHandle, "LUNCHENDTIME", endDT)
            End If

            If e.Column.FieldName = "LUNCHDURATION" Then
                Dim startDT As DateTime = Convert.ToDateTime(row("LUNCHTIME").ToString.Trim)
                Dim durationDT As DateTime = Convert.ToDateTime(row("LUNCHDURATION").ToString.Trim)
                Dim addMinutes As Integer = durationDT.Hour * 60 + durationDT.Minute
                Dim endDT As DateTime = startDT.AddMinutes(addMinutes)
                gv.SetRowCellValue(gv.FocusedRowHandle, "LUNCHENDTIME", endDT)
            End If
            If e.Column.FieldName = "LUNCHDEDUCTION" Then
                Dim startDT As DateTime = Convert.ToDateTime(row("LUNCHDEDUCTION").ToString.Trim)
                ' A deduction of 00:00 restores the full start-to-end span. Any other deduction is
                ' subtracted from SHIFTDURATION as it currently stands: 08:00 with "00:30" gives
                ' 07:30.
                If startDT.ToString("HH:mm") = "00:00" Then
                    Dim shiftstartDT As DateTime = Convert.ToDateTime(row("STARTTIME").ToString.Trim)
                    Dim shiftendDT As DateTime = Convert.ToDateTime(row("ENDTIME").ToString.Trim)
                    Dim tmSpn As DateTime
                    If shiftstartDT > shiftendDT Then
                        tmSpn = CDate(Convert.ToDateTime(row("ENDTIME").ToString.Trim).AddDays(1).Subtract(Convert.ToDateTime(row("STARTTIME").ToString.Trim)).ToString("t"))
                    Else
                        tmSpn = CDate(Convert.ToDateTime(row("ENDTIME").ToString.Trim).Subtract(Convert.ToDateTime(row("STARTTIME").ToString.Trim)).ToString("t"))
                    End If
                    gv.SetRowCellValue(gv.FocusedRowHandle, "SHIFTDURATION", tmSpn.ToString("HH:mm"))
                Else
                    Dim lunchDuration As Integer = startDT.Hour * 60 + startDT.Minute
                    Dim newLunch As DateTime = Convert.ToDateTime(row("SHIFTDURATION").ToString.Trim)
                    Dim finalTime As DateTime = newLunch.AddMinutes(-lunchDuration)
                    gv.SetRowCellValue(gv.FocusedRowHandle, "SHIFTDURATION", finalTime.ToString("HH:mm"))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Relabels the edit form's Update and Cancel buttons with localized text by matching their
    ''' default captions two container levels below the panel. Controls nested deeper are not
    ''' visited.
    ''' </summary>
    Private Sub GridView1_EditFormPrepared(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        For Each cntrol As Control In e.Panel.Controls
            For Each ctrl As Control In cntrol.Controls
                If ctrl.Text = "Update" Then
                    ctrl.Text = res_man.GetString("save", cul)
                End If
                If ctrl.Text = "Cancel" Then
                    ctrl.Text = res_man.GetString("cancel", cul)
                End If
            Next
        Next
        ' The SHIFT code editor is enabled only for new rows, so an existing code stays fixed. The
        ' delete check looks up EmployeeGroup rows by this code.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            e.BindableControls(colSHIFT).Enabled = True
        Else
            e.BindableControls(colSHIFT).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Gives each top-level control of the popup edit form font size 9 and centers the form on its
    ''' parent.
    ''' </summary>
    Private Sub GridView1_ShowingPopupEditForm(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        For Each ctl As Control In e.EditForm.Controls
            Common.SetFont(ctl, 9)
        Next
        e.EditForm.StartPosition = FormStartPosition.CenterParent
    End Sub

End Class
