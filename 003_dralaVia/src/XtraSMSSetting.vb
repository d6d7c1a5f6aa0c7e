' Loads and saves the SMS notification settings kept in table tblSMS, using Access through OleDb
' or SQL Server through SqlClient depending on Common.servername. On load the form sizes itself
' from shared Common values, then setDefault reads the table and turns the first row's "Y"/"N" and
' "C" flags into switch and checkbox states and its texts into the edit boxes. The save button
' validates the inputs, turns control states back into flag strings, and either updates or inserts
' depending on whether the table already has rows; it then calls Common.Load_SMS_Policy and runs
' setDefault again. The toggle handlers keep the all-punch switch from being on together with the
' absent, late, in and out switches.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Public Class XtraSMSSetting
    ''' <summary>
    ''' Created in Load and passed to every XtraMessageBox.Show, so the message boxes use the form's
    ''' skin; it is Nothing until Load has run.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Both command fields are replaced with new commands on every save, so the instances created
    ''' here are never executed.
    ''' </summary>
    Dim cmd As New SqlClient.SqlCommand
    Dim cmd1 As New OleDb.OleDbCommand
    ''' <summary>
    ''' The skin and the global message-box options are set before setDefault runs. AllowHtmlText
    ''' lets the "&lt;size=10&gt;" markup in this form's messages be rendered instead of shown as
    ''' text.
    ''' </summary>
    Private Sub XtraSMSSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        ' Size and splitter position come from shared Common values, so this form matches the
        ' other forms that read the same values.
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition

        setDefault()
    End Sub

    ''' <summary>
    ''' Checked means the absent SMS is for the current day, which needs a delay after shift start;
    ''' unchecked means the previous day, which needs a clock time. Only one of the two boxes is
    ''' shown at a time, and the shared label text switches with it.
    ''' </summary>
    Private Sub CheckCurrentDate_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCurrentDate.CheckedChanged
        If CheckCurrentDate.Checked = True Then
            LabelControl3.Text = "SMS Triger After Shift Start Time"
            TextEditSMSTrigerAfterShiftStartTime.Visible = True
            TextEditPreviousdaySMSTriggerTime.Visible = False
        Else
            LabelControl3.Text = "Previous day SMS Trigger Time"
            TextEditSMSTrigerAfterShiftStartTime.Visible = False
            TextEditPreviousdaySMSTriggerTime.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reads every row of tblSMS but uses only the first. If the table is empty the controls keep
    ''' their designer values, and only the visibility block at the end runs.
    ''' </summary>
    Private Sub setDefault()
        Dim ds As DataSet = New DataSet
        Dim sdw As SqlClient.SqlDataAdapter
        Dim sdw1 As OleDb.OleDbDataAdapter
        Dim sSql As String = "select * from tblSMS"
        ' Only the exact string "Access" selects OleDb and Common.con1; any other server name uses
        ' SqlClient and Common.con.
        If Common.servername = "Access" Then
            sdw1 = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            sdw1.Fill(ds)
        Else
            sdw = New SqlClient.SqlDataAdapter(sSql, Common.con)
            sdw.Fill(ds)
        End If
        If ds.Tables(0).Rows.Count > 0 Then
            TextKey.EditValue = ds.Tables(0).Rows(0).Item("SMSKey").ToString.Trim
            TextSenderId.Text = ds.Tables(0).Rows(0).Item("SenderID").ToString.Trim
            ' Only a trimmed value of exactly "Y" turns a flag on. Any other value, including a
            ' NULL column (DBNull gives "" from ToString), leaves it off.
            If ds.Tables(0).Rows(0).Item("IsAbsent").ToString.Trim = "Y" Then
                ToggleAbsentSMS.IsOn = True
            Else
                ToggleAbsentSMS.IsOn = False
            End If
            ' "C" selects current-day mode. Any other value selects previous-day mode, and save
            ' writes "P" for that mode.
            If ds.Tables(0).Rows(0).Item("AbsentSMSFor").ToString.Trim = "C" Then
                CheckCurrentDate.Checked = True
            Else
                CheckCurrentDate.Checked = False
            End If
            TextEditSMSTrigerAfterShiftStartTime.Text = ds.Tables(0).Rows(0).Item("AbsentSMSAfter").ToString.Trim
            ' The stored value is parsed as a date and shown as 24-hour HH:mm, so a stored time of
            ' 18:30:00 shows as "18:30". An empty or NULL column gives "", which
            ' Convert.ToDateTime rejects with a FormatException.
            TextEditPreviousdaySMSTriggerTime.Text = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("AbsentSMSTime").ToString.Trim).ToString("HH:mm")
            TextAbsentSMSContent1.Text = ds.Tables(0).Rows(0).Item("AbsentSMS1").ToString.Trim
            TextAbsentSMSContent2.Text = ds.Tables(0).Rows(0).Item("AbsentSMS2").ToString.Trim
            If ds.Tables(0).Rows(0).Item("AbsentName").ToString.Trim = "Y" Then
                CheckName.Checked = True
            Else
                CheckName.Checked = False
            End If
            If ds.Tables(0).Rows(0).Item("AbsentDate").ToString.Trim = "Y" Then
                CheckDate.Checked = True
            Else
                CheckDate.Checked = False
            End If
            If ds.Tables(0).Rows(0).Item("IsLate").ToString.Trim = "Y" Then
                ToggleLateSMS.IsOn = True
            Else
                ToggleLateSMS.IsOn = False
            End If
            TextLateSMSContent1.Text = ds.Tables(0).Rows(0).Item("LateSMS1").ToString.Trim
            TextLateSMSContent2.Text = ds.Tables(0).Rows(0).Item("LateSMS2").ToString.Trim
            If ds.Tables(0).Rows(0).Item("IsIn").ToString.Trim = "Y" Then
                ToggleINSMS.IsOn = True
            Else
                ToggleINSMS.IsOn = False
            End If
            TextInPunchSMSContent1.Text = ds.Tables(0).Rows(0).Item("InSMS1").ToString.Trim
            TextInPunchSMSContent2.Text = ds.Tables(0).Rows(0).Item("InSMS2").ToString.Trim
            If ds.Tables(0).Rows(0).Item("IsOut").ToString.Trim = "Y" Then
                ToggleOUTSMS.IsOn = True
            Else
                ToggleOUTSMS.IsOn = False
            End If
            TextOutPunchSMSContent1.Text = ds.Tables(0).Rows(0).Item("OutSMS1").ToString.Trim
            TextOutPunchSMSContent2.Text = ds.Tables(0).Rows(0).Item("OutSMS2").ToString.Trim
            TextOutSMSAfter.Text = ds.Tables(0).Rows(0).Item("OutSMSAfter").ToString.Trim
            ' If this changes the switch to on, ToggleSwitchAllPunch_Toggled runs and turns off
            ' the absent, late, in and out switches that were set just above.
            If ds.Tables(0).Rows(0).Item("IsAll").ToString.Trim = "Y" Then
                ToggleSwitchAllPunch.IsOn = True
            Else
                ToggleSwitchAllPunch.IsOn = False
            End If
            TextAllSms1.Text = ds.Tables(0).Rows(0).Item("AllSMS1").ToString.Trim
            TextAllSms2.Text = ds.Tables(0).Rows(0).Item("AllSMS2").ToString.Trim
            TextAbsTemplate.Text = ds.Tables(0).Rows(0).Item("AbsTemplate").ToString.Trim
            TextLateTemplate.Text = ds.Tables(0).Rows(0).Item("LateTemplate").ToString.Trim
            TextInTemplate.Text = ds.Tables(0).Rows(0).Item("InTemplate").ToString.Trim
            TextOutTemplate.Text = ds.Tables(0).Rows(0).Item("OutTemplate").ToString.Trim
            TextAllTemplate.Text = ds.Tables(0).Rows(0).Item("AllTemplate").ToString.Trim
            ' When device-wise is on, the all-punch content boxes are disabled here directly, as
            ' ToggleMachineWise_Toggled would do, so they are correct even if IsOn does not change
            ' and no Toggled event fires.
            If ds.Tables(0).Rows(0).Item("DeviceWiseInOut").ToString.Trim = "Y" Then
                ToggleMachineWise.IsOn = True
                TextAllSms1.Enabled = False
                TextAllSms2.Enabled = False
            Else
                ToggleMachineWise.IsOn = False
                TextAllSms1.Enabled = True
                TextAllSms2.Enabled = True
            End If

        End If

        ' Setting CheckCurrentDate.Checked above raises CheckedChanged only when the value
        ' changes. This block applies the label and box visibility in every case, including when
        ' the table is empty.
        If CheckCurrentDate.Checked = True Then
            LabelControl3.Text = "SMS Triger After Shift Start Time"
            TextEditSMSTrigerAfterShiftStartTime.Visible = True
            TextEditPreviousdaySMSTriggerTime.Visible = False
        Else
            LabelControl3.Text = "Previous day SMS Trigger Time"
            TextEditSMSTrigerAfterShiftStartTime.Visible = False
            TextEditPreviousdaySMSTriggerTime.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Every validation failure shows a message, puts focus on the offending control and exits
    ''' before any database access, so nothing is written until all checks pass.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The key is the only field that is always required.
        If TextKey.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Link.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextKey.Select()
            Exit Sub
        End If
        Dim Key As String = TextKey.Text.Trim
        Dim senderID As String = TextSenderId.Text.Trim
        Dim isAbsent As String
        If ToggleAbsentSMS.IsOn = True Then
            isAbsent = "Y"

            ' Only the box for the selected mode is required, and only while the absent SMS is
            ' switched on.
            If CheckCurrentDate.Checked = True Then
                If TextEditSMSTrigerAfterShiftStartTime.Text.Trim = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>Please Enter SMS Trigger after Shift Start Time.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TextEditSMSTrigerAfterShiftStartTime.Select()
                    Exit Sub
                End If
            Else
                If TextEditPreviousdaySMSTriggerTime.Text.Trim = "" Then
                    XtraMessageBox.Show(ulf, "<size=10>Previous day SMS Trigger Time.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TextEditPreviousdaySMSTriggerTime.Select()
                    Exit Sub
                End If
            End If
        Else
            isAbsent = "N"
        End If
        Dim absentSMSFor As String
        ' The mode flag is saved even when the absent SMS is off, so the checkbox state survives a
        ' reload.
        If CheckCurrentDate.Checked = True Then
            absentSMSFor = "C"
        Else
            absentSMSFor = "P"
        End If
        Dim SMSTrigerAfterShiftStartTime As String
        Dim previousdaySMSTriggerTime As DateTime

        ' An empty delay is stored as "0"; otherwise the text is stored untrimmed.
        If TextEditSMSTrigerAfterShiftStartTime.Text = "" Then
            SMSTrigerAfterShiftStartTime = "0"
        Else
            SMSTrigerAfterShiftStartTime = TextEditSMSTrigerAfterShiftStartTime.Text
        End If
        ' The previous-day time is stored as a full date-time made from today's date and the
        ' entered time. An entry of "18:30" becomes today at 18:30:00, and an empty entry becomes
        ' today at 00:00:00. Only the time part matters when setDefault reads it back as HH:mm.
        If TextEditPreviousdaySMSTriggerTime.Text = "" Then
            previousdaySMSTriggerTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " 00:00:00")
        Else
            previousdaySMSTriggerTime = Convert.ToDateTime(Now.ToString("yyyy-MM-dd") & " " & TextEditPreviousdaySMSTriggerTime.Text & ":00")
        End If

        Dim absentSMS1 As String = TextAbsentSMSContent1.Text.Trim
        Dim absentSMS2 As String = TextAbsentSMSContent2.Text.Trim
        Dim AbsentName As String
        If CheckName.Checked = True Then
            AbsentName = "Y"
        Else
            AbsentName = "N"
        End If
        Dim AbsentDate As String
        If CheckDate.Checked = True Then
            AbsentDate = "Y"
        Else
            AbsentDate = "N"
        End If
        Dim IsLate As String
        If ToggleLateSMS.IsOn = True Then
            IsLate = "Y"
        Else
            IsLate = "N"
        End If
        Dim LateSMS1 As String = TextLateSMSContent1.Text.Trim
        Dim LateSMS2 As String = TextLateSMSContent2.Text.Trim
        Dim IsIn As String
        If ToggleINSMS.IsOn = True Then
            IsIn = "Y"
        Else
            IsIn = "N"
        End If
        Dim InSMS1 As String = TextInPunchSMSContent1.Text.Trim
        Dim InSMS2 As String = TextInPunchSMSContent2.Text.Trim
        Dim IsOut As String
        If ToggleOUTSMS.IsOn = True Then
            IsOut = "Y"
            ' A delay after shift end is required only while the out SMS is on.
            If TextOutSMSAfter.Text.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>SMS Trigger after Shift End Time</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextOutSMSAfter.Select()
                Exit Sub
            End If
        Else
            IsOut = "N"
        End If
        Dim OutSMS1 As String = TextOutPunchSMSContent1.Text.Trim
        Dim OutSMS2 As String = TextOutPunchSMSContent2.Text.Trim
        Dim OutSMSAfter As String
        ' An empty out delay is stored as "0", the same default used for the absent delay.
        If TextOutSMSAfter.Text.Trim = "" Then
            OutSMSAfter = "0"
        Else
            OutSMSAfter = TextOutSMSAfter.Text.Trim
        End If

        Dim Isall As String
        If ToggleSwitchAllPunch.IsOn = True Then
            Isall = "Y"
        Else
            Isall = "N"
            ' Turning all-punch off also forces machine-wise off, so the code below always saves
            ' "N" for device-wise whenever all-punch is off. If this changes the switch,
            ' ToggleMachineWise_Toggled re-enables the all-punch content boxes.
            ToggleMachineWise.IsOn = False
        End If
        Dim AllSMS1 As String = TextAllSms1.Text.Trim
        Dim AllSMS2 As String = TextAllSms2.Text.Trim

        ' isCalled is written as "Y" on every save.
        Dim isCalled As String = "Y"
        Dim isDeviceWiseInOut As String
        If ToggleMachineWise.IsOn = True Then
            isDeviceWiseInOut = "Y"
            ' In device-wise mode at least one of the two In texts and at least one of the two Out
            ' texts must be filled. For example, InSMS1 = "" and InSMS2 = "Hi" passes the first
            ' check.
            If InSMS1 = "" And InSMS2 = "" Then
                XtraMessageBox.Show(ulf, "<size=10>In SMS Content cannot be Empty</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextInPunchSMSContent1.Select()
                Exit Sub
            End If
            If OutSMS1 = "" And OutSMS2 = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Out SMS Content cannot be Empty</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextOutPunchSMSContent1.Select()
                Exit Sub
            End If
        Else
            isDeviceWiseInOut = "N"
        End If

        Dim AbsTemplate As String = TextAbsTemplate.Text.Trim
        Dim LateTemplate As String = TextLateTemplate.Text.Trim
        Dim InTemplate As String = TextInTemplate.Text.Trim
        Dim OutTemplate As String = TextOutTemplate.Text.Trim
        Dim AllTemplate As String = TextAllTemplate.Text.Trim

        ' The table is read again at save time to choose between UPDATE and INSERT, so the choice
        ' reflects the current row count rather than the count seen at load.
        Dim ds As DataSet = New DataSet
        Dim sdw As SqlClient.SqlDataAdapter
        Dim sdw11 As OleDb.OleDbDataAdapter
        Dim sSql As String = "select * from tblSMS"
        If Common.servername = "Access" Then
            sdw11 = New OleDb.OleDbDataAdapter(sSql, Common.con1)
            sdw11.Fill(ds)
        Else
            sdw = New SqlClient.SqlDataAdapter(sSql, Common.con)
            sdw.Fill(ds)
        End If

        'values in the order of the placeholders @p0 .. @p29
        Dim values() As String = {Key, senderID, isAbsent, absentSMSFor, SMSTrigerAfterShiftStartTime, _
            previousdaySMSTriggerTime.ToString("yyyy-MM-dd HH:mm:ss"), absentSMS1, absentSMS2, AbsentName, AbsentDate, _
            IsLate, LateSMS1, LateSMS2, IsIn, InSMS1, InSMS2, IsOut, OutSMS1, OutSMS2, OutSMSAfter, _
            isCalled, Isall, AllSMS1, AllSMS2, isDeviceWiseInOut, AbsTemplate, LateTemplate, InTemplate, OutTemplate, AllTemplate}

        ' The UPDATE has no WHERE clause, so every row of tblSMS receives these values. INSERT is
        ' used only when the table has no rows.
        If ds.Tables(0).Rows.Count > 0 Then
            sSql = "update tblSMS " & _
                " set SMSKey  = @p0, " & _
                " SenderID = @p1, " & _
                " IsAbsent  = @p2, " & _
                " AbsentSMSFor = @p3, " & _
                " AbsentSMSAfter = @p4, " & _
                " AbsentSMSTime = @p5, " & _
                " AbsentSMS1 = @p6, AbsentSMS2 = @p7, " & _
                " AbsentName = @p8, " & _
                " AbsentDate = @p9, IsLate = @p10, " & _
                " LateSMS1 = @p11, " & _
                " LateSMS2 = @p12, " & _
                " IsIn = @p13, " & _
                " InSMS1 = @p14, " & _
                " InSMS2 = @p15, IsOut = @p16, " & _
                " OutSMS1 = @p17, " & _
                " OutSMS2 = @p18, " & _
                " OutSMSAfter = @p19, isCalled = @p20, IsAll=@p21, AllSMS1=@p22, AllSMS2=@p23, " & _
                " DeviceWiseInOut=@p24, " & _
                " AbsTemplate =@p25," & _
                " LateTemplate=@p26," & _
                " InTemplate=@p27," & _
                " OutTemplate=@p28," & _
                " AllTemplate=@p29 "
        Else
            ' The column list and the @p0..@p29 placeholders follow the same order as the values
            ' array, so position i of the array fills column i.
            sSql = " INSERT into tblSMS (" & _
                "SMSKey,  " & _
                "SenderID,  " & _
                "IsAbsent,  " & _
                "AbsentSMSFor,  " & _
                "AbsentSMSAfter,  " & _
                "AbsentSMSTime,  " & _
                "AbsentSMS1, " & _
                "AbsentSMS2,  " & _
                "AbsentName,  " & _
                "AbsentDate, " & _
                "IsLate,  " & _
                "LateSMS1,  " & _
                "LateSMS2,  " & _
                "IsIn,  " & _
                "InSMS1,  " & _
                "InSMS2, " & _
                "IsOut,  " & _
                "OutSMS1,  " & _
                "OutSMS2,  " & _
                "OutSMSAfter, " & _
                "isCalled,IsAll, " & _
                "AllSMS1, " & _
                "AllSMS2, " & _
                "DeviceWiseInOut, " & _
                "AbsTemplate," & _
                "LateTemplate," & _
                "InTemplate," & _
                "OutTemplate," & _
                "AllTemplate" & _
                ") VALUES(@p0," & _
                "@p1," & _
                "@p2," & _
                "@p3," & _
                "@p4," & _
                "@p5," & _
                "@p6," & _
                "@p7," & _
                "@p8," & _
                "@p9," & _
                "@p10," & _
                "@p11," & _
                "@p12," & _
                "@p13," & _
                "@p14," & _
                "@p15," & _
                "@p16," & _
                "@p17," & _
                "@p18," & _
                "@p19," & _
                "@p20,@p21," & _
                "@p22," & _
                "@p23, " & _
                "@p24," & _
                "@p25," & _
                "@p26," & _
                "@p27," & _
                "@p28," & _
                "@p29)"
        End If
        ' The connection is opened only if it is not already open, and closed after the write. No
        ' Try block wraps this, so an exception from ExecuteNonQuery leaves the handler before the
        ' close, the log and the success message.
        If Common.servername = "Access" Then
            If Common.con1.State = ConnectionState.Open Then
            Else
                Common.con1.Open()
            End If
            cmd1 = New OleDb.OleDbCommand(sSql, Common.con1)
            ' With 30 values this adds @p0 to @p29. OleDb binds parameters by position rather than
            ' by name, so the array order must match the order in which the placeholders appear in
            ' the SQL text; both statements list them in ascending order.
            For i As Integer = 0 To values.Length - 1
                cmd1.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd1.ExecuteNonQuery()
            If Common.con1.State = ConnectionState.Closed Then
            Else
                Common.con1.Close()
            End If
        Else
            If Common.con.State = ConnectionState.Open Then
            Else
                Common.con.Open()
            End If
            cmd = New SqlClient.SqlCommand(sSql, Common.con)
            For i As Integer = 0 To values.Length - 1
                ' SqlClient binds parameters by name, so this branch depends on each "@p" & i name
                ' matching a placeholder in the SQL text.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cmd.ExecuteNonQuery()
            If Common.con.State = ConnectionState.Closed Then
            Else
                Common.con.Close()
            End If
        End If

        ' After a successful write, Common.Load_SMS_Policy is called and setDefault runs, so the
        ' form shows what is now stored, such as trimmed texts and "0" defaults.
        Common.LogPost("SMS Setting Save")
        XtraMessageBox.Show(ulf, "<size=10>Saved Successfully</size>", "<size=9>Success</size>")
        Common.Load_SMS_Policy()
        setDefault()
    End Sub

    ''' <summary>
    ''' Switching all-punch on turns off the four individual switches and shows the machine-wise
    ''' switch with its label. Their own Toggled handlers act only when a switch turns on, so the
    ''' handlers do not loop. Switching it off hides the machine-wise switch but leaves its state to
    ''' be cleared at save.
    ''' </summary>
    Private Sub ToggleSwitchAllPunch_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchAllPunch.Toggled
        If ToggleSwitchAllPunch.IsOn = True Then
            ToggleAbsentSMS.IsOn = False
            ToggleINSMS.IsOn = False
            ToggleLateSMS.IsOn = False
            ToggleOUTSMS.IsOn = False
            ToggleMachineWise.Visible = True
            LabelControl18.Visible = True
        Else
            ToggleMachineWise.Visible = False
            LabelControl18.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Turning this switch on turns all-punch off, which runs ToggleSwitchAllPunch_Toggled and
    ''' hides the machine-wise switch. The late, in and out handlers below follow the same rule.
    ''' </summary>
    Private Sub ToggleAbsentSMS_Toggled(sender As Object, e As EventArgs) Handles ToggleAbsentSMS.Toggled
        If ToggleAbsentSMS.IsOn = True Then
            ToggleSwitchAllPunch.IsOn = False
        End If
    End Sub

    Private Sub ToggleLateSMS_Toggled(sender As Object, e As EventArgs) Handles ToggleLateSMS.Toggled
        If ToggleLateSMS.IsOn = True Then
            ToggleSwitchAllPunch.IsOn = False
        End If
    End Sub
    Private Sub ToggleINSMS_Toggled(sender As Object, e As EventArgs) Handles ToggleINSMS.Toggled
        If ToggleINSMS.IsOn = True Then
            ToggleSwitchAllPunch.IsOn = False
        End If
    End Sub
    Private Sub ToggleOUTSMS_Toggled(sender As Object, e As EventArgs) Handles ToggleOUTSMS.Toggled
        If ToggleOUTSMS.IsOn = True Then
            ToggleSwitchAllPunch.IsOn = False
        End If
    End Sub

    ''' <summary>
    ''' In device-wise mode the all-punch content boxes are disabled, and save requires In and Out
    ''' content instead.
    ''' </summary>
    Private Sub ToggleMachineWise_Toggled(sender As Object, e As EventArgs) Handles ToggleMachineWise.Toggled
        If ToggleMachineWise.IsOn = True Then
            TextAllSms1.Enabled = False
            TextAllSms2.Enabled = False
        Else
            TextAllSms1.Enabled = True
            TextAllSms2.Enabled = True
        End If

    End Sub
End Class
