' Sets up the main application window after login and handles its shutdown. On load, the form
' sizes itself to the screen's working area and shows the home dashboard. It then shows or hides
' each menu item from permission flags held in Common and from the latest tblSetUp row. If no
' roster rows exist for today, it generates rosters for every active employee before it starts the
' data-processing timer and opens the startup dialogs. Closing asks for confirmation, can copy the
' Access database file, and ends the application once the form has closed.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports dralaVia.Common
Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The steps run in a fixed order: layout, then menu permissions, then the setup-table feature
    ''' switches, then roster generation, and only then the timer and the modal dialogs. Each dialog
    ''' blocks the end of Load until the user closes it.
    ''' </summary>
    Private Sub XtraMasterTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The ulf look-and-feel is kept in a field because every XtraMessageBox call below,
        ' including the ones in FormClosing, is passed this instance.
        ulf = New UserLookAndFeel(Me) 'Default LookandFeel When the application Starts
        ulf.SetSkinStyle("iMaginary")
        ' HTML text has to be allowed for the <size=...> tags in the message strings used later in
        ' this class to render.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        Me.WindowState = FormWindowState.Maximized
        Me.Width = My.Computer.Screen.WorkingArea.Width
        Me.Height = My.Computer.Screen.WorkingArea.Height

        PanelControl1.Width = My.Computer.Screen.WorkingArea.Width
        PanelControl1.Height = My.Computer.Screen.WorkingArea.Height
        ' NavHeight and NavWidth are read here, before the panel is shrunk further down, so they
        ' hold the full working-area size. The splitter goes at 85% of that width: for example, a
        ' width of 1920 gives 1632.
        NavHeight = PanelControl1.Height
        NavWidth = PanelControl1.Width
        SplitterPosition = NavWidth * 85 / 100
        LabelControl2.Text = " Application Login Time " & Now.ToString("dd MMM yyyy HH:mm")
        LabelControlUser.Text = USER_R

        PanelControl1.Width = My.Computer.Screen.WorkingArea.Width
        ' The panel ends up 70 pixels shorter than the working area. The main content area takes
        ' that height minus SidePanel1's height.
        Me.PanelControl1.Height = My.Computer.Screen.WorkingArea.Height - 70
        SidePanelTitle.Visible = False
        SidePanelMainFormShow.Width = My.Computer.Screen.WorkingArea.Width
        SidePanelMainFormShow.Height = PanelControl1.Height - SidePanel1.Height

        ' The home dashboard is docked to fill the main area as the first thing shown. The roster
        ' step below replaces it with a new instance.
        SidePanelMainFormShow.Controls.Clear()
        Dim objProduct As New XtraHomeDashBoard
        objProduct.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(objProduct)
        SidePanelTitle.Visible = False

        ' This switch alone decides the seven payroll items listed here. The Payroll submenu
        ' further down has its own separate flag.
        If IsFullPayroll = True Then
            BarButtonItemPEmp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPSetup.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemFormula.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPayPro.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPerMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemLoan.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemPayReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            BarButtonItemPEmp.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemPSetup.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemFormula.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemPayPro.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemPerMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemLoan.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemPayReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
        'MENU


        If Main = "Y" Then
            BarSubItemMaster.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            If Company = "Y" Then
                BarButtonItemComp.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else : BarButtonItemComp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If Department = "Y" Then
                BarButtonItemDept.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemDept.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Section = "Y" Then
                BarButtonItemEmpGrp.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemEmpGrp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Grade = "Y" Then
                BarButtonItemGrade.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemGrade.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Category = "Y" Then
                BarButtonItemCat.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemCat.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Shift = "Y" Then
                BarButtonItemShift.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemShift.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If Employee = "Y" Then
                BarButtonItemEmp.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarButtonItemEmp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        Else
            BarSubItemMaster.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If Admin = "Y" Then
            BarSubItemAdmin.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarSubItemAdmin.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If Reports = "Y" Then
            BarSubItemReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarSubItemReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' Leave is qualified with Common here because, inside a form, an unqualified Leave would
        ' resolve to the form's own Leave event.
        If Common.Leave = "Y" Then
            BarSubItemLeaveMgmt.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarSubItemLeaveMgmt.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If V_Transaction = "Y" Then
            BarSubItemTrans.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarSubItemTrans.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If Payroll = "Y" Then
            BarSubItemPayRoll.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarSubItemPayRoll.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If UserPrevilege = "Y" Then
            BarButtonItemUManage.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemUManage.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If DeviceMgmt = "Y" Then
            BarMenuDevice.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarMenuDevice.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If LogMgmt = "Y" Then
            BarMenuLog.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarMenuLog.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If UserSetupTemplate = "Y" Then
            BarMenuTemplate.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarMenuTemplate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If DBSetting = "Y" Then
            BarButtonItemDB.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemDB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If SMSSetting = "Y" Then
            BarButtonItemSMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemSMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If BulkSMS = "Y" Then
            BarButtonItemBSMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemBSMS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If EmailSetting = "Y" Then
            BarButtonItemEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If BackUpSetting = "Y" Then
            BarButtonItemBackUp.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemBackUp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If ParallelSetting = "Y" Then
            BarButtonItemPDB.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemPDB.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If Branch = "Y" Then
            BarButtonItemLocation.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemLocation.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If MonthlyReport = "Y" Then
            BarButtonItemMReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemMReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If DalyReport = "Y" Then
            BarButtonItemDReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemDReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        If LeaveReport = "Y" Then
            BarButtonItemLReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemLReports.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If Manual_Attendance = "Y" Then
            BarButtonItemManual.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemManual.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If HoliDay = "Y" Then
            BarButtonItemHoliday.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemHoliday.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If DataMaintenance = "Y" Then
            BarButtonItemDataMaint.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemDataMaint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If LeaveAccuralAuto = "Y" Then
            BarButtonItemLeaveIncr.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemLeaveIncr.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        ' This check has no Else branch, so for any other ApplicationType the device submenu keeps
        ' whatever visibility it already had.
        If ApplicationType = "C" Then
            BarSubItemDevice.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        ' This runs after the permission checks, so compliance mode overrides any earlier grant of
        ' the manual-attendance and data-maintenance items.
        If IsCompliance = True Then
            BarButtonItemManual.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemDataMaint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        ' The OT item needs both conditions: compliance from the licence and a user type of "A".
        ' Every other combination hides it.
        If IsComplianceFromLic = True And USERTYPE = "A" Then
            BarButtonOTComp.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonOTComp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        Dim cmd As SqlClient.SqlDataAdapter
        Dim cmdOleDb As OleDb.OleDbDataAdapter
        Dim sSql As String

        ' Setupid is stored as text, so it is converted to int before Max and back to varchar for
        ' the comparison. This makes "10" rank above "9", which a plain string Max would not do.
        sSql = " Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblsetup )"
        Dim oDbDataSet As New DataSet
        ' A servername of "Access" sends queries through OleDb on con1. Every other value uses
        ' SqlClient on con. The Access branch swaps in CInt/CVar in place of SQL Server's Convert.
        If servername = "Access" Then
            sSql = " Select * from tblSetUp where setupid =(Select CVar(Max(CInt(Setupid))) from tblsetup )"
            cmdOleDb = New OleDb.OleDbDataAdapter(sSql, con1)
            cmdOleDb.Fill(oDbDataSet)
        Else
            cmd = New SqlClient.SqlDataAdapter(sSql, con)
            cmd.Fill(oDbDataSet)
        End If

        ' Visitor and canteen each show only when both the setup row and the user's flag are "Y".
        ' The setup table must hold at least one row, because Rows(0) is read directly.
        If oDbDataSet.Tables(0).Rows(0).Item("Visitor").ToString.Trim = "Y" Then
            If Visitor = "Y" Then
                BarSubItemVisitor.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarSubItemVisitor.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        Else
            BarSubItemVisitor.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If oDbDataSet.Tables(0).Rows(0).Item("canteen").ToString.Trim = "Y" Then
            If canteen = "Y" Then
                BarSubItemCanteen.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                BarSubItemCanteen.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        Else
            BarSubItemCanteen.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' This lets the form paint its menus and dashboard before the roster check, which may take
        ' a long time.
        Application.DoEvents()

        'Generate Roster
        If Common.EmpNonAdmin.Rows.Count > 0 Then
            Dim cmdRoster As SqlClient.SqlDataAdapter
            Dim cmdOleDbRoster As OleDb.OleDbDataAdapter
            Dim RosterTable As New DataSet
            If servername = "Access" Then
                ' Access compares dateoffice as a formatted string. SQL Server compares the date
                ' column directly against the same literal.
                sSql = "select top 1 dateoffice from  tbltimeregister where  format(dateoffice,'yyyy-MM-dd HH:mm:ss') = '" & Now.ToString("yyyy-MM-dd 00:00:00") & "' order by dateoffice desc"
                cmdOleDbRoster = New OleDb.OleDbDataAdapter(sSql, con1)
                cmdOleDbRoster.Fill(RosterTable)
            Else
                sSql = "select top 1 dateoffice from  tbltimeregister where dateoffice = '" & Now.ToString("yyyy-MM-dd 00:00:00") & "' order by dateoffice desc"
                cmdRoster = New SqlClient.SqlDataAdapter(sSql, Common.con)
                cmdRoster.Fill(RosterTable)
            End If
            If RosterTable.Tables(0).Rows.Count = 0 Then

                Try
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                    Me.Cursor = Cursors.WaitCursor
                    Dim msg As New Message("Creating Roster", "Creating Roster in background" & vbNewLine & "Please Don't perform any activity till the creation in complete.")
                    AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)

                    ' The inner join with EmployeeGroup leaves out active employees whose group id
                    ' has no matching group, so they get no roster here.
                    sSql = "Select  PAYCODE, dateofjoin, Id from tblEmployee, EmployeeGroup Where tblEmployee.active = 'Y' and tblEmployee.EmployeeGroupId=EmployeeGroup.GroupId  Order By Paycode"

                    Dim EmployeeTable As New DataSet
                    If servername = "Access" Then
                        cmdOleDbRoster = New OleDb.OleDbDataAdapter(sSql, con1)
                        cmdOleDbRoster.Fill(EmployeeTable)
                    Else
                        cmdRoster = New SqlClient.SqlDataAdapter(sSql, con)
                        cmdRoster.Fill(EmployeeTable)
                    End If
                    ' FromDate is declared once, outside the loop. Each row sets it before
                    ' DutyRoster is called.
                    Dim FromDate As String = Now.ToString("dd/MMM/yyyy")
                    Dim obj As New Common
                    For i As Integer = 0 To EmployeeTable.Tables(0).Rows.Count - 1
                        ' The work runs on the UI thread, so DoEvents is what lets the progress
                        ' label repaint between employees.
                        LabelControlCount.Text = "Creating roster " & i + 1 & " of " & EmployeeTable.Tables(0).Rows.Count
                        Application.DoEvents()
                        ' The group Id from each row is used as the index into Common.EmpGrpArr,
                        ' so that array must hold an entry for every such Id.
                        Dim WOINCLUDE As String = Common.EmpGrpArr(EmployeeTable.Tables(0).Rows(i)("Id")).g_Wo_Include
                        ' An employee who joined after the first of the current month gets a roster
                        ' from the join date. Otherwise the roster starts on the first of the
                        ' current month.
                        If Convert.ToDateTime(EmployeeTable.Tables(0).Rows(i)("dateofjoin")) > Convert.ToDateTime(Now.ToString("01/MMM/yyyy")) Then
                            FromDate = Convert.ToDateTime(EmployeeTable.Tables(0).Rows(i)("dateofjoin")).ToString("dd/MMM/yyyy")
                        Else
                            FromDate = Now.ToString("01/MMM/yyyy")
                        End If

                        ' DutyRoster receives the trimmed paycode, the start date as a dd/MMM/yyyy
                        ' string, and the group's week-off flag.
                        obj.DutyRoster(EmployeeTable.Tables(0).Rows(i)("PAYCODE").ToString.Trim, FromDate, WOINCLUDE)
                    Next
                    ' The dashboard is rebuilt after the loop. ClearAndDispose is used to remove
                    ' the one added earlier.
                    Dim objProductd As New XtraHomeDashBoard
                    objProductd.Dock = DockStyle.Fill
                    ClearAndDispose(SidePanelMainFormShow)
                    SidePanelMainFormShow.Controls.Add(objProductd)
                    SidePanelTitle.Visible = False
                    SplashScreenManager.CloseForm(False)
                    Me.Cursor = Cursors.Default
                    Application.DoEvents()
                    msg = New Message("Success", "Roster Created Successfully")
                    AlertControl1.Show(Me, msg.Caption, msg.Text, "", msg.Image, msg)
                Catch ex As Exception
                    SplashScreenManager.CloseForm(False)
                    Me.Cursor = Cursors.Default
                    XtraMessageBox.Show(ulf, "<size=10>Roster creation is incomplete." & vbCrLf & ex.Message & "</size>", "<size=9>dralaVia</size>")
                End Try
            End If
        End If

        ' The timer is enabled only after roster generation, so no tick can fire during the
        ' DoEvents calls inside the loop.
        TimerDataProcess.Enabled = True

        ' The expired-validity dialog always opens. The compliance dialog follows only in
        ' compliance mode, after the first one is closed.
        XtraEmployeeExperiedValidity.ShowDialog()

        If IsCompliance = True Then
            XtraCompliance.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Only a close started by the user prompts for confirmation. Closes for other reasons, such as
    ''' Application.Exit, go ahead without asking. Answering No cancels the close.
    ''' </summary>
    Private Sub XtraMasterTest_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            If XtraMessageBox.Show(ulf, "<size=10>Are you sure to close the application?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                e.Cancel = True
            Else
                If servername = "Access" Then
                    If XtraMessageBox.Show(ulf, "<size=10>Do You Want To Take Database BackUp?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Try
                            Dim BackUpPath As String = ""
                            ' A configured AccessAutoBackUpPath takes priority. Otherwise the copy
                            ' goes to a "db backup" folder under the application directory.
                            ' Overwrite is set, so each backup replaces the previous one.
                            If AccessAutoBackUpPath <> "" Then
                                BackUpPath = AccessAutoBackUpPath & "\DalveLor.mdb"
                            Else
                                BackUpPath = My.Application.Info.DirectoryPath & "\db backup\DalveLor.mdb"
                            End If
                            Dim filename As String = My.Application.Info.DirectoryPath & "\DalveLor.mdb"
                            Dim filetocopyTo As String = BackUpPath
                            My.Computer.FileSystem.CopyFile(filename, filetocopyTo, True)
                            XtraMessageBox.Show(ulf, "<size=10>BackUp Success." & vbCrLf & "Location:" & filetocopyTo & vbCrLf & "Application Will Close Now </size>", "<size=9>dralaVia</size>")
                        Catch ex As Exception
                            XtraMessageBox.Show(ulf, "<size=10>Error while BackingUp." & vbCrLf & ex.Message & vbCrLf & "Application Will Close Now </size>", "<size=9>dralaVia</size>")
                        End Try
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both real-time punch forms are closed whenever XtraRealTimePunches is open, even though only
    ''' that one is checked. The close is then logged and the application exits. Any exception is
    ''' caught, so none escapes this handler.
    ''' </summary>
    Private Sub XtraMasterTest_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If (Application.OpenForms().OfType(Of XtraRealTimePunches)().Any) Then
                XtraRealTimePunches.Close()
                XtraRealTimePunchesUltra.Close()
            End If

            LogPost("Application Close")
            Application.Exit()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the current time in 24-hour hours and minutes on each timer tick.
    ''' </summary>
    Private Sub TimerShowClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerShowClock.Tick
        LabelControlTime.Text = Now.ToString("HH:mm")
    End Sub

End Class
