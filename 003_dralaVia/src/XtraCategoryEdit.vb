' Adds a new category row to tblCatagory or edits an existing one, using the global servername to
' choose between an Access database (OleDb on con1) and SQL Server (SqlClient on con). The
' constructor loads the leave master table into both leave lookups. On load, CtId is read from
' XtraCategory.CatId: an empty value means add mode with default inputs, and any other value loads
' that row and locks the code box. The save button turns the inputs into stored values, checks for
' duplicates in add mode, runs an INSERT or UPDATE, writes a log entry through LogPost and closes
' the form.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel


Public Class XtraCategoryEdit
    ''' <summary>
    ''' Look-and-feel for this form with the "iMaginary" skin; it is passed to every
    ''' XtraMessageBox.Show here so the error boxes match the form.
    ''' </summary>
    Private ulf As UserLookAndFeel
    ''' <summary>
    ''' SqlClient and OleDb objects are kept in pairs so each backend has its own; every save or
    ''' load creates a new command or adapter and a new DataSet instead of reusing the old ones.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim adap As SqlDataAdapter
    Dim adap1 As SqlDataAdapter
    Dim adapA As OleDbDataAdapter
    Dim ds As DataSet
    Dim ds1 As DataSet
    ''' <summary>
    ''' Category code being edited, copied from XtraCategory.CatId on load. An empty string selects
    ''' add mode in both the load and the save handlers.
    ''' </summary>
    Dim CtId As String

    ''' <summary>
    ''' Binds GridLookUpEdit1 and GridLookUpEdit2 to the same leave table, so both lookups offer the
    ''' same choices. The Access and SQL Server branches fill different typed tables in
    ''' CYNOTRADataSet.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If servername = "Access" Then
            ' On the Access path the table adapter keeps the connection settings it already has.
            Me.TblLeaveMaster1TableAdapter1.Fill(Me.CYNOTRADataSet.tblLeaveMaster1)
            Me.GridLookUpEdit1.Properties.DataSource = Me.CYNOTRADataSet.tblLeaveMaster1
            Me.GridLookUpEdit2.Properties.DataSource = Me.CYNOTRADataSet.tblLeaveMaster1

        Else
            ' The SQL Server adapter is first pointed at the global ConnectionString so the lookup
            ' reads from the same server as con.
            Me.TblLeaveMasterTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblLeaveMasterTableAdapter.Fill(Me.CYNOTRADataSet.tblLeaveMaster)
            Me.GridLookUpEdit1.Properties.DataSource = Me.CYNOTRADataSet.tblLeaveMaster
            Me.GridLookUpEdit2.Properties.DataSource = Me.CYNOTRADataSet.tblLeaveMaster

        End If
    End Sub


    ''' <summary>
    ''' Runs after the constructor, so the lookups already have data before SetFormValue assigns
    ''' their EditValue.
    ''' </summary>
    Private Sub XtraCategoryEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim xcat As New XtraCategory()
        CtId = XtraCategory.CatId
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' An empty CtId means a new category; any other value must match an existing CAT, or
        ' SetFormValue fails when it reads row 0.
        If CtId.Length = 0 Then
            SetDefaultValue()
        Else
            SetFormValue()
        End If

        ' The enabled states are set again here after the values are loaded, because assigning a
        ' value equal to the current one raises no Toggled or CheckedChanged event, so the
        ' handlers alone could leave the controls out of step.
        If ToggleSwitch1.IsOn = True Then
            GroupControl1.Enabled = True
        ElseIf ToggleSwitch1.IsOn = False Then
            GroupControl1.Enabled = False
        End If

        ' When neither box is checked, the lookups keep the enabled state they already have.
        If CheckEdit1.Checked = True Then
            GridLookUpEdit1.Enabled = True
            GridLookUpEdit2.Enabled = True
        ElseIf CheckEdit2.Checked = True Then
            GridLookUpEdit1.Enabled = False
            GridLookUpEdit2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Add-mode defaults. The code box stays editable only here, and "00:00" and "0.00" match what
    ''' the save handler parses. For example, "00:00" gives a MaxLateDur of 0.
    ''' </summary>
    Private Sub SetDefaultValue()
        TextEdit1.Enabled = True
        TextEdit1.Text = ""
        TextEdit2.Text = ""

        ToggleSwitch1.IsOn = False
        TextEdit3.Text = "00:00"
        TextEdit4.Text = ""
        ToggleSwitch2.IsOn = False
        CheckEdit2.Checked = True
        GridLookUpEdit1.EditValue = ""
        GridLookUpEdit2.EditValue = ""
        TextEdit5.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Edit mode. It loads the row whose CAT equals CtId into the controls, using the same column
    ''' letters the save handler writes: Y/N for the toggles and A/L for the deduction source.
    ''' </summary>
    Private Sub SetFormValue()
        ' The code is locked so that CatCode on save equals CtId, which the UPDATE uses as its
        ' key.
        TextEdit1.Enabled = False
        ds1 = New DataSet
        If servername = "Access" Then
            adapA = New OleDbDataAdapter("select * from tblCatagory where CAT = ? ", con1)
            adapA.SelectCommand.Parameters.AddWithValue("@CAT", CtId)
            ' Fill opens and closes the connection itself when it is closed. Only the first row of
            ' the result is used below.
            adapA.Fill(ds1)
        Else
            adap1 = New SqlDataAdapter("select * from tblCatagory where CAT = @CAT ", con)
            adap1.SelectCommand.Parameters.AddWithValue("@CAT", CtId)
            adap1.Fill(ds1)
        End If
        TextEdit1.Text = ds1.Tables(0).Rows(0).Item("CAT").ToString.Trim()
        TextEdit2.Text = ds1.Tables(0).Rows(0).Item("CATAGORYNAME").ToString.Trim()

        ' A value other than Y or N leaves the toggle as it was set in the designer.
        If ds1.Tables(0).Rows(0).Item("LateVerification").ToString.Trim() = "Y" Then
            ToggleSwitch1.IsOn = True
        ElseIf ds1.Tables(0).Rows(0).Item("LateVerification").ToString.Trim() = "N" Then
            ToggleSwitch1.IsOn = False
        End If
        ' MaxLateDur is stored in minutes and shown as hours:minutes. For example, 95 becomes 95 \
        ' 60 = 1 and 95 Mod 60 = 35, giving "01:35".
        TextEdit3.Text = ((ds1.Tables(0).Rows(0).Item("MaxLateDur").ToString.Trim() \ 60).ToString("00") & ":" & (ds1.Tables(0).Rows(0).Item("MaxLateDur").ToString.Trim() Mod 60).ToString("00"))
        TextEdit4.Text = ds1.Tables(0).Rows(0).Item("LateDays").ToString.Trim()

        If ds1.Tables(0).Rows(0).Item("EveryInterval").ToString.Trim() = "Y" Then
            ToggleSwitch2.IsOn = True
        ElseIf ds1.Tables(0).Rows(0).Item("EveryInterval").ToString.Trim() = "N" Then
            ToggleSwitch2.IsOn = False
        End If

        ' DeductFrom "A" selects CheckEdit2, which disables the leave lookups. "L" selects
        ' CheckEdit1, which enables them.
        If ds1.Tables(0).Rows(0).Item("DeductFrom").ToString.Trim() = "A" Then
            CheckEdit2.Checked = True
        ElseIf ds1.Tables(0).Rows(0).Item("DeductFrom").ToString.Trim() = "L" Then
            CheckEdit1.Checked = True
        End If
        ' EditValue is set to the stored text; a code missing from the lookup's data source is not
        ' checked here.
        GridLookUpEdit1.EditValue = ds1.Tables(0).Rows(0).Item("FromLeave").ToString()
        GridLookUpEdit2.EditValue = ds1.Tables(0).Rows(0).Item("FromLeave1").ToString()

        TextEdit5.Text = ds1.Tables(0).Rows(0).Item("DeductDay").ToString()

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' GroupControl1 is usable only while ToggleSwitch1 is on. The save handler still writes its
    ''' values either way.
    ''' </summary>
    Private Sub ToggleSwitch1_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitch1.Toggled
        If ToggleSwitch1.IsOn = True Then
            GroupControl1.Enabled = True
        ElseIf ToggleSwitch1.IsOn = False Then
            GroupControl1.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Reacts only when the box becomes checked; unchecking leaves the lookups as they are.
    ''' Disabling is done by CheckEdit2_CheckedChanged.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged

        If CheckEdit1.Checked = True Then
            GridLookUpEdit1.Enabled = True
            GridLookUpEdit2.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Save handler. Every value is read and converted before the mode is checked, so a bad number
    ''' in TextEdit3, TextEdit5 or a non-empty TextEdit4 throws an exception before any database
    ''' work. The form closes only after a successful INSERT or UPDATE; a duplicate leaves it open.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Dim CatCode As String = TextEdit1.Text.Trim()
        Dim CatName As String = TextEdit2.Text
        Dim IsAutoLate As Char
        If ToggleSwitch1.IsOn = True Then
            IsAutoLate = "Y"
        ElseIf ToggleSwitch1.IsOn = False Then
            IsAutoLate = "N"
        End If
        Dim MaxLateDur As Double = 0
        Dim MLD() As String = TextEdit3.Text.Split(":")
        ' The hours:minutes text is turned back into minutes. For example, "01:35" splits into
        ' "01" and "35", giving 1 * 60 + 35 = 95. Text without a colon has no MLD(1), so an
        ' exception is thrown.
        MaxLateDur = (CDbl(MLD(0)) * 60) + CDbl(MLD(1))

        Dim LateDays As Double = 0
        ' An empty late-days box is stored as 0; any other text must convert with CDbl.
        If TextEdit4.Text = "" Then
            LateDays = 0
        Else
            LateDays = CDbl(TextEdit4.Text.Trim)
        End If
        Dim EveryInterval As Char
        If ToggleSwitch2.IsOn = True Then
            EveryInterval = "Y"
        ElseIf ToggleSwitch2.IsOn = False Then
            EveryInterval = "N"
        End If

        ' If neither box is checked, DeductFrom keeps the default Char value.
        Dim DeductFrom As Char
        If CheckEdit1.Checked = True Then
            DeductFrom = "L"
        ElseIf CheckEdit2.Checked = True Then
            DeductFrom = "A"
        End If

        ' EditValue can be Nothing when no leave is chosen; the If(..., "") calls below store an
        ' empty string instead.
        Dim FromLeave1 As String = GridLookUpEdit1.EditValue
        Dim FromLeave2 As String = GridLookUpEdit2.EditValue
        Dim DeductDay As Double = CDbl(TextEdit5.Text.Trim)


        If CtId = "" Then
            ' In add mode the code is required; the name is not checked for being empty.
            If CatCode = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Category Code cannot be empty</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextEdit1.Select()
                Exit Sub
            End If

            ' Add order: reject a duplicate CAT, then a duplicate CATAGORYNAME, and only then
            ' insert. Each rejection puts the focus on the box that caused it.
            If servername = "Access" Then
                adapA = New OleDbDataAdapter("select CAT from tblCatagory where CAT = ? ", con1)
                adapA.SelectCommand.Parameters.AddWithValue("@CAT", CatCode)
                ds1 = New DataSet
                adapA.Fill(ds1)
                If ds1.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show(ulf, "<size=10>Dupplicate Category Code</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TextEdit1.Select()
                Else
                    adapA = New OleDbDataAdapter("select CAT from tblCatagory where CATAGORYNAME = ? ", con1)
                    adapA.SelectCommand.Parameters.AddWithValue("@CATAGORYNAME", CatName)
                    ds1 = New DataSet
                    adapA.Fill(ds1)
                    If ds1.Tables(0).Rows.Count > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Dupplicate Category Name</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TextEdit2.Select()
                    Else
                        ' The connection is opened only if it is closed, and it is closed again
                        ' after the command runs.
                        If con1.State = ConnectionState.Open Then
                        Else
                            con1.Open()
                        End If
                        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue
                        ' calls below must stay in the column order of this statement. Numbers and
                        ' the timestamp are passed as strings, and LastModifiedBy is always the
                        ' literal 'admin'.
                        cmd1 = New OleDbCommand("INSERT INTO tblCatagory (CAT,CATAGORYNAME,LateVerification,EveryInterval,DeductFrom,FromLeave,FromLeave1,LateDays,DeductDay,MaxLateDur,LastModifiedBy,LastModifiedDate) VALUES (?,?,?,?,?,?,?,?,?,?,'admin',?)", con1)
                        cmd1.Parameters.AddWithValue("@CAT", CatCode)
                        cmd1.Parameters.AddWithValue("@CATAGORYNAME", CatName)
                        cmd1.Parameters.AddWithValue("@LateVerification", CStr(IsAutoLate))
                        cmd1.Parameters.AddWithValue("@EveryInterval", CStr(EveryInterval))
                        cmd1.Parameters.AddWithValue("@DeductFrom", CStr(DeductFrom))
                        cmd1.Parameters.AddWithValue("@FromLeave", If(FromLeave1, ""))
                        cmd1.Parameters.AddWithValue("@FromLeave1", If(FromLeave2, ""))
                        cmd1.Parameters.AddWithValue("@LateDays", CStr(LateDays))
                        cmd1.Parameters.AddWithValue("@DeductDay", CStr(DeductDay))
                        cmd1.Parameters.AddWithValue("@MaxLateDur", CStr(MaxLateDur))
                        ' The timestamp is sent as text in yyyy-MM-dd HH:mm:ss form, for example
                        ' 2020-01-31 14:05:09.
                        cmd1.Parameters.AddWithValue("@LastModifiedDate", Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        cmd1.ExecuteNonQuery()
                        con1.Close()
                        ' The log entry is written only after ExecuteNonQuery returns without an
                        ' exception.
                        LogPost("Category Add; Category Code=" & CatCode) '------------LOGS 20170808
                        Me.Close()
                    End If
                End If
            Else
                adap = New SqlDataAdapter("select CAT from tblCatagory where CAT = @CAT ", con)
                adap.SelectCommand.Parameters.AddWithValue("@CAT", CatCode)
                ds = New DataSet
                adap.Fill(ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show(ulf, "<size=10>Dupplicate Category Code</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TextEdit1.Select()
                Else
                    adap = New SqlDataAdapter("select CAT from tblCatagory where CATAGORYNAME = @CATAGORYNAME ", con)
                    adap.SelectCommand.Parameters.AddWithValue("@CATAGORYNAME", CatName)
                    ds = New DataSet
                    adap.Fill(ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        XtraMessageBox.Show(ulf, "<size=10>Dupplicate Category Name</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        TextEdit2.Select()
                    Else
                        If con.State = ConnectionState.Open Then
                        Else
                            con.Open()
                        End If
                        ' SqlClient binds parameters by name, so here the order of the calls does
                        ' not affect the result, unlike the OleDb branch.
                        cmd = New SqlCommand("INSERT INTO tblCatagory (CAT,CATAGORYNAME,LateVerification,EveryInterval,DeductFrom,FromLeave,FromLeave1,LateDays,DeductDay,MaxLateDur,LastModifiedBy,LastModifiedDate) VALUES (@CAT,@CATAGORYNAME,@LateVerification,@EveryInterval,@DeductFrom,@FromLeave,@FromLeave1,@LateDays,@DeductDay,@MaxLateDur,'admin',@LastModifiedDate)", con)
                        cmd.Parameters.AddWithValue("@CAT", CatCode)
                        cmd.Parameters.AddWithValue("@CATAGORYNAME", CatName)
                        cmd.Parameters.AddWithValue("@LateVerification", CStr(IsAutoLate))
                        cmd.Parameters.AddWithValue("@EveryInterval", CStr(EveryInterval))
                        cmd.Parameters.AddWithValue("@DeductFrom", CStr(DeductFrom))
                        cmd.Parameters.AddWithValue("@FromLeave", If(FromLeave1, ""))
                        cmd.Parameters.AddWithValue("@FromLeave1", If(FromLeave2, ""))
                        cmd.Parameters.AddWithValue("@LateDays", CStr(LateDays))
                        cmd.Parameters.AddWithValue("@DeductDay", CStr(DeductDay))
                        cmd.Parameters.AddWithValue("@MaxLateDur", CStr(MaxLateDur))
                        cmd.Parameters.AddWithValue("@LastModifiedDate", Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        cmd.ExecuteNonQuery()
                        con.Close()
                        LogPost("Category Add; Category Code=" & CatCode) '------------LOGS 20170808
                        Me.Close()
                    End If
                End If
            End If
        Else
            ' Edit mode has no duplicate-name check, so a rename can match another category's
            ' name.
            If servername = "Access" Then
                If con1.State = ConnectionState.Open Then
                Else
                    con1.Open()
                End If
                ' The WHERE placeholder comes last in this statement, so @CAT must be the last
                ' parameter added for the positional OleDb binding to match.
                cmd1 = New OleDbCommand("update tblCatagory set CATAGORYNAME = ?, LateVerification = ?, EveryInterval = ?, DeductFrom = ?, FromLeave = ?, FromLeave1 = ?, LateDays = ?, DeductDay = ?, MaxLateDur = ?, LastModifiedBy = 'admin', LastModifiedDate = ?  where CAT = ?", con1)
                cmd1.Parameters.AddWithValue("@CATAGORYNAME", CatName)
                cmd1.Parameters.AddWithValue("@LateVerification", CStr(IsAutoLate))
                cmd1.Parameters.AddWithValue("@EveryInterval", CStr(EveryInterval))
                cmd1.Parameters.AddWithValue("@DeductFrom", CStr(DeductFrom))
                cmd1.Parameters.AddWithValue("@FromLeave", If(FromLeave1, ""))
                cmd1.Parameters.AddWithValue("@FromLeave1", If(FromLeave2, ""))
                cmd1.Parameters.AddWithValue("@LateDays", CStr(LateDays))
                cmd1.Parameters.AddWithValue("@DeductDay", CStr(DeductDay))
                cmd1.Parameters.AddWithValue("@MaxLateDur", CStr(MaxLateDur))
                cmd1.Parameters.AddWithValue("@LastModifiedDate", Now.ToString("yyyy-MM-dd HH:mm:ss"))
                cmd1.Parameters.AddWithValue("@CAT", CatCode)
                cmd1.ExecuteNonQuery()
                con1.Close()
                LogPost("Category Update; Category Code=" & CatCode) '------------LOGS 20170808
                Me.Close()
            Else
                If con.State = ConnectionState.Open Then
                Else
                    con.Open()
                End If
                ' Same UPDATE as the Access branch, but with named parameters, keyed by CatCode,
                ' which cannot differ from CtId because the code box is disabled in edit mode.
                cmd = New SqlCommand("update tblCatagory set CATAGORYNAME = @CATAGORYNAME, LateVerification = @LateVerification, EveryInterval = @EveryInterval, DeductFrom = @DeductFrom, FromLeave = @FromLeave, FromLeave1 = @FromLeave1, LateDays = @LateDays, DeductDay = @DeductDay, MaxLateDur = @MaxLateDur, LastModifiedBy = 'admin', LastModifiedDate = @LastModifiedDate  where CAT = @CAT", con)
                cmd.Parameters.AddWithValue("@CATAGORYNAME", CatName)
                cmd.Parameters.AddWithValue("@LateVerification", CStr(IsAutoLate))
                cmd.Parameters.AddWithValue("@EveryInterval", CStr(EveryInterval))
                cmd.Parameters.AddWithValue("@DeductFrom", CStr(DeductFrom))
                cmd.Parameters.AddWithValue("@FromLeave", If(FromLeave1, ""))
                cmd.Parameters.AddWithValue("@FromLeave1", If(FromLeave2, ""))
                cmd.Parameters.AddWithValue("@LateDays", CStr(LateDays))
                cmd.Parameters.AddWithValue("@DeductDay", CStr(DeductDay))
                cmd.Parameters.AddWithValue("@MaxLateDur", CStr(MaxLateDur))
                cmd.Parameters.AddWithValue("@LastModifiedDate", Now.ToString("yyyy-MM-dd HH:mm:ss"))
                cmd.Parameters.AddWithValue("@CAT", CatCode)
                cmd.ExecuteNonQuery()
                con.Close()
                LogPost("Category Update; Category Code=" & CatCode) '------------LOGS 20170808
                Me.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Counterpart of CheckEdit1_CheckedChanged. Choosing the "A" source disables both lookups, but
    ''' their values are still saved.
    ''' </summary>
    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        If CheckEdit2.Checked = True Then
            GridLookUpEdit1.Enabled = False
            GridLookUpEdit2.Enabled = False
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)
        GridLookUpEdit2.EditValue = ""
    End Sub

    Private Sub PictureEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Clicking the picture clears only the second leave selection; the first is left as it is.
    ''' </summary>
    Private Sub PictureEdit1_Click(sender As Object, e As EventArgs) Handles PictureEdit1.Click
        GridLookUpEdit2.EditValue = ""
    End Sub
End Class
