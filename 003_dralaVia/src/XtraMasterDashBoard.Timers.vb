' Runs the dashboard's background work on WinForms timers: a clock label, a scheduled e-mail of
' daily Excel reports, a data-processing run, absent-SMS sending, cloud conversion, automatic log
' download and automatic backup. It also has ribbon handlers that open tool dialogs or host setup
' screens in the side panel. TimerReportEmail, TimerSMS, TimerCloud and TimerAutpBK each disable
' themselves at the start of a tick and re-enable at the end, so a slow run is not re-entered by
' the next tick. TimerDataProcess disables itself and is not re-enabled here; at its end it
' enables TimerSMS and, depending on settings, TimerCloud, TimerAutoDownload and TimerIOCL, with
' intervals given in minutes. Database access switches on servername: "Access" uses OleDb with
' con1, and anything else uses SqlClient with con. Settings and flags live in shared module-level
' fields.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports dralaVia.Common

Partial Public Class XtraMasterDashBoard
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' The only state this class carries from one report-email tick to the next. It starts empty
    ''' and is passed to Common.SendTimeDue together with the current time.
    ''' </summary>
    Private lastMailCheck As String = ""

    ''' <summary>
    ''' Ends the whole application when the dashboard closes, after closing the real-time punch
    ''' windows. Any exception raised here is ignored.
    ''' </summary>
    Private Sub XtraMasterDashBoard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Only XtraRealTimePunches is checked, so XtraRealTimePunchesUltra is closed only
            ' while an XtraRealTimePunches form is open.
            If Application.OpenForms.OfType(Of XtraRealTimePunches).Any Then
                XtraRealTimePunches.Close()
                XtraRealTimePunchesUltra.Close()
            End If
            Application.Exit()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TimerShowClock_Tick(sender As Object, e As EventArgs) Handles TimerShowClock.Tick
        ' 24-hour format, so a quarter past two in the afternoon shows as "14:15".
        LabelControlTime.Text = Now.ToString("HH:mm")
    End Sub
    ''' <summary>
    ''' Reads the first ReportEmailSetting row and continues only when its send time is due. It then
    ''' loads SMTP settings from tblMailSetup and, for each listed branch, looks up the branch
    ''' e-mail. For each listed report type it writes an Excel file through one XtraReportsDaily
    ''' object and mails that file as an attachment. After all branches, one alert summarises the
    ''' result.
    ''' </summary>
    Private Sub TimerReportEmail_Tick(sender As Object, e As EventArgs) Handles TimerReportEmail.Tick
        ' The timer is re-enabled on every exit path: the settings-read failure, the Finally of
        ' the main Try (which also covers the early Exit Sub when mail setup is missing), and the
        ' normal end.
        TimerReportEmail.Enabled = False
        Dim Sda As SqlDataAdapter
        Dim Oda As OleDbDataAdapter
        Dim ds As New DataSet
        Dim dsMail As New DataSet
        Dim dsMailSetup As New DataSet
        Dim sql As String = "select * from ReportEmailSetting"
        Try
            ' The same servername switch picks the adapter and shared connection for every query
            ' in this method.
            If servername = "Access" Then
                Oda = New OleDbDataAdapter(sql, con1)
                Oda.Fill(ds)
            Else
                Sda = New SqlDataAdapter(sql, con)
                Sda.Fill(ds)
            End If
        Catch ex As Exception
            ' If the settings table cannot be read, the tick ends and the read is retried on the
            ' next tick.
            TimerReportEmail.Enabled = True
            Exit Sub
        End Try
        Try
        ' Only the first ReportEmailSetting row is used. An empty table sends nothing and the
        ' Finally re-enables the timer.
        If ds.Tables(0).Rows.Count > 0 Then
            ' Sending happens only when SentTime, an "HH:mm" string such as "09:30", names a minute
            ' after the previous tick and not after now; any other value never sends. A send minute
            ' that falls between two ticks is still caught, and a minute already checked cannot
            ' trigger a second send.
            If Common.SendTimeDue(lastMailCheck, ds.Tables(0).Rows(0)("SentTime").ToString.Trim, Now) Then
                Dim CCMail As String = ""
                sql = "select * from tblMailSetup"
                If servername = "Access" Then
                    Oda = New OleDbDataAdapter(sql, con1)
                    Oda.Fill(dsMailSetup)
                Else
                    Sda = New SqlDataAdapter(sql, con)
                    Sda.Fill(dsMailSetup)
                End If
                Dim host As String
                Dim senderAddress As String
                Dim senderType As String
                Dim userName As String
                Dim password As String
                Dim enableSSL As Boolean
                Dim port As String
                Dim senderName As String
                ' Only the first tblMailSetup row is read. Without a row nothing is sent and the
                ' tick ends through the Finally.
                If dsMailSetup.Tables(0).Rows.Count > 0 Then
                    host = dsMailSetup.Tables(0).Rows(0)("Server").ToString.Trim
                    senderAddress = dsMailSetup.Tables(0).Rows(0)("sender").ToString.Trim
                    senderType = dsMailSetup.Tables(0).Rows(0)("type").ToString.Trim
                    userName = dsMailSetup.Tables(0).Rows(0)("username").ToString.Trim
                    password = dsMailSetup.Tables(0).Rows(0)("password").ToString.Trim
                    ' SSL is turned on only when IsEnable is "Y" after trimming. Any other value,
                    ' including an empty one, leaves it off.
                    If dsMailSetup.Tables(0).Rows(0)("IsEnable").ToString.Trim = "Y" Then
                        enableSSL = True
                    Else
                        enableSSL = False
                    End If
                    port = dsMailSetup.Tables(0).Rows(0)("Port").ToString.Trim
                    senderName = dsMailSetup.Tables(0).Rows(0)("SenderName").ToString.Trim
                    CCMail = dsMailSetup.Tables(0).Rows(0)("CCMail").ToString.Trim
                Else
                    TimerReportEmail.Enabled = True
                    Exit Sub
                End If

                ' One report object serves every branch and report type in this run.
                Dim dailyreport As New XtraReportsDaily
                ReportMail = True

                ' A list such as "B01, B02" splits into "B01" and " B02", and each part is trimmed
                ' where it is used. An empty BranchCode still yields one empty element, so the
                ' loop runs once with an empty code.
                Dim branch() As String = ds.Tables(0).Rows(0)("BranchCode").ToString.Trim.Split(",")
                Dim reportTyp() As String = ds.Tables(0).Rows(0)("ReportType").ToString.Trim.Split(",")
                Dim c As Message
                Dim sendFailed As Boolean = False
                For i As Integer = 0 To branch.Length - 1
                    ' The shared whereClauseEmail carries this branch's tblEmployee.BRANCHCODE
                    ' condition while the branch's report types are generated. It is reset to
                    ' empty once they are all done.
                    whereClauseEmail = " tblEmployee.BRANCHCODE = '" & branch(i).Trim & "'"
                    sql = "select Email from tblbranch where BRANCHCODE = @BranchCode"
                    ' A fresh DataSet per branch keeps an earlier branch's e-mail row out of
                    ' Tables(0).
                    dsMail = New DataSet
                    If servername = "Access" Then
                        Oda = New OleDbDataAdapter(sql, con1)
                        Oda.SelectCommand.Parameters.AddWithValue("@BranchCode", branch(i).Trim)
                        Oda.Fill(dsMail)
                    Else
                        Sda = New SqlDataAdapter(sql, con)
                        Sda.SelectCommand.Parameters.AddWithValue("@BranchCode", branch(i).Trim)
                        Sda.Fill(dsMail)
                    End If
                    ' Each entry is trimmed and compared with five exact names; any other entry is
                    ' passed over without a mail or an error.
                    For c1 As Integer = 0 To reportTyp.Length - 1
                        If reportTyp(c1).Trim = "Daily Attendance" Then
                            Dim fname As String = "DailyAttendance"
                            ' The shared reportName is the type name plus a 14-digit timestamp to
                            ' the second, plus ".xlsx". The attachment below is opened from the
                            ' Reports subfolder of the application directory under this same name,
                            ' so the report call must have written the file there.
                            reportName = fname & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            dailyreport.SpotXl_AttendanceGrid("")
                            ' A new SmtpClient and MailMessage are built for each report and
                            ' disposed in the Finally below.
                            Dim SmtpServer As New SmtpClient()
                            Dim mail As New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            ' The username column is used as the login name. An empty username
                            ' falls back to the sender address.
                            SmtpServer.Credentials = New Net.NetworkCredential(If(userName = "", senderAddress, userName), password)
                            ' The port text must parse as an Int16. An empty or non-numeric value,
                            ' or a port above 32767, throws here, outside the inner Try, and ends
                            ' the run.
                            SmtpServer.Port = Convert.ToInt16(port)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = host
                            mail = New MailMessage()
                            mail.From = New MailAddress(senderAddress)
                            ' Any failure in this block is caught and noted for the final alert,
                            ' so the remaining report types and branches still run. A branch with no tblbranch row fails
                            ' at Rows(0) and gets no mail.
                            Try
                                mail.To.Add(dsMail.Tables(0).Rows(0)("Email").ToString.Trim)
                                ' MailAddressCollection.Add accepts a comma-separated list, so
                                ' CCMail may hold several addresses.
                                If CCMail.Trim <> "" Then mail.CC.Add(CCMail)
                                mail.IsBodyHtml = True
                                mail.IsBodyHtml = True
                                mail.Subject = "Daily Attendance Report"

                                mail.Body = "Please find the attached Daily Attendance Report for date " & Now.ToString("dd/MM/yyyy")

                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                mail.Attachments.Add(attachment)
                                ' Send is synchronous, so the form's thread waits here for each
                                ' mail.
                                SmtpServer.Send(mail)
                            Catch ex As Exception
                                sendFailed = True
                            Finally
                                ' Disposing the MailMessage also disposes its attachments, which
                                ' releases the Excel file.
                                mail.Dispose()
                                SmtpServer.Dispose()
                            End Try
                        End If
                        ' Same steps as the attendance block, using the late-arrival grid and its
                        ' own subject and body.
                        If reportTyp(c1).Trim = "Daily Late Arrival" Then
                            Dim fname As String = "DailyLateArrival"
                            reportName = fname & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            dailyreport.SpotXl_LateArrivalGrid("")
                            Dim SmtpServer As New SmtpClient()
                            Dim mail As New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New Net.NetworkCredential(If(userName = "", senderAddress, userName), password)
                            SmtpServer.Port = Convert.ToInt16(port)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = host
                            mail = New MailMessage()
                            mail.From = New MailAddress(senderAddress)
                            Try
                                mail.To.Add(dsMail.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then mail.CC.Add(CCMail)
                                mail.IsBodyHtml = True
                                mail.IsBodyHtml = True
                                mail.Subject = "Daily Late Arrival"

                                mail.Body = "Please find the attached Daily Late Arrival Report for date " & Now.ToString("dd/MM/yyyy")

                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                mail.Attachments.Add(attachment)
                                SmtpServer.Send(mail)
                            Catch ex As Exception
                                sendFailed = True
                            Finally
                                mail.Dispose()
                                SmtpServer.Dispose()
                            End Try
                        End If
                        ' Same steps again for absenteeism.
                        If reportTyp(c1).Trim = "Daily Absenteeism" Then
                            Dim fname As String = "DailyAbsenteeism"
                            reportName = fname & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            dailyreport.SpotXl_AbsenteeismGrid("")
                            Dim SmtpServer As New SmtpClient()
                            Dim mail As New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New Net.NetworkCredential(If(userName = "", senderAddress, userName), password)
                            SmtpServer.Port = Convert.ToInt16(port)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = host
                            mail = New MailMessage()
                            mail.From = New MailAddress(senderAddress)
                            Try
                                mail.To.Add(dsMail.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then mail.CC.Add(CCMail)
                                mail.IsBodyHtml = True
                                mail.IsBodyHtml = True
                                mail.Subject = "Daily Absenteeism"

                                mail.Body = "Please find the attached Daily Absenteeism Report for date " & Now.ToString("dd/MM/yyyy")

                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                mail.Attachments.Add(attachment)
                                SmtpServer.Send(mail)
                            Catch ex As Exception
                                sendFailed = True
                            Finally
                                mail.Dispose()
                                SmtpServer.Dispose()
                            End Try
                        End If
                        ' Same steps again for the present report.
                        If reportTyp(c1).Trim = "Daily Present" Then
                            Dim fname As String = "DailyPresent"
                            reportName = fname & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            dailyreport.SpotXl_PresentGrid("")
                            Dim SmtpServer As New SmtpClient()
                            Dim mail As New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New Net.NetworkCredential(If(userName = "", senderAddress, userName), password)
                            SmtpServer.Port = Convert.ToInt16(port)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = host
                            mail = New MailMessage()
                            mail.From = New MailAddress(senderAddress)
                            Try
                                mail.To.Add(dsMail.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then mail.CC.Add(CCMail)
                                mail.IsBodyHtml = True
                                mail.IsBodyHtml = True
                                mail.Subject = "Daily Present"

                                mail.Body = "Please find the attached Daily Present Report for date " & Now.ToString("dd/MM/yyyy")

                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                mail.Attachments.Add(attachment)
                                SmtpServer.Send(mail)
                            Catch ex As Exception
                                sendFailed = True
                            Finally
                                mail.Dispose()
                                SmtpServer.Dispose()
                            End Try
                        End If
                        ' Unlike the other four types, this one calls DailyXl_PerformanceGrid, and
                        ' its body names the previous day's date.
                        If reportTyp(c1).Trim = "Daily Performance" Then
                            Dim fname As String = "DailyPerformance"
                            reportName = fname & Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            dailyreport.DailyXl_PerformanceGrid("")
                            Dim SmtpServer As New SmtpClient()
                            Dim mail As New MailMessage()
                            SmtpServer.UseDefaultCredentials = False
                            SmtpServer.Credentials = New Net.NetworkCredential(If(userName = "", senderAddress, userName), password)
                            SmtpServer.Port = Convert.ToInt16(port)
                            SmtpServer.EnableSsl = enableSSL
                            SmtpServer.Host = host
                            mail = New MailMessage()
                            mail.From = New MailAddress(senderAddress)
                            Try
                                mail.To.Add(dsMail.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then mail.CC.Add(CCMail)
                                mail.IsBodyHtml = True
                                mail.IsBodyHtml = True
                                mail.Subject = "Daily Performance"

                                mail.Body = "Please find the attached Daily Performance Report for date " & Now.AddDays(-1).ToString("dd/MM/yyyy")

                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & reportName)
                                mail.Attachments.Add(attachment)
                                SmtpServer.Send(mail)
                            Catch ex As Exception
                                sendFailed = True
                            Finally
                                mail.Dispose()
                                SmtpServer.Dispose()
                            End Try
                        End If
                    Next
                    whereClauseEmail = ""
                Next
                ' This alert is shown after the loops and reports whether any individual send failed.
                If sendFailed Then
                    c = New Message("Mail Not Sent", "One or more daily reports could not be sent to Location mail ID")
                Else
                    c = New Message("Mail Sent", "Daily report has been sent to Location mail ID")
                End If
                ' One alert is shown per due run, however many branches and reports were handled.
                AlertControl1.Show(Me, c.Caption, c.Text, "", c.Image, c)
            End If
        End If
        Catch ex As Exception
        Finally
        ' ReportMail stays True throughout report generation and is cleared here on every
        ' path.
        ReportMail = False
        TimerReportEmail.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs once. If LogDownLoadCounter is 1, the log download dialog is shown modally first. When
    ''' AutoProcess is "Y", every active employee that has a shift-master row and an employee group
    ''' is processed one at a time. The real-time punch window and cloud conversion then start
    ''' according to their flags, and the follow-up timers are enabled.
    ''' </summary>
    Private Sub TimerDataProcess_Tick(sender As Object, e As EventArgs) Handles TimerDataProcess.Tick
        TimerDataProcess.Enabled = False

        ' Only one of the two connections is created, and it is not opened here. DataAdapter.Fill
        ' opens a closed connection for the query and closes it again.
        Dim Scmd3 As SqlConnection = Nothing
        Dim Ocmd3 As OleDbConnection = Nothing
        If servername = "Access" Then
            Ocmd3 = New OleDbConnection(ConnectionString)
        Else
            Scmd3 = New SqlConnection(ConnectionString)
        End If
        ' TimerAutoDownload_Tick sets LogDownLoadCounter to 1. ShowDialog blocks the rest of this
        ' tick until the dialog is closed.
        If LogDownLoadCounter = 1 Then
            XtraAutoDownloadLogs.ShowDialog()
        End If
        Dim c As New Common
        Dim a As New Message("Data Process", "Data Process is running in background")
        If AutoProcess = "Y" Then
            AlertControl1.Show(Me, a.Caption, a.Text, "", a.Image, a)
            Dim sda As SqlDataAdapter
            Dim oda As OleDbDataAdapter
            Dim dspayCode As New DataSet
            ' The joins are written in the WHERE clause, so an employee missing from
            ' tblEmployeeShiftMaster or EmployeeGroup is not processed. ACTIVE must be exactly
            ' 'Y'.
            Dim strpayCode As String = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup " &
                "where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.EmployeeGroupId=EmployeeGroup.GroupId"
            If servername = "Access" Then
                oda = New OleDbDataAdapter(strpayCode, Ocmd3)
                oda.Fill(dspayCode)
            Else
                sda = New SqlDataAdapter(strpayCode, Scmd3)
                sda.Fill(dspayCode)
            End If
            If dspayCode.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dspayCode.Tables(0).Rows.Count - 1
                    ' For example, "Processing 3 of 120". DoEvents repaints the label, and it also
                    ' lets pending messages, including other timers' ticks, run between employees.
                    LabelControlCount.Text = "Processing " & i + 1 & " of " & dspayCode.Tables(0).Rows.Count
                    Application.DoEvents()
                    Dim paycode As String = dspayCode.Tables(0).Rows(i)("PAYCODE").ToString
                    If dspayCode.Tables(0).Rows(i)("ISROUNDTHECLOCKWORK").ToString = "Y" Then
                        ' The same paycode is passed as both ends of the range, so only this
                        ' employee is processed. Round-the-clock workers get a window starting two
                        ' days back at the current time of day and ending at midnight of today.
                        c.Process_AllRTC(Now.AddDays(-2), Now.Date, dspayCode.Tables(0).Rows(i)("PAYCODE").ToString, dspayCode.Tables(0).Rows(i)("PAYCODE").ToString, CInt(dspayCode.Tables(0).Rows(i)("Id")))
                    Else
                        ' Other employees get a window starting one day back instead.
                        c.Process_AllnonRTC(Now.AddDays(-1), Now.Date, dspayCode.Tables(0).Rows(i)("PAYCODE").ToString, dspayCode.Tables(0).Rows(i)("PAYCODE").ToString, CInt(dspayCode.Tables(0).Rows(i)("Id")))
                        ' EmpGrpArr is indexed by the group Id, so every Id returned must be a
                        ' valid index. Groups with SHIFTTYPE "M" get an extra multi-shift pass
                        ' after the normal one.
                        If EmpGrpArr(CInt(dspayCode.Tables(0).Rows(i)("Id"))).SHIFTTYPE = "M" Then c.Process_AllnonRTCMulti(Now.AddDays(-1), Now.Date, dspayCode.Tables(0).Rows(i)("PAYCODE").ToString, dspayCode.Tables(0).Rows(i)("PAYCODE").ToString, CInt(dspayCode.Tables(0).Rows(i)("Id")))

                    End If
                Next
                LabelControlCount.Text = ""
                Application.DoEvents()
            End If
            ' Closes the first alert still on screen, normally the "running" notice, before the
            ' "finished" notice is shown.
            If AlertControl1.AlertFormList.Count > 0 Then AlertControl1.AlertFormList(0).Close()
            a = New Message("Data Process", "Data Process finished")
            AlertControl1.Show(Me, a.Caption, a.Text, "", a.Image, a)
        End If
        LabelControlCount.Text = ""
        Application.DoEvents()
        If realTIme = "Y" Then
            XtraRealTimePunches.Show()
        End If
        LabelControlStatus.Text = ""
        Application.DoEvents()
        If online = "Y" Then
            c.Convertdat_Cloud()
            LabelControlStatus.Text = ""
            Application.DoEvents()
        End If
        ' SMS sending starts only after this first run, and TimerSMS keeps itself going from then
        ' on.
        TimerSMS.Enabled = True


        If online = "Y" Then
            ' TimerDur is in minutes and must be integer text, for example "5" gives 5 × 60 × 1000
            ' = 300000 ms. An empty string or "0" leaves cloud sync off.
            If TimerDur <> "" And TimerDur <> "0" Then
                TimerCloud.Interval = Convert.ToInt32(TimerDur) * 60 * 1000
                TimerCloud.Enabled = True
            End If
        End If
        If AutoDwnDur <> "0" Then
            ' AutoDwnDur may be fractional, for example "0.5" gives 0.5 × 60000 = 30000 ms. Only
            ' the exact text "0" skips this timer, so any other value must be numeric.
            TimerAutoDownload.Interval = CInt(CDbl(AutoDwnDur) * 60000)
            TimerAutoDownload.Enabled = True
        End If
        If IsIOCL = "Y" And IOCLInterval > 0 Then
            ' IOCLInterval is in minutes, for example 10 gives 600000 ms.
            TimerIOCL.Interval = (IOCLInterval * 60000)
            TimerIOCL.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Loads the SMS policy lazily while g_SMSApplicable is still empty. If SMS is applicable and
    ''' absent messages are on, g_AbsMsgFor "C" chooses the current-date sender and any other value
    ''' chooses SendAbsentSMS. The timer re-enables itself afterwards.
    ''' </summary>
    Private Sub TimerSMS_Tick(sender As Object, e As EventArgs) Handles TimerSMS.Tick
        TimerSMS.Enabled = False
        Dim obj As Common = New Common
        If g_SMSApplicable = "" Then Load_SMS_Policy()
        If g_SMSApplicable = "Y" Then
            If g_isAbsentSMS = "Y" Then
                If g_AbsMsgFor = "C" Then
                    obj.SendAbsentMS_CurrentDt()
                Else
                    obj.SendAbsentSMS()
                End If
            End If
        End If
        TimerSMS.Enabled = True
    End Sub

    ''' <summary>
    ''' Recomputes the interval from TimerDur on each tick, so a changed setting takes effect from
    ''' the next cycle. While online is not "Y", the timer keeps ticking without doing any work.
    ''' </summary>
    Private Sub TimerCloud_Tick(sender As Object, e As EventArgs) Handles TimerCloud.Tick
        TimerCloud.Enabled = False
        If online = "Y" Then
            TimerCloud.Interval = Convert.ToInt32(TimerDur) * 60 * 1000
            Dim c As New Common
            c.Convertdat_Cloud()
            LabelControlStatus.Text = ""
            Application.DoEvents()
        End If
        TimerCloud.Enabled = True
    End Sub
    ''' <summary>
    ''' Does not disable itself. It sets LogDownLoadCounter to 1 and opens the log download form
    ''' without blocking the dashboard.
    ''' </summary>
    Private Sub TimerAutoDownload_Tick(sender As Object, e As EventArgs) Handles TimerAutoDownload.Tick
        LogDownLoadCounter = 1
        XtraAutoDownloadLogs.Show()
    End Sub
    ''' <summary>
    ''' Backs up data only when the current time, formatted "yyyy-MM-dd HH:mm", equals the text of
    ''' NextAutoBackUpDateTime. The timer must therefore tick at least once during that minute, and
    ''' the stored value must use exactly this format.
    ''' </summary>
    Private Sub TimerAutpBK_Tick(sender As Object, e As EventArgs) Handles TimerAutpBK.Tick

        TimerAutpBK.Enabled = False
        If IsAutoBackUp = True Then
            If Now.ToString("yyyy-MM-dd HH:mm") = NextAutoBackUpDateTime Then
                ' The backup range runs from AutoBackUpForDays days ago up to now; a value of "7"
                ' covers the last seven days.
                Dim f1 As DateTime = Now.AddDays(-CDbl(AutoBackUpForDays))
                Dim t1 As DateTime = Now
                Dim a As New Message("Data BackUp", "Data BackUp is running in background")
                AlertControl1.Show(Me, a.Caption, a.Text, "", a.Image, a)

                backUpTxtDat(f1, t1, BackUpType.ToString.Trim, BackUpPath, DeleteAfterAutoBackUp)
                ' The completion time is written into the SQL text as "yyyy-MM-dd HH:mm:ss". With
                ' no WHERE clause, every BackUpData row is updated.
                Dim sql As String = "update BackUpData set LastBackUpDate='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
                Try
                    If servername = "Access" Then
                        ' The shared connection is opened only when it is not already open and is
                        ' closed straight after the command. The Finally closes it again if the
                        ' command failed.
                        If con1.State <> ConnectionState.Open Then
                            con1.Open()
                        End If
                        Dim cmd As OleDbCommand
                        cmd = New OleDbCommand(sql, con1)
                        cmd.ExecuteNonQuery()
                        If con1.State <> ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If con.State <> ConnectionState.Open Then
                            con.Open()
                        End If
                        Dim cmd As SqlCommand
                        cmd = New SqlCommand(sql, con)
                        cmd.ExecuteNonQuery()
                        If con.State <> ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    ' A failed update only resets the cursor. The file copy and the success alert
                    ' below still run.
                    Me.Cursor = Cursors.Default
                Finally
                    If servername = "Access" Then
                        If con1.State <> ConnectionState.Closed Then con1.Close()
                    Else
                        If con.State <> ConnectionState.Closed Then con.Close()
                    End If
                End Try
                ' When an Access backup folder is set, the application's DalveLor.mdb is copied
                ' there. AllDialogs shows the shell's progress and overwrite dialogs, and
                ' DoNothing means a cancelled copy raises no exception.
                If AccessAutoBackUpPath <> "" Then
                    Dim sSourceFile As String = My.Application.Info.DirectoryPath & "\DalveLor.mdb"
                    Dim sDestinationFile As String = AccessAutoBackUpPath & "\DalveLor.mdb"
                    My.Computer.FileSystem.CopyFile(sSourceFile, sDestinationFile, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                End If
                a = New Message("Data BackUp", "Data BackUp is Successful")
                AlertControl1.Show(Me, a.Caption, a.Text, "", a.Image, a)

            End If
        End If
        TimerAutpBK.Enabled = True
    End Sub
    Private Sub BarButtonItemLogs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLogs.ItemClick
        ' Opened modally, so the dashboard waits until this dialog is closed.
        XtraCommunicationForm.ShowDialog()
    End Sub
    Private Sub BarButtonItemUser_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUser.ItemClick
        XtraFringerDataMgmt.ShowDialog()
    End Sub

    Private Sub BarButtonItemReal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemReal.ItemClick
        ' Opened without blocking, so the dashboard stays usable while it is open.
        XtraRealTimePunches.Show()
    End Sub

    ''' <summary>
    ''' Each screen button shows the title bar, calls ClearAndDispose on SidePanelMainFormShow, then
    ''' creates a fresh screen instance docked to fill the panel. Every click therefore builds a new
    ''' screen object.
    ''' </summary>
    Private Sub BarButtonItemComp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemComp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Company"

        ClearAndDispose(SidePanelMainFormShow)
        Dim xcomp As New XtraCompany
        xcomp.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(xcomp)
        xcomp.Show()
    End Sub

    ''' <summary>
    ''' Same hosting steps as the company button, with the location screen.
    ''' </summary>
    Private Sub BarButtonItemLocation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLocation.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Location"
        ClearAndDispose(SidePanelMainFormShow)
        Dim xbra As New XtraBranch
        xbra.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(xbra)
        xbra.Show()
    End Sub

    ''' <summary>
    ''' Same hosting steps, with the department screen.
    ''' </summary>
    Private Sub BarButtonItemDept_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDept.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Department"
        ClearAndDispose(SidePanelMainFormShow)
        Dim xdept As New XtraDeparment
        xdept.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(xdept)
        xdept.Show()
    End Sub
End Class
