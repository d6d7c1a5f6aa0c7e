' Lists the employees whose codes are in Common.EmpArr, loads their reimbursement totals for a
' range of whole months, and lets the user set the Paid flag of selected entries to Y or N. Each
' read and update uses OleDb on Common.con1 when Common.servername is "Access" and SqlClient on
' Common.con otherwise. Employee codes are bound as parameters, and ParamList builds their
' placeholders. Load fills the employee grid. Leaving the to-date box calls DateLeave to rebuild
' the results grid, and both update handlers call DateLeave again so the grid shows the new flag.
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Public Class XtraReimburse
    ''' <summary>
    ''' Created in Load and passed to every message box, so the message boxes need Load to have run
    ''' first.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    Dim cmd As SqlCommand = New SqlCommand
    Dim cmd1 As OleDbCommand = New OleDbCommand
    Public Shared EmpId As String
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because GridView1 only exists once the designer code has
        ' built it.
        Common.SetGridFont(GridView1, New Font("Tahoma", 11))
    End Sub
    Private Sub XtraReimburse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition
        ' Both boxes default to today, so the first DateLeave covers the current month only.
        txtDatefrom.EditValue = Now
        txtDateTo.EditValue = Now
        loadEmp()
    End Sub
    Private Sub loadEmp()
        Dim ds As New DataSet
        Dim str As String
        Dim codes As New List(Of String)
        ' Each entry is turned into a string so it can be bound as a text parameter.
        For Each code In Common.EmpArr
            codes.Add(Convert.ToString(code))
        Next
        ' An empty IN list would be invalid SQL. A single empty code keeps one placeholder, and it
        ' matches only an employee whose paycode is empty.
        If codes.Count = 0 Then
            codes.Add("")
        End If
        ' The join keeps only employees who also have a Pay_Master row.
        str = "select tblemployee.Paycode, tblemployee.EmpName from tblemployee, Pay_Master where tblemployee.paycode = Pay_Master.paycode and tblemployee.paycode in (" & ParamList(codes.Count) & ")"
        If Common.servername = "Access" Then
            Dim oleda As New OleDbDataAdapter(str, Common.con1)
            For k As Integer = 0 To codes.Count - 1
                ' OleDb binds positionally to "?" and ignores the "@p" names, so parameters must
                ' be added in placeholder order.
                oleda.SelectCommand.Parameters.AddWithValue("@p" & k, codes(k))
            Next
            oleda.Fill(ds)
        Else
            Dim adapA As New SqlDataAdapter(str, Common.con)
            For k As Integer = 0 To codes.Count - 1
                adapA.SelectCommand.Parameters.AddWithValue("@p" & k, codes(k))
            Next
            adapA.Fill(ds)
        End If
        GridControlEmp.DataSource = ds.Tables(0)
        ' Starts with nothing selected, so DateLeave reports no employees until the user picks
        ' some.
        GridViewEmp.ClearSelection()
    End Sub
    Private Shared Function ParamList(count As Integer) As String
        Dim names As New List(Of String)
        For k As Integer = 0 To count - 1
            names.Add(If(Common.servername = "Access", "?", "@p" & k))
        Next
        Return String.Join(", ", names)
    End Function
    Private Sub txtDateTo_Leave(sender As Object, e As EventArgs) Handles txtDateTo.Leave
        DateLeave()
    End Sub
    Private Sub DateLeave()
        Dim dtFrom, dtTo As DateTime
        ' The range is widened to whole months. From is moved to the 1st of its month, and To
        ' (next line) to the last day of its month. For example, a To on the 17th of a 30-day
        ' month becomes the 30th.
        dtFrom = Convert.ToDateTime(txtDatefrom.DateTime.Year & "-" & txtDatefrom.DateTime.Month & "-01" & " 00:00:00")
        ' Both bounds go into the SQL as yyyy-MM-dd text, so the BETWEEN compares dates only and
        ' includes the last day.
        dtTo = Convert.ToDateTime(txtDateTo.DateTime.Year & "-" & txtDateTo.DateTime.Month & "-" & DateTime.DaysInMonth(txtDateTo.DateTime.Year, txtDateTo.DateTime.Month))
        Dim rowHandles As Integer() = GridViewEmp.GetSelectedRows()
        Dim values As Object() = New Object(rowHandles.Length - 1) {}
        Dim Emptable As New List(Of String)
        Dim Data As Object
        For i = 0 To rowHandles.Length - 1
            Dim rowHandle As Integer = rowHandles(i)
            ' Group rows carry no Paycode, so only data rows add codes.
            If Not GridViewEmp.IsGroupRow(rowHandle) Then
                Data = GridViewEmp.GetRowCellValue(rowHandle, "Paycode")
                Emptable.Add(Data.ToString.Trim)
            End If
        Next i
        If Emptable.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No Employees Selected</size>", "<size=9>dralaVia</size>")
            ' Clears the status label on the main form so no stale text stays after the empty
            ' selection.
            XtraMasterTest.LabelControlStatus.Text = ""
        Else
            Dim ds As New DataSet
            Dim str As String
            ' TotalAmt adds twelve amount columns. Rows whose total is zero are left out, and the
            ' rest are ordered by employee, then month. The Paycode and Month columns feed the
            ' update handlers.
            str = "select a.Paycode,b.EmpName,a.mon_year as Month,a.vmed_amt+a.vconv_amt+a.vi_1_amt+a.vi_2_amt+a.vi_3_amt+a.vi_4_amt+a.vi_5_amt+a.vi_6_amt+a.vi_7_amt+a.vi_8_amt+a.vi_9_amt+a.vi_10_amt as TotalAmt,a.Paid from PAY_REIMURSH a, tblemployee b where a.paycode=b.paycode and a.paycode in (" & ParamList(Emptable.Count) & ") and a.mon_year between '" & dtFrom.ToString("yyyy-MM-dd") & "' and '" & dtTo.ToString("yyyy-MM-dd") & "'  and (a.vmed_amt+a.vconv_amt+a.vi_1_amt+a.vi_2_amt+a.vi_3_amt+a.vi_4_amt+a.vi_5_amt+a.vi_6_amt+a.vi_7_amt+a.vi_8_amt+a.vi_9_amt+a.vi_10_amt) > 0 order by a.paycode,a.mon_year"
            If Common.servername = "Access" Then
                Dim oleda As New OleDbDataAdapter(str, Common.con1)
                For k As Integer = 0 To Emptable.Count - 1
                    oleda.SelectCommand.Parameters.AddWithValue("@p" & k, Emptable(k))
                Next
                oleda.Fill(ds)
            Else
                Dim adapA As New SqlDataAdapter(str, Common.con)
                For k As Integer = 0 To Emptable.Count - 1
                    adapA.SelectCommand.Parameters.AddWithValue("@p" & k, Emptable(k))
                Next
                adapA.Fill(ds)
            End If
            ' Replaces the grid's data each time, which also drops the user's current row
            ' selection.
            Me.GridControl1.DataSource = ds.Tables(0)
        End If

    End Sub
    ''' <summary>
    ''' Sets the popup editor's text to the selected paycodes, comma-separated (two rows give "A,
    ''' B").
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditEmp.QueryResultValue
        Dim rowHandles As Integer() = GridViewEmp.GetSelectedRows()
        Dim sb As New System.Text.StringBuilder()
        For Each rowHandle As Integer In rowHandles
            Dim rowView As DataRowView = CType(GridViewEmp.GetRow(rowHandle), DataRowView)
            ' The separator goes only between codes, never before the first.
            If sb.ToString.Length > 0 Then
                sb.Append(", ")
            End If
            sb.Append(rowView("Paycode"))
        Next
        e.Value = sb.ToString()
    End Sub
    Private Sub SimpleButtonPaid_Click(sender As Object, e As EventArgs) Handles SimpleButtonPaid.Click
        ' With nothing selected, the handler stops before any database work.
        If GridView1.SelectedRowsCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No Entries Selected</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        Dim rowHandles1 As Integer() = GridView1.GetSelectedRows()
        Dim values1 As Object() = New Object(rowHandles1.Length - 1) {}
        Dim cmd As SqlCommand = New SqlCommand
        Dim cmd1 As OleDbCommand = New OleDbCommand
        Dim dtfrom, dtto As DateTime
        dtfrom = Convert.ToDateTime(txtDatefrom.DateTime.Year & "-" & txtDatefrom.DateTime.Month & "-01" & " 00:00:00")
        dtto = txtDatefrom.DateTime.AddDays(DateTime.DaysInMonth(txtDatefrom.DateTime.Year, txtDatefrom.DateTime.Month))
        Dim query As String
        query = ""
        Dim Emptable As String
        Dim sDate As DateTime
        For i As Integer = 0 To rowHandles1.Length - 1
            Dim rowHandle As Integer = rowHandles1(i)
            If Not GridView1.IsGroupRow(rowHandle) Then
                ' Paycode and Month are the two keys that identify one PAY_REIMURSH row in the
                ' WHERE clause.
                Emptable = GridView1.GetRowCellValue(rowHandle, "Paycode").ToString.Trim
                ' The Month cell's text is parsed back into a date and reformatted as yyyy-MM-dd
                ' so it matches the mon_year literal. Parsing follows the current culture's date
                ' rules.
                sDate = Convert.ToDateTime(GridView1.GetRowCellValue(rowHandle, "Month").ToString.Trim)
                ' Only the paycode is a parameter. With a single parameter, OleDb's positional
                ' binding still lines up.
                query = "update PAY_REIMURSH set paid='Y' " & _
                        " where paycode=@paycode and mon_year = '" & sDate.ToString("yyyy-MM-dd") & "'"
                ' Each row opens, runs and closes its own command, so rows already updated stay
                ' updated if a later one fails. On Access, an exception is shown after the
                ' connection is closed and the remaining rows are skipped.
                If Common.servername = "Access" Then
                    Try
                        ' The shared connection is opened only if needed and closed after each
                        ' row, so the next row or query starts from the same state.
                        If Common.con1.State <> ConnectionState.Open Then
                            Common.con1.Open()
                        End If
                        cmd1 = New OleDbCommand(query, Common.con1)
                        cmd1.Parameters.AddWithValue("@paycode", Emptable)
                        cmd1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Catch ex As Exception
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                        XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>dralaVia</size>")
                        Exit Sub
                    End Try
                Else
                    ' This branch has no Try, so an exception from Open or ExecuteNonQuery leaves
                    ' this method.
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    cmd = New SqlCommand(query, Common.con)
                    cmd.Parameters.AddWithValue("@paycode", Emptable)
                    cmd.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
                ' Reloads the results grid after each updated row, so Paid reflects every change
                ' made so far.
                DateLeave()
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Mirrors the Paid handler but writes 'N', with the same selection check, per-row commands and
    ''' reload.
    ''' </summary>
    Private Sub SimpleButtonUnpaid_Click(sender As Object, e As EventArgs) Handles SimpleButtonUnpaid.Click
        If GridView1.SelectedRowsCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>No Entries Selected</size>", "<size=9>dralaVia</size>")
            Exit Sub
        End If
        Dim rowHandles1 As Integer() = GridView1.GetSelectedRows()
        Dim values1 As Object() = New Object(rowHandles1.Length - 1) {}
        Dim cmd As SqlCommand = New SqlCommand
        Dim cmd1 As OleDbCommand = New OleDbCommand
        Dim dtfrom, dtto As DateTime
        ' Unlike DateLeave, which takes its end from the to-date box, both of these bounds come
        ' from the from-date box.
        dtfrom = Convert.ToDateTime(txtDatefrom.DateTime.Year & "-" & txtDatefrom.DateTime.Month & "-01" & " 00:00:00")
        dtto = txtDatefrom.DateTime.AddDays(DateTime.DaysInMonth(txtDatefrom.DateTime.Year, txtDatefrom.DateTime.Month))
        Dim query As String
        query = ""
        Dim Emptable As String
        Dim sDate As DateTime
        For i As Integer = 0 To rowHandles1.Length - 1
            Dim rowHandle As Integer = rowHandles1(i)
            If Not GridView1.IsGroupRow(rowHandle) Then
                Emptable = GridView1.GetRowCellValue(rowHandle, "Paycode").ToString.Trim
                ' Like the Paid handler, this parses the grid's Month text under the current
                ' culture and rewrites it as yyyy-MM-dd to match mon_year.
                sDate = Convert.ToDateTime(GridView1.GetRowCellValue(rowHandle, "Month").ToString.Trim)
                query = "update PAY_REIMURSH set paid='N' " & _
                        " where paycode=@paycode and mon_year = '" & sDate.ToString("yyyy-MM-dd") & "'"
                If Common.servername = "Access" Then
                    Try
                        ' On failure, the Catch below closes the connection, shows the message and
                        ' skips the remaining rows. Rows already set to 'N' stay changed.
                        If Common.con1.State <> ConnectionState.Open Then
                            Common.con1.Open()
                        End If
                        cmd1 = New OleDbCommand(query, Common.con1)
                        cmd1.Parameters.AddWithValue("@paycode", Emptable)
                        cmd1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Catch ex As Exception
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                        XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>dralaVia</size>")
                        Exit Sub
                    End Try
                Else
                    ' Failures here are not caught in this method. Rows updated before the failure
                    ' keep their new flag.
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    cmd = New SqlCommand(query, Common.con)
                    cmd.Parameters.AddWithValue("@paycode", Emptable)
                    cmd.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
                ' The grid is refreshed after each row, so a run over several rows reloads it
                ' several times.
                DateLeave()
            End If
        Next i
    End Sub
End Class
