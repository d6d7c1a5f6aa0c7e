' Provides a DevExpress grid screen for maintaining branch (location) records against either an
' Access database through OleDb or SQL Server, depending on the global servername. The constructor
' fills the matching typed table. Load sizes the form and binds the grid to LocationNonAdmin; for
' USERTYPE "H" users, LoadLocGrid rebinds it to only the branches listed in Auth_dept. Grid events
' stamp audit columns, validate rows and push edits back through the table adapters. Deletes run
' as direct commands after an employee-usage check, and add or edit requests are redirected to the
' XtraBranchEdit dialog, with BrId holding the chosen code.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports System.Resources
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Public Class XtraBranch
    ''' <summary>
    ''' Skin holder created in Load and passed as the owner of every message box so popups share the
    ''' form's skin.
    ''' </summary>
    Private ulf As UserLookAndFeel
    ''' <summary>
    ''' Command objects kept as fields but replaced with a new instance on each delete.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Shared, so one value serves all instances; it is overwritten each time the edit form is
    ''' requested, and is empty when the focused row could not be read.
    ''' </summary>
    Public Shared BrId As String
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If servername = "Access" Then
            ' Access fills tblbranch1, while SQL Server fills tblbranch after setting its
            ' connection string, so only one of the two tables holds data.
            Me.Tblbranch1TableAdapter1.Fill(Me.CYNOTRADataSet.tblbranch1)


        Else
            TblbranchTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblbranchTableAdapter.Fill(Me.CYNOTRADataSet.tblbranch)
        End If
        SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    Private Sub XtraBranch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Company = "N" Then
            Me.Width = NavWidth
            Me.Height = NavHeight
            SplitContainerControl1.Width = NavWidth
            ' With NavWidth 1000 the splitter lands at 1000 * 85 / 100 = 850; the width and
            ' position are saved to globals so later forms opened with Company other than "N"
            ' reuse them.
            SplitContainerControl1.SplitterPosition = NavWidth * 85 / 100
            splitforMasterMenuWidth = SplitContainerControl1.Width
            SplitterPosition = SplitContainerControl1.SplitterPosition
        Else
            Me.Width = NavWidth
            Me.Height = NavHeight
            SplitContainerControl1.SplitterPosition = SplitterPosition
        End If

        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        'For Popup with html 
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        ' Default grid source; LoadLocGrid replaces it only for USERTYPE "H".
        GridControl1.DataSource = LocationNonAdmin

        ' Delete rights come from the BranchDel flag, and only "Y" leaves the navigator's Remove
        ' button active.
        If BranchDel <> "Y" Then
            Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Else
            Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = True
        End If
    End Sub
    Private Sub LoadLocGrid()
        If USERTYPE = "H" Then
            Dim cmdText1 As String
            Dim cmdText2 As String
            ' Auth_dept is a comma list, so "B1, B2" becomes "B1" and "B2" after trimming, giving
            ' "... IN (@p0, @p1)". An empty Auth_dept yields one empty value and matches only a
            ' blank code.
            Dim data_list() As String = Auth_dept.Split(",")
            Dim data_list1 As New List(Of String)
            For i As Integer = 0 To data_list.Length - 1
                data_list1.Add(data_list(i).Trim())
            Next
            Dim paramNames As New List(Of String)
            For i As Integer = 0 To data_list1.Count - 1
                paramNames.Add("@p" & i)
            Next
            cmdText1 = "select * from tblbranch where BRANCHCODE IN (" & String.Join(", ", paramNames.ToArray()) & ")"
            If servername = "Access" Then
                Dim dataAdapter1 As New OleDbDataAdapter(cmdText1, con1)
                ' Values are added in the same order as the placeholders, which matters for OleDb
                ' because it binds parameters by position rather than by name.
                For i As Integer = 0 To data_list1.Count - 1
                    dataAdapter1.SelectCommand.Parameters.AddWithValue("@p" & i, data_list1(i))
                Next
                Dim DT1 As New DataTable("tblbranch")
                dataAdapter1.Fill(DT1)
                GridControl1.DataSource = DT1
            Else
                Dim dataAdapter1 As New SqlDataAdapter(cmdText1, con)
                For i As Integer = 0 To data_list1.Count - 1
                    dataAdapter1.SelectCommand.Parameters.AddWithValue("@p" & i, data_list1(i))
                Next
                Dim DT As New DataTable("tblbranch")
                dataAdapter1.Fill(DT)
                GridControl1.DataSource = DT
            End If

        End If
    End Sub

    Private Sub GridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow
        Dim view As GridView = CType(sender, GridView)
        ' Stores the timestamp as formatted text with a fixed user name; ValidateRow stamps the
        ' same columns again on every save.
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        ' Both adapters are updated because either table may be the filled one, depending on
        ' servername.
        Me.TblbranchTableAdapter.Update(Me.CYNOTRADataSet.tblbranch)
        Me.Tblbranch1TableAdapter1.Update(Me.CYNOTRADataSet.tblbranch1)
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("deletesuccess", cul) & "</size>", res_man.GetString("msgsuccess", cul))
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Me.TblbranchTableAdapter.Update(Me.CYNOTRADataSet.tblbranch)
        Me.Tblbranch1TableAdapter1.Update(Me.CYNOTRADataSet.tblbranch1)
    End Sub
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow

        ' Columns 0 and 1 are read by position as code and name. Each failing check overwrites
        ' ErrorText, so only the last failure is shown: a blank code with a bad email reports the
        ' email message.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim BRANCH As String = row.Item(0).ToString.Trim
        If BRANCH = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("branchcode", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
        End If
        Dim BRANCHNAME As String = row.Item(1).ToString.Trim
        If BRANCHNAME = "" Then
            e.Valid = False
            e.ErrorText = "<size=10>" & res_man.GetString("branchname", cul) & " " & res_man.GetString("cannot_be_empty", cul) & ","
        End If
        If row("Email").ToString.Trim <> "" Then
            If emailaddresscheck(row("Email").ToString.Trim) = False Then
                e.Valid = False
                e.ErrorText = "<size=10>Invalid Email Id ,"
            End If
        End If

        ' The duplicate lookup runs only for the new-item row, since existing rows cannot change
        ' their code; any match makes the row invalid.
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) = True Then
            Dim da As SqlDataAdapter
            Dim da1 As OleDbDataAdapter
            Dim ds As New DataSet
            Dim cmdtext As String
            cmdtext = "select branchcode from tblbranch where branchcode = @branchcode"

            If servername = "Access" Then
                da1 = New OleDbDataAdapter(cmdtext, con1)
                da1.SelectCommand.Parameters.AddWithValue("@branchcode", row(0).ToString)
                da1.Fill(ds)
            Else
                da = New SqlDataAdapter(cmdtext, con)
                da.SelectCommand.Parameters.AddWithValue("@branchcode", row(0).ToString)
                da.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                e.Valid = False
                e.ErrorText = "<size=10>Duplicate Location Code ,"
            End If

        End If

        Dim view As GridView = CType(sender, GridView)
        view.SetRowCellValue(e.RowHandle, "LastModifiedDate", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(e.RowHandle, "LastModifiedBy", "admin")
    End Sub

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick

        If e.Button.ButtonType = NavigatorButtonType.Remove Then

            Dim res As DialogResult
            ' Answering No cancels the navigator action, so the row stays in the grid.
            res = XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = DialogResult.No Then
                Me.Validate()
                e.Handled = True
                Exit Sub
            End If
            Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim Branch As String = row.Item("branchcode").ToString.Trim
            Dim da As SqlDataAdapter
            Dim da1 As OleDbDataAdapter
            Dim ds1 As New DataSet
            Dim cmdtext1 As String
            cmdtext1 = "select count(*) from TblEmployee where branchcode = @branchcode"

            If servername = "Access" Then
                da1 = New OleDbDataAdapter(cmdtext1, con1)
                da1.SelectCommand.Parameters.AddWithValue("@branchcode", Branch)
                da1.Fill(ds1)
            Else
                da = New SqlDataAdapter(cmdtext1, con)
                da.SelectCommand.Parameters.AddWithValue("@branchcode", Branch)
                da.Fill(ds1)
            End If
            ' Blocks the delete while any employee references the branch, e.g. a count of 3 stops
            ' it here.
            If ds1.Tables(0).Rows(0).Item(0).ToString > 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Location already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Validate()
                e.Handled = True
                Exit Sub
            End If
            Dim cmdtext As String
            'delete record

            cmdtext = "Delete from tblbranch where BRANCHCODE=@branchcode"

            ' The row is deleted with a direct command rather than through the adapter. The
            ' connection is opened if needed and then closed in Finally, even when it was already
            ' open before.
            If servername = "Access" Then
                If con1.State <> ConnectionState.Open Then
                    con1.Open()
                End If
                Try
                    cmd1 = New OleDbCommand(cmdtext, con1)
                    cmd1.Parameters.AddWithValue("@branchcode", Branch)
                    cmd1.ExecuteNonQuery()
                Finally
                    If con1.State <> ConnectionState.Closed Then
                        con1.Close()
                    End If
                End Try

            Else
                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If
                Try
                    cmd = New SqlCommand(cmdtext, con)
                    cmd.Parameters.AddWithValue("@branchcode", Branch)
                    cmd.ExecuteNonQuery()
                Finally
                    If con.State <> ConnectionState.Closed Then
                        con.Close()
                    End If
                End Try
            End If

            ' After logging, the filtered grid is reloaded. Only for USERTYPE "H" is the
            ' navigator's own Remove suppressed, so for other users the grid's default removal
            ' still runs and fires RowDeleted.
            LogPost("Location Delete; Location ID: " & Branch)
            LoadLocGrid()
            If USERTYPE = "H" Then
                e.Handled = True
            End If

        End If

    End Sub

    Private Sub GridView1_EditFormPrepared(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        For Each ctrl As Control In e.Panel.Controls
            For Each butt As Control In ctrl.Controls
                ' Renames the built-in Update and Cancel buttons to localized captions by matching
                ' their English text.
                If butt.Text = "Update" Then
                    butt.Text = res_man.GetString("save", cul)
                End If
                If butt.Text = "Cancel" Then
                    butt.Text = res_man.GetString("cancel", cul)
                End If
            Next
        Next

        ' The code editor is enabled only for a new row, so an existing branch's key cannot be
        ' changed.
        If Me.GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            e.BindableControls.Item(colBRANCHCODE).Enabled = True
        Else
            e.BindableControls.Item(colBRANCHCODE).Enabled = False
        End If
    End Sub

    Private Sub GridView1_ShowingPopupEditForm(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        Dim EditFrom As Form = e.EditForm

        For Each ctrl As Control In e.EditForm.Controls
            ' Applies a size-9 font to each top-level control, then centers the popup over the
            ' grid.
            SetFont(ctrl, 9)
        Next
        EditFrom.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Function emailaddresscheck(ByVal emailaddress As String) As Boolean
        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(emailaddress, pattern)
        If emailAddressMatch.Success Then
            emailaddresscheck = True
        Else
            emailaddresscheck = False
        End If
    End Function

    Private Sub GridView1_EditFormShowing(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        ''if have right to edit or add
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then
            ' New rows need BranchAdd and existing rows need BranchModi to be "Y"; otherwise the
            ' edit form is refused.
            If BranchAdd <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        Else
            If BranchModi <> "Y" Then
                e.Allow = False
                Exit Sub
            End If
        End If

        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        ' If reading the focused row fails, the exception is caught and BrId falls back to empty.
        Try
            BrId = row.Item("BRANCHCODE").ToString.Trim
        Catch ex As Exception
            BrId = ""
        End Try

        ' Suppresses the grid's built-in edit form and opens the modal dialog instead. After it
        ' closes, the location list and the filtered grid are both reloaded.
        e.Allow = False
        XtraBranchEdit.ShowDialog()
        loadLocation()
        LoadLocGrid()
    End Sub

End Class
