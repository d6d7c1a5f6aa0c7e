' Records a visitor's exit time and can remove that visitor's enrollment from selected attendance
' devices. On load, the form reads the visit row for a visit number taken from XtraVisitorGrid and
' lists the eligible devices in a grid. The grid backs a popup editor whose text is a
' comma-separated list of device ID_NO values. Saving writes OUTTIME, deletes from each selected
' device if any were picked, and then closes the form. Every query goes to either the OleDb
' connection (con1) or the SQL connection (con), chosen by whether servername equals "Access".
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports System.ComponentModel

Public Class XtraVisitorOut

    ''' <summary>
    ''' Copied from XtraVisitorGrid.VISIT_NO during Load. The save path and the update use it as the
    ''' key, with Nothing passed as an empty string.
    ''' </summary>
    Dim VISIT_NO As String
    ''' <summary>
    ''' Both command fields are replaced with a new command on each SaveOutTime call.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand

    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Public Sub New()
        InitializeComponent()
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' Enabling HTML text is what lets the <size=..> tags in this form's message strings render
        ' as formatting.
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True

        If servername = "Access" Then
            Me.TblMachine1TableAdapter1.Fill(Me.CYNOTRADataSet.tblMachine1)
        Else
            ' Only the SQL adapter receives the shared ConnectionString here; the Access adapter
            ' uses its designer connection.
            Me.TblMachineTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblMachineTableAdapter.Fill(Me.CYNOTRADataSet.tblMachine)
        End If
        SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub

    Private Sub XtraVisitorOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        If servername = "Access" Then
            Me.TblMachine1TableAdapter1.Fill(Me.CYNOTRADataSet.tblMachine1)
        Else
            Me.TblMachineTableAdapter.Fill(Me.CYNOTRADataSet.tblMachine)
        End If

        ' This is overwritten by setDeviceGrid at the end of Load, so the filtered device list is
        ' what the user finally sees.
        GridControl1.DataSource = MachineNonAdmin

        VISIT_NO = XtraVisitorGrid.VISIT_NO

        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet

        ' The visit is assumed to exist. An empty result makes Rows(0) below throw.
        Dim strsql As String = "Select * from tblVisitorTransaction where VISIT_NO = @VISIT_NO"
        If servername = "Access" Then
            da1 = New OleDbDataAdapter(strsql, con1)
            da1.SelectCommand.Parameters.AddWithValue("@VISIT_NO", If(VISIT_NO, ""))
            da1.Fill(ds)
        Else
            da = New SqlDataAdapter(strsql, con)
            da.SelectCommand.Parameters.AddWithValue("@VISIT_NO", If(VISIT_NO, ""))
            da.Fill(ds)
        End If

        TextEditInTime.Text = ds.Tables(0).Rows(0).Item("INTIME").ToString.Trim
        TextEditPhone.Text = ds.Tables(0).Rows(0).Item("FV_No").ToString.Trim
        TextEditSlNo.Text = ds.Tables(0).Rows(0).Item("VISIT_NO").ToString.Trim

        ' A blank stored exit time is prefilled with the current clock, for example "14:07", so
        ' the user normally just confirms it.
        If ds.Tables(0).Rows(0).Item("OUTTIME").ToString.Trim = "" Then
            TextEditOutTime.Text = Now.ToString("HH:mm")
        Else
            TextEditOutTime.Text = ds.Tables(0).Rows(0).Item("OUTTIME").ToString.Trim
        End If

        ' An empty value makes the save path skip device deletion unless the user picks devices in
        ' the popup.
        PopupContainerEdit1.EditValue = ""

        setDeviceGrid()

    End Sub

    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click

        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet

        ' The row is re-read at save time to compare against the OUTTIME currently stored, not the
        ' value loaded earlier.
        Dim strsql As String = "Select * from tblVisitorTransaction where VISIT_NO = @VISIT_NO"
        If servername = "Access" Then
            da1 = New OleDbDataAdapter(strsql, con1)
            da1.SelectCommand.Parameters.AddWithValue("@VISIT_NO", If(VISIT_NO, ""))
            da1.Fill(ds)
        Else
            da = New SqlDataAdapter(strsql, con)
            da.SelectCommand.Parameters.AddWithValue("@VISIT_NO", If(VISIT_NO, ""))
            da.Fill(ds)
        End If

        ' The prompt appears only when an exit time is already stored and the edited one differs.
        ' For stored "17:30" and edited "18:05" the user is asked. For equal values the same time
        ' is rewritten without asking.
        If ds.Tables(0).Rows(0).Item("OUTTIME").ToString.Trim <> "" And TextEditOutTime.Text.Trim <> ds.Tables(0).Rows(0).Item("OUTTIME").ToString.Trim Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Out Time already Present. " & vbCrLf & " Are You sure to update existing Out Time.</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                SaveOutTime()
            End If
        Else
            SaveOutTime()
        End If

        ' Device deletion and closing the form happen whether or not the user agreed to overwrite
        ' the exit time.
        If PopupContainerEdit1.EditValue.ToString <> "" Then
            deleteFromDevice()
        End If

        Me.Close()

    End Sub

    Private Sub SaveOutTime()
        Dim ssql As String
        ' OleDb parameters bind by position, so OUTTIME must be added before VISIT_NO to match the
        ' placeholder order.
        ssql = "update tblVisitorTransaction set OUTTIME = @OUTTIME where VISIT_NO = @VISIT_NO"

        If servername = "Access" Then
            ' The connection is opened only if needed and closed after the update, leaving it
            ' closed for later calls.
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmd1 = New OleDbCommand(ssql, con1)
            cmd1.Parameters.AddWithValue("@OUTTIME", TextEditOutTime.Text.Trim)
            cmd1.Parameters.AddWithValue("@VISIT_NO", If(VISIT_NO, ""))
            cmd1.ExecuteNonQuery()
            If con1.State <> ConnectionState.Closed Then
                con1.Close()
            End If
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(ssql, con)
            cmd.Parameters.AddWithValue("@OUTTIME", TextEditOutTime.Text.Trim)
            cmd.Parameters.AddWithValue("@VISIT_NO", If(VISIT_NO, ""))
            cmd.ExecuteNonQuery()
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works through each selected grid row. ID_NO is the machine number, commkey is the
    ''' communication password and LOCATION is the network address.
    ''' </summary>
    Private Sub deleteFromDevice()
        Cursor = Cursors.WaitCursor

        Dim iSelectMember1() As Integer = GridView1.GetSelectedRows
        Dim value(iSelectMember1.Length - 1) As Object
        Dim tmMachineNumber As String

        For cnt As Integer = 0 To iSelectMember1.Length - 1
            Dim rowhandle As Integer = iSelectMember1(cnt)
            ' Group rows carry no device columns and are skipped.
            If Not GridView1.IsGroupRow(rowhandle) Then

                tmMachineNumber = GridView1.GetRowCellValue(rowhandle, "ID_NO").ToString.Trim
                Dim cVal As Integer
                ' The value passes through Double first, so a stored value such as "5.0" is still
                ' accepted as 5.
                cVal = CInt(Convert.ToDouble(GridView1.GetRowCellValue(rowhandle, "commkey").ToString.Trim))

                Dim isDevice As Boolean = False
                Dim com As Integer
                Dim Port As Integer
                Dim iMachineNumber As Integer

                iMachineNumber = CInt(tmMachineNumber)
                com = 1261
                Port = 4370

                Dim RET As String = GridView1.GetRowCellValue(rowhandle, "LOCATION").ToString.Trim
                Dim IPAddress As String = Trim(RET)
                IPAddress = Trim(RET)

                Dim iUserID As Integer
                Dim sPassword As String

                Dim axCZKEM1 As New zkemkeeper.CZKEM
                Dim btnConnect As Boolean
                Dim bIsConnected As Boolean

                ' The communication password must be set before Connect_Net, because the device
                ' checks it during the connection.
                axCZKEM1.SetCommPassword(cVal)

                btnConnect = axCZKEM1.Connect_Net(IPAddress, Port)
                bIsConnected = btnConnect

                If bIsConnected = True Then
                    ' The device is disabled for the duration of the delete and re-enabled
                    ' afterwards.
                    axCZKEM1.EnableDevice(iMachineNumber, False)

                    ' The visitor's FV_No value, shown in TextEditPhone, is the user identifier
                    ' removed from the device.
                    sPassword = TextEditPhone.Text
                    iUserID = 12
                    Dim bDeleteFromDev As Boolean
                    bDeleteFromDev = axCZKEM1.SSR_DeleteEnrollData(iMachineNumber, sPassword, iUserID)
                    If bDeleteFromDev = True Then
                    Else
                        XtraMessageBox.Show(ulf, "<size=10>Unable to delete the user " & sPassword & " from device " & iMachineNumber & "</size>", "<size=9>Information</size>")
                    End If
                Else
                    XtraMessageBox.Show(ulf, "<size=10>Device No: " & iMachineNumber & " Not connected..</size>", "<size=9>Information</size>")
                End If

                ' These calls run for each processed row, even when the connection failed.
                axCZKEM1.EnableDevice(iMachineNumber, True)

                axCZKEM1.Disconnect()
            End If
        Next
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the grid selection from the editor text each time the popup opens, so previously
    ''' chosen devices appear selected.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEdit1.QueryPopUp
        Dim val As Object = PopupContainerEdit1.EditValue
        If val Is Nothing Then GridView1.ClearSelection() : Return
        Dim values() As String = val.ToString().Split(New Char() {","c})
        For Each source As String In values
            Dim row As Integer
            ' IDs are right-padded to three characters before lookup: "5" becomes "5  " and "12"
            ' becomes "12 ".
            If source.Trim.Length = 1 Then
                source = source.Trim & "  "
            ElseIf source.Trim.Length = 2 Then
                source = source.Trim & " "
            Else
                source = source.Trim
            End If
            row = GridView1.LocateByValue("ID_NO", source)
            GridView1.SelectRow(row)
        Next
    End Sub

    ''' <summary>
    ''' Joins the selected rows' ID_NO values with ", ", for example "3, 12". QueryPopUp splits this
    ''' text on commas and trims the pieces, so the list round-trips.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryResultValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEdit1.QueryResultValue
        Dim rows() As Integer = GridView1.GetSelectedRows()
        Dim result As New System.Text.StringBuilder()
        For i As Integer = 0 To rows.Length - 1
            Dim row As System.Data.DataRowView = CType(GridView1.GetRow(rows(i)), System.Data.DataRowView)
            If result.ToString.Length > 0 Then result.Append(", ")
            result.Append(row("ID_NO"))
        Next
        e.Value = result.ToString()
    End Sub

    Private Sub setDeviceGrid()

        Dim strsql As String
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim cnt As Integer
        Dim tblMachine As DataTable

        ' Only these two DeviceType values are listed, so only those devices can be selected for
        ' deletion.
        strsql = "select * from tblMachine where DeviceType = 'ZK(TFT)' or  DeviceType = 'Bio-1Pro/ATF305Pro/ATF686Pro' "

        If servername = "Access" Then
            da1 = New OleDbDataAdapter(strsql, con1)
            tblMachine = New DataTable("tblMachine")
            cnt = da1.Fill(tblMachine)
        Else
            da = New SqlDataAdapter(strsql, con)
            tblMachine = New DataTable("tblMachine")
            cnt = da.Fill(tblMachine)
        End If
        GridControl1.DataSource = tblMachine
    End Sub

End Class
