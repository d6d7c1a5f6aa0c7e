' Loads, shows and keeps consistent the settings for a parallel database link, which are kept in
' the single-row table ParallelDB. On load the control applies its skin and takes its size from
' Common. It then reads the table through OLE DB or SQL Server, depending on Common.servername,
' and seeds a default row if the table is empty. setValue copies the first row into the editors,
' or falls back to setDefault when the feature is off. The event handlers reapply the same enable
' rules whenever the toggle, database type, authentication mode or prefix checkboxes change.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class XtraParallelSetting
    Inherits DevExpress.XtraEditors.XtraUserControl














    ''' <summary>
    ''' Fills the shared ds before calling setValue. setValue reads Rows(0) directly, so the loop
    ''' below must leave at least one row in the table first.
    ''' </summary>
    Private Sub XtraParallelSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Me.Width = Common.NavWidth
        Me.Height = Common.NavHeight
        SplitContainerControl1.SplitterPosition = Common.SplitterPosition
        ' The first pass fills ds. If the table is empty, a default row is inserted and the loop
        ' goes round again to refill ds. The second pass finds that row and exits, so the loop
        ' normally runs one or two passes.
        Do
            Dim strsql As String = "select * from ParallelDB"
            If Common.servername = "Access" Then
                Dim oleDAdapta As OleDbDataAdapter
                oleDAdapta = New OleDbDataAdapter(strsql, Common.con1)
                ' Fill opens a closed connection and closes it again by itself. ExecuteNonQuery
                ' below does not, so the insert branch has to open and close the connection
                ' explicitly.
                oleDAdapta.Fill(ds)
            Else
                Dim sqlDAdapta As SqlDataAdapter
                sqlDAdapta = New SqlDataAdapter(strsql, Common.con)
                sqlDAdapta.Fill(ds)
            End If
            If ds.Tables(0).Rows.Count = 0 Then
                ' Only IsParallel is given a value. setValue reads 'N' as off and calls setDefault
                ' straight away, so the other columns of this seeded row are never read.
                strsql = "insert into parallelDB (IsParallel) " & "values ('N')"
                Dim sqlComm As New SqlCommand()
                Dim oledbcomm As New OleDbCommand()
                If Common.servername = "Access" Then
                    ' The connection is opened only if it is not already open, and closed
                    ' afterwards, so it is left closed either way.
                    If Common.con1.State <> ConnectionState.Open Then
                        Common.con1.Open()
                    End If
                    oledbcomm = New OleDbCommand(strsql, Common.con1)
                    oledbcomm.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    sqlComm = New SqlCommand(strsql, Common.con)
                    sqlComm.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            Else
                Exit Do
            End If
        Loop
        setValue(ds)
        ' The from-date starts at the current date and time on every load; it is not read from
        ' ParallelDB.
        DateEditFrmDate.DateTime = Now
    End Sub

    Private Sub ToggleParallel_Toggled(sender As Object, e As EventArgs) Handles ToggleParallel.Toggled
        ' Turning the toggle off disables the connection panels and the test button; turning it on
        ' enables them.
        If ToggleParallel.IsOn = False Then
            PanelControl3.Enabled = False
            GroupControl1.Enabled = False
            btnTest.Enabled = False
        Else
            PanelControl3.Enabled = True
            GroupControl1.Enabled = True
            btnTest.Enabled = True
        End If

        ' Shared rule: database type index 0 enables the auth-mode combo, and auth index 0 then
        ' disables user and password. Any other type disables the combo and always enables user
        ' and password. Example: type 1 with auth 0 gives enabled credentials.
        If ComboDBType.SelectedIndex = 0 Then
            ComboAuthMode.Enabled = True
            If ComboAuthMode.SelectedIndex = 0 Then
                TextUser.Enabled = False
                TextPwd.Enabled = False
            Else
                TextUser.Enabled = True
                TextPwd.Enabled = True
            End If
        Else
            ComboAuthMode.Enabled = False
            TextUser.Enabled = True
            TextPwd.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Resets the editors to the feature-off state. setValue uses it when IsParallel is not "Y".
    ''' </summary>
    Private Sub setDefault()
        ToggleParallel.IsOn = False
        If ToggleParallel.IsOn = False Then
            PanelControl3.Enabled = False
            GroupControl1.Enabled = False
            btnTest.Enabled = False
        Else
            PanelControl3.Enabled = True
            GroupControl1.Enabled = True
            btnTest.Enabled = True
        End If
        ComboDBType.SelectedIndex = 0
        ComboAuthMode.Enabled = False
        TextUser.Enabled = True
        TextPwd.Enabled = True
        ComboAuthMode.SelectedIndex = 0

        TextUser.Enabled = False
        TextPwd.Enabled = False
        CheckPrefixPreCard.Checked = False
        TextPriFixLenghtPre.Enabled = False
        TextPriTextPre.Enabled = False

        CheckPrefixPrePaycode.Checked = False
        TextPriFixLenghtPay.Enabled = False
        TextPriTextPay.Enabled = False
        ' Fahrenheit is the default temperature unit.
        CheckF.Checked = True
    End Sub
    ''' <summary>
    ''' Only Rows(0) is used, even if the table holds more rows.
    ''' </summary>
    Private Sub setValue(ds As DataSet)
        ' Only an exact "Y" after trimming turns the feature on. Any other value, including empty,
        ' resets the editors and returns without loading the remaining columns.
        If ds.Tables(0).Rows(0)("IsParallel").ToString.Trim = "Y" Then
            ToggleParallel.IsOn = True
        Else
            ToggleParallel.IsOn = False
            setDefault()
            Exit Sub
        End If
        If ToggleParallel.IsOn = False Then
            PanelControl3.Enabled = False
            GroupControl1.Enabled = False
            btnTest.Enabled = False
        Else
            PanelControl3.Enabled = True
            GroupControl1.Enabled = True
            btnTest.Enabled = True
        End If
        ' Every column is read with ToString.Trim, so a DBNull value becomes an empty string in
        ' its editor.
        ComboDBType.EditValue = ds.Tables(0).Rows(0)("DBType").ToString.Trim
        ComboAuthMode.EditValue = ds.Tables(0).Rows(0)("AuthMode").ToString.Trim
        TextServerName.Text = ds.Tables(0).Rows(0)("ServerName").ToString.Trim
        TextUser.Text = ds.Tables(0).Rows(0)("UserName").ToString.Trim
        TextPwd.Text = ds.Tables(0).Rows(0)("Pwd").ToString.Trim
        TextDBName.Text = ds.Tables(0).Rows(0)("DBName").ToString.Trim
        TextTblName.Text = ds.Tables(0).Rows(0)("TblName").ToString.Trim
        TextPresentCardNo.Text = ds.Tables(0).Rows(0)("PreCardNo").ToString.Trim
        CheckPrefixPreCard.EditValue = ds.Tables(0).Rows(0)("PreIsPrifix").ToString.Trim
        TextPriFixLenghtPre.Text = ds.Tables(0).Rows(0)("PreLength").ToString.Trim
        TextPriTextPre.Text = ds.Tables(0).Rows(0)("PreText").ToString.Trim
        TextPayCode.Text = ds.Tables(0).Rows(0)("Paycode").ToString.Trim
        CheckPrefixPrePaycode.EditValue = ds.Tables(0).Rows(0)("PayIsPrefix").ToString.Trim
        TextPriFixLenghtPay.Text = ds.Tables(0).Rows(0)("PayLength").ToString.Trim
        TextPriTextPay.Text = ds.Tables(0).Rows(0)("PayText").ToString.Trim
        TextPunchDate.Text = ds.Tables(0).Rows(0)("PunchDate").ToString.Trim
        TextDateFormat.Text = ds.Tables(0).Rows(0)("PunchDateFormat").ToString.Trim
        TextPunchTime.Text = ds.Tables(0).Rows(0)("PunchTime").ToString.Trim
        TextTimeFormat.Text = ds.Tables(0).Rows(0)("PunchTimeFormat").ToString.Trim
        TextPunchDateTime.Text = ds.Tables(0).Rows(0)("PunchDateTime").ToString.Trim
        TextDateTimeFormat.Text = ds.Tables(0).Rows(0)("PunchDateTimeFormat").ToString.Trim
        TextDeviceId.Text = ds.Tables(0).Rows(0)("DeviceId").ToString.Trim
        TextPunchDirection.Text = ds.Tables(0).Rows(0)("PunchDirection").ToString.Trim
        TextInValue.Text = ds.Tables(0).Rows(0)("InValue").ToString.Trim
        TextOutValue.Text = ds.Tables(0).Rows(0)("OutVaue").ToString.Trim
        TextManual.Text = ds.Tables(0).Rows(0)("IsManual").ToString.Trim
        TextMYesValue.Text = ds.Tables(0).Rows(0)("YesValue").ToString.Trim
        TextMNoValue.Text = ds.Tables(0).Rows(0)("NoValue").ToString.Trim
        TextRes1.Text = ds.Tables(0).Rows(0)("Rfield1").ToString.Trim
        TextDafVal1.Text = ds.Tables(0).Rows(0)("Rfield1Value").ToString.Trim
        TextRes2.Text = ds.Tables(0).Rows(0)("Rfield2").ToString.Trim
        TextDafVal2.Text = ds.Tables(0).Rows(0)("Rfield2Value").ToString.Trim
        TextRes3.Text = ds.Tables(0).Rows(0)("Rfield3").ToString.Trim
        TextDafVal3.Text = ds.Tables(0).Rows(0)("Rfield3Value").ToString.Trim
        TextName.Text = ds.Tables(0).Rows(0)("EmpName").ToString.Trim
        TextTempR.Text = ds.Tables(0).Rows(0)("Tempereture").ToString.Trim
        ' A unit other than "F" or "C" leaves both checkboxes unchanged.
        If ds.Tables(0).Rows(0)("TemperetureUnit").ToString.Trim = "F" Then
            CheckF.Checked = True
        ElseIf ds.Tables(0).Rows(0)("TemperetureUnit").ToString.Trim = "C" Then
            CheckC.Checked = True
        End If
        If ComboDBType.SelectedIndex = 0 Then
            ComboAuthMode.Enabled = True
            If ComboAuthMode.SelectedIndex = 0 Then
                TextUser.Enabled = False
                TextPwd.Enabled = False
            Else
                TextUser.Enabled = True
                TextPwd.Enabled = True
            End If
        Else
            ComboAuthMode.Enabled = False
            TextUser.Enabled = True
            TextPwd.Enabled = True
        End If
        ' Applied regardless of type, so for a type other than 0 or 1, auth index 0 leaves the
        ' credentials disabled.
        If ComboAuthMode.SelectedIndex = 0 Then
            TextUser.Enabled = False
            TextPwd.Enabled = False
        Else
            TextUser.Enabled = True
            TextPwd.Enabled = True
        End If
        ' The prefix length and prefix text boxes are enabled only while their prefix checkbox is
        ' checked.
        If CheckPrefixPreCard.Checked Then
            TextPriFixLenghtPre.Enabled = True
            TextPriTextPre.Enabled = True
        Else
            TextPriFixLenghtPre.Enabled = False
            TextPriTextPre.Enabled = False
        End If
        If CheckPrefixPrePaycode.Checked Then
            TextPriFixLenghtPay.Enabled = True
            TextPriTextPay.Enabled = True
        Else
            TextPriFixLenghtPay.Enabled = False
            TextPriTextPay.Enabled = False
        End If
        ' Type index 1 always ends with credentials enabled, whatever the auth mode.
        If ComboDBType.SelectedIndex = 1 Then
            TextUser.Enabled = True
            TextPwd.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the toggle handler, reapplied when the user changes the database type.
    ''' </summary>
    Private Sub ComboDBType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboDBType.SelectedIndexChanged
        If ComboDBType.SelectedIndex = 0 Then
            ComboAuthMode.Enabled = True
            If ComboAuthMode.SelectedIndex = 0 Then
                TextUser.Enabled = False
                TextPwd.Enabled = False
            Else
                TextUser.Enabled = True
                TextPwd.Enabled = True
            End If
        Else
            ComboAuthMode.Enabled = False
            TextUser.Enabled = True
            TextPwd.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks only at the auth index, not the database type. Index 0 disables the credential boxes;
    ''' any other index enables them.
    ''' </summary>
    Private Sub ComboAuthMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboAuthMode.SelectedIndexChanged
        If ComboAuthMode.SelectedIndex = 0 Then
            TextUser.Enabled = False
            TextPwd.Enabled = False
        Else
            TextUser.Enabled = True
            TextPwd.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the card-number prefix length and text boxes usable only while their prefix option is
    ''' checked.
    ''' </summary>
    Private Sub CheckPrefixPreCard_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPrefixPreCard.CheckedChanged
        If CheckPrefixPreCard.Checked Then
            TextPriFixLenghtPre.Enabled = True
            TextPriTextPre.Enabled = True
        Else
            TextPriFixLenghtPre.Enabled = False
            TextPriTextPre.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the paycode prefix length and text boxes usable only while their prefix option is
    ''' checked.
    ''' </summary>
    Private Sub CheckPrefixPrePaycode_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPrefixPrePaycode.CheckedChanged
        If CheckPrefixPrePaycode.Checked Then
            TextPriFixLenghtPay.Enabled = True
            TextPriTextPay.Enabled = True
        Else
            TextPriFixLenghtPay.Enabled = False
            TextPriTextPay.Enabled = False
        End If
    End Sub
End Class
