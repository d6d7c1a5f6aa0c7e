' Lets the user view and edit the single active row of application settings in tblSetup: device
' ports, timer durations, 3rd-party database integrations and Y/N feature flags. On load,
' setDefault reads the row with the highest numeric setupid from either an Access (OleDb, con1) or
' SQL Server (SqlClient, con) connection, chosen by the global servername, and copies each column
' into a control. The Save button turns the controls back into strings, checks them, and writes
' them all back in one parameterised UPDATE. It then pushes a few values into globals and reloads
' policy. The small Toggled and CheckedChanged handlers at the end only show or hide the input
' panels and database-name boxes that belong to each switch.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class XtraTimeOfficePolicyNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Designer-style constructor; all data loading is deferred to the Load event so the control is
    ''' sized by its host first.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Sizes the control to the shared navigation area, sets up the look-and-feel object used by
    ''' every message box here, then fills the controls from the database.
    ''' </summary>
    Private Sub XtraTimeOfficePolicyNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight

        ' The split container must take its parent's width before the splitter position is
        ' computed from that width.
        SplitContainerControl1.Width = SplitContainerControl1.Parent.Width

        ' VB "/" divides as floating point, and the result is rounded into the integer position; a
        ' parent 1000 px wide gives 850, and one 1001 px wide gives 850.85, stored as 851.
        SplitContainerControl1.SplitterPosition = SplitContainerControl1.Parent.Width * 85 / 100
        ' These values are stored in Common so other screens can lay out their split containers
        ' the same way.
        Common.splitforMasterMenuWidth = SplitContainerControl1.Width
        Common.SplitterPosition = SplitContainerControl1.SplitterPosition
        ' ulf is passed to every XtraMessageBox.Show call in this class, so it must exist before
        ' any save validation can show an error.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' Defaults the date picker to the first day of the current month, for example the 1st
        ' whenever the screen opens mid-month.
        DateEditOnline.EditValue = New DateTime(Date.Now.Year, Date.Now.Month, 1)
        setDefault()
    End Sub
    ''' <summary>
    ''' Loads the newest settings row into the controls; it assumes the table has at least one row,
    ''' because Rows(0) is read without a check.
    ''' </summary>
    Private Sub setDefault()
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim dt As New DataSet
        ' setupid is compared as text but its maximum is taken numerically; with stored ids "9"
        ' and "10" a text MAX would pick "9", while converting to int picks 10, which is then
        ' converted back to varchar so it can match the column.
        Dim sSql As String = "Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblSetup )"
        ' Access has no Convert, so the same "highest id" query uses val() and runs over con1
        ' instead of con.
        If servername = "Access" Then
            sSql = "Select * from tblSetUp where setupid =(Select MAX(val(Setupid)) from tblSetup )"
            adapA = New OleDbDataAdapter(sSql, con1)
            adapA.Fill(dt)
        Else
            adap = New SqlDataAdapter(sSql, con)
            adap.Fill(dt)
        End If
        ' Flags are stored as "Y"/"N"; any value other than a trimmed "Y", including NULL (which
        ' ToString turns into ""), turns the toggle off.
        If dt.Tables(0).Rows(0)(("LeaveFinancialYear")).ToString.Trim = "Y" Then
            ToggleLeaveAsPerFinancialYear.IsOn = True
        Else
            ToggleLeaveAsPerFinancialYear.IsOn = False
        End If
        ' The cloud panel's visibility is set here directly, alongside the toggle, so the panel
        ' matches the stored flag right after load.
        If dt.Tables(0).Rows(0)(("Online")).ToString.Trim = "Y" Then
            ToggleOnlineEvents.IsOn = True
            PanelControlCloud.Visible = True
        Else
            ToggleOnlineEvents.IsOn = False
            PanelControlCloud.Visible = False
        End If
        If dt.Tables(0).Rows(0)(("AutoDownload")).ToString.Trim = "Y" Then
            ToggleDownloadAtStartUp.IsOn = True
        Else
            ToggleDownloadAtStartUp.IsOn = False
        End If
        If dt.Tables(0).Rows(0)(("StartRealTime")).ToString.Trim = "Y" Then
            ToggleRealTime.IsOn = True
        Else
            ToggleRealTime.IsOn = False
        End If


        ' Ports and durations are copied as raw trimmed text; no numeric check happens on load.
        TextEditBioPort.Text = dt.Tables(0).Rows(0)(("BioPort")).ToString.Trim
        TextEditZKPort.Text = dt.Tables(0).Rows(0)(("ZKPort")).ToString.Trim
        TextTWIR102Port.Text = dt.Tables(0).Rows(0)(("TWIR102Port")).ToString.Trim
        TextEditTimerDur.Text = dt.Tables(0).Rows(0)(("TimerDur")).ToString.Trim
        txtBio2Port.Text = dt.Tables(0).Rows(0)(("Bio2Port")).ToString.Trim

        ' Unlike the flags above, Canteen, Visitor and IsNepali change the toggle only for an
        ' exact "Y" or "N"; any other value leaves the toggle in its designer default.
        If dt.Tables(0).Rows(0)(("Canteen")).ToString.Trim = "Y" Then
            ToggleSwitchCanteen.IsOn = True
        ElseIf dt.Tables(0).Rows(0)(("Canteen")).ToString.Trim = "N" Then
            ToggleSwitchCanteen.IsOn = False
        End If

        If dt.Tables(0).Rows(0)(("Visitor")).ToString.Trim = "Y" Then
            ToggleSwitchVisitor.IsOn = True
        ElseIf dt.Tables(0).Rows(0)(("Visitor")).ToString.Trim = "N" Then
            ToggleSwitchVisitor.IsOn = False
        End If

        If dt.Tables(0).Rows(0)(("IsNepali")).ToString.Trim = "Y" Then
            ToggleSwitchIsNepali.IsOn = True
        ElseIf dt.Tables(0).Rows(0)(("IsNepali")).ToString.Trim = "N" Then
            ToggleSwitchIsNepali.IsOn = False
        End If

        TextEditAutoDwnDur.Text = dt.Tables(0).Rows(0)(("AutoDwnDur")).ToString.Trim
        TextInActiveDays.Text = dt.Tables(0).Rows(0)(("MarkInactivDurDay")).ToString.Trim
        TextBio1EcoPort.Text = dt.Tables(0).Rows(0)(("Bio1EcoPort")).ToString.Trim
        TextTF01Port.Text = dt.Tables(0).Rows(0)(("TF01Port")).ToString.Trim
        TextUltra800Port.Text = dt.Tables(0).Rows(0)(("Ultra800Port")).ToString.Trim
        txtAIPort.Text = dt.Tables(0).Rows(0)(("AIPort")).ToString.Trim

        ' The upload interval and link are read only when the feature is on; otherwise those text
        ' boxes keep whatever they held before.
        If dt.Tables(0).Rows(0)(("IsIOCL")).ToString.Trim = "Y" Then
            PanelControlFENRIVO.Visible = True
            ToggleIsFENRIVO.IsOn = True
            TextFenrivoInterval.Text = dt.Tables(0).Rows(0)(("IOCLInterval")).ToString.Trim
            TextLink.Text = dt.Tables(0).Rows(0)(("IOCLLink")).ToString.Trim
        Else
            ToggleIsFENRIVO.IsOn = False
            PanelControlFENRIVO.Visible = False
        End If

        ' Check edits receive the stored string itself as EditValue, and Save reads EditValue back
        ' as a string, so the same text round-trips through these controls.
        CheckEditTWCloud.EditValue = dt.Tables(0).Rows(0)(("TWCloud")).ToString.Trim
        CheckEditWDMS.EditValue = dt.Tables(0).Rows(0)(("IsWDMS")).ToString.Trim
        CheckEditIDMS.EditValue = dt.Tables(0).Rows(0)(("iDMS")).ToString.Trim
        TextEditiDMSDB.Text = dt.Tables(0).Rows(0)(("iDMSDB")).ToString.Trim
        TextWDMSDBName.Text = dt.Tables(0).Rows(0)(("WDMSDBName")).ToString.Trim
        CheckEditBioSecurity.EditValue = dt.Tables(0).Rows(0)(("IsBioSecurity")).ToString.Trim
        TextZKAccessDBName.Text = dt.Tables(0).Rows(0)(("ZKAccessDBName")).ToString.Trim
        CheckEditAccess.EditValue = dt.Tables(0).Rows(0)(("IsZKAccess")).ToString.Trim
        TextBioSecurityDBName.Text = dt.Tables(0).Rows(0)(("BioSecurityDBName")).ToString.Trim
        CheckEditTWAccess.EditValue = dt.Tables(0).Rows(0)(("IsTWAccess")).ToString.Trim
        TextEditTWAccessDB.Text = dt.Tables(0).Rows(0)(("TWAccessDBName")).ToString.Trim
        TextEditiTwCDB.Text = dt.Tables(0).Rows(0)(("TWCloudDB")).ToString.Trim
        TxtMaxWorkingMin.Text = dt.Tables(0).Rows(0)(("TIME1")).ToString.Trim
        TxtMaxLateArrivalMin.Text = dt.Tables(0).Rows(0)(("CHECKLATE")).ToString.Trim
        TxtMaxEarlyDeparture.Text = dt.Tables(0).Rows(0)(("CHECKEARLY")).ToString.Trim
        ' On Access the panel holding the integration database settings is hidden; the values are
        ' still loaded and saved.
        If servername = "Access" Then
            PanelControl2.Visible = False
        End If
        ToggleonlineStartUp.EditValue = dt.Tables(0).Rows(0)(("OnlineStartUp")).ToString.Trim
        ' Process mode "M" maps to combo index 1; every other value, including empty, maps to
        ' index 0, which Save writes back as "N".
        If dt.Tables(0).Rows(0)(("PrcessMode")).ToString.Trim = "M" Then
            ComboProType.SelectedIndex = 1
        Else
            ComboProType.SelectedIndex = 0
        End If
        If dt.Tables(0).Rows(0)(("AllowSeconds")).ToString.Trim = "Y" Then
            ToggleSecs.IsOn = True
        Else
            ToggleSecs.IsOn = False
        End If
    End Sub


    ''' <summary>
    ''' Collects every setting from the controls, validates the required ones, and writes them all
    ''' to tblSetup in one statement; any failed check returns before the database is touched.
    ''' </summary>
    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        ' Each early Exit Sub below resets the cursor itself, because no Finally block restores
        ' it.
        Me.Cursor = Cursors.WaitCursor
        Dim cmd As SqlCommand = New SqlCommand
        Dim cmdA As OleDbCommand = New OleDbCommand
        Dim RealTime As String
        If ToggleRealTime.IsOn Then
            RealTime = "Y"
        Else
            RealTime = "N"
        End If
        Dim LeaveAsPerFinancialYear As String
        If ToggleLeaveAsPerFinancialYear.IsOn Then
            LeaveAsPerFinancialYear = "Y"
        Else
            LeaveAsPerFinancialYear = "N"
        End If
        Dim TIME1 As String

        TIME1 = TxtMaxWorkingMin.Text.Trim

        Dim CHECKLATE As String = TxtMaxLateArrivalMin.Text.Trim
        Dim CHECKEARLY As String = TxtMaxEarlyDeparture.Text.Trim
        Dim online As String
        If ToggleOnlineEvents.IsOn Then
            ' The events timer is required only while online events are on; "0" is rejected the
            ' same as an empty box.
            If TextEditTimerDur.Text.Trim = "" Or TextEditTimerDur.Text.Trim = "0" Then
                XtraMessageBox.Show(ulf, "<size=10>3rd Party Events Timer Cannot be empty or 0</size>", "<size=9>Error</size>")
                TextEditTimerDur.Select()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            online = "Y"
        Else
            online = "N"
        End If
        Dim AutoDownload As String
        If ToggleDownloadAtStartUp.IsOn Then
            AutoDownload = "Y"
        Else
            AutoDownload = "N"
        End If
        Dim BioPort As String = TextEditBioPort.Text.Trim

        Dim ZKPort As String = TextEditZKPort.Text.Trim
        Dim TWIR102Port As String = TextTWIR102Port.Text.Trim
        Dim TF01Port As String = TextTF01Port.Text.Trim
        Dim Bio2Port As String = txtBio2Port.Text.Trim
        Dim AIPort As String = txtAIPort.Text.Trim

        Dim Canteen As String
        If ToggleSwitchCanteen.IsOn Then
            Canteen = "Y"
        Else
            Canteen = "N"
        End If

        Dim Visitor As String
        If ToggleSwitchVisitor.IsOn Then
            Visitor = "Y"
        Else
            Visitor = "N"
        End If
        ' Like the other flags, IsNepali is saved as "Y" or "N" and also copied into the global
        ' IsNepali after the write.
        Dim Nepali As String = "N"

        If ToggleSwitchIsNepali.IsOn Then
            Nepali = "Y"
        Else
            Nepali = "N"
        End If

        ' The fallback of 10 can only apply when online events are off, because the check above
        ' already rejects an empty timer while they are on.
        Dim TimerDur As String = TextEditTimerDur.Text.Trim
        If TextEditTimerDur.Text.Trim = "" Then
            TimerDur = 10
        End If

        ' An empty auto-download duration is saved as "0" rather than as an empty string.
        Dim AutoDwnDur As String = TextEditAutoDwnDur.Text.Trim
        If AutoDwnDur = "" Then
            AutoDwnDur = "0"
        End If
        Dim InActiveDay As String = TextInActiveDays.Text.Trim

        Dim Bio1EcoPort As String = TextBio1EcoPort.Text.Trim
        Dim Ultra800Port As String = TextUltra800Port.Text.Trim
        Dim IsIOCL As String = "N"
        Dim IOCLInterval As Integer = 0
        Dim IOCLLink As String = ""
        If ToggleIsFENRIVO.IsOn Then
            ' The upload interval and link are validated and taken from the form only when the
            ' toggle is on; otherwise "N", 0 and "" are saved.
            If TextFenrivoInterval.Text.Trim = "" Or TextFenrivoInterval.Text.Trim = "0" Then
                XtraMessageBox.Show(ulf, "<size=10>Upload Interval Cannot be empty or 0</size>", "<size=9>Error</size>")
                TextFenrivoInterval.Select()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' The trimmed text is converted implicitly into the Integer IOCLInterval, and later
            ' saved as its string form.
            IOCLInterval = TextFenrivoInterval.Text.Trim
            IsIOCL = "Y"

            If TextLink.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Upload Link Cannot be empty</size>", "<size=9>Error</size>")
                TextLink.Select()
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            IOCLLink = TextLink.Text.Trim
        End If
        ' EditValue may be Nothing for an unset check edit; the If(x, "") in the parameter loop
        ' turns such values into empty strings.
        Dim TWCloud As String = CheckEditTWCloud.EditValue
        Dim IsWDMS As String = CheckEditWDMS.EditValue
        Dim iDMS As String = CheckEditIDMS.EditValue
        Dim iDMSDB As String = TextEditiDMSDB.Text.Trim
        Dim iTwCDB As String = TextEditiTwCDB.Text.Trim
        Dim WDMSDBName As String = TextWDMSDBName.Text.Trim
        Dim IsBioSecurity As String = CheckEditBioSecurity.EditValue
        Dim BioSecurityDBName As String = TextBioSecurityDBName.Text.Trim
        Dim IsZKAccess As String = CheckEditAccess.EditValue
        Dim ZKAccessDBName As String = TextZKAccessDBName.Text.Trim
        Dim IsTWAccess As String = CheckEditTWAccess.EditValue
        Dim TWAccessDBName As String = TextEditTWAccessDB.Text.Trim
        Dim OnlineStartUp As String = ToggleonlineStartUp.EditValue
        ' Each enabled integration must have a database name; the checks run in a fixed order and
        ' stop at the first failure, moving focus to the empty box.
        If CheckEditTWCloud.Checked = True And TextEditiTwCDB.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>TW Cloud DataBase Name Cannot be empty</size>", "<size=9>Error</size>")
            TextEditiTwCDB.Select()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CheckEditIDMS.Checked = True And TextEditiDMSDB.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>iDMS DataBase Name Cannot be empty</size>", "<size=9>Error</size>")
            TextEditiDMSDB.Select()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CheckEditWDMS.Checked = True And TextWDMSDBName.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>ZK WDMS DataBase Name Cannot be empty</size>", "<size=9>Error</size>")
            TextWDMSDBName.Select()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CheckEditAccess.Checked = True And TextZKAccessDBName.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>ZK Access 3.5 DataBase Name Cannot be empty</size>", "<size=9>Error</size>")
            TextZKAccessDBName.Select()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CheckEditBioSecurity.Checked = True And TextBioSecurityDBName.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>ZK Bio Security DataBase Name Cannot be empty</size>", "<size=9>Error</size>")
            TextBioSecurityDBName.Select()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If CheckEditTWAccess.Checked = True And TextEditTWAccessDB.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>TW Access DataBase Name Cannot be empty</size>", "<size=9>Error</size>")
            TextEditTWAccessDB.Select()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Any combo index other than 1, including -1 when nothing is selected, is saved as "N".
        Dim PrcessMode As String = "N"

        If ComboProType.SelectedIndex = 0 Then
            PrcessMode = "N"
        ElseIf ComboProType.SelectedIndex = 1 Then
            PrcessMode = "M"
        Else
            PrcessMode = "N"
        End If

        Dim AllowSeconds As String = "N"
        If ToggleSecs.IsOn Then
            AllowSeconds = "Y"
        Else
            AllowSeconds = "N"
        End If
        ' The UPDATE has no WHERE clause, so it writes these values into every row of tblSetup,
        ' not only the row setDefault read.
        Dim sSql As String = "Update tblSetup set  AIPort=@p0, Bio2Port=@p1,  Time1=@p2 , CHECKLATE=@p3, CHECKEARLY=@p4 ,  TF01Port=@p5,StartRealTime=@p6" & _
            ", LeaveFinancialYear=@p7, Online=@p8, AutoDownload =@p9" & _
            ", BioPort=@p10, ZKPort=@p11, TWIR102Port=@p12, Canteen=@p13" & _
            ", Visitor=@p14, IsNepali=@p15, TimerDur=@p16, AutoDwnDur=@p17" & _
            " , MarkInactivDurDay=@p18, Bio1EcoPort=@p19, IsIOCL =@p20" & _
            ", IOCLInterval =@p21, IOCLLink =@p22, TWCloud=@p23, IsWDMS =@p24" & _
            ", iDMS =@p25, WDMSDBName=@p26, IsBioSecurity=@p27, BioSecurityDBName=@p28" & _
            ", IsZKAccess=@p29, ZKAccessDBName=@p30, IsTWAccess=@p31" & _
            ", TWAccessDBName=@p32, iDMSDB=@p33, TWCloudDB=@p34, OnlineStartUp=@p35, Ultra800Port=@p36, PrcessMode=@p37, AllowSeconds=@p38"
        ' Array position i is bound to @p{i}; the OleDb provider binds parameters by position
        ' rather than by name, so this order must match the order of the placeholders in sSql
        ' (AIPort first, AllowSeconds last, 39 values).
        Dim sqlValues() As String = {AIPort, Bio2Port, TIME1, CHECKLATE, CHECKEARLY, TF01Port, RealTime, _
            LeaveAsPerFinancialYear, online, AutoDownload, _
            BioPort, ZKPort, TWIR102Port, Canteen, _
            Visitor, Nepali, TimerDur, AutoDwnDur, _
            InActiveDay, Bio1EcoPort, IsIOCL, _
            IOCLInterval.ToString(), IOCLLink, TWCloud, IsWDMS, _
            iDMS, WDMSDBName, IsBioSecurity, BioSecurityDBName, _
            IsZKAccess, ZKAccessDBName, IsTWAccess, _
            TWAccessDBName, iDMSDB, iTwCDB, OnlineStartUp, Ultra800Port, PrcessMode, AllowSeconds}

        ' The same SQL text and values serve both back ends; only the connection and command types
        ' differ.
        If servername = "Access" Then
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmdA = New OleDbCommand(sSql, con1)
            For i As Integer = 0 To sqlValues.Length - 1
                ' A Nothing value would otherwise be added with no value; it is replaced by "" so
                ' every placeholder gets a value.
                cmdA.Parameters.AddWithValue("@p" & i, If(sqlValues(i), ""))
            Next

            cmdA.ExecuteNonQuery()
            ' Connection.State is an enum that converts to a Boolean, so any nonzero state, such
            ' as Open, closes the connection after the write.
            If con1.State Then
                con1.Close()
            End If
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(sSql, con)
            For i As Integer = 0 To sqlValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(sqlValues(i), ""))
            Next

            cmd.ExecuteNonQuery()
            If con.State Then
                con.Close()
            End If
        End If
        ' After a successful write, the in-memory copies other code reads (IsNepali,
        ' Common.TimerDur, Common.online) are updated so they match the database without a
        ' restart.
        IsNepali = Nepali
        Common.TimerDur = TimerDur
        Common.online = online
        ' Reloads the policy settings from the database so the rest of the application sees the
        ' new values, then records the change in the log.
        Load_Corporate_PolicySql()
        LogPost("Update Common Settings")
        Me.Cursor = Cursors.Default
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>dralaVia</size>")

    End Sub
    ''' <summary>
    ''' Shows the upload interval and link panel only while the toggle is on; Save validates those
    ''' fields under the same condition.
    ''' </summary>
    Private Sub ToggleIsIOCL_Toggled(sender As Object, e As EventArgs) Handles ToggleIsFENRIVO.Toggled
        If ToggleIsFENRIVO.IsOn Then
            PanelControlFENRIVO.Visible = True
        ElseIf Not ToggleIsFENRIVO.IsOn Then
            PanelControlFENRIVO.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the cloud panel, which holds the events timer, visible only while online events are
    ''' enabled.
    ''' </summary>
    Private Sub ToggleOnlineEvents_Toggled(sender As Object, e As EventArgs) Handles ToggleOnlineEvents.Toggled
        If ToggleOnlineEvents.IsOn Then
            PanelControlCloud.Visible = True
        Else
            PanelControlCloud.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each check edit below shows its database-name box only while checked, matching the Save rule
    ''' that a checked integration needs a name.
    ''' </summary>
    Private Sub CheckEditWDMS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditWDMS.CheckedChanged
        If CheckEditWDMS.Checked Then
            TextWDMSDBName.Visible = True
        Else
            TextWDMSDBName.Visible = False
        End If
    End Sub

    Private Sub CheckEditAccess_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditAccess.CheckedChanged
        If CheckEditAccess.Checked Then
            TextZKAccessDBName.Visible = True
        Else
            TextZKAccessDBName.Visible = False
        End If
    End Sub

    Private Sub CheckEditBioSecurity_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditBioSecurity.CheckedChanged

        If CheckEditBioSecurity.Checked Then
            TextBioSecurityDBName.Visible = True
        Else
            TextBioSecurityDBName.Visible = False
        End If
    End Sub

    Private Sub CheckEditTWAccess_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTWAccess.CheckedChanged
        If CheckEditTWAccess.Checked Then
            TextEditTWAccessDB.Visible = True
        Else
            TextEditTWAccessDB.Visible = False
        End If
    End Sub

    Private Sub CheckEditIDMS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditIDMS.CheckedChanged
        If CheckEditIDMS.Checked Then
            TextEditiDMSDB.Visible = True
        Else
            TextEditiDMSDB.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The TW Cloud name box follows the same pattern; Save rejects a checked TW Cloud with an
    ''' empty TWCloudDB name.
    ''' </summary>
    Private Sub CheckEditTWCloud_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTWCloud.CheckedChanged
        If CheckEditTWCloud.Checked Then
            TextEditiTwCDB.Visible = True
        Else
            TextEditiTwCDB.Visible = False
        End If
    End Sub
End Class
