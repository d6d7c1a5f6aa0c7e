' Reads leave rows from an Excel workbook the user picks and posts each one through
' XtraLeaveApplication.ApplyLeave. Clicking the text box opens a file picker, and the button
' checks that a path was entered before calling UploadLeave. UploadLeave starts Excel through COM
' and opens the first worksheet. Each row's leave code is checked against tblleavemaster and its
' paycode against the leave ledger for the start year. Common.servername picks OleDb or SqlClient
' for these lookups. Any failure quits Excel, restores the cursor and controls, and shows a
' message; success logs the upload, clears the status label and closes the form.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System
Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports DevExpress.Utils

Public Class XtraLeaveUpload
    Dim APP As Microsoft.Office.Interop.Excel.Application
    Dim worksheet As Excel.Worksheet
    Dim workbook As Excel.Workbook
    Dim numRow, numCol As Integer
    ''' <summary>
    ''' Passed to every XtraMessageBox.Show here, so the dialogs take this form's skin.
    ''' </summary>
    Private ulf As UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim comclass As New Common

    Public Sub New()
        InitializeComponent()
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Lets the <size=…> tags in the messages below render as formatting instead of showing as
        ' literal text.
        XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub

    Private Sub XtraLeaveUpload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts with an empty path, so the button reports an error until a file is chosen.
        TextEdit1.Text = ""
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' A path of only spaces counts as empty.
        If TextEdit1.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please select file to upload</size>", "<size>Error</size>")
            Exit Sub
        End If

        UploadLeave()

    End Sub

    Private Sub TextEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEdit1.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Office Files|*.xlsx;*.xls;"
        ' The result of ShowDialog is not checked, so whatever FileName holds afterwards replaces
        ' the text box contents.
        dlg.ShowDialog()
        TextEdit1.Text = dlg.FileName
    End Sub

    ''' <summary>
    ''' Sheet layout is column 1 paycode, 2 start date, 3 end date, 4 leave code, 5 leave name, one
    ''' leave per row. Rows are posted one at a time, so an error stops the upload at that row while
    ''' earlier rows stay posted.
    ''' </summary>
    Private Sub UploadLeave()
        Dim a, ShiftName As String
        Dim c As Excel.Application
        Dim d As Excel.Workbook
        Dim strPath As System.Object
        Dim excelsheets As DataTable
        Dim connString1, sSql, ENROLLNO, INaME, CARDNO As String
        Dim FileNum As Integer
        Dim b As Excel.Worksheet
        Dim n As Integer
        Dim MachineRecordExits As Boolean
        Dim DateOffice, Date1 As DateTime
        Dim s As SqlClient.SqlDataAdapter
        Dim K As Integer
        Dim l, Date2, doj, shift As String
        Dim dtime, ActualIntime, ActualOuttime As DateTime
        Dim dr As OleDbDataAdapter
        Dim Shift_Name, ShiftDuration, EmpName As String
        Dim CompanyCode As String
        Dim ST1, ET1 As DateTime
        Dim ds As DataSet, ecode As String
        Dim flag As Integer
        Dim checkdate1 As DateTime
        flag = 0
        Dim C1 As Integer = 0
        Dim TR_Status As String
        Dim SHIFT_STARTTIME As String
        Dim SHIFT_ENDTIME As String
        Dim TblCompanyRow As DataRow
        Dim LeaveName As String
        Dim Paycode As String
        C1 = 0
        Dim count As Integer
        Dim i As Integer
        ' The wait cursor is reset on each exit path below.
        Me.Cursor = Cursors.WaitCursor
        strPath = TextEdit1.Text.Trim

        Try
            Try
                ' A separate instance is created, so an Excel session the user already has open
                ' is left alone. If this fails, creation is tried again below.
                c = CreateObject("Excel.Application")
            Catch
                c = CreateObject("Excel.Application", "")
            End Try
            Dim flg As Boolean = False
            Dim J As Integer = 0
            FileNum = FreeFile()
            Err.Clear()


            ' If the open fails, the catch quits the Excel instance. The IsNot Nothing test covers
            ' the case where CreateObject itself failed.
            d = c.Workbooks.Open(strPath)

            ' Row 1 is treated as a header, so data is read from row 2.
            i = 2
        Catch ex As Exception
            If c IsNot Nothing Then c.Quit()
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try

        Try
            ' The sheet is taken by position, not by name.
            b = d.Worksheets.Item(1)
        Catch ex As Exception
            c.Quit()
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>Sheet not found</size>", "<size=9>Success</size>")
            Exit Sub
        End Try


        Try
            ' Controls stay disabled while DoEvents runs inside the loop, so the button cannot
            ' start a second upload. Every exit path re-enables them.
            For Each ctl As Control In Me.Controls
                ctl.Enabled = False
            Next

            ' The loop ends at the first row whose column-1 cell is empty.
            While (b.Cells(i, 1).value <> Nothing)

                C1 = C1 + 3

                Dim rowCount As Integer = 0
                Dim StartTime As String
                Dim EndTime As String
                Dim LeaveCode As String
                Dim ColumnCount As Integer = 0

                Dim StartDate As DateTime
                Dim EndDate As DateTime

                Paycode = ""

                Paycode = Trim(b.Cells(i, 1).value)

                ' A cell holding only spaces passes the loop test but is skipped here through
                ' label 1.
                If Trim(Paycode) = "" Then
                    GoTo 1
                End If


                If Trim(Paycode) = "" Then
                    GoTo 1
                End If

                Try
                    ' The value is formatted to "yyyy-MM-dd" and converted back, which drops any
                    ' time of day, so a cell with an afternoon time becomes midnight of that day.
                    ' A value that cannot be converted ends the whole upload with the conversion
                    ' message.
                    StartDate = Convert.ToDateTime(Trim(b.Cells(i, 2).value)).ToString("yyyy-MM-dd")
                Catch ex As Exception
                    c.Quit()
                    Me.Cursor = Cursors.Default
                    For Each ctl As Control In Me.Controls
                        ctl.Enabled = True
                    Next
                    XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
                    Exit Sub
                End Try
                Try
                    EndDate = Convert.ToDateTime(Trim(b.Cells(i, 3).value)).ToString("yyyy-MM-dd")
                Catch ex As Exception
                    c.Quit()
                    Me.Cursor = Cursors.Default
                    For Each ctl As Control In Me.Controls
                        ctl.Enabled = True
                    Next
                    XtraMessageBox.Show(ulf, "<size=10>" & ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
                    Exit Sub
                End Try
                LeaveCode = Trim(b.Cells(i, 4).value)
                LeaveName = Trim(b.Cells(i, 5).value)

                Dim DtLeaveMaster As New DataSet


                ' The OleDb provider binds parameters by position, so the AddWithValue calls must
                ' follow the placeholder order in the text.
                sSql = "select * from tblleavemaster where LEAVECODE=@LeaveCode"

                DtLeaveMaster = New DataSet
                If Common.servername = "Access" Then
                    dr = New OleDbDataAdapter(sSql, Common.con1)
                    dr.SelectCommand.Parameters.AddWithValue("@LeaveCode", LeaveCode)
                    dr.Fill(DtLeaveMaster)
                Else
                    s = New SqlClient.SqlDataAdapter(sSql, Common.con)
                    s.SelectCommand.Parameters.AddWithValue("@LeaveCode", LeaveCode)
                    s.Fill(DtLeaveMaster)
                End If
                ' An unknown leave code ends the upload at this row.
                If DtLeaveMaster.Tables(0).Rows.Count = 0 Then
                    c.Quit()
                    Me.Cursor = Cursors.Default
                    For Each ctl As Control In Me.Controls
                        ctl.Enabled = True
                    Next
                    XtraMessageBox.Show(ulf, "<size=10>Leave Code Not Found:  " & LeaveCode & "  </size>", "<size=9>Success</size>")
                    Exit Sub
                End If

                Dim CheckFeild As String

                CheckFeild = DtLeaveMaster.Tables(0).Rows(0)("LEAVEFIELD").ToString.Trim & "_Add"


                Dim DtLeaveLedger As New DataSet


                ' The ledger is looked up only for the year of the start date, so a leave that
                ' runs into the next year is checked against the start year alone.
                sSql = "select * from tblLeaveLedger where paycode=@Paycode  and LYEAR=@LYear"

                DtLeaveLedger = New DataSet
                If Common.servername = "Access" Then
                    dr = New OleDbDataAdapter(sSql, Common.con1)
                    dr.SelectCommand.Parameters.AddWithValue("@Paycode", Paycode)
                    dr.SelectCommand.Parameters.AddWithValue("@LYear", StartDate.ToString("yyyy"))
                    dr.Fill(DtLeaveLedger)
                Else
                    s = New SqlClient.SqlDataAdapter(sSql, Common.con)
                    s.SelectCommand.Parameters.AddWithValue("@Paycode", Paycode)
                    s.SelectCommand.Parameters.AddWithValue("@LYear", StartDate.ToString("yyyy"))
                    s.Fill(DtLeaveLedger)
                End If

                ' The paycode must have a ledger row for that year before the leave is posted.
                If DtLeaveLedger.Tables(0).Rows.Count = 0 Then
                    c.Quit()
                    Me.Cursor = Cursors.Default
                    For Each ctl As Control In Me.Controls
                        ctl.Enabled = True
                    Next
                    XtraMessageBox.Show(ulf, "<size=10>Leave Record Not Found:  " & Paycode & "  </size>", "<size=9>Success</size>")
                    Exit Sub
                End If

                ' The status shows on the main form, and DoEvents repaints it during the long
                ' loop.
                XtraMasterTest.LabelControlStatus.Text = "Uploading Leave " & Paycode & " " & StartDate.ToString("dd/MM/yyyy")
                Application.DoEvents()
                ' The row is posted as Leave Application posts a leave (its checks, the days, the ledger, processing); a
                ' refusal stops the upload at this row with the paycode shown.
                Dim Refusal As String = XtraLeaveApplication.ApplyLeave(Paycode, LeaveCode, StartDate, EndDate, 0, "")
                ' The thrown refusal goes to the outer catch, which shows it together with the
                ' paycode.
                If Refusal <> "" Then Throw New Exception(Refusal)

1:
                ' Posted rows and skipped blank-paycode rows both continue here with the next row.
                i = i + 1
            End While
            ' Logged only once the loop finishes without an error.
            Common.LogPost("Leave Excel Upload")
        Catch ex As Exception
            ' Excel is quit here as well, so a failed row does not leave the COM instance running.
            c.Quit()
            Me.Cursor = Cursors.Default
            For Each ctl As Control In Me.Controls
                ctl.Enabled = True
            Next
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            XtraMessageBox.Show(ulf, "<size=10> Paycode: " & Paycode & vbNewLine & ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try


        c.Quit()
        Me.Cursor = Cursors.Default
        For Each ctl As Control In Me.Controls
            ctl.Enabled = True
        Next

        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        XtraMessageBox.Show(ulf, ("<size=10>Upload Completed</size>"), "<size=9>Success</size>")
        ' The form closes only after a successful upload. Every error path leaves it open so the
        ' user can pick another file.
        Me.Close()


    End Sub
End Class
