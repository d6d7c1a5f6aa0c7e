''' <summary>
''' Backs a dialog that adds or edits one row of tblLeaveMaster. On load it reads the key chosen on
''' XtraLeaveMaster. An empty key fills the controls with defaults and proposes the next LEAVEFIELD;
''' any other key loads that row into the controls. The toggle and check handlers show or hide the
''' dependent inputs. On save the controls are turned back into Y/N flags and an L/A/P type, then
''' written with one parameterized INSERT or UPDATE. The global servername chooses whether each
''' query goes through the OleDb connection con1 or the SqlClient connection con.
''' </summary>
Public Class XtraLeaveMasterEdit
    ''' <summary>
    ''' Key of the row being edited, copied once at load. An empty string means a new record, and
    ''' the save handler uses that same test to pick INSERT over UPDATE.
    ''' </summary>
    Dim LeaveId As String
    ''' <summary>
    ''' Skinned look-and-feel built for this form and passed to every message box so dialogs match
    ''' the form's skin.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Private cmd As New SqlClient.SqlCommand
    Private cmd1 As New OleDb.OleDbCommand
    Dim adap As SqlClient.SqlDataAdapter
    Dim adap1 As SqlClient.SqlDataAdapter
    Dim adap2 As SqlClient.SqlDataAdapter
    Dim adap3 As SqlClient.SqlDataAdapter
    Dim adapA As OleDb.OleDbDataAdapter
    Dim adapA1 As OleDb.OleDbDataAdapter
    Dim adapA2 As OleDb.OleDbDataAdapter
    Dim ds As DataSet
    Dim ds1 As DataSet
    Dim ds2 As DataSet
    Dim ds3 As DataSet
    Private Sub XtraLeaveMasterEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LeaveId = XtraLeaveMaster.LEAVEFIELD
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        If LeaveId.Length = 0 Then
            SetDefaultValue()
        Else
            SetFormValue()
        End If
    End Sub
    Private Sub SetDefaultValue()
        Dim ds As New DataSet
        Dim strsql As String

        strsql = "SELECT max(LEAVEFIELD) as LEAVE from tblLeaveMaster "

        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(strsql, con1)
            adapA.Fill(ds)
        Else
            adap = New SqlClient.SqlDataAdapter(strsql, con)
            adap.Fill(ds)
        End If

        ' MAX over an empty table returns one row holding NULL, which ToString turns into an empty
        ' string, so the first code is L01.
        If ds.Tables(0).Rows(0)("LEAVE").ToString.Trim = "" Then
            TextEdit1.Text = "L01"
        Else
            ' Takes the two characters after the leading letter, adds one and pads to two digits,
            ' e.g. a maximum of "L07" gives "07", then 7 + 1 = 8, then "L08".
            TextEdit1.Text = "L" & (CDbl(ds.Tables(0).Rows(0)("LEAVE").ToString.Substring(1, 2)) + 1).ToString("00")
        End If


        TextEdit2.Text = ""
        TextEdit3.Text = ""
        ' Index 0 is the "L" leave type in both the load mapping and the save mapping.
        ComboBoxEdit1.SelectedIndex = 0
        ToggleSwitch1.IsOn = False
        ToggleSwitch2.IsOn = False
        ToggleSwitch3.IsOn = False
        ToggleSwitch4.IsOn = False
        ToggleSwitch5.IsOn = False

        ' Accrual starts off, so its settings group is hidden to match ToggleSwitch3.
        GroupControl1.Visible = False

        ' The Double 0.0 is converted to the text "0" when assigned to Text.
        TextEdit4.Text = 0.0
        TextEdit5.Text = 0.0
        TextEdit6.Text = 0.0
        TextEdit7.Text = 0.0
        TextEdit8.Text = 0.0
        TextEdit9.Text = 0.0
        ' With CheckEdit1 checked the save writes FIXED = "N".
        CheckEdit1.Checked = True
        ' Expiry days only apply to comp-off leave, which starts off, so its label and box are
        ' hidden.
        LabelControl10.Visible = False
        TextEdit4.Visible = False
        TogglePre.IsOn = False
        TogglePost.IsOn = False

    End Sub
    Private Sub SetFormValue()
        Dim ds As New DataSet
        Dim strsql As String
        ' Expects exactly one matching row; every read below takes row 0 of the first table.
        strsql = "SELECT * from tblLeaveMaster where LEAVEFIELD='" & LeaveId & "'"

        If servername = "Access" Then
            adapA = New OleDb.OleDbDataAdapter(strsql, con1)
            adapA.Fill(ds)
        Else
            adap = New SqlClient.SqlDataAdapter(strsql, con)
            adap.Fill(ds)
        End If

        TextEdit1.Text = LeaveId
        TextEdit2.Text = ds.Tables(0).Rows(0)("LEAVECODE").ToString
        TextEdit3.Text = ds.Tables(0).Rows(0)("LEAVEDESCRIPTION").ToString

        ' Maps the stored type letter to a combo index: L to 0, A to 1, P to 2. Any other letter
        ' leaves the current selection in place.
        If ds.Tables(0).Rows(0)("LEAVETYPE").ToString = "L" Then
            ComboBoxEdit1.SelectedIndex = 0
        ElseIf ds.Tables(0).Rows(0)("LEAVETYPE").ToString = "A" Then
            ComboBoxEdit1.SelectedIndex = 1
        ElseIf ds.Tables(0).Rows(0)("LEAVETYPE").ToString = "P" Then
            ComboBoxEdit1.SelectedIndex = 2
        End If

        ' Each Y/N flag sets its switch; a value that is neither Y nor N leaves the switch as the
        ' designer set it.
        If ds.Tables(0).Rows(0)("ISOFFINCLUDE").ToString = "Y" Then
            ToggleSwitch1.IsOn = True
        ElseIf ds.Tables(0).Rows(0)("ISOFFINCLUDE").ToString = "N" Then
            ToggleSwitch1.IsOn = False
        End If

        If ds.Tables(0).Rows(0)("ISHOLIDAYINCLUDE").ToString = "Y" Then
            ToggleSwitch2.IsOn = True
        ElseIf ds.Tables(0).Rows(0)("ISHOLIDAYINCLUDE").ToString = "N" Then
            ToggleSwitch2.IsOn = False
        End If

        ' The accrual flag also drives the visibility of GroupControl1, as the ToggleSwitch3
        ' handler does.
        If ds.Tables(0).Rows(0)("ISLEAVEACCRUAL").ToString = "Y" Then
            ToggleSwitch3.IsOn = True
            GroupControl1.Visible = True
        ElseIf ds.Tables(0).Rows(0)("ISLEAVEACCRUAL").ToString = "N" Then
            ToggleSwitch3.IsOn = False
            GroupControl1.Visible = False
        End If


        ' The comp-off flag shows or hides the expiry-days input, as the ToggleSwitch4 handler
        ' does.
        If ds.Tables(0).Rows(0)("isCompOffType").ToString = "Y" Then
            ToggleSwitch4.IsOn = True
            TextEdit4.Visible = True
            LabelControl10.Visible = True
        ElseIf ds.Tables(0).Rows(0)("isCompOffType").ToString = "N" Then
            ToggleSwitch4.IsOn = False
            TextEdit4.Visible = False
            LabelControl10.Visible = False
        End If

        If ds.Tables(0).Rows(0)("isMonthly").ToString = "Y" Then
            ToggleSwitch5.IsOn = True
        ElseIf ds.Tables(0).Rows(0)("isMonthly").ToString = "N" Then
            ToggleSwitch5.IsOn = False
        End If


        TextEdit4.Text = ds.Tables(0).Rows(0)("ExpiryDays").ToString

        ' A fixed leave hides the present, leave and limit inputs. This is the same visibility
        ' that CheckEdit2_CheckedChanged applies, and the save turns CheckEdit1 back into the
        ' FIXED flag.
        If ds.Tables(0).Rows(0)("FIXED").ToString = "Y" Then
            CheckEdit2.Checked = True
            TextEdit7.Visible = False
            TextEdit8.Visible = False
            TextEdit9.Visible = False
            LabelControl13.Visible = False
            LabelControl14.Visible = False
            LabelControl15.Visible = False

        Else
            CheckEdit1.Checked = True
            TextEdit7.Visible = True
            TextEdit8.Visible = True
            TextEdit9.Visible = True
            LabelControl13.Visible = True
            LabelControl14.Visible = True
            LabelControl15.Visible = True

        End If

        TextEdit5.Text = ds.Tables(0).Rows(0)("SMIN").ToString
        TextEdit6.Text = ds.Tables(0).Rows(0)("SMAX").ToString
        TextEdit7.Text = ds.Tables(0).Rows(0)("PRESENT").ToString
        TextEdit8.Text = ds.Tables(0).Rows(0)("LEAVE").ToString
        TextEdit9.Text = ds.Tables(0).Rows(0)("LEAVELIMIT").ToString

        ' The stored prefix and postfix values are assigned as text to EditValue, and the save
        ' reads EditValue back as a string.
        TogglePre.EditValue = ds.Tables(0).Rows(0)("CheckPreFix").ToString
        TogglePost.EditValue = ds.Tables(0).Rows(0)("CheckPostFix").ToString

    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub ToggleSwitch3_Toggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSwitch3.Toggled
        If ToggleSwitch3.IsOn Then
            GroupControl1.Visible = True
        Else
            GroupControl1.Visible = False
        End If
    End Sub

    Private Sub ToggleSwitch4_Toggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToggleSwitch4.Toggled
        If ToggleSwitch4.IsOn = True Then
            LabelControl10.Visible = True
            TextEdit4.Visible = True
        Else
            LabelControl10.Visible = False
            TextEdit4.Visible = False
        End If
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' Only the leave code is checked before saving; every other field is written as typed.
        If TextEdit2.Text = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Leave Code Cannot be Empty</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextEdit2.Select()
            Exit Sub
        Else

            Dim LeaveField As String = TextEdit1.Text
            Dim LeaveCode As String = TextEdit2.Text
            Dim LeaveDescription As String = TextEdit3.Text
            Dim IsOffInclude As String
            Dim IsHolidayInclude As String
            Dim IsLeaveAccrual As String
            Dim LeaveType As String

            If ToggleSwitch1.IsOn = True Then
                IsOffInclude = "Y"
            Else
                IsOffInclude = "N"
            End If

            If ToggleSwitch2.IsOn = True Then
                IsHolidayInclude = "Y"
            Else
                IsHolidayInclude = "N"
            End If

            If ToggleSwitch3.IsOn = True Then
                IsLeaveAccrual = "Y"
            Else
                IsLeaveAccrual = "N"
            End If

            ' Inverse of the load mapping: index 0, 1, 2 become L, A, P.
            If ComboBoxEdit1.SelectedIndex = 0 Then
                LeaveType = "L"
            ElseIf ComboBoxEdit1.SelectedIndex = 1 Then
                LeaveType = "A"
            ElseIf ComboBoxEdit1.SelectedIndex = 2 Then
                LeaveType = "P"
            End If

            Dim SMin As String = TextEdit5.Text
            Dim SMax As String = TextEdit6.Text
            Dim Present As String = TextEdit7.Text
            Dim Leave As String = TextEdit8.Text
            Dim Limit As String = TextEdit9.Text
            Dim Fixed As String

            ' FIXED is "N" only when CheckEdit1 is checked, otherwise "Y"; loading a "Y" checks
            ' CheckEdit2 instead.
            If CheckEdit1.Checked = True Then
                Fixed = "N"
            Else
                Fixed = "Y"
            End If

            Dim IsMonthly As String
            If ToggleSwitch5.IsOn = True Then
                IsMonthly = "Y"
            Else
                IsMonthly = "N"
            End If

            Dim IsCompOff As String
            If ToggleSwitch4.IsOn = True Then
                IsCompOff = "Y"
            Else
                IsCompOff = "N"
            End If

            Dim ExpiryDays As String = TextEdit4.Text
            Dim pre As String
            Dim post As String

            pre = TogglePre.EditValue
            post = TogglePost.EditValue


            Dim strsql As String
            Dim paramValues As String()
            ' Same test as at load: an empty key means the row is new.
            If LeaveId = "" Then
                ' The modified-by value is the constant 'admin', and the current local time is
                ' embedded as text formatted yyyy-MM-dd HH:mm:ss. Every other value goes through
                ' the parameters @p0 to @p17.
                strsql = "insert INTO tblLeaveMaster (LEAVEFIELD,LEAVECODE,LEAVEDESCRIPTION,ISOFFINCLUDE,ISHOLIDAYINCLUDE,ISLEAVEACCRUAL,LEAVETYPE,SMIN,SMAX,PRESENT,LEAVE,LEAVELIMIT,FIXED,isMonthly,isCompOffType,ExpiryDays,LastModifiedBy,LastModifiedDate, CheckPreFix,CheckPostFix) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,'admin','" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "',@p16,@p17)"
                ' Array order must match the placeholder order in the SQL text. The OleDb provider
                ' binds parameters by position, not by name.
                paramValues = {LeaveField, LeaveCode, LeaveDescription, IsOffInclude, IsHolidayInclude, IsLeaveAccrual, LeaveType, SMin, SMax, Present, Leave, Limit, Fixed, IsMonthly, IsCompOff, ExpiryDays, pre, post}
                ' The log entry is written before the command runs, so it is recorded even if the
                ' INSERT then fails.
                LogPost("Leave Master Add; LeaveCode='" & LeaveCode)
            Else
                strsql = "UPDATE tblLeaveMaster set LEAVECODE = @p0,LEAVEDESCRIPTION = @p1, ISOFFINCLUDE = @p2,ISHOLIDAYINCLUDE = @p3,ISLEAVEACCRUAL = @p4,LEAVETYPE = @p5,SMIN = @p6,SMAX = @p7,PRESENT = @p8,LEAVE = @p9,LEAVELIMIT = @p10,FIXED = @p11,isMonthly = @p12,isCompOffType = @p13,ExpiryDays = @p14,LastModifiedBy = 'admin',LastModifiedDate = '" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "', CheckPreFix=@p15, CheckPostFix=@p16  where LEAVEFIELD = @p17"
                ' In the UPDATE the key moves to the last position because it is bound to @p17 in
                ' the WHERE clause. Placing it first would shift every value one column over.
                paramValues = {LeaveCode, LeaveDescription, IsOffInclude, IsHolidayInclude, IsLeaveAccrual, LeaveType, SMin, SMax, Present, Leave, Limit, Fixed, IsMonthly, IsCompOff, ExpiryDays, pre, post, LeaveField}
                LogPost("Leave Master Update; LeaveCode='" & LeaveCode)
            End If

            If servername = "Access" Then
                ' Opens the connection only if it is not already open, and closes it after the
                ' command. An exception from ExecuteNonQuery skips that Close.
                If con1.State = ConnectionState.Open Then
                Else
                    con1.Open()
                End If
                cmd1 = New OleDb.OleDbCommand(strsql, con1)
                For i As Integer = 0 To paramValues.Length - 1
                    ' Nothing values, such as an empty EditValue on the prefix toggle, are
                    ' replaced by an empty string before being bound.
                    cmd1.Parameters.AddWithValue("@p" & i, If(paramValues(i), ""))
                Next
                cmd1.ExecuteNonQuery()
                con1.Close()
            Else
                If con.State = ConnectionState.Open Then
                Else
                    con.Open()
                End If
                cmd = New SqlClient.SqlCommand(strsql, con)
                For i As Integer = 0 To paramValues.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(paramValues(i), ""))
                Next
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' The form closes only after the command succeeds. When the leave code is empty the
            ' method returns early and the form stays open.
            Me.Close()
        End If
    End Sub

    Private Sub CheckEdit2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit2.CheckedChanged
        ' Checking CheckEdit2 hides the present, leave and limit inputs, matching the load-time
        ' handling of FIXED = "Y"; unchecking shows them again.
        If CheckEdit2.Checked = True Then
            TextEdit7.Visible = False
            TextEdit8.Visible = False
            TextEdit9.Visible = False
            LabelControl13.Visible = False
            LabelControl14.Visible = False
            LabelControl15.Visible = False
        Else
            TextEdit7.Visible = True
            TextEdit8.Visible = True
            TextEdit9.Visible = True
            LabelControl13.Visible = True
            LabelControl14.Visible = True
            LabelControl15.Visible = True
        End If
    End Sub
End Class
