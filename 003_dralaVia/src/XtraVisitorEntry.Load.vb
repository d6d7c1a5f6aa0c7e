' Runs a visitor entry screen. It loads company, department, employee and device lists from either
' an OleDb (Access) source or SQL Server, choosing by whether servername is "Access". It resets
' the visitor fields and shows devices of three types in a grid. Leaving the phone box looks up an
' earlier visitor transaction to prefill details and photo, and leaving the employee box fills in
' the department. A popup editor keeps a comma-separated list of device IDs in step with the
' grid's selected rows, while the many fields keep fingerprint template buffers, device handles
' and card records.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Camera
Imports DevExpress.Utils
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.Collections.Generic
Imports System.Text
Imports System.Windows.Forms
Imports System
Imports AxFP_CLOCKLib
Imports System.Threading.Thread
Imports System.IO.Ports
Imports System.IO
Imports dralaVia.AscDemo.CHCNetSDK
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Imports System.Text.Encoding
Imports System.Data.DataTable
Imports dralaVia.AscDemo

Partial Public Class XtraVisitorEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim IsRegister As Boolean = False
    Dim RegisterCount As Integer = 0
    Dim cbRegTmp As Integer = 0
    Dim mDBHandle As IntPtr = IntPtr.Zero
    Dim mDevHandle As IntPtr = IntPtr.Zero
    Dim FormHandle As IntPtr = IntPtr.Zero
    Dim iFid As Integer = 1
    ''' <summary>
    ''' Three template buffers, indexes 0 to 2, matching REGISTER_FINGER_COUNT.
    ''' This is a jagged array that stays Nothing until each row is allocated. Indexing it before
    ''' then throws.
    ''' </summary>
    Dim RegTmps(2)() As Byte
    Dim mfpWidth As Integer = 0
    Dim mfpHeight As Integer = 0
    Dim bIsTimeToDie As Boolean = False
    ''' <summary>
    ''' cbCapTmp starts at 2048, the length of CapTmp and RegTmp, which run from index 0 to 2047.
    ''' </summary>
    Dim cbCapTmp As Integer = 2048
    Dim CapTmp(2047) As Byte
    Dim RegTmp(2047) As Byte
    Dim REGISTER_FINGER_COUNT As Integer = 3
    Dim bIdentify As Boolean = True
    Dim MESSAGE_CAPTURED_OK As Integer = &H406
    Dim serialNo As String = ""
    Dim lUserID As Integer = -1
    Dim m_lGetCardCfgHandle As Integer = -1
    Dim m_lGetFingerPrintCfgHandle As Integer = -1
    Dim iMaxCardNum As Integer = 1000
    Dim m_struFingerPrintOne As NET_DVR_FINGER_PRINT_CFG_V50 = New NET_DVR_FINGER_PRINT_CFG_V50
    Dim m_struDelFingerPrint As NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50 = New NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50
    ''' <summary>
    ''' VB runs field initializers in declaration order, so iMaxCardNum is already 1000 here and
    ''' each array gets 1000 elements, indexes 0 to 999; changing iMaxCardNum later does not resize
    ''' them.
    ''' </summary>
    Dim m_struRecordCardCfg(iMaxCardNum - 1) As NET_DVR_FINGER_PRINT_CFG_V50
    Dim m_struCardInfo(iMaxCardNum - 1) As NET_DVR_CARD_CFG_V50
    Dim m_lUserID As Integer = -1
    Dim m_lSetCardCfgHandle As Integer = -1
    Dim m_bSendOne As Boolean = False
    Dim m_BSendSel As Boolean = False
    Dim m_dwCardNum As UInt32 = 0
    Dim m_dwSendIndex As UInt32 = 0
    Dim m_lSetFingerPrintCfgHandle As Integer = -1
    Dim m_iSendIndex As Integer = -1
    Dim Downloading As Boolean = False
    Dim DC As New DateConverter()

    ''' <summary>
    ''' The array is FACE_DATA_SIZE bytes long, since the VB bound FACE_DATA_SIZE - 1 is the last
    ''' index.
    ''' </summary>
    Private mbytEnrollData(FACE_DATA_SIZE - 1) As Byte
    ''' <summary>
    ''' The bound 602399 gives a fixed buffer of 602400 bytes.
    ''' </summary>
    Private mbytCurEnrollData(602399) As Byte

    Private m_lSetFaceCfgHandle As Integer = -1
    Private m_lSetUserCfgHandle As Integer = -1

    ''' <summary>
    ''' In the Access branch the adapters keep their designer connection, while the SQL branch sets
    ''' ConnectionString before each Fill. The employee and machine adapters get the connection
    ''' string but are not filled here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If servername = "Access" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)
            Me.TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)
        Else
            Me.TblCompanyTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblCompanyTableAdapter.Fill(Me.CYNOTRADataSet.tblCompany)
            Me.TblEmployeeTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)
            Me.TblMachineTableAdapter.Connection.ConnectionString = ConnectionString
        End If
    End Sub

    ''' <summary>
    ''' Load fills and binds the company and department lookups a second time, now also setting them
    ''' as LookUpEdit data sources, and then resets the form.
    ''' </summary>
    Private Sub XtraVisitorEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Width = NavWidth
        Me.Height = NavHeight
        SplitContainerControl1.Width = SplitContainerControl1.Parent.Width
        ' The splitter goes to 85% of the parent width, so a parent 1000 pixels wide puts it at
        ' 850.
        SplitContainerControl1.SplitterPosition = SplitContainerControl1.Parent.Width * 85 / 100
        splitforMasterMenuWidth = SplitContainerControl1.Width
        SplitterPosition = SplitContainerControl1.SplitterPosition
        ' ulf is passed as the owner look-and-feel to XtraMessageBox.Show in LookUpEditEmp_Leave.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' HTML text must be allowed so that the <size=..> tags in the message box strings are
        ' drawn as formatting rather than shown as literal text.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

        If servername = "Access" Then
            Me.TblCompany1TableAdapter1.Fill(Me.CYNOTRADataSet.tblCompany1)
            Me.LookUpEditComp.Properties.DataSource = Me.CYNOTRADataSet.tblCompany1
            Me.TblDepartment1TableAdapter1.Fill(Me.CYNOTRADataSet.tblDepartment1)
            Me.LookUpEditDept.Properties.DataSource = Me.CYNOTRADataSet.tblDepartment1
        Else
            Me.TblCompanyTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblCompanyTableAdapter.Fill(Me.CYNOTRADataSet.tblCompany)
            Me.LookUpEditComp.Properties.DataSource = Me.CYNOTRADataSet.tblCompany

            Me.TblDepartmentTableAdapter.Connection.ConnectionString = ConnectionString
            Me.TblDepartmentTableAdapter.Fill(Me.CYNOTRADataSet.tblDepartment)
            Me.LookUpEditDept.Properties.DataSource = Me.CYNOTRADataSet.tblDepartment
        End If
        LookUpEditEmp.Properties.DataSource = EmpNonAdmin

        ' This binding is short-lived because setDeviceGrid, called below, replaces the grid's
        ' DataSource with its filtered table.
        GridControl1.DataSource = MachineNonAdmin
        ' The control's window handle is read here, once it exists, and kept in FormHandle.
        FormHandle = MyBase.Handle
        setDefault()
        setDeviceGrid()
    End Sub

    ''' <summary>
    ''' Puts every entry field back to its starting value: text boxes empty, picture and fingerprint
    ''' image cleared, Official checked, and the Stop button disabled.
    ''' </summary>
    Private Sub setDefault()
        Me.LookUpEditComp.ItemIndex = 0
        TextEditPhone.Text = ""
        TextEditName.Text = ""
        TextEditVComp.Text = ""
        MemoEditAddress.Text = ""
        TextEditConNo.Text = ""
        TextEditVehiNo.Text = ""
        ' The serial number is the current time as a 14-digit yyyyMMddHHmmss string, so two
        ' entries made within the same second get the same value.
        TextEditSlNo.Text = Now.ToString("yyyyMMddHHmmss")
        TextEditCoVisi1.Text = ""
        TextEditCoVisi2.Text = ""
        Me.LookUpEditEmp.EditValue = ""
        Me.LookUpEditDept.EditValue = ""
        TextEditInTime.Text = Now.ToString("HH:mm")
        TextEditIssuedBy.Text = USER_R
        MemoEditTools.Text = ""
        VisitorPictureEdit.Image = Nothing
        Me.CheckEditOfficial.Checked = True

        SimpleButtonStop.Enabled = False

        ' An empty EditValue makes QueryPopUp split it into one empty ID, so no earlier device
        ' list carries over.
        PopupContainerEdit1.EditValue = ""
        VisitorPictureEdit.Image = Nothing
        picFPImg.Image = Nothing

        DateEditStart.EditValue = Now
        ' The visit period runs from now until exactly one day later.
        DateEditEnd.EditValue = Now.AddDays(1)
        TextEditCard.Text = ""

    End Sub
    ''' <summary>
    ''' Loads only machines whose DeviceType is HKSeries, TF-01 or TrueFace into a new table, using
    ''' con1 for Access and con otherwise, and binds the grid to it.
    ''' </summary>
    Private Sub setDeviceGrid()
        Dim sql As String = "select * from tblMachine where DeviceType in ( 'HKSeries','TF-01','TrueFace') "
        Dim DT As DataTable
        If servername = "Access" Then
            Dim SDA As New OleDbDataAdapter(sql, con1)
            DT = New DataTable("tblMachine")
            SDA.Fill(DT)
        Else
            Dim SDA As New SqlDataAdapter(sql, con)
            DT = New DataTable("tblMachine")
            SDA.Fill(DT)
        End If
        GridControl1.DataSource = DT
    End Sub
    ''' <summary>
    ''' On OK the captured image is re-encoded as JPEG bytes and stored as the picture's EditValue;
    ''' on cancel the current picture stays.
    ''' </summary>
    Sub InvokeDefaultCameraDialog()
        Dim dialog As New TakePictureDialog()
        If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim imgTaken As Image = dialog.Image
            Using mstream As New MemoryStream
                imgTaken.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
                VisitorPictureEdit.EditValue = mstream.ToArray()
            End Using
        End If
    End Sub

    Private Sub PictureEdit1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisitorPictureEdit.DoubleClick
        InvokeDefaultCameraDialog()
    End Sub
    ''' <summary>
    ''' Uses the trimmed phone text as FV_No and prefills visitor details from the first matching
    ''' transaction row. With no match the text fields are cleared, but the picture is left as it
    ''' was.
    ''' </summary>
    Private Sub TextEditPhone_Leave(sender As Object, e As EventArgs) Handles TextEditPhone.Leave

        Dim SDA As SqlDataAdapter
        Dim SDA1 As OleDbDataAdapter
        Dim ds As New DataSet
        Dim sql As String
        sql = "SELECT * from tblVisitorTransaction where FV_No = @FV_No"
        If servername = "Access" Then
            SDA1 = New OleDbDataAdapter(sql, con1)
            ' OleDb binds parameters by position, so this single value fills the query's one
            ' placeholder whatever its name.
            SDA1.SelectCommand.Parameters.AddWithValue("@FV_No", Me.TextEditPhone.Text.Trim)
            SDA1.Fill(ds)
        Else
            SDA = New SqlDataAdapter(sql, con)
            SDA.SelectCommand.Parameters.AddWithValue("@FV_No", Me.TextEditPhone.Text.Trim)
            SDA.Fill(ds)
        End If
        If ds.Tables(0).Rows.Count > 0 Then
            TextEditName.Text = ds.Tables(0).Rows(0).Item("Visitor_Name").ToString.Trim
            TextEditVComp.Text = ds.Tables(0).Rows(0).Item("VCompanyName").ToString.Trim
            MemoEditAddress.Text = ds.Tables(0).Rows(0).Item("VCompanyaDDRESS").ToString.Trim
            TextEditConNo.Text = ds.Tables(0).Rows(0).Item("ContactNO").ToString.Trim
            TextEditVehiNo.Text = ds.Tables(0).Rows(0).Item("VEHICLENO").ToString.Trim

            ' A DBNull or unreadable image column throws inside this block and is swallowed, which
            ' leaves the previous picture in place.
            Try
                Dim arr As Byte()
                arr = CType(ds.Tables(0).Rows(0).Item("visitor_image"), Byte())

                Dim img As Image
                Using ms As New MemoryStream(arr)
                    ' Image.FromStream is used only to check that the bytes decode as an image;
                    ' ms.ToArray then returns the same bytes that were read from the row.
                    img = Image.FromStream(ms)
                    VisitorPictureEdit.EditValue = ms.ToArray()
                End Using
            Catch ex As Exception
            End Try

        Else
            TextEditName.Text = ""
            TextEditVComp.Text = ""
            MemoEditAddress.Text = ""
            TextEditConNo.Text = ""
            TextEditVehiNo.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' When the popup opens, each comma-separated ID in the edit value selects the grid row whose
    ''' ID_NO matches it.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PopupContainerEdit1.QueryPopUp
        Dim val As Object = PopupContainerEdit1.EditValue
        If val Is Nothing Then
            GridView1.ClearSelection()
            Return
        End If
        Dim values() As String = val.ToString().Split(","c)
        For Each str As String In values
            ' IDs shorter than three characters are padded with trailing spaces to three, so "7"
            ' becomes "7  " and "12" becomes "12 ". Longer IDs only lose their leading spaces,
            ' such as the one left after ", ".
            If str.Trim.Length = 1 Then
                str = str.Trim() & " " & " "
            ElseIf str.Trim.Length = 2 Then
                str = str.Trim() & " "
            Else
                str = str.TrimStart()
            End If
            Dim rHandle As Integer = GridView1.LocateByValue("ID_NO", str)
            GridView1.SelectRow(rHandle)
        Next
    End Sub
    ''' <summary>
    ''' When the popup closes, the ID_NO of each selected row is joined with ", ", so selecting IDs
    ''' A and B gives "A, B". QueryPopUp later splits this string back apart.
    ''' </summary>
    Private Sub PopupContainerEdit1_QueryResultValue(sender As Object, e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles PopupContainerEdit1.QueryResultValue
        Dim rows() As Integer = GridView1.GetSelectedRows()
        Dim sb As New System.Text.StringBuilder()
        For Each rHandle As Integer In rows
            Dim row As DataRowView = CType(GridView1.GetRow(rHandle), DataRowView)
            If sb.ToString().Length > 0 Then
                sb.Append(", ")
            End If
            sb.Append(row("ID_NO"))
        Next rHandle
        e.Value = sb.ToString()
    End Sub

    ''' <summary>
    ''' Makes sure an employee is chosen and then sets the department from that employee's
    ''' DEPARTMENTCODE.
    ''' </summary>
    Private Sub LookUpEditEmp_Leave(sender As Object, e As EventArgs) Handles LookUpEditEmp.Leave
        Dim SDA As SqlDataAdapter
        Dim SDA1 As OleDbDataAdapter
        Dim ds As New DataSet
        Dim sql As String
        Try
            ' A Nothing EditValue throws on ToString, and the Catch returns focus without a
            ' message, while an empty value shows the error box first.
            If LookUpEditEmp.EditValue.ToString.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
                LookUpEditEmp.Select()
                Exit Sub
            End If
        Catch ex As Exception
            LookUpEditEmp.Select()
            Exit Sub
        End Try

        sql = "SELECT * from tblEmployee where PAYCODE = @PAYCODE"
        If servername = "Access" Then
            SDA1 = New OleDbDataAdapter(sql, con1)
            SDA1.SelectCommand.Parameters.AddWithValue("@PAYCODE", Me.LookUpEditEmp.EditValue.ToString.Trim)
            SDA1.Fill(ds)
        Else
            SDA = New SqlDataAdapter(sql, con)
            SDA.SelectCommand.Parameters.AddWithValue("@PAYCODE", Me.LookUpEditEmp.EditValue.ToString.Trim)
            SDA.Fill(ds)
        End If
        ' If no employee row matches the PAYCODE, the department is left unchanged.
        If ds.Tables(0).Rows.Count > 0 Then
            Me.LookUpEditDept.EditValue = ds.Tables(0).Rows(0).Item("DEPARTMENTCODE").ToString.Trim
        End If
    End Sub

End Class
