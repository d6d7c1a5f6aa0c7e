' Sends one typed message as SMS to employees picked either one by one or by branch code. A single
' popup editor serves both modes: CheckEmp swaps which grid it pops up, and QueryResultValue turns
' that grid's selected rows into a comma-separated code list that becomes the editor's value. The
' send button reads that value and passes each phone number to Common.sendSMS with AllTemplate. In
' branch mode it first looks the numbers up, through OleDb on con1 when servername is "Access" and
' through SqlClient on con otherwise.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports DevExpress.XtraEditors
Imports dralaVia.Common

Public Class XtraBulkSMS
    ''' <summary>
    ''' Created in Load with this form as owner, so the iMaginary skin applies to this form's
    ''' controls.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Private Sub XtraBulkSMS_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' The branch grid is bound and the employee grid filled here, so both popups have rows to
        ' select before the first send.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Lets the "<size>" tags in the message boxes of this form render as formatting rather
        ' than as literal text.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        GridControlBranch.DataSource = LocationNonAdmin
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
        SetGridFont(GridViewBranch, New Font("Tahoma", 10))
        setEmpGrid()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' An empty value means nothing was chosen in the popup; it is also reset to empty whenever
        ' the mode checkbox changes.
        If PopupContainerEditSMS.EditValue.ToString = "" Then
            XtraMessageBox.Show("<size>Please select Employee or Location</size>")
            PopupContainerEditSMS.Select()
            Exit Sub
        End If
        ' A whitespace-only message is rejected, but the untrimmed text is what gets sent.
        If MemoEdit2.Text.Trim = "" Then
            XtraMessageBox.Show("<size>Please Enter Message</size>")
            MemoEdit2.Select()
            Exit Sub
        End If
        Dim message As String = MemoEdit2.Text
        Dim sqlSelect As String
        Dim sda1 As SqlDataAdapter
        Dim oda1 As OleDbDataAdapter
        Dim ds As New DataSet
        Dim smsSender As New Common()
        Dim failCount As Integer = 0
        If CheckEmp.Checked Then
            Dim strShift() As String = PopupContainerEditSMS.EditValue.ToString.Trim.Split(",")
            For n As Integer = 0 To strShift.Length - 1
                sqlSelect = "select TELEPHONE1 from TblEmployee where PAYCODE = @PAYCODE"
                If servername = "Access" Then
                    oda1 = New OleDbDataAdapter(sqlSelect, con1)
                    oda1.SelectCommand.Parameters.AddWithValue("@PAYCODE", strShift(n).Trim)
                    oda1.Fill(ds)
                Else
                    sda1 = New SqlDataAdapter(sqlSelect, con)
                    sda1.SelectCommand.Parameters.AddWithValue("@PAYCODE", strShift(n).Trim)
                    sda1.Fill(ds)
                End If
            Next
            ' Numbers come from the rows currently selected in the employee grid, the same
            ' selection QueryResultValue reads to build the PAYCODE list.
            Dim selectedRowHandles() As Integer = GridViewEmp.GetSelectedRows()
            ' Sized to the selection; a group row leaves its slot as Nothing and no send is
            ' attempted for it.
            Dim values(selectedRowHandles.Length - 1) As Object
            For i As Integer = 0 To selectedRowHandles.Length - 1
                Dim selectedRowHandle As Integer = selectedRowHandles(i)
                If Not GridViewEmp.IsGroupRow(selectedRowHandle) Then
                    values(i) = GridViewEmp.GetRowCellValue(selectedRowHandle, "TELEPHONE1")
                    ' A failing send is counted so the remaining recipients are still tried.
                    Try
                        smsSender.sendSMS(values(i), message, AllTemplate)

                    Catch
                        failCount += 1
                    End Try

                End If
            Next
        Else
            ' The value is split on commas and each part trimmed, so "B01, B02" queries branch
            ' "B01" and then "B02".
            Dim strShift() As String = PopupContainerEditSMS.EditValue.ToString.Trim.Split(",")
            For n As Integer = 0 To strShift.Length - 1
                sqlSelect = "select PAYCODE, TELEPHONE1 from TblEmployee where BRANCHCODE = @BRANCHCODE"
                ' Empties the rows left by the previous branch so Fill reloads Tables(0) with only
                ' the current branch's employees and no number is sent twice.
                ds.Clear()
                If servername = "Access" Then
                    oda1 = New OleDbDataAdapter(sqlSelect, con1)
                    oda1.SelectCommand.Parameters.AddWithValue("@BRANCHCODE", strShift(n).Trim)
                    oda1.Fill(ds)
                Else
                    sda1 = New SqlDataAdapter(sqlSelect, con)
                    sda1.SelectCommand.Parameters.AddWithValue("@BRANCHCODE", strShift(n).Trim)
                    sda1.Fill(ds)
                End If
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' A blank TELEPHONE1 is skipped and is not counted as a failure.
                    If ds.Tables(0).Rows(i)("TELEPHONE1").ToString.Trim <> "" Then

                        Try
                            smsSender.sendSMS(ds.Tables(0).Rows(i)("TELEPHONE1").ToString.Trim, message, AllTemplate)

                        Catch ex As Exception
                            failCount += 1
                        End Try

                    End If
                Next
            Next
        End If
        ' Logging and the success alert run only when every send succeeded.
        If failCount > 0 Then
            ' For example, if 2 of 10 sends throw, the box reads "2 message(s) could not be sent"
            ' and the handler stops.
            XtraMessageBox.Show("<size>" & failCount & " message(s) could not be sent</size>")
            Exit Sub
        End If
        LogPost("Bulk SMS Sent")

        ' The alert is raised on the master form's AlertControl, not on this form.
        Dim aMessage As New Message("Sent Success", "Messagess has been sent")
        XtraMaster.AlertControl1.Show(XtraMaster, aMessage.Caption, aMessage.Text, "", aMessage.Image, aMessage)

    End Sub
    ''' <summary>
    ''' Loads only active employees with a non-empty TELEPHONE1, so every selectable employee row
    ''' carries a number to send to.
    ''' </summary>
    Private Sub setEmpGrid()
        Dim sSql As String
        sSql = "select * from TblEmployee where TELEPHONE1 <> '' and ACTIVE='Y'"
        Dim dtEmp1 As DataTable
        ' servername "Access" selects the OleDb path on con1; any other value uses SqlClient on
        ' con, the same switch the send handler makes.
        If servername = "Access" Then
            Dim oda As OleDbDataAdapter
            oda = New OleDbDataAdapter(sSql, con1)
            dtEmp1 = New DataTable("TblEmployee")
            oda.Fill(dtEmp1)
        Else
            Dim sda As SqlClient.SqlDataAdapter
            sda = New SqlClient.SqlDataAdapter(sSql, con)
            dtEmp1 = New DataTable("TblEmployee")
            sda.Fill(dtEmp1)
        End If
        GridControlEmp.DataSource = dtEmp1
    End Sub

    ''' <summary>
    ''' Clearing the value on each switch keeps a code list from one mode from being read as the
    ''' other kind; the PopupControl swap decides which grid opens and which branch of
    ''' QueryResultValue runs.
    ''' </summary>
    Private Sub CheckEmp_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEmp.CheckedChanged
        If CheckEmp.Checked Then
            PopupContainerEditSMS.EditValue = ""
            LabelControl2.Text = "Select Employee"
            PopupContainerEditSMS.Properties.PopupControl = PopupContainerControlEmp
        Else
            PopupContainerEditSMS.EditValue = ""
            LabelControl2.Text = "Select Location"
            PopupContainerEditSMS.Properties.PopupControl = PopupContainerControlBranch

        End If
    End Sub
    ''' <summary>
    ''' Joins the key column of each selected row with ", ": rows with PAYCODE 101 and 205 yield
    ''' "101, 205", which the send handler splits on commas and trims.
    ''' </summary>
    Private Sub PopupContainerEditEmp_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditSMS.QueryResultValue
        If CheckEmp.Checked Then
            Dim selectedRowHandles() As Integer = GridViewEmp.GetSelectedRows()
            Dim values As New StringBuilder()

            ' Loop through the selected rows. 
            For Each selectedRowHandle As Integer In selectedRowHandles
                ' Call the ColumnView.GetRow method to access data from a specified row. 
                Dim dataRow As DataRowView = DirectCast(GridViewEmp.GetRow(selectedRowHandle), DataRowView)

                ' The separator is added only before the second and later entries, so the list
                ' never starts with a comma; an empty selection yields "".
                If values.ToString().Length > 0 Then
                    values.Append(", ")
                End If
                values.Append(dataRow("PAYCODE"))
            Next selectedRowHandle
            e.Value = values.ToString
        Else
            Dim selectedRowHandles() As Integer = GridViewBranch.GetSelectedRows()
            Dim values As New StringBuilder()

            ' Loop through the selected rows. 
            For Each selectedRowHandle As Integer In selectedRowHandles
                ' Call the ColumnView.GetRow method to access data from a specified row. 
                Dim dataRow As DataRowView = DirectCast(GridViewBranch.GetRow(selectedRowHandle), DataRowView)

                If values.ToString().Length > 0 Then
                    values.Append(", ")
                End If
                values.Append(dataRow("BRANCHCODE"))
            Next selectedRowHandle
            e.Value = values.ToString
        End If

    End Sub

    ''' <summary>
    ''' Builds the same comma-separated BRANCHCODE list from the branch grid, here for
    ''' PopupContainerEditLocation.
    ''' </summary>
    Private Sub PopupContainerEditLocation_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEditLocation.QueryResultValue
        Dim selectedRowHandles() As Integer = GridViewBranch.GetSelectedRows()
        Dim values As New StringBuilder()

        ' Loop through the selected rows. 
        For Each selectedRowHandle As Integer In selectedRowHandles
            ' Call the ColumnView.GetRow method to access data from a specified row. 
            Dim dataRow As DataRowView = DirectCast(GridViewBranch.GetRow(selectedRowHandle), DataRowView)

            If values.ToString().Length > 0 Then
                values.Append(", ")
            End If
            ' If the same rows are selected, this gives the same string as the location mode of
            ' the handler above.
            values.Append(dataRow("BRANCHCODE"))
        Next selectedRowHandle
        e.Value = values.ToString
    End Sub

    Private Sub CheckLocation_CheckedChanged(sender As Object, e As EventArgs) Handles CheckLocation.CheckedChanged

    End Sub
End Class
