' Uploads manual attendance punches from an Excel sheet chosen by the user. Clicking the text box
' picks the file, and the button starts ManualPunchUpdate. That method opens the workbook through
' Excel automation and reads the first sheet from row 2 down. For each row it looks up the active
' employee, then inserts the punch into MachineRawPunch and MachineRawPunchAll. It can also mirror
' the punch through Common.parallelInsert, and then runs duplicate removal and attendance
' processing. Common.servername selects OleDb on Common.con1 or SqlClient on Common.con for every
' query.
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors
Public Class XtraManualPunchUpload
    Dim APP As Microsoft.Office.Interop.Excel.Application
    Dim worksheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim workbook As Microsoft.Office.Interop.Excel.Workbook
    Dim numRow As Integer

    Dim numCol As Integer
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Instance used for duplicate removal and attendance processing; connections and settings come
    ''' from shared members of Common.
    ''' </summary>
    Dim comclass As New Common
    Public Sub New()
        InitializeComponent()
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Message boxes in this form pass size tags in their text, which only render because HTML
        ' text is enabled here.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
    Private Sub XtraManualPunchUpload_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextEdit1.Text = ""
    End Sub
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Only an empty path is refused here; a missing or unreadable file surfaces later as the
        ' open error shown by ManualPunchUpdate.
        If TextEdit1.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select the file to upload</size>", "<size>Error</size>")
        Else
            ManualPunchUpdate()
        End If
    End Sub

    ''' <summary>
    ''' The dialog is new on every click, so cancelling leaves FileName empty, which clears the box
    ''' and makes the upload button refuse to start.
    ''' </summary>
    Private Sub TextEdit1_Click(sender As System.Object, e As System.EventArgs) Handles TextEdit1.Click
        Dim fd As OpenFileDialog = New OpenFileDialog
        fd.Filter = "Office Files|*.xlsx;*.xls;"
        fd.ShowDialog()
        TextEdit1.Text = fd.FileName
    End Sub
    Private Sub ManualPunchUpdate()
        Dim sSql As String
        Dim finalstring As String
        Dim SSQLjoin As String
        Dim sda As SqlDataAdapter
        Dim sdaray As OleDbDataAdapter
        Dim ds As DataSet
        Dim connStr As String
        Dim cnt As Integer = 0
        Dim supcnt As Integer = 0
        Dim i As Integer = 0
        Dim paycode As String = ""
        Me.Cursor = Cursors.WaitCursor
        Dim fn As String = TextEdit1.Text.Trim
        Dim appRun As Excel.Application
        Dim wbRun As Excel.Workbook
        Dim wb As Object = fn
        Dim Sheetcnt As Integer = 0
        Try
            ' A failed first attempt is swallowed and retried once below; a second failure reaches
            ' the Catch, which quits any Excel instance and shows the message.
            Try : appRun = CType(CreateObject("Excel.Application"), Excel.Application) : Catch : End Try
            If Err.Number <> 0 OrElse appRun Is Nothing Then
                appRun = CType(CreateObject("Excel.Application"), Excel.Application)
            End If
            Dim fileexists As Boolean
            Dim wsRun As Excel.Worksheet
            Dim eventexecuting As Boolean
            Dim ioerr As Integer
            Dim irow As Integer
            Dim icol As Integer
            fileexists = False
            eventexecuting = False
            ioerr = 0
            Dim wix As Integer
            wix = FreeFile
            Err.Clear()
            wbRun = appRun.Workbooks.Open(wb)
            irow = 2
            icol = 1
            ' Sheetcnt is the row being read; starting at 2 means row 1 is never treated as data.
            Sheetcnt = 2
        Catch ex As Exception
            If appRun IsNot Nothing Then appRun.Quit()
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>" + ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try

        Dim wsRun1 As Excel.Worksheet

        Try
            wsRun1 = wbRun.Worksheets(1)
        Catch ex As Exception
            appRun.Quit()
            Me.Cursor = Cursors.Default
            XtraMessageBox.Show(ulf, "<size=10>Sheet not found</size>", "<size=9>Success</size>")
            Exit Sub
        End Try
        ' Controls stay disabled for the whole loop because Application.DoEvents below keeps the
        ' form responsive and would otherwise let the upload be started again mid-run.
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = False
        Next
        XtraMasterTest.LabelControlStatus.Text = ""
        Try
            ' Reading stops at the first row whose column A is empty, so rows after a blank one
            ' are not uploaded; a row holding only spaces is skipped without ending the loop.
            Do While wsRun1.Cells(Sheetcnt, 1).value <> Nothing
                cnt = cnt + 3
                paycode = Trim(wsRun1.Cells(Sheetcnt, 1).value)

                If Trim(paycode) = "" Then
                Else
                    ' Formatting to yyyy-MM-dd and converting back drops any time part of column
                    ' B, leaving the date at midnight.
                    Dim punchdateonly As DateTime = Convert.ToDateTime(Trim(wsRun1.Cells(Sheetcnt, 2).value)).ToString("yyyy-MM-dd")
                    Dim punchtimeonly As Object = Trim(wsRun1.Cells(Sheetcnt, 3).value)
                    ' Column C supplies hours and minutes, so 09:30 becomes 09:30:00; text the
                    ' conversion rejects raises an error that ends the whole upload at this row.
                    Dim officepunch As DateTime = punchdateonly.ToString("yyyy-MM-dd") & " " & punchtimeonly & ":00"
                    XtraMasterTest.LabelControlStatus.Text = "Uploading Punch " + paycode + " " + officepunch.ToString("dd/MM/yyyy HH:mm")
                    Application.DoEvents()
                    ' The join only returns employees that are active and have both a shift master
                    ' row and an employee group; i stays 0 throughout, so the first returned row
                    ' is the one used below.
                    sSql = "select TblEmployee.PRESENTCARDNO,tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK,EmployeeGroup.ID, TblEmployee.EMPNAME from tblEmployeeShiftMaster, TblEmployee, EmployeeGroup where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId and tblemployee.PAYCODE = @paycode"
                    ds = New DataSet
                    If Common.servername = "Access" Then
                        sdaray = New OleDbDataAdapter(sSql, Common.con1)
                        sdaray.SelectCommand.Parameters.AddWithValue("@paycode", paycode)
                        sdaray.Fill(ds)

                    Else
                        sda = New SqlDataAdapter(sSql, Common.con)
                        sda.SelectCommand.Parameters.AddWithValue("@paycode", paycode)
                        sda.Fill(ds)
                    End If
                    ' A paycode with no match is skipped without any message.
                    If ds.Tables(0).Rows.Count = 0 Then
                    Else

                        ' A punch already stored (same card and time) is skipped. Any other failure
                        ' while inserting or processing this row stops the upload and is reported
                        ' with its paycode.
                        Try

                            Dim cardnumbernew As String
                            cardnumbernew = ds.Tables(0).Rows(0)("PRESENTCARDNO").ToString.Trim
                            ' The punch time is written as fixed text while card number and
                            ' paycode are parameters added in the order they appear, which OleDb
                            ' needs since it binds by position.
                            sSql = "Insert Into MachineRawPunch (CARDNO, OFFICEPUNCH,P_DAY,ISMANUAL,PAYCODE) values(@cardno,'" & officepunch.ToString("yyyy-MM-dd HH:mm:ss") & "','N','Y',@paycode)"
                            Dim sSqla As String = "Insert Into MachineRawPunchAll (CARDNO, OFFICEPUNCH,P_DAY,ISMANUAL,PAYCODE) values(@cardno,'" & officepunch.ToString("yyyy-MM-dd HH:mm:ss") & "','N','Y',@paycode)"
                            ' Only the MachineRawPunch insert can raise the duplicate error; a
                            ' failure of the MachineRawPunchAll copy is ignored, and the shared
                            ' connection is closed after each row.
                            If Common.servername = "Access" Then
                                If Not Common.con1.State = ConnectionState.Open Then
                                    Common.con1.Open()
                                End If
                                cmd1 = New OleDbCommand(sSql, Common.con1)
                                cmd1.Parameters.AddWithValue("@cardno", cardnumbernew)
                                cmd1.Parameters.AddWithValue("@paycode", paycode)
                                cmd1.ExecuteNonQuery()
                                Try
                                    cmd1 = New OleDbCommand(sSqla, Common.con1)
                                    cmd1.Parameters.AddWithValue("@cardno", cardnumbernew)
                                    cmd1.Parameters.AddWithValue("@paycode", paycode)
                                    cmd1.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                                If Common.con1.State = ConnectionState.Open Then Common.con1.Close()

                            Else
                                If Not Common.con.State = ConnectionState.Open Then
                                    Common.con.Open()
                                End If
                                cmd = New SqlCommand(sSql, Common.con)
                                cmd.Parameters.AddWithValue("@cardno", cardnumbernew)
                                cmd.Parameters.AddWithValue("@paycode", paycode)
                                cmd.ExecuteNonQuery()
                                Try
                                    cmd = New SqlCommand(sSqla, Common.con)
                                    cmd.Parameters.AddWithValue("@cardno", cardnumbernew)
                                    cmd.Parameters.AddWithValue("@paycode", paycode)
                                    cmd.ExecuteNonQuery()
                                Catch ex As Exception

                                End Try
                                If Common.con.State = ConnectionState.Open Then Common.con.Close()
                            End If

                            ' A numeric card number passes through Double, so 000123 is sent as
                            ' 123; the arguments N, Y, 0 and 0 sit where the parallel-setting
                            ' screen passes INOUT, ISMANUAL, MC_NO and Temperature.
                            If Common.IsParallel = "Y" Then
                                Dim cardNoNew As String
                                If IsNumeric(cardnumbernew) Then
                                    cardNoNew = Convert.ToDouble(cardnumbernew)
                                Else
                                    cardNoNew = cardnumbernew
                                End If
                                Common.parallelInsert(cardNoNew, paycode, officepunch, "N", "Y", ds.Tables(0).Rows(0)("EMPNAME").ToString.Trim, "0", "0")
                            End If
                            ''Remove Duplicate punches
                            comclass.Remove_Duplicate_Punches(officepunch, paycode, ds.Tables(0).Rows(i)("Id"))
                            ''Process Data
                            If ds.Tables(0).Rows(i)("ISROUNDTHECLOCKWORK").ToString() = "Y" Then
                                ' Round-the-clock employees are processed from one day before the
                                ' punch up to today; process mode M uses the IN/OUT routine for
                                ' both kinds of employee.
                                If Common.PrcessMode = "M" Then
                                    comclass.Process_AllnonRTCINOUT(officepunch.AddDays(-1), Now.Date, paycode, paycode, ds.Tables(0).Rows(i)("Id"), ds.Tables(0).Rows(i)("ISROUNDTHECLOCKWORK").ToString())
                                Else
                                    comclass.Process_AllRTC(officepunch.AddDays(-1), Now.Date, paycode, paycode, ds.Tables(0).Rows(i)("Id"))
                                End If
                            Else
                                ' Other employees are processed from the punch itself up to today.
                                If Common.PrcessMode = "M" Then
                                    comclass.Process_AllnonRTCINOUT(officepunch, Now.Date, paycode, paycode, ds.Tables(0).Rows(i)("Id"), ds.Tables(0).Rows(i)("ISROUNDTHECLOCKWORK").ToString())
                                Else
                                    comclass.Process_AllnonRTC(officepunch, Now.Date, paycode, paycode, ds.Tables(0).Rows(i)("Id"))
                                End If

                                ' EmpGrpArr is indexed by the group Id; a group with shift type M
                                ' gets the multi-shift pass in addition to the regular one.
                                If Common.EmpGrpArr(ds.Tables(0).Rows(i)("Id")).SHIFTTYPE = "M" Then
                                    comclass.Process_AllnonRTCMulti(officepunch, Now.Date, paycode, paycode, ds.Tables(0).Rows(i)("Id"))
                                End If
                            End If
                        Catch ex As Exception
                            ' Because parallel insert, duplicate removal and processing all follow
                            ' the insert, a skipped duplicate skips them as well.
                            If Common.servername = "Access" AndAlso Common.con1.State = ConnectionState.Open Then Common.con1.Close()
                            If Common.servername <> "Access" AndAlso Common.con.State = ConnectionState.Open Then Common.con.Close()
                            If Not (ex.Message.Contains("Violation of PRIMARY KEY constraint") OrElse ex.Message.Contains("duplicate values")) Then Throw
                        End Try


                    End If

                End If

                supcnt = 1
                Sheetcnt = Sheetcnt + 1
            Loop
            ' The log entry is written only when every row has been read without an uncaught
            ' error.
            Common.LogPost("Manual Punch Excel Upload")

        Catch ex As Exception
            ' A failure, such as a date that will not convert or a row that cannot be inserted,
            ' stops the upload. Punches already inserted stay in place, and the message shows the
            ' paycode of the failing row.
            appRun.Quit()
            ' Cursor and controls are restored on failure too, and the form stays open so the
            ' upload can be retried.
            Me.Cursor = Cursors.Default
            For Each ctrl As Control In Me.Controls
                ctrl.Enabled = True
            Next
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            XtraMessageBox.Show(ulf, "<size=10> Paycode: " + paycode + vbCrLf + ex.Message.ToString.Trim & "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try
        appRun.Quit()
        Me.Cursor = Cursors.Default
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = True
        Next
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        XtraMessageBox.Show(ulf, "<size=10>Upload Completed</size>", "<size=9>Success</size>")
        ' The form closes only after a fully successful run.
        Me.Close()
    End Sub
End Class
