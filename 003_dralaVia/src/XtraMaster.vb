' Main window of the attendance application. It sizes itself to the screen's working area, shows
' the home view and hides navigation items by the current user's rights and the latest setup row.
' The navigation bar swaps the view in PanelControl2 for the chosen module. After loading, a chain
' of timers runs: TimerDataProcess runs once at start-up to reprocess recent attendance and push
' data to the cloud. It then turns on the repeating SMS, cloud and auto-download timers. Other
' timers mail scheduled reports, keep the clock label current and run the automatic backup at its
' set minute.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Drawing
Imports DevExpress.Data
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Public Class XtraMaster
    ''' <summary>
    ''' Skin holder created in Load; the closing confirmation passes it to XtraMessageBox so the
    ''' dialog uses the same look and feel.
    ''' </summary>
    Private ulf As UserLookAndFeel
    ''' <summary>
    ''' Kept across TimerReportEmail ticks and handed to Common.SendTimeDue with the stored send
    ''' time and the current time on every tick.
    ''' </summary>
    Private lastMailCheck As String = ""
    ''' <summary>
    ''' Shared switch read by TimerDataProcess; when it equals "Y" the real-time punches window is
    ''' opened after start-up processing finishes.
    ''' </summary>
    Public Shared realTIme As String
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        WindowState = FormWindowState.Maximized
        ' The window and its panels are sized from the screen working area rather than the full
        ' screen. PanelControl2, which hosts the module views, gets the working height minus
        ' SidePanel1's height.
        Width = My.Computer.Screen.WorkingArea.Width
        Height = My.Computer.Screen.WorkingArea.Height
        PanelControl1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Height = OfficeNavigationBar1.Height - My.Computer.Screen.WorkingArea.Height
        OfficeNavigationBar1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Height = My.Computer.Screen.WorkingArea.Height - 70
        PanelControl2.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl2.Height = My.Computer.Screen.WorkingArea.Height - SidePanel1.Height
    End Sub

    ''' <summary>
    ''' Applies the skin, fills the user and login-time labels and loads the home view. It then sets
    ''' each navigation item's visibility from the user's rights and the latest setup row. Last, it
    ''' starts the TimerDataProcess chain.
    ''' </summary>
    Private Sub XtraMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' HTML text is allowed in message boxes so markup such as the <size=10> tag in the closing
        ' confirmation is rendered instead of shown literally.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

        WindowState = FormWindowState.Maximized
        Width = My.Computer.Screen.WorkingArea.Width
        Height = My.Computer.Screen.WorkingArea.Height
        PanelControl1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Height = OfficeNavigationBar1.Height - My.Computer.Screen.WorkingArea.Height
        Text = "Integrated Attendance System"

        ' The login time is taken once, when the form loads; only LabelControlTime is refreshed
        ' later by TimerShowClock.
        LabelControl2.Text = " Application Login Time " & Now.ToString("dd MMM yyyy HH:mm")
        LabelControlUser.Text = Common.USER_R
        ' Lets the labels and resized panels paint before the setup query below runs on the UI
        ' thread.
        Application.DoEvents()

        OfficeNavigationBar1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Height = My.Computer.Screen.WorkingArea.Height - 70
        PanelControl2.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl2.Height = My.Computer.Screen.WorkingArea.Height - SidePanel1.Height

        ' The home view is the starting content, the same view the home navigation item builds.
        PanelControl2.Controls.Clear()
        Dim View As UserControl
        View = New XtraHomeNew()
        View.Dock = DockStyle.Fill
        PanelControl2.Controls.Add(View)
        ' Each navigation item is shown only when the matching per-user flag in Common is exactly
        ' "Y"; any other value, including empty, hides it. The items are addressed by fixed
        ' positions (2, 5, 6, 7, 8, 9), so reordering the bar's items changes which right controls
        ' which module.
        If Common.Main = "Y" Then
            OfficeNavigationBar1.Items(2).Visible = True
        Else
            OfficeNavigationBar1.Items(2).Visible = False
        End If
        If Common.Admin = "Y" Then
            OfficeNavigationBar1.Items(7).Visible = True
        Else
            OfficeNavigationBar1.Items(7).Visible = False
        End If
        If Common.Reports = "Y" Then
            OfficeNavigationBar1.Items(8).Visible = True
        Else
            OfficeNavigationBar1.Items(8).Visible = False
        End If
        If Common.Leave = "Y" Then
            OfficeNavigationBar1.Items(6).Visible = True
        Else
            OfficeNavigationBar1.Items(6).Visible = False
        End If
        If Common.V_Transaction = "Y" Then
            OfficeNavigationBar1.Items(5).Visible = True
        Else
            OfficeNavigationBar1.Items(5).Visible = False
        End If
        If Common.Payroll = "Y" Then
            OfficeNavigationBar1.Items(9).Visible = True
        Else
            OfficeNavigationBar1.Items(9).Visible = False
        End If

        Application.DoEvents()
        Dim sds As SqlDataAdapter
        Dim sda As OleDb.OleDbDataAdapter
        Dim dt_Setup As New DataSet
        ' Picks the setup row with the highest numeric setupid. The ids are compared as integers,
        ' so "10" beats "9", where a plain text Max would pick "9". The result is converted back
        ' to text to match the column. The Access branch does the same with CInt and CVar.
        Dim sSql As String = " Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblsetup )"
        If Common.servername = "Access" Then
            sSql = " Select * from tblSetUp where setupid =(Select CVar(Max(CInt(Setupid))) from tblsetup )"
            sda = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            sda.Fill(dt_Setup)
        Else
            sds = New SqlDataAdapter(sSql, Common.con)
            sds.Fill(dt_Setup)
        End If
        ' Visitor (item 11) and canteen (item 10) need two switches: the module must be turned on
        ' in the setup row and the user must hold the right. Only the first row of the result is
        ' read, so an empty tblSetUp makes Rows(0) throw before the timer below is enabled.
        If dt_Setup.Tables(0).Rows(0)("Visitor").ToString.Trim = "Y" Then
            If Common.Visitor = "Y" Then
                OfficeNavigationBar1.Items(11).Visible = True
            Else
                OfficeNavigationBar1.Items(11).Visible = False
            End If
        Else
            OfficeNavigationBar1.Items(11).Visible = False
        End If
        If dt_Setup.Tables(0).Rows(0)("canteen").ToString.Trim = "Y" Then
            If Common.canteen = "Y" Then
                OfficeNavigationBar1.Items(10).Visible = True
            Else
                OfficeNavigationBar1.Items(10).Visible = False
            End If
        Else
            OfficeNavigationBar1.Items(10).Visible = False
        End If
        ' Starts the start-up chain; TimerDataProcess switches itself off on its first tick and
        ' enables the SMS, cloud and auto-download timers when done.
        TimerDataProcess.Enabled = True
    End Sub
    Private Sub XtraMaster_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close started by the user asks for confirmation. Application.Exit in FormClosed
        ' closes the remaining forms with a different close reason, so the question is not asked
        ' again.
        If e.CloseReason = CloseReason.UserClosing Then
            If Not XtraMessageBox.Show(ulf, "<size=10>Are you sure to close the application?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                System.Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub OfficeNavigationBar1_SelectedItemChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavigationBarItemEventArgs) Handles OfficeNavigationBar1.SelectedItemChanged
        ' A navigation item is matched through its ToString text, which has the form Text =
        ' 'caption'. The first seven captions come from the resource manager in the current
        ' culture; Admin, Transaction, Payroll, Canteen and Visitor are compared as fixed English
        ' text. A caption change on the bar that is not mirrored here leaves the click doing
        ' nothing.
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("home_title", Common.cul) + "'" Then
            ' Each branch empties PanelControl2 and docks a freshly built view, so a module always
            ' opens in its initial state rather than resuming an earlier instance.
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraHomeNew()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("device_tl", Common.cul) + "'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraDevice()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("master_tl", Common.cul) + "'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraMasterMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("employee_tl", Common.cul) + "'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraEmployee()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("dataprocess_tl", Common.cul) + "'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraDataProcess()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("reports_tl", Common.cul) + "'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraReportMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = '" + Common.res_man.GetString("leavemgmt_tl", Common.cul) + "'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraLeaveMgmt()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = 'Admin'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraAdminMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = 'Transaction'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraTransactionMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = 'Payroll'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraPayrollMgmtMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = 'Canteen'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraCanteenMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
        If e.Item.ToString = "Text = 'Visitor'" Then
            ClearAndDispose(PanelControl2)
            Dim View As UserControl
            View = New XtraVisitorMenu()
            View.Dock = DockStyle.Fill
            PanelControl2.Controls.Add(View)
            View.Show()
        End If
    End Sub

    Private Sub XtraMaster_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' The real-time punch windows are closed only when an XtraRealTimePunches window is
            ' open, and both are then closed through their default instances. Any exception here,
            ' including from Application.Exit, is swallowed so closing the main window never shows
            ' an error.
            If System.Windows.Forms.Application.OpenForms().OfType(Of XtraRealTimePunches).Any Then
                XtraRealTimePunches.Close()
                XtraRealTimePunchesUltra.Close()
            End If
            Application.Exit()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub TimerShowClock_Tick(sender As System.Object, e As System.EventArgs) Handles TimerShowClock.Tick
        ' Shows hours and minutes only, so the label changes at most once a minute whatever the
        ' timer interval is.
        LabelControlTime.Text = Now.ToString("HH:mm")
    End Sub

    ''' <summary>
    ''' Mails the configured daily reports once the ReportEmailSetting send time is due. For each
    ''' branch in the comma list it builds each listed report type as an Excel file and mails it to
    ''' the branch's address. Every exit path turns the timer back on.
    ''' </summary>
    Private Sub TimerReportEmail_Tick(sender As System.Object, e As System.EventArgs) Handles TimerReportEmail.Tick
        ' The timer is off while this handler runs, so a slow report build or SMTP send cannot
        ' start a second overlapping run. The early Exit Sub paths and the Finally block turn it
        ' back on.
        TimerReportEmail.Enabled = False
        Dim sds As SqlDataAdapter
        Dim sda As OleDb.OleDbDataAdapter
        'tblMailSetup
        Dim ds As New DataSet
        Dim dt_MailSet As New DataSet
        Dim dt_Branch As New DataSet
        Dim sSql As String = "select * from ReportEmailSetting"
        Try
            If Common.servername = "Access" Then
                sda = New OleDb.OleDbDataAdapter(sSql, Common.con1)
                sda.Fill(ds)
            Else
                sds = New SqlDataAdapter(sSql, Common.con)
                sds.Fill(ds)
            End If
        Catch ex As Exception
            TimerReportEmail.Enabled = True
            Exit Sub
        End Try
        Try
        If ds.Tables(0).Rows.Count > 0 Then
            ' SentTime must be stored exactly as 24-hour "HH:mm", for example "09:30" and not
            ' "9:30"; any other value never sends. A send minute that falls between two ticks is
            ' still caught, and a minute already checked cannot trigger a second send.
            If Common.SendTimeDue(lastMailCheck, ds.Tables(0).Rows(0)("SentTime").ToString.Trim, Now) Then
                ' The SMTP settings come only from the first tblMailSetup row. IsEnable turns on
                ' SSL only for the exact value "Y".
                Dim Server As String, SenderMail As String, type As String, username As String, password As String, Enable As Boolean, Port As String, SenderName As String
                Dim CCMail As String = ""
                Dim mailFailed As Boolean = False
                sSql = "select * from tblMailSetup"
                If Common.servername = "Access" Then
                    sda = New OleDb.OleDbDataAdapter(sSql, Common.con1)
                    sda.Fill(dt_MailSet)
                Else
                    sds = New SqlDataAdapter(sSql, Common.con)
                    sds.Fill(dt_MailSet)
                End If
                If dt_MailSet.Tables(0).Rows.Count > 0 Then
                    Server = dt_MailSet.Tables(0).Rows(0)("Server").ToString.Trim
                    SenderMail = dt_MailSet.Tables(0).Rows(0)("sender").ToString.Trim
                    type = dt_MailSet.Tables(0).Rows(0)("type").ToString.Trim
                    username = dt_MailSet.Tables(0).Rows(0)("username").ToString.Trim
                    password = dt_MailSet.Tables(0).Rows(0)("password").ToString.Trim
                    If dt_MailSet.Tables(0).Rows(0)("IsEnable").ToString.Trim = "Y" Then
                        Enable = True
                    Else
                        Enable = False
                    End If
                    Port = dt_MailSet.Tables(0).Rows(0)("Port").ToString.Trim
                    SenderName = dt_MailSet.Tables(0).Rows(0)("SenderName").ToString.Trim
                    CCMail = dt_MailSet.Tables(0).Rows(0)("CCMail").ToString.Trim
                Else
                    ' Without a mail setup row nothing is sent. The Finally block still clears
                    ' Common.ReportMail.
                    TimerReportEmail.Enabled = True
                    Exit Sub
                End If
                ' One report object is reused for every branch and report type. Common.ReportMail
                ' stays True for the whole loop and is cleared in the Finally block.
                Dim ObjReportX As New XtraReportsDaily ' Call report
                Common.ReportMail = True
                ' BranchCode and ReportType hold comma-separated lists, and each item is trimmed
                ' before use. For example, "B1, B2" with "Daily Present,Daily Absenteeism" gives
                ' four mails: two report types for each of two branches.
                Dim BranchCodeArr As String() = ds.Tables(0).Rows(0)("BranchCode").ToString.Trim.Split(",")
                Dim ReportTypeArr As String() = ds.Tables(0).Rows(0)("ReportType").ToString.Trim.Split(",")
                For i As Integer = 0 To BranchCodeArr.Length() - 1
                    ' The report builders read Common.whereClauseEmail to limit their data to the
                    ' current branch. The clause is reset to empty after each branch so later
                    ' report use is not left filtered.
                    Common.whereClauseEmail = " tblEmployee.BRANCHCODE = '" & BranchCodeArr(i).Trim & "'"
                    ' The branch's Email is looked up by parameter. Only its first row is used as
                    ' the recipient further down.
                    sSql = "select Email from tblbranch where BRANCHCODE = @BRANCHCODE"
                    dt_Branch = New DataSet
                    If Common.servername = "Access" Then
                        sda = New OleDb.OleDbDataAdapter(sSql, Common.con1)
                        sda.SelectCommand.Parameters.AddWithValue("@BRANCHCODE", BranchCodeArr(i).Trim)
                        sda.Fill(dt_Branch)
                    Else
                        sds = New SqlDataAdapter(sSql, Common.con)
                        sds.SelectCommand.Parameters.AddWithValue("@BRANCHCODE", BranchCodeArr(i).Trim)
                        sds.Fill(dt_Branch)
                    End If
                    For j As Integer = 0 To ReportTypeArr.Length() - 1
                        ' Report types are matched by exact trimmed text. An entry that matches
                        ' none of the five names is skipped without a mail and without counting as
                        ' a failure.
                        If ReportTypeArr(j).Trim = "Daily Attendance" Then
                            ' The file name carries a second-resolution timestamp, so repeated
                            ' runs do not reuse a name. The attachment is later opened from the
                            ' Reports folder under the application directory with this same name,
                            ' so the report call must have written it there.
                            Common.reportName = "DailyAttendance" + Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            ObjReportX.SpotXl_AttendanceGrid("")
                            Dim client As New SmtpClient()
                            Dim mailMessage As New MailMessage()
                            client.UseDefaultCredentials = False
                            ' The SMTP login is the configured username, or the sender address
                            ' when the username is blank.
                            client.Credentials = New System.Net.NetworkCredential(If(username <> "", username, SenderMail), password)
                            ' Port is converted to a 16-bit integer. An empty or non-numeric
                            ' value, or one above 32767, throws outside the inner Try. The outer
                            ' Catch then ends the whole tick quietly, and the Finally block
                            ' re-arms the timer.
                            client.Port = Convert.ToInt16(Port)
                            client.EnableSsl = Enable
                            client.Host = Server
                            mailMessage = New MailMessage()
                            mailMessage.From = New MailAddress(SenderMail)
                            ' A failure on one report stops the 'Mail Sent' alert and the loop
                            ' moves on to the next report and branch. Failures include a branch
                            ' with no Email row, a bad address, a missing file or an SMTP error.
                            Try
                                mailMessage.To.Add(dt_Branch.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then
                                    ' CCMail goes in as one string, and MailAddressCollection.Add
                                    ' accepts a comma-separated list, so several copy addresses
                                    ' can be stored in that one field.
                                    mailMessage.CC.Add(CCMail)
                                End If
                                mailMessage.IsBodyHtml = True
                                mailMessage.IsBodyHtml = True
                                mailMessage.Subject = "Daily Attendance Report"
                                mailMessage.Body = "Please find the attached Daily Attendance Report for date " + Now.ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName)
                                mailMessage.Attachments.Add(attachment)
                                client.Send(mailMessage)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                ' The message and client are disposed whether or not sending
                                ' worked, which also releases the attachment's file handle before
                                ' the next report is built.
                                mailMessage.Dispose()
                                client.Dispose()
                            End Try
                        End If
                        If ReportTypeArr(j).Trim = "Daily Late Arrival" Then
                            Common.reportName = "DailyLateArrival" + Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            ObjReportX.SpotXl_LateArrivalGrid("")
                            Dim client As New SmtpClient()
                            Dim mailMessage As New MailMessage()
                            client.UseDefaultCredentials = False
                            client.Credentials = New System.Net.NetworkCredential(If(username <> "", username, SenderMail), password)
                            client.Port = Convert.ToInt16(Port)
                            client.EnableSsl = Enable
                            client.Host = Server
                            mailMessage = New MailMessage()
                            mailMessage.From = New MailAddress(SenderMail)
                            Try
                                mailMessage.To.Add(dt_Branch.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then
                                    mailMessage.CC.Add(CCMail)
                                End If
                                mailMessage.IsBodyHtml = True
                                mailMessage.IsBodyHtml = True
                                mailMessage.Subject = "Daily Late Arrival"
                                mailMessage.Body = "Please find the attached Daily Late Arrival Report for date " + Now.ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName)
                                mailMessage.Attachments.Add(attachment)
                                client.Send(mailMessage)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                mailMessage.Dispose()
                                client.Dispose()
                            End Try
                        End If
                        If ReportTypeArr(j).Trim = "Daily Absenteeism" Then
                            Common.reportName = "DailyAbsenteeism" + Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            ObjReportX.SpotXl_AbsenteeismGrid("")
                            Dim client As New SmtpClient()
                            Dim mailMessage As New MailMessage()
                            client.UseDefaultCredentials = False
                            client.Credentials = New System.Net.NetworkCredential(If(username <> "", username, SenderMail), password)
                            client.Port = Convert.ToInt16(Port)
                            client.EnableSsl = Enable
                            client.Host = Server
                            mailMessage = New MailMessage()
                            mailMessage.From = New MailAddress(SenderMail)
                            Try
                                mailMessage.To.Add(dt_Branch.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then
                                    mailMessage.CC.Add(CCMail)
                                End If
                                mailMessage.IsBodyHtml = True
                                mailMessage.IsBodyHtml = True
                                mailMessage.Subject = "Daily Absenteeism"
                                mailMessage.Body = "Please find the attached Daily Absenteeism Report for date " + Now.ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName)
                                mailMessage.Attachments.Add(attachment)
                                client.Send(mailMessage)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                mailMessage.Dispose()
                                client.Dispose()
                            End Try
                        End If
                        If ReportTypeArr(j).Trim = "Daily Present" Then
                            Common.reportName = "DailyPresent" + Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            ObjReportX.SpotXl_PresentGrid("")
                            Dim client As New SmtpClient()
                            Dim mailMessage As New MailMessage()
                            client.UseDefaultCredentials = False
                            client.Credentials = New System.Net.NetworkCredential(If(username <> "", username, SenderMail), password)
                            client.Port = Convert.ToInt16(Port)
                            client.EnableSsl = Enable
                            client.Host = Server
                            mailMessage = New MailMessage()
                            mailMessage.From = New MailAddress(SenderMail)
                            Try
                                mailMessage.To.Add(dt_Branch.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then
                                    mailMessage.CC.Add(CCMail)
                                End If
                                mailMessage.IsBodyHtml = True
                                mailMessage.IsBodyHtml = True
                                mailMessage.Subject = "Daily Present"
                                mailMessage.Body = "Please find the attached Daily Present Report for date " + Now.ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName)
                                mailMessage.Attachments.Add(attachment)
                                client.Send(mailMessage)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                mailMessage.Dispose()
                                client.Dispose()
                            End Try
                        End If
                        If ReportTypeArr(j).Trim = "Daily Performance" Then
                            Common.reportName = "DailyPerformance" + Now.ToString("yyyyMMddHHmmss") & ".xlsx"
                            ObjReportX.DailyXl_PerformanceGrid("")
                            Dim client As New SmtpClient()
                            Dim mailMessage As New MailMessage()
                            client.UseDefaultCredentials = False
                            client.Credentials = New System.Net.NetworkCredential(If(username <> "", username, SenderMail), password)
                            client.Port = Convert.ToInt16(Port)
                            client.EnableSsl = Enable
                            client.Host = Server
                            mailMessage = New MailMessage()
                            mailMessage.From = New MailAddress(SenderMail)
                            Try
                                mailMessage.To.Add(dt_Branch.Tables(0).Rows(0)("Email").ToString.Trim)
                                If CCMail.Trim <> "" Then
                                    mailMessage.CC.Add(CCMail)
                                End If
                                mailMessage.IsBodyHtml = True
                                mailMessage.IsBodyHtml = True
                                mailMessage.Subject = "Daily Performance"
                                ' Unlike the other report types, the Performance mail body names
                                ' the previous day's date.
                                mailMessage.Body = "Please find the attached Daily Performance Report for date " + Now.AddDays(-1).ToString("dd/MM/yyyy")
                                Dim attachment As System.Net.Mail.Attachment
                                attachment = New System.Net.Mail.Attachment(My.Application.Info.DirectoryPath & "\Reports\" & Common.reportName)
                                mailMessage.Attachments.Add(attachment)
                                client.Send(mailMessage)
                            Catch ex As Exception
                                mailFailed = True
                            Finally
                                mailMessage.Dispose()
                                client.Dispose()
                            End Try
                        End If
                    Next
                    ' The branch filter is cleared here, after every report type of this branch is
                    ' done.
                    Common.whereClauseEmail = ""
                Next
                ' The 'Mail Sent' alert appears only when no report in the whole run failed; one
                ' failure anywhere suppresses it for all branches.
                If Not mailFailed Then
                    Dim m As New Message("Mail Sent", "Daily report has been sent to Location mail ID")
                    AlertControl1.Show(Me, m.Caption, m.Text, "", m.Image, m)
                End If
            End If
        End If
        Catch ex As Exception
        Finally
            ' Runs on every path, including the early exits inside the Try and any exception. The
            ' report mode flag therefore never stays set, and the timer always restarts.
            Common.ReportMail = False
            TimerReportEmail.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs once at start-up, because the timer is switched off and never re-enabled here. It may
    ''' first show the log-download dialog. When auto-processing is on, it reprocesses recent
    ''' attendance for every active employee. It then opens the real-time window if set, pushes data
    ''' to the cloud when online, and starts the SMS, cloud and auto-download timers.
    ''' </summary>
    Private Sub TimerDataProcess_Tick(sender As Object, e As EventArgs) Handles TimerDataProcess.Tick
        TimerDataProcess.Enabled = False
        Dim sqlCon As SqlConnection, ocon As OleDb.OleDbConnection
        ' A separate connection is built from Common.ConnectionString for the employee query. A
        ' DataAdapter opens and closes a closed connection itself during Fill, so no explicit Open
        ' is needed.
        If Common.servername = "Access" Then
            ocon = New OleDb.OleDbConnection(Common.ConnectionString)
        Else
            sqlCon = New SqlConnection(Common.ConnectionString)
        End If
        If Common.LogDownLoadCounter = 1 Then
            ' The auto-download dialog is shown modally, so processing below waits until the user
            ' closes it.
            XtraAutoDownloadLogs.ShowDialog()
        End If
        Dim obj_Common As New Common
        Dim m As New Message("Data Process", "Data Process is running in background")
        If Common.AutoProcess = "Y" Then
            AlertControl1.Show(Me, m.Caption, m.Text, "", m.Image, m)
            Dim sds As SqlDataAdapter
            Dim sda As OleDb.OleDbDataAdapter
            Dim dt_User As New DataSet
            ' Only active employees that have a shift-master row and an employee group are listed.
            ' The inner joins drop anyone missing either row.
            Dim sSql As String = "select TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.EmployeeGroupId=EmployeeGroup.GroupId"
            If Common.servername = "Access" Then
                sda = New OleDb.OleDbDataAdapter(sSql, ocon)
                sda.Fill(dt_User)
            Else
                sds = New SqlDataAdapter(sSql, sqlCon)
                sds.Fill(dt_User)
            End If
            If dt_User.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dt_User.Tables(0).Rows.Count() - 1
                    ' For example, with 120 employees the label reads "Processing 1 of 120" up to
                    ' "Processing 120 of 120". DoEvents repaints it between employees because the
                    ' work runs on the UI thread.
                    LabelControlCount.Text = "Processing " & i + 1 & " of " & dt_User.Tables(0).Rows.Count()
                    Application.DoEvents()
                    Dim pCode As String = dt_User.Tables(0).Rows(i)("PAYCODE").ToString
                    ' Round-the-clock employees are reprocessed from two days back to today, and
                    ' others from one day back. Employees whose group's SHIFTTYPE in
                    ' Common.EmpGrpArr is "M" also get the multi-shift pass. EmpGrpArr is indexed
                    ' by the group Id.
                    If dt_User.Tables(0).Rows(i)("ISROUNDTHECLOCKWORK").ToString() = "Y" Then
                        obj_Common.Process_AllRTC(Now.AddDays(-2), Now.Date, dt_User.Tables(0).Rows(i)("PAYCODE").ToString(), dt_User.Tables(0).Rows(i)("PAYCODE").ToString(), CInt(dt_User.Tables(0).Rows(i)("Id")))
                    Else
                        obj_Common.Process_AllnonRTC(Now.AddDays(-1), Now.Date, dt_User.Tables(0).Rows(i)("PAYCODE").ToString(), dt_User.Tables(0).Rows(i)("PAYCODE").ToString(), CInt(dt_User.Tables(0).Rows(i)("Id")))
                        If Common.EmpGrpArr(CInt(dt_User.Tables(0).Rows(i)("Id"))).SHIFTTYPE = "M" Then
                            obj_Common.Process_AllnonRTCMulti(Now.AddDays(-1), Now.Date, dt_User.Tables(0).Rows(i)("PAYCODE").ToString(), dt_User.Tables(0).Rows(i)("PAYCODE").ToString(), CInt(dt_User.Tables(0).Rows(i)("Id")))
                        End If
                    End If
                Next
                LabelControlCount.Text = ""
                Application.DoEvents()
            End If
            ' Closes the first open alert, normally the 'running' notice shown above, before
            ' showing the 'finished' one.
            If AlertControl1.AlertFormList.Count > 0 Then
                AlertControl1.AlertFormList(0).Close()
            End If
            m = New Message("Data Process", "Data Process finished")
            AlertControl1.Show(Me, m.Caption, m.Text, "", m.Image, m)
        End If
        LabelControlCount.Text = ""
        Application.DoEvents()
        ' The real-time punches window opens only after any processing, so it starts from freshly
        ' processed data.
        If realTIme = "Y" Then
            XtraRealTimePunches.Show()
        End If

        LabelControlStatus.Text = ""
        Application.DoEvents()
        If Common.online = "Y" Then
            obj_Common.Convertdat_Cloud()
            LabelControlStatus.Text = ""
            Application.DoEvents()
        End If
        ' The SMS timer starts with its designer interval; the other two take their intervals from
        ' Common below.
        TimerSMS.Enabled = True
        If Common.TimerDur <> "" Then
            ' TimerDur is in minutes; "15" gives 15 × 60 × 1000 = 900000 ms. An empty value leaves
            ' the cloud timer off. A non-numeric value throws here, after the SMS timer was
            ' already started.
            TimerCloud.Interval = Convert.ToInt32(Common.TimerDur) * 60 * 1000
            TimerCloud.Enabled = True
        End If
        If Common.AutoDwnDur <> "0" Then
            ' AutoDwnDur is in minutes and may be fractional: "0.5" gives 30000 ms. CInt rounds
            ' the result to whole milliseconds, and "0" leaves auto-download off.
            TimerAutoDownload.Interval = CInt(CDbl(Common.AutoDwnDur) * 60000)
            TimerAutoDownload.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends absence SMS when the policy allows it. The policy is loaded lazily on the first tick
    ''' where g_SMSApplicable is still empty. g_AbsMsgFor "C" selects the current-date variant, and
    ''' any other value uses SendAbsentSMS.
    ''' </summary>
    Private Sub TimerSMS_Tick(sender As Object, e As EventArgs) Handles TimerSMS.Tick
        TimerSMS.Enabled = False
        Dim obj_Common As New Common
        If Common.g_SMSApplicable = "" Then
            Common.Load_SMS_Policy()
        End If
        If Common.g_SMSApplicable = "Y" Then
            If Common.g_isAbsentSMS = "Y" Then
                If Common.g_AbsMsgFor = "C" Then
                    obj_Common.SendAbsentMS_CurrentDt()
                Else
                    obj_Common.SendAbsentSMS()
                End If
            End If
        End If
        TimerSMS.Enabled = True
    End Sub

    Private Sub TimerCloud_Tick(sender As Object, e As EventArgs) Handles TimerCloud.Tick
        TimerCloud.Enabled = False
        If Common.online = "Y" Then
            ' The interval is read again from Common.TimerDur on each tick, so a changed duration
            ' takes effect from the next cycle. The timer keeps running even while online is not
            ' "Y", only skipping the upload.
            TimerCloud.Interval = Convert.ToInt32(Common.TimerDur) * 60 * 1000
            Dim obj_Common As New Common
            obj_Common.Convertdat_Cloud()
            LabelControlStatus.Text = ""
            Application.DoEvents()
        End If
        TimerCloud.Enabled = True
    End Sub

    ''' <summary>
    ''' Unlike the other timers this one stays enabled. Setting LogDownLoadCounter to 1 before
    ''' showing the download window non-modally lets that window tell an automatic run from a manual
    ''' one.
    ''' </summary>
    Private Sub TimerAutoDownload_Tick(sender As Object, e As EventArgs) Handles TimerAutoDownload.Tick
        Common.LogDownLoadCounter = 1
        XtraAutoDownloadLogs.Show()
    End Sub
    ''' <summary>
    ''' Runs the automatic backup only when a tick falls inside the exact minute stored in
    ''' Common.NextAutoBackUpDateTime. That value must use the same "yyyy-MM-dd HH:mm" text format,
    ''' since the comparison is plain string equality.
    ''' </summary>
    Private Sub TimerAutpBK_Tick(sender As Object, e As EventArgs) Handles TimerAutpBK.Tick
        TimerAutpBK.Enabled = False
        If Common.IsAutoBackUp Then
            If Now.ToString("yyyy-MM-dd HH:mm") = Common.NextAutoBackUpDateTime Then
                ' The backup covers the last AutoBackUpForDays days up to now; for example "7"
                ' starts seven days before the current moment.
                Dim startDateBackup As DateTime = Now.AddDays(-CDbl(Common.AutoBackUpForDays))
                Dim EndDateBackup As DateTime = Now
                Dim m As New Message("Data BackUp", "Data BackUp is running in background")
                AlertControl1.Show(Me, m.Caption, m.Text, "", m.Image, m)
                Common.backUpTxtDat(startDateBackup, EndDateBackup, Common.BackUpType.ToString.Trim, Common.BackUpPath, Common.DeleteAfterAutoBackUp)
                ' The update has no WHERE clause, so every row of BackUpData receives the
                ' timestamp.
                Dim str1 As String = "update BackUpData set LastBackUpDate='" + Now.ToString("yyyy-MM-dd HH:mm:ss") + "'"
                Try
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Open Then Common.con1.Open()
                        Dim cmd As New OleDb.OleDbCommand(str1, Common.con1) : cmd.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                    Else
                        If Common.con.State <> ConnectionState.Open Then Common.con.Open()
                        Dim cmd As New SqlCommand(str1, Common.con) : cmd.ExecuteNonQuery()
                        If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                    End If
                Catch ex As Exception
                    ' A failed update is absorbed here; the Finally block still closes the shared
                    ' connection and the file copy and success alert below still run.
                    Me.Cursor = Cursors.Default
                Finally
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Closed Then Common.con1.Close()
                    Else
                        If Common.con.State <> ConnectionState.Closed Then Common.con.Close()
                    End If
                End Try
                If Common.AccessAutoBackUpPath <> "" Then
                    ' The database file is copied only when an Access backup folder is configured.
                    ' AllDialogs shows the system progress and overwrite prompts, and a user
                    ' cancel is ignored rather than raised.
                    Dim SourceFile As String = My.Application.Info.DirectoryPath + "\DalveLor.mdb"
                    Dim strTargetPath As String = Common.AccessAutoBackUpPath + "\DalveLor.mdb"
                    My.Computer.FileSystem.CopyFile(SourceFile, strTargetPath, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
                End If
                m = New Message("Data BackUp", "Data BackUp is Successful")
                AlertControl1.Show(Me, m.Caption, m.Text, "", m.Image, m)
            End If
        End If
        TimerAutpBK.Enabled = True
    End Sub
End Class
