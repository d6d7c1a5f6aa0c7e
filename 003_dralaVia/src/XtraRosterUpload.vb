' A Windows form that imports a shift roster from a spreadsheet into the time register and then
' reruns attendance processing for each affected employee. The user picks a file by clicking the
' text box and starts the import with the button. The file is first tried as XML, and each node's
' attribute values are dumped to a ".out" file beside it. Excel then reads the first worksheet
' from row 2: column A is the paycode, B the date and C the shift code. Each row's register entry
' is updated in Access or SQL Server, as Common.servername chooses, and Common's processing
' routines run from that date to today.
Imports System
Imports System.IO
Imports System.Xml
Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Public Class XtraRosterUpload
    Dim APP As Excel.Application
    Dim worksheet As Excel.Worksheet
    Dim workbook As Excel.Workbook
    Dim numRow As Integer
    Dim numCol As Integer
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Shared command objects, replaced with a fresh command for each row's register update.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Instance through which the attendance processing routines are called after each row is
    ''' written.
    ''' </summary>
    Dim comclass As New Common
    Public Sub New()
        InitializeComponent()

        ' Every message box on this form passes this look-and-feel so it takes the same skin, and
        ' AllowHtmlText lets the <size> tags in the message texts render.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
    Private Sub XtraRosterUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextEdit1.Text = ""
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Trim makes a path of only spaces count as no file.
        If TextEdit1.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Please select file to upload</size>", "<size>Error</size>")
        Else
            UploadRoster()
        End If
    End Sub

    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.Click
        Dim filedlg As New System.Windows.Forms.OpenFileDialog
        ' Cancelling the dialog leaves FileName empty, which clears the box, so the button's
        ' empty-path check then blocks the upload.
        filedlg.Filter = "Office Files|*.xlsx;*.xls;*.xml;"
        filedlg.ShowDialog()
        TextEdit1.Text = filedlg.FileName
    End Sub
    ''' <summary>
    ''' Writes one line per node in depth-first preorder: the node's attribute values, each followed
    ''' by a comma, then the same for each child. Each While runs at most once because of Exit Sub,
    ''' so the pair acts as an if/else. For &lt;r a="1"&gt;&lt;e b="2" c="3"/&gt;&lt;/r&gt; the
    ''' lines are "1," and "2,3,".
    ''' </summary>
    Private Sub getsubnode(ByVal vnode As XmlNode, ByVal outfilewriter As StreamWriter)
        Dim stmp As String
        While vnode.HasChildNodes
            stmp = ""
            For Each xatr As XmlAttribute In vnode.Attributes
                stmp = stmp & xatr.Value & ","
            Next
            outfilewriter.WriteLine(stmp)
            For Each xnod As XmlNode In vnode
                getsubnode(xnod, outfilewriter)
            Next
            Exit Sub
        End While
        While Not vnode.HasChildNodes
            stmp = ""
            For Each xatr As XmlAttribute In vnode.Attributes
                stmp = stmp & xatr.Value & ","
            Next
            outfilewriter.WriteLine(stmp)
            Exit Sub
        End While
    End Sub
    ''' <summary>
    ''' Runs the whole import on the UI thread. Rows are handled one at a time, and each row is
    ''' committed before the next is read. An exception on any row stops the loop, but earlier rows
    ''' stay written.
    ''' </summary>
    Private Sub UploadRoster()
        Dim sPaycode As String
        Dim sql As String
        ' For .xls or .xlsx files Load throws, and the empty Catch ignores it, so the Excel import
        ' below always runs whether or not the XML dump worked.
        Try
            Dim doc As XmlDocument
            Dim node As XmlNode
            Dim outfilewriter As StreamWriter
            Dim c As Int32
            ' The dump goes next to the input with ".out" appended, so roster.xml produces
            ' roster.xml.out.
            Dim outfile As New FileStream(TextEdit1.Text & ".out", FileMode.OpenOrCreate)
            doc = New XmlDocument()
            ' With no resolver, external DTDs or entities referenced by the file are not fetched
            ' during Load.
            doc.XmlResolver = Nothing
            doc.Load((TextEdit1.Text))
            node = doc.DocumentElement
            outfilewriter = New StreamWriter(outfile)
            getsubnode(node, outfilewriter)
            outfilewriter.Close()
            outfile.Close()
        Catch ex As Exception
        End Try
        Dim RowCount As Integer = 0
        Dim errcount As Integer = 0
        Dim TotalCount As Integer = 0
        Dim Rowno As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        Dim fname As Object = TextEdit1.Text.Trim
        Dim objExcel As Excel.Application
        Dim objBook As Excel.Workbook
        Dim fContinue As Boolean
        Dim intRetValue As Integer
        Dim fNum As Integer
        Dim objSheet As Excel.Worksheet
        Dim MinRows As Integer = 0
        Try
            ' A separate Excel instance is started. A failure to open the file is shown and the
            ' upload stops before any row is read.
            Try : objExcel = CreateObject("Excel.Application") : Catch : End Try
            ' If the first CreateObject failed, it is tried once more. A second failure lands in
            ' the Catch, which reports the message and ends the upload.
            If Err.Number OrElse objExcel Is Nothing Then
                objExcel = CreateObject("Excel.Application")
            End If
            fContinue = False
            intRetValue = 0
            fNum = FreeFile()
            Err.Clear()

            objBook = objExcel.Workbooks.Open(fname)
            ' Row 1 is treated as a header, so data reading starts at row 2.
            Rowno = 2
        Catch ex As Exception
            ' Excel is quit here so a workbook that failed to open does not leave its own Excel
            ' instance running.
            If objExcel IsNot Nothing Then objExcel.Quit()
            Cursor = Cursors.Default
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" + ex.Message.ToString.Trim + "</size>", "<size=9>Error</size>")
            Exit Sub
        End Try
        Try
            ' Worksheets is 1-based, so this is the first sheet in the workbook.
            objSheet = objBook.Worksheets(1)
        Catch ex As Exception

            objExcel.Quit()
            Cursor = Cursors.Default
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Sheet not found</size>", "<size=9>Success</size>")
            Exit Sub
        End Try
        Try
            ' Controls are disabled because Application.DoEvents below processes clicks while the
            ' loop runs. Without this, a second upload could start during the first.
            For Each ctlr As Control In Me.Controls
                ctlr.Enabled = False

            Next
            Dim lastrowNum As Integer = 0
            ' The loop ends at the first row whose column A cell is empty, so any rows after a gap
            ' are never read.
            While objSheet.Cells(Rowno, 1).value <> Nothing
                RowCount = RowCount + 3

                sPaycode = ""
                sPaycode = Trim(objSheet.Cells(Rowno, 1).value)
                If Trim(sPaycode) = "" Then
                    GoTo L1
                End If


                If Trim(sPaycode) <> "" Then
                Else
                    GoTo L1
                End If
                ' The cell is parsed as a date and then formatted as text, which is converted back
                ' to Date. A value with a time of day therefore becomes midnight of the same day.
                ' A cell that cannot be parsed throws and stops the import.
                Dim dateoffice As Date = Convert.ToDateTime(Trim(objSheet.Cells(Rowno, 2).value)).ToString("yyyy-MM-dd")
                Dim shift As String = Trim(objSheet.Cells(Rowno, 3).value)
                Dim Presentcard As String


                Dim s As String
                ' Both weekly-off codes are normalised to "OFF", so later branches test only for
                ' "OFF".
                If shift.Trim = "OFF" Or shift.Trim = "WO" Then
                    shift = "OFF"
                Else
                    ' Any other code must exist in tblshiftmaster. An unknown shift jumps to Skip,
                    ' so the row is left unchanged and no message is shown.
                    sql = "select * from tblshiftmaster where SHIFT=@shift "
                    Dim ds1 As New DataSet
                    If Common.servername = "Access" Then
                        Dim adpt1 As New OleDbDataAdapter(sql, Common.con1)
                        adpt1.SelectCommand.Parameters.AddWithValue("@shift", shift)
                        adpt1.Fill(ds1)
                    Else
                        Dim adpt As New SqlDataAdapter(sql, Common.con)
                        adpt.SelectCommand.Parameters.AddWithValue("@shift", shift)
                        adpt.Fill(ds1)
                    End If
                    If ds1.Tables(0).Rows.Count = 0 Then
                        GoTo Skip
                    End If
                    Dim DateAttendance As DateTime
                    DateAttendance = dateoffice.ToString("yyyy-MM-dd") & " 00:00:00"
                    ' The main form's status label shows the current paycode and date. DoEvents
                    ' lets it repaint during the long loop.
                    XtraMasterTest.LabelControlStatus.Text = "Uploading Roster " + sPaycode + " " + DateAttendance.ToString("dd/MM/yyyy")

                    Application.DoEvents()

                    '------------------------SHIFT CHANGING----------------------------------
                End If


                ' Holds the shift's StartTime and EndTime, which only the SQL Server non-OFF
                ' update reads, from its first row.
                Dim dTemp1 As DataSet = New DataSet()
                If shift.Trim <> "OFF" Or shift.Trim <> "WO" Then
                    sql = "select shift, StartTime,EndTime  from tblshiftmaster where Shift =@shift "
                    If Common.servername = "Access" Then
                        Dim adpt As New OleDbDataAdapter(sql, Common.con1)
                        adpt.SelectCommand.Parameters.AddWithValue("@shift", shift)
                        adpt.Fill(dTemp1)
                    Else
                        Dim adpt As New SqlDataAdapter(sql, Common.con)
                        adpt.SelectCommand.Parameters.AddWithValue("@shift", shift)
                        adpt.Fill(dTemp1)
                    End If
                End If

                Dim dtmrosterempl As New DataSet
                ' The row is processed only for an active employee who has a shift-master record
                ' and a matching employee group. Otherwise it jumps to Skip. The first matching
                ' row supplies the round-the-clock flag and group Id used below.
                sql = "select TblEmployee.paycode, TblEmployee.PRESENTCARDNO,tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK,EmployeeGroup.ID, TblEmployee.EMPNAME " & _
                    "from tblEmployeeShiftMaster, TblEmployee, EmployeeGroup " & _
                    "where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE " & _
                    "and TblEmployee.ACTIVE = 'Y' " & _
                    "and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId " & _
                    "and tblemployee.payCode =@paycode"
                dtmrosterempl = New DataSet
                If Common.servername = "Access" Then
                    Dim adat As New OleDbDataAdapter(sql, Common.con1)
                    adat.SelectCommand.Parameters.AddWithValue("@paycode", sPaycode)
                    adat.Fill(dtmrosterempl)
                Else
                    Dim adat As New SqlDataAdapter(sql, Common.con)
                    adat.SelectCommand.Parameters.AddWithValue("@paycode", sPaycode)
                    adat.Fill(dtmrosterempl)
                End If
                If dtmrosterempl.Tables(0).Rows.Count = 0 Then
                    GoTo Skip
                End If
                ' A failed register update stops the import like any other row error, before
                ' reprocessing runs for that employee and date.
                Try
                    ' Name/value pairs, all passed as strings, which are bound to whichever
                    ' command runs below.
                    Dim updParams As New List(Of String())
                    If Common.servername = "Access" Then
                        If shift = "OFF" Then

                            ' OleDb binds parameters by position, not by name. Each Add order
                            ' below therefore matches the order in which the placeholders appear
                            ' in its SQL. Access compares the date as FORMAT text against the
                            ' "yyyy-MM-dd" string.
                            sql = "update tbltimeregister set ManualRoster='Y', " & _
                                "Status='WO', " & _
                                 "Wo_Value=1, " & _
                                "leavevalue=0, " & _
                                "PresentValue=0, AbsentValue=0, Holiday_Value=0, shift='OFF', shiftattended='OFF',FLAG='1' where FORMAT(DateOffice,'yyyy-MM-dd')=@dateoffice AND  paycode=@paycode"
                            updParams.Add({"@dateoffice", Format(dateoffice, "yyyy-MM-dd")})
                            updParams.Add({"@paycode", sPaycode})
                        Else
                            ' This Access update marks the day absent for the new shift and zeroes
                            ' the hours, overtime and leave values. Unlike the SQL Server branch,
                            ' it does not set shift start and end times.
                            sql = "update TBLTIMEREGISTER set " & _
                                "ManualRoster='Y', " & _
                                "Shift=@shift," & _
                                "ShiftAttended=@shiftattended," & _
                                "Status='A'," & _
                                "WO_Value=0," & _
                                "AbsentValue=1," & _
                                "leavevalue=0," & _
                                "HOLIDAY_VALUE=0," & _
                                "HOURSWORKED=0," & _
                                "OtDuration=0," & _
                                "OTAmount=0 " & _
                                "where paycode=@paycode " & _
                                "and FORMAT(DateOffice,'yyyy-MM-dd')=@dateoffice"
                            updParams.Add({"@shift", shift.Trim})
                            updParams.Add({"@shiftattended", shift.Trim})
                            updParams.Add({"@paycode", sPaycode})
                            updParams.Add({"@dateoffice", Format(dateoffice, "yyyy-MM-dd")})


                        End If
                    Else
                        If shift = "OFF" Then
                            ' In SQL Server, DateOffice is compared directly with the "yyyy-MM-dd"
                            ' string, which the server converts to a date.
                            sql = "update tbltimeregister set " & _
                                "ManualRoster='Y', " & _
                                "Status='WO', " & _
                                 "Wo_Value=1, " & _
                                "leavevalue=0, " & _
                                "PresentValue=0, " & _
                                "AbsentValue=0, " & _
                                "Holiday_Value=0, " & _
                                "shift='OFF', " & _
                                "shiftattended='OFF'," & _
                                "FLAG='1' " & _
                                "where dateoffice=@dateoffice " & _
                                "AND  paycode=@paycode"
                            updParams.Add({"@dateoffice", dateoffice.ToString("yyyy-MM-dd")})
                            updParams.Add({"@paycode", sPaycode})

                        Else
                            ' The SQL Server update also stores the shift's start and end times
                            ' from tblshiftmaster. Each is formatted with the date part as stored
                            ' in that table, not the roster date.
                            sql = "update tbltimeregister set  " & _
                                "ManualRoster='Y', " & _
                                "shiftstarttime=@shiftstarttime," & _
                                "shiftendtime=@shiftendtime,  " & _
                                "shift=@shift," & _
                                "shiftattended=@shiftattended," & _
                                "FLAG='1'," & _
                                "status='A'  where dateoffice=@dateoffice " & _
                                "AND  paycode=@paycode"
                            updParams.Add({"@shiftstarttime", Convert.ToDateTime(dTemp1.Tables(0).Rows(0)("StartTime")).ToString("yyyy-MM-dd HH:mm:ss")})
                            updParams.Add({"@shiftendtime", Convert.ToDateTime(dTemp1.Tables(0).Rows(0)("EndTime")).ToString("yyyy-MM-dd HH:mm:ss")})
                            updParams.Add({"@shift", shift})
                            updParams.Add({"@shiftattended", shift})
                            updParams.Add({"@dateoffice", dateoffice.ToString("yyyy-MM-dd")})
                            updParams.Add({"@paycode", sPaycode})

                        End If
                    End If
                    ' The shared connection is opened only if it is closed, and it is closed again
                    ' after each row's update.
                    If Common.servername = "Access" Then
                        If Common.con1.State = ConnectionState.Open Then
                        Else
                            Common.con1.Open()
                        End If
                        cmd1 = New OleDbCommand(sql, Common.con1)
                        For Each prm As String() In updParams
                            cmd1.Parameters.AddWithValue(prm(0), prm(1))
                        Next
                        cmd1.ExecuteNonQuery()
                        If Common.con1.State = ConnectionState.Open Then
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State = ConnectionState.Open Then
                        Else
                            Common.con.Open()
                        End If
                        cmd = New SqlCommand(sql, Common.con)
                        For Each prm As String() In updParams
                            cmd.Parameters.AddWithValue(prm(0), prm(1))
                        Next
                        cmd.ExecuteNonQuery()
                        If Common.con.State = ConnectionState.Open Then
                            Common.con.Close()
                        End If
                    End If
                    '----------------------------------------------------------
                Catch ex As Exception
                    ' Rethrowing sends the failure to the outer handler. That handler reports it
                    ' with this row's paycode, so processing never runs for a row whose update
                    ' failed.
                    Throw
                End Try

                ' Round-the-clock employees are reprocessed from the day before the roster date.
                ' Others start at the roster date. Both ranges run to today and use the same
                ' paycode as both from and to.
                If dtmrosterempl.Tables(0).Rows(0)("ISROUNDTHECLOCKWORK").ToString() = "Y" Then

                    ' In mode "M", the IN/OUT routine is used for both kinds of employee, with the
                    ' round-the-clock flag passed so it can tell them apart.
                    If Common.PrcessMode = "M" Then
                        comclass.Process_AllnonRTCINOUT(dateoffice.AddDays(-1), Now.Date, sPaycode, sPaycode, dtmrosterempl.Tables(0).Rows(0)("Id"), dtmrosterempl.Tables(0).Rows(0)("ISROUNDTHECLOCKWORK").ToString())
                    Else
                        comclass.Process_AllRTC(dateoffice.AddDays(-1), Now.Date, sPaycode, sPaycode, dtmrosterempl.Tables(0).Rows(0)("Id"))
                    End If
                Else


                    If Common.PrcessMode = "M" Then
                        comclass.Process_AllnonRTCINOUT(dateoffice, Now.Date, sPaycode, sPaycode, dtmrosterempl.Tables(0).Rows(0)("Id"), dtmrosterempl.Tables(0).Rows(0)("ISROUNDTHECLOCKWORK").ToString())
                    Else
                        comclass.Process_AllnonRTC(dateoffice, Now.Date, sPaycode, sPaycode, dtmrosterempl.Tables(0).Rows(0)("Id"))
                    End If

                    ' EmpGrpArr is indexed by the employee's group Id. Groups whose SHIFTTYPE is
                    ' "M" get an extra multi-shift pass after normal processing.
                    If Common.EmpGrpArr(dtmrosterempl.Tables(0).Rows(0)("Id")).SHIFTTYPE = "M" Then
                        comclass.Process_AllnonRTCMulti(dateoffice, Now.Date, sPaycode, sPaycode, dtmrosterempl.Tables(0).Rows(0)("Id"))
                    End If

                End If

' Both jump labels land here, so skipped rows still advance to the next row.
L1:
Skip:
                Rowno = Rowno + 1
            End While
            ' The log entry is written once, after the loop ends at an empty paycode cell.
            Common.LogPost("Roster Excel Upload")
        Catch ex As Exception
            ' Cleanup on a failed row: Excel is quit, the cursor, controls and status label are
            ' restored, and the failing paycode is reported. The form stays open so the user can
            ' retry.
            objExcel.Quit()
            Cursor = Cursors.Default
            For Each ctlr As Control In Me.Controls
                ctlr.Enabled = True

            Next
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10> Paycode: " + sPaycode + vbNewLine + ex.Message.ToString.Trim + "</size>", "<size=9>Error</size>")


            Exit Sub
        End Try
        ' On success, the same cleanup runs, and then the form closes after the completion
        ' message.
        objExcel.Quit()
        Cursor = Cursors.Default
        For Each ctlr As Control In Me.Controls
            ctlr.Enabled = True

        Next
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Upload Completed</size>", "<size=9>Success</size>")

        Me.Close()

    End Sub
End Class
