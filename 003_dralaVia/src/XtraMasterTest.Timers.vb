' Form-side scheduling and navigation: timer handlers that email daily reports, run attendance
' processing, send absence SMS, push cloud data, download logs and back up data, plus menu buttons
' that open dialogs or swap pages in the side panel. Every database step picks OleDb on con1 when
' servername is "Access" and SqlClient on con otherwise. TimerDataProcess acts as a startup step:
' it processes attendance once and then arms the SMS, cloud, auto-download and IOCL timers. The
' report-email, SMS, cloud and backup handlers turn their own timer off while working and back on
' when done. The report email path shares the ReportMail, reportName and whereClauseEmail fields
' with the report form it drives.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports dralaVia.Common
Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on every tick. It reads the report schedule, checks whether its send minute has come,
    ''' and then builds and mails each configured report for each configured branch.
    ''' </summary>
    Private Sub TimerReportEmail_Tick(sender As Object, e As EventArgs) Handles TimerReportEmail.Tick
        ' Stops further ticks while the work runs. Every exit path below turns the timer back on,
        ' either directly or through the final Finally.
        TimerReportEmail.Enabled = False
        ' Static, so it keeps its value across ticks. It is the memory SendTimeDue uses to tell
        ' whether a minute was already handled.
        Static lastMailCheck As String = ""
        Dim DtSetReportLoc As New DataSet
        Dim DtSetTime As New DataSet
        Dim DtSetMail As New DataSet
        Dim sqlda_ReportLoc As SqlDataAdapter
        Dim oldba_ReportLoc As OleDbDataAdapter
        Dim SqlString As String

        ' Only the first row of this table is read, for SentTime, BranchCode and ReportType.
        SqlString = "select * from ReportEmailSetting"

        Try
            If (servername = "Access") Then
                oldba_ReportLoc = New OleDbDataAdapter(SqlString, con1)
                oldba_ReportLoc.Fill(DtSetReportLoc)
            Else
                sqlda_ReportLoc = New SqlDataAdapter(SqlString, con)
                sqlda_ReportLoc.Fill(DtSetReportLoc)
            End If
        Catch ex As Exception
            ' A failed settings query just skips this tick. The handler returns before the outer
            ' Try, so ReportMail is left as it was.
            TimerReportEmail.Enabled = True
            Exit Sub
        Finally
        End Try
        Try
        ' With no schedule row, nothing is sent and the Finally re-arms the timer.
        If DtSetReportLoc.Tables(0).Rows.Count > 0 Then
            ' SentTime must be stored as HH:mm, for example "09:05"; any other value never sends. A
            ' send minute that falls between two ticks is still caught, and a minute already checked
            ' cannot trigger a second send.
            If Common.SendTimeDue(lastMailCheck, DtSetReportLoc.Tables(0).Rows(0).Item("SentTime").ToString.Trim, Now) Then
                Dim strServer, strSender, strType, strUserName, strPass As String
                Dim strPort As String
                Dim enableSSL As Boolean
                Dim SenderName As String
                Dim ccMail As String = ""
                ' The SMTP settings are read only when a send is due, and only the first row of
                ' tblMailSetup is used.
                SqlString = "select * from tblMailSetup"
                If servername = "Access" Then
                    oldba_ReportLoc = New OleDbDataAdapter(SqlString, con1)
                    oldba_ReportLoc.Fill(DtSetMail)
                Else
                    sqlda_ReportLoc = New SqlDataAdapter(SqlString, con)
                    sqlda_ReportLoc.Fill(DtSetMail)
                End If
                If DtSetMail.Tables(0).Rows.Count > 0 Then
                    strServer = DtSetMail.Tables(0).Rows(0).Item("Server").ToString.Trim
                    strSender = DtSetMail.Tables(0).Rows(0).Item("sender").ToString.Trim
                    strType = DtSetMail.Tables(0).Rows(0).Item("type").ToString.Trim
                    strUserName = DtSetMail.Tables(0).Rows(0).Item("username").ToString.Trim
                    strPass = DtSetMail.Tables(0).Rows(0).Item("password").ToString.Trim
                    ' Only an exact "Y" after trimming turns on SSL. Any other value, including
                    ' "y" or empty, leaves it off.
                    If DtSetMail.Tables(0).Rows(0).Item("IsEnable").ToString.Trim = "Y" Then
                        enableSSL = True
                    Else
                        enableSSL = False
                    End If
                    strPort = DtSetMail.Tables(0).Rows(0).Item("Port").ToString.Trim
                    SenderName = DtSetMail.Tables(0).Rows(0).Item("SenderName").ToString.Trim
                    ccMail = DtSetMail.Tables(0).Rows(0).Item("CCMail").ToString.Trim
                Else
                    ' Exit Sub inside the Try still runs the Finally, so ReportMail is cleared and
                    ' the timer re-armed.
                    TimerReportEmail.Enabled = True
                    Exit Sub
                End If
                ' One report form instance serves every branch and report type of this send.
                Dim ObjReportForm As New XtraReportsDaily
                ' Stays True while the reports are generated. The Finally resets it, even when a
                ' step throws.
                ReportMail = True
                Dim mailFailed As Boolean = False
                ' BranchCode is a comma list, for example "B1, B2", which gives "B1" and " B2"
                ' before the later Trim. An empty value gives one empty entry, so the loop still
                ' runs once.
                Dim BranchArr() As String = DtSetReportLoc.Tables(0).Rows(0).Item("BranchCode").ToString.Trim.Split(",")
                Dim ReportTypeArr() As String = DtSetReportLoc.Tables(0).Rows(0).Item("ReportType").ToString.Trim.Split(",")
                For i As Integer = 0 To BranchArr.Length - 1
                    ' Sets the shared filter that the report calls below can read. Single quotes
                    ' are doubled so that a code such as O'X stays inside the SQL literal as O''X.
                    whereClauseEmail = " tblEmployee.BRANCHCODE = '" + BranchArr(i).Trim.Replace("'", "''") + "'"
                    ' The recipient address comes from the branch row. The same trimmed code is
                    ' bound as a parameter; OleDb binds by position, so the name matters only for
                    ' SqlClient.
                    SqlString = "select Email from tblbranch where BRANCHCODE = @BranchCode"
                    ' A fresh DataSet per branch, so the Email lookup below never sees the
                    ' previous branch's row.
                    DtSetMail = New DataSet
                    If servername = "Access" Then
                        oldba_ReportLoc = New OleDbDataAdapter(SqlString, con1)
                        oldba_ReportLoc.SelectCommand.Parameters.AddWithValue("@BranchCode", BranchArr(i).Trim)
                        oldba_ReportLoc.Fill(DtSetMail)
                    Else
                        sqlda_ReportLoc = New SqlDataAdapter(SqlString, con)
                        sqlda_ReportLoc.SelectCommand.Parameters.AddWithValue("@BranchCode", BranchArr(i).Trim)
                        sqlda_ReportLoc.Fill(DtSetMail)
                    End If
                    ' Each report type name must match exactly after trimming, with case counted.
                    ' Unknown names are ignored, and a name listed twice is generated and sent
                    ' twice.
                    For j As Integer = 0 To ReportTypeArr.Length - 1
                        If ReportTypeArr(j).Trim = "Daily Attendance" Then
                            Dim ReportNm As String = "DailyAttendance"
                            ' Stored in the shared reportName field before the report call. The
                            ' attachment below opens the Reports folder under this same name, so
                            ' the two must stay in step.
                            reportName = ReportNm + (Now).ToString("yyyyMMddHHmmss") + ".xlsx"
                            ObjReportForm.SpotXl_AttendanceGrid("")
                            Dim SmtpServer = New SmtpClient
                            Dim Mail = New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            ' The username column is passed as the SMTP login, or the sender
                            ' address when it is empty.
                            SmtpServer.Credentials = New System.Net.NetworkCredential(If(strUserName <> "", strUserName, strSender), strPass)
                            ' An empty or non-numeric Port, or one above 32767, makes
                            ' Convert.ToInt16 throw here. This happens before the Try, so the
                            ' exception leaves the handler; the Finally at the end still turns
                            ' the timer back on.
                            SmtpServer.Port = Convert.ToInt16(strPort)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = strServer
                            Mail = New MailMessage()
                            Mail.From = New MailAddress(strSender)
                            ' A failure while building or sending one report mail is caught and
                            ' noted for the final alert, so the remaining report types and
                            ' branches are still attempted.
                            Try
                                ' If the branch has no tblbranch row, Rows(0) throws here. The
                                ' Catch then counts it as a failed mail.
                                Mail.To.Add(DtSetMail.Tables(0).Rows(0).Item("Email").ToString.Trim)
                                If ccMail.Trim <> "" Then
                                    ' The CC column may hold several addresses separated by
                                    ' commas, which MailAddressCollection.Add accepts in one
                                    ' string.
                                    Mail.CC.Add(ccMail)
                                End If
                                Mail.IsBodyHtml = True
                                Mail.IsBodyHtml = True
                                Mail.Subject = "Daily Attendance Report"
                                ' The body date uses day/month/year order.
                                Mail.Body = "Please find the attached Daily Attendance Report for date " + (Now).ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                Mail.Attachments.Add(attachment)
                                SmtpServer.Send(Mail)

                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                ' Disposing the message also disposes its attachment, which
                                ' releases the report file. The client is disposed per mail, so
                                ' each report opens its own SMTP session.
                                Mail.Dispose()
                                SmtpServer.Dispose()
                            End Try
                        End If
                        ' Same build-and-send steps as the attendance block, with the late arrival
                        ' grid, its own file prefix and its own subject.
                        If ReportTypeArr(j).Trim = "Daily Late Arrival" Then
                            Dim ReportNm As String = "DailyLateArrival"
                            reportName = ReportNm + (Now).ToString("yyyyMMddHHmmss") + ".xlsx"
                            ObjReportForm.SpotXl_LateArrivalGrid("")
                            Dim SmtpServer = New SmtpClient
                            Dim Mail = New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New System.Net.NetworkCredential(If(strUserName <> "", strUserName, strSender), strPass)
                            SmtpServer.Port = Convert.ToInt16(strPort)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = strServer
                            Mail = New MailMessage()
                            Mail.From = New MailAddress(strSender)
                            Try
                                Mail.To.Add(DtSetMail.Tables(0).Rows(0).Item("Email").ToString.Trim)
                                If ccMail.Trim <> "" Then
                                    Mail.CC.Add(ccMail)
                                End If
                                Mail.IsBodyHtml = True
                                Mail.IsBodyHtml = True
                                Mail.Subject = "Daily Late Arrival"
                                Mail.Body = "Please find the attached Daily Late Arrival Report for date " + (Now).ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                Mail.Attachments.Add(attachment)
                                SmtpServer.Send(Mail)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                Mail.Dispose()
                                SmtpServer.Dispose()
                            End Try


                        End If
                        ' Same steps again, for the absenteeism grid.
                        If ReportTypeArr(j).Trim = "Daily Absenteeism" Then
                            Dim ReportNm As String = "DailyAbsenteeism"
                            reportName = ReportNm + (Now).ToString("yyyyMMddHHmmss") + ".xlsx"
                            ObjReportForm.SpotXl_AbsenteeismGrid("")
                            Dim SmtpServer = New SmtpClient
                            Dim Mail = New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New System.Net.NetworkCredential(If(strUserName <> "", strUserName, strSender), strPass)
                            SmtpServer.Port = Convert.ToInt16(strPort)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = strServer
                            Mail = New MailMessage()
                            Mail.From = New MailAddress(strSender)
                            Try
                                Mail.To.Add(DtSetMail.Tables(0).Rows(0).Item("Email").ToString.Trim)
                                If ccMail.Trim <> "" Then
                                    Mail.CC.Add(ccMail)
                                End If
                                Mail.IsBodyHtml = True
                                Mail.IsBodyHtml = True
                                Mail.Subject = "Daily Absenteeism"
                                Mail.Body = "Please find the attached Daily Absenteeism Report for date " + (Now).ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                Mail.Attachments.Add(attachment)
                                SmtpServer.Send(Mail)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                Mail.Dispose()
                                SmtpServer.Dispose()
                            End Try

                        End If
                        ' Same steps again, for the present grid.
                        If ReportTypeArr(j).Trim = "Daily Present" Then
                            Dim ReportNm As String = "DailyPresent"
                            reportName = ReportNm + (Now).ToString("yyyyMMddHHmmss") + ".xlsx"
                            ObjReportForm.SpotXl_PresentGrid("")
                            Dim SmtpServer = New SmtpClient
                            Dim Mail = New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New System.Net.NetworkCredential(If(strUserName <> "", strUserName, strSender), strPass)
                            SmtpServer.Port = Convert.ToInt16(strPort)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = strServer
                            Mail = New MailMessage()
                            Mail.From = New MailAddress(strSender)
                            Try
                                Mail.To.Add(DtSetMail.Tables(0).Rows(0).Item("Email").ToString.Trim)
                                If ccMail.Trim <> "" Then
                                    Mail.CC.Add(ccMail)
                                End If
                                Mail.IsBodyHtml = True
                                Mail.IsBodyHtml = True
                                Mail.Subject = "Daily Present"
                                Mail.Body = "Please find the attached Daily Present Report for date " + (Now).ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                Mail.Attachments.Add(attachment)
                                SmtpServer.Send(Mail)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                Mail.Dispose()
                                SmtpServer.Dispose()
                            End Try

                        End If
                        ' The performance report uses the DailyXl_ call, not a SpotXl_ call, and
                        ' its body names yesterday's date instead of today's.
                        If ReportTypeArr(j).Trim = "Daily Performance" Then
                            Dim ReportNm As String = "DailyPerformance"
                            reportName = ReportNm + (Now).ToString("yyyyMMddHHmmss") + ".xlsx"
                            ObjReportForm.DailyXl_PerformanceGrid("")
                            Dim SmtpServer = New SmtpClient
                            Dim Mail = New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New System.Net.NetworkCredential(If(strUserName <> "", strUserName, strSender), strPass)
                            SmtpServer.Port = Convert.ToInt16(strPort)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = strServer
                            Mail = New MailMessage()
                            Mail.From = New MailAddress(strSender)
                            Try
                                Mail.To.Add(DtSetMail.Tables(0).Rows(0).Item("Email").ToString.Trim)
                                If ccMail.Trim <> "" Then
                                    Mail.CC.Add(ccMail)
                                End If
                                Mail.IsBodyHtml = True
                                Mail.IsBodyHtml = True
                                Mail.Subject = "Daily Performance"
                                Mail.Body = "Please find the attached Daily Performance Report for date " + (Now.AddDays(-1)).ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                Mail.Attachments.Add(attachment)
                                SmtpServer.Send(Mail)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                Mail.Dispose()
                                SmtpServer.Dispose()
                            End Try

                        End If
                    Next

                    ' Cleared after each branch, so no branch filter stays set once the loop ends.
                    whereClauseEmail = ""
                Next
                ' This alert is shown once after all branches. It reports a failure if any single
                ' mail failed.
                Dim msg As Message = New Message("Mail Sent", "Daily report has been sent to Location mail ID")
                If mailFailed Then
                    msg = New Message("Mail Failed", "Some daily reports could not be sent to Location mail ID")
                End If
                AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)
            End If

        End If
        Finally
        ReportMail = False
        TimerReportEmail.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs at startup. It optionally downloads logs and processes recent attendance for every
    ''' active employee, then configures and starts the other background timers.
    ''' </summary>
    Private Sub TimerDataProcess_Tick(sender As Object, e As EventArgs) Handles TimerDataProcess.Tick
        Dim SqlConnection1 As SqlConnection
        Dim oledbconn As OleDbConnection

        ' Not turned back on in this handler, so its work happens once per enable.
        TimerDataProcess.Enabled = False

        ' Only the connection matching servername is created. The adapters below open and close it
        ' themselves during Fill.
        If servername = "Access" Then
            oledbconn = New OleDb.OleDbConnection(ConnectionString)
        Else
            SqlConnection1 = New SqlConnection(ConnectionString)
        End If

        ' A value of 1 shows the log download dialog modally, so the downloaded logs exist before
        ' processing starts.
        If LogDownLoadCounter = 1 Then
            XtraAutoDownloadLogs.ShowDialog()
        End If
        Dim cmnCls As New Common
        Dim msg As Message = New Message("Data Process", "Data Process is running in background")
        ' Processing runs only when AutoProcess is exactly "Y". The timer setup further down runs
        ' in either case.
        If AutoProcess = "Y" Then
            AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)
            Dim sqldataDAt As SqlDataAdapter
            Dim oleExlAdp As OleDbDataAdapter
            Dim dtSetEmp As New DataSet
            ' The inner joins return only active employees that have both a shift master row and a
            ' matching employee group.
            Dim stSQL As String = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id " _
                                & "from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE " _
                                & "and TblEmployee.ACTIVE = 'Y' and TblEmployee.EmployeeGroupId=EmployeeGroup.GroupId"
            If servername = "Access" Then
                oleExlAdp = New OleDbDataAdapter(stSQL, oledbconn)
                oleExlAdp.Fill(dtSetEmp)
            Else
                sqldataDAt = New SqlDataAdapter(stSQL, SqlConnection1)
                sqldataDAt.Fill(dtSetEmp)
            End If
            If dtSetEmp.Tables(0).Rows.Count > 0 Then
                For j As Integer = 0 To dtSetEmp.Tables(0).Rows.Count - 1
                    ' For example, the third of 40 rows shows "Processing 3 of 40". DoEvents
                    ' repaints the label during the long loop.
                    LabelControlCount.Text = "Processing " & j + 1 & " of " & dtSetEmp.Tables(0).Rows.Count
                    Application.DoEvents()
                    Dim Paycode As String = dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString
                    ' Round-the-clock employees are reprocessed from two days back up to today's
                    ' date; others from one day back. The pay code goes into both pay code
                    ' arguments, with the group Id last.
                    If dtSetEmp.Tables(0).Rows(j).Item("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                        cmnCls.Process_AllRTC(Now.AddDays(-2), Now.Date, dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString, dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString, CType(dtSetEmp.Tables(0).Rows(j).Item("Id"), Integer))
                    Else
                        cmnCls.Process_AllnonRTC(Now.AddDays(-1), Now.Date, dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString, dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString, CType(dtSetEmp.Tables(0).Rows(j).Item("Id"), Integer))
                        ' EmpGrpArr is indexed by the group Id. A group whose SHIFTTYPE is "M"
                        ' gets an extra multi-shift pass after the regular one.
                        If EmpGrpArr(CType(dtSetEmp.Tables(0).Rows(j).Item("Id"), Integer)).SHIFTTYPE = "M" Then
                            cmnCls.Process_AllnonRTCMulti(Now.AddDays(-1), Now.Date, dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString, dtSetEmp.Tables(0).Rows(j).Item("PAYCODE").ToString, CType(dtSetEmp.Tables(0).Rows(j).Item("Id"), Integer))
                        End If
                    End If
                Next
                LabelControlCount.Text = ""
                Application.DoEvents()
            End If
            ' Closes the first open alert, which is the "running in background" notice shown
            ' earlier, before the finished notice.
            If AlertControl1.AlertFormList.Count > 0 Then
                AlertControl1.AlertFormList(0).Close()
            End If
            msg = New Message("Data Process", "Data Process finished")
            AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)
        End If
        LabelControlCount.Text = ""
        Application.DoEvents()
        If realTIme = "Y" Then
            If MachineNonAdmin.Rows.Count > 0 Then
            End If
        End If

        LabelControlStatus.Text = ""
        Application.DoEvents()

        ' The SMS timer is only started here, after processing.
        TimerSMS.Enabled = True

        If online = "Y" Then
            ' TimerDur is in minutes. For example, "5" gives 5 * 60 * 1000 = 300000 ms. A
            ' non-numeric value makes Convert.ToInt32 throw, and values above 35791 overflow the
            ' Integer product.
            If TimerDur <> "" And TimerDur <> "0" Then
                TimerCloud.Interval = Convert.ToInt32(TimerDur) * 60 * 1000
                ' With OnlineStartUp "Y", the cloud transfer runs at once instead of waiting a
                ' full interval.
                If OnlineStartUp = "Y" Then
                    CallCloudEvents()
                End If
                TimerCloud.Enabled = True
            End If
        End If

        ' AutoDwnDur is in minutes and may be fractional. For example, "0.5" gives 30000 ms. An
        ' empty string is not "0", so it reaches CType and throws.
        If AutoDwnDur <> "0" Then
            TimerAutoDownload.Interval = CType(AutoDwnDur, Double) * 60000
            TimerAutoDownload.Enabled = True
        End If
        ' IOCLInterval is also in minutes, so 2 gives an interval of 120000 ms.
        If IsIOCL = "Y" And IOCLInterval > 0 Then
            TimerIOCL.Interval = IOCLInterval * 60000
            TimerIOCL.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends absence SMS on each tick, but only when the SMS policy allows it.
    ''' </summary>
    Private Sub TimerSMS_Tick(sender As Object, e As EventArgs) Handles TimerSMS.Tick
        TimerSMS.Enabled = False
        Dim cmnClass As New Common

        ' An empty flag means the policy has not been loaded, so it is loaded on first use.
        If g_SMSApplicable = "" Then
            Common.Load_SMS_Policy()
        End If
        If g_SMSApplicable = "Y" Then
            If g_isAbsentSMS = "Y" Then
                ' "C" selects the current-date absent message variant; any other value uses
                ' SendAbsentSMS.
                If g_AbsMsgFor = "C" Then
                    cmnClass.SendAbsentMS_CurrentDt()
                Else
                    cmnClass.SendAbsentSMS()
                End If
            End If
        End If
        TimerSMS.Enabled = True
    End Sub

    ''' <summary>
    ''' Both this tick and the startup path in TimerDataProcess run the same transfer routine.
    ''' </summary>
    Private Sub TimerCloud_Tick(sender As Object, e As EventArgs) Handles TimerCloud.Tick
        CallCloudEvents()
    End Sub
    ''' <summary>
    ''' Runs each enabled cloud or device integration in a fixed order, then re-arms the timer.
    ''' Nothing is transferred for an Access database.
    ''' </summary>
    Private Sub CallCloudEvents()
        TimerCloud.Enabled = False
        If online = "Y" And servername <> "Access" Then
            ' The interval is recomputed from TimerDur on every run, so a changed setting takes
            ' effect from the next cycle.
            TimerCloud.Interval = Convert.ToInt32(TimerDur) * 60 * 1000
            Dim CmnClass As New Common
            If TWCloud = "Y" Then
                CmnClass.Convertdat_Cloud()
            End If
            If IsWDMS = "Y" Then
                CmnClass.Convertdat_WDMS()
            End If
            If iDMS = "Y" Then
                CmnClass.Convertdat_iDMS()
            End If
            If IsBioSecurity = "Y" Then
                CmnClass.Convertdat_BioSecurity()
            End If
            If IsZKAccess = "Y" Then
                CmnClass.Convertdat_ZKAccess()
            End If
            If IsTWAccess = "Y" Then
                CmnClass.Convertdat_TWAccess()
            End If
            LabelControlStatus.Text = ""
            Application.DoEvents()
        End If
        ' Re-armed even when online is off or the database is Access, so the check repeats every
        ' interval.
        TimerCloud.Enabled = True
    End Sub

    ''' <summary>
    ''' Setting the counter to 1 and showing the download form modelessly leaves this timer running,
    ''' so it fires again every interval.
    ''' </summary>
    Private Sub TimerAutoDownload_Tick(sender As Object, e As EventArgs) Handles TimerAutoDownload.Tick
        LogDownLoadCounter = 1
        XtraAutoDownloadLogs.Show()
    End Sub

    ''' <summary>
    ''' Checks on each tick whether the scheduled backup minute has arrived, then backs up the data,
    ''' records the time and optionally copies the Access file.
    ''' </summary>
    Private Sub TimerAutpBK_Tick(sender As Object, e As EventArgs) Handles TimerAutpBK.Tick

        Dim sqlcmd_AccessMasterBackUp As SqlCommand
        TimerAutpBK.Enabled = False
        Try
        If IsAutoBackUp = True Then
            ' NextAutoBackUpDateTime must use exactly the "yyyy-MM-dd HH:mm" format. The backup
            ' runs only when a tick falls within that minute.
            If Now.ToString("yyyy-MM-dd HH:mm") = NextAutoBackUpDateTime Then
                ' For example, an AutoBackUpForDays of 7 backs up the last seven days up to now.
                Dim fromDat As DateTime = Now.AddDays(-AutoBackUpForDays)
                Dim toDate As DateTime = Now
                Dim msg As Message = New Message("Data BackUp", "Data BackUp is running in background")
                AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)
                backUpTxtDat(fromDat, toDate, BackUpType.ToString.Trim, BackUpPath, DeleteAfterAutoBackUp)
                Dim strUpdate As String

                ' No WHERE clause, so every row of BackUpData gets the new LastBackUpDate.
                strUpdate = "update BackUpData set LastBackUpDate='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
                Try
                    If servername = "Access" Then
                        ' Opens the connection only if needed. It is closed afterwards whether or
                        ' not it was open on entry.
                        If con1.State = ConnectionState.Open Then

                        Else
                            con1.Open()
                        End If
                        Dim oledbcmd_AccessMasterBackUp As OleDbCommand = New OleDbCommand(strUpdate, con1)

                        oledbcmd_AccessMasterBackUp.ExecuteNonQuery()

                        If con1.State = ConnectionState.Closed Then

                        Else
                            con1.Close()
                        End If
                    Else
                        If con.State = ConnectionState.Open Then

                        Else
                            con.Open()
                        End If
                        sqlcmd_AccessMasterBackUp = New SqlCommand(strUpdate, con)

                        sqlcmd_AccessMasterBackUp.ExecuteNonQuery()

                        If con.State = ConnectionState.Closed Then

                        Else
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    ' A failed timestamp update only resets the cursor. The file copy and the
                    ' success alert still follow.
                    Cursor = Cursors.Default
                Finally
                End Try
                ' An empty AccessAutoBackUpPath skips the copy of the Access database file.
                If AccessAutoBackUpPath <> "" Then
                    Dim strSourceDB As String = My.Application.Info.DirectoryPath & "\DalveLor.mdb"
                    Dim strDest As String = AccessAutoBackUpPath + "\DalveLor.mdb"
                    ' AllDialogs shows the system copy and overwrite prompts. With DoNothing,
                    ' cancelling them does not throw.
                    My.Computer.FileSystem.CopyFile(strSourceDB, strDest, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                End If
                ' Shown after every run that reaches this point, including when the timestamp
                ' update failed.
                msg = New Message("Data BackUp", "Data BackUp is Successful")
                AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)
            End If
        End If
        Finally
        ' Re-armed on every path, including when the backup or the file copy throws.
        TimerAutpBK.Enabled = True
        End Try
    End Sub

    Private Sub BarButtonLogiAS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonLogiAS.ItemClick
        XtraCommunicationForm.ShowDialog()
    End Sub

    Private Sub BarButtonLogUltra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonLogUltra.ItemClick
        CommunicationFormHikvision.ShowDialog()
    End Sub

    Private Sub BarButtonItemUser_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        XtraFringerDataMgmt.ShowDialog()
    End Sub

    Private Sub BarButtonItemReal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        XtraRealTimePunches.Show()

    End Sub

    Private Sub BarButtonItemComp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemComp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Company"
        ' ClearAndDispose removes the previous page and disposes it. The new user control then
        ' fills the whole panel.
        ClearAndDispose(SidePanelMainFormShow)
        Dim userControl As UserControl = New XtraCompany
        userControl.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(userControl)
        userControl.Show()
    End Sub

    ''' <summary>
    ''' Uses the same panel-swap steps as the Company button, with the branch page under the title
    ''' Location.
    ''' </summary>
    Private Sub BarButtonItemLocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLocation.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Location"
        ClearAndDispose(SidePanelMainFormShow)
        Dim userControl As UserControl = New XtraBranch
        userControl.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(userControl)
        userControl.Show()
    End Sub

    ''' <summary>
    ''' Same panel-swap steps again, for the department page.
    ''' </summary>
    Private Sub BarButtonItemDept_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDept.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Department"
        ClearAndDispose(SidePanelMainFormShow)
        Dim userControl As UserControl = New XtraDeparment
        userControl.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(userControl)
        userControl.Show()
    End Sub
End Class
