' Declares the designer-built fields of a DevExpress face and fingerprint data form, along with
' fields, constants and native-method declarations grouped by device family. A typed data set is
' filled through table adapters, and binding sources connect it to two grids: one for machine rows
' and one for fingerprint or face rows. Buttons, toggles, check boxes and text edits sit beside
' the grids. The only method here, Dispose, releases the designer component container before the
' base form disposes itself.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports dralaVia.AscDemo
Imports System.Runtime.InteropServices
Imports NetSDKCS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is created only when the designer adds components that need it, so it can
        ' be Nothing. The disposing flag limits this cleanup to explicit disposal and skips the
        ' finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents CYNOTRADataSet As dralaVia.CYNOTRADataSet
    ''' <summary>
    ''' This binding source sits between the typed data set and the first grid, so filling the
    ''' adapter's table refreshes the grid without touching the grid directly.
    ''' </summary>
    Friend WithEvents TblMachineBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblMachineTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblMachineTableAdapter
    Friend WithEvents TblMachine1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblMachine1TableAdapter
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLOCATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colbranch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDeviceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This is the counterpart binding source for the second grid, fed by the fptable adapters
    ''' declared next.
    ''' </summary>
    Friend WithEvents FptableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FptableTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.fptableTableAdapter
    Friend WithEvents Fptable1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.fptable1TableAdapter
    Friend WithEvents colEMachineNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnrollNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFingerNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrivilege As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPassword As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCardnumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTemplate_Face As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDownloadFinger As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToggleDownloadAll As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextSelectUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnUploadFinger As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteFrmDB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleMakeAdmin As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents btnDeleteFrmDevice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearAdmin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colA_R As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcommkey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleCreateEmp As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents btnClearDeviceData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnLockOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnLockClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckFP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckFace As DevExpress.XtraEditors.CheckEdit


#Region " HIKVISION "
    '-----Finger print Controls----
    ''' <summary>
    ''' The SDK callback delegates are kept in form fields so they stay reachable for the form's
    ''' lifetime. A delegate handed to native code and referenced only locally can be
    ''' garbage-collected while the SDK still calls it.
    ''' </summary>
    Dim g_fUserInfoSearchCallback As CHCNetSDK.RemoteConfigCallback
    ''' <summary>
    ''' Each callback field below holds its delegate for as long as the form lives, for the reason
    ''' given in the summary above. A field left Nothing while its delegate is still registered with
    ''' native code would let that delegate be collected.
    ''' </summary>
    Dim m_JsonUserInfoSearch As CUserInfoSearch
    ''' <summary>
    ''' Because this is declared As Object, member access and indexing on it are late-bound and
    ''' checked only at run time.
    ''' </summary>
    Dim paycodeArray As Object
    Dim g_fGetGatewayCardCallback As CHCNetSDK.RemoteConfigCallback
    ''' <summary>
    ''' This list stays Nothing until it is assigned, so code that reads it must create it first.
    ''' </summary>
    Private HCardNos As List(Of String)
    Dim g_fSetFingerPrintCallback As CHCNetSDK.RemoteConfigCallback
    Dim g_fGetFingerPrintCallback As CHCNetSDK.RemoteConfigCallback
    Dim g_fDelFingerPrintCallback As CHCNetSDK.RemoteConfigCallback
    Dim g_fSetGatewayCardCallback As CHCNetSDK.RemoteConfigCallback
    Private m_struSelSendCardCfg As CHCNetSDK.NET_DVR_CARD_CFG_V50
    Private m_struNowSendCard As CHCNetSDK.NET_DVR_CARD_CFG_V50
    '---- UPLOADING DATA LOGIC IS DIFFERENT BETWEEN FINGEPRINT AND FACE AS FINGERPRINTS DATA STORED PAYCODEWISE WHERE SAME PAYCODE CAN HAVE UPTO 10 FINGERS MAPPED
    'SO WE USED UNIQUE PAYCODE FROM EMPLOYEE TABLE TO UPLOAD/DOWNLOAD FINGER DATA AND GET NUMBER OF FINGERS ALLOWED TO UPLOAD IN iterative loop
    'BUT IN CASE OF FACE ONLY ONE PHOTO IS UPLOADED PER PAYCODE SO WE LOOP THROUGH UNIQUE Paycode LIST AND UPLOAD DATA
    Dim ulf As UserLookAndFeel
#End Region

#Region " Secugen_lib "
    Const FP_DATA_SIZE As Integer = 1680
    Const FACE_DATA_SIZE As Integer = 20080
    Const VEIN_DATA_SIZE As Integer = 3080

    ''' <summary>
    ''' This array is Nothing until something assigns it; reading its length before then throws.
    ''' </summary>
    Private mbytPhotoImage() As Byte
    Private mnCommHandleIndex As Long
    Private mbGetState As Boolean
    Private mlngPasswordData As Long
    'For Net
    Private vpszIPAddress As String
    Private vpszNetPort As Long
    Private vpszNetPassword As Long
    Private vnTimeOut As Long
    Private vnProtocolType As Long
    Private strDateTime As String
    Private vnResult As Long
    Private vnLicense As Long

    ''' <summary>
    ''' RtlMoveMemory copies Length bytes between two raw addresses passed as numbers. Overlapping
    ''' ranges are allowed, but neither range is checked against the memory the caller owns.
    ''' </summary>
    Public Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal Destination As Long, ByVal Source As Long, ByVal Length As Long)
    ''' <summary>
    ''' Because Destination is ByRef As Byte, passing the first element of a byte array passes that
    ''' array's address. Length must not exceed the bytes remaining from that element.
    ''' </summary>
    Public Declare Sub ZeroMemory Lib "kernel32" Alias "RtlZeroMemory" (ByRef Destination As Byte, ByVal Length As Long)
    ''' <summary>
    ''' The calling thread blocks for the given milliseconds; called on the UI thread, the form
    ''' stops repainting until it returns.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)
    ''' <summary>
    ''' The string is marshalled as ANSI, and the function counts the bytes before its terminating
    ''' null.
    ''' </summary>
    Private Declare Function lstrlen Lib "kernel32.dll" Alias "lstrlenA" (ByVal lpString As String) As Long
    ''' <summary>
    ''' This allocates a string of Length bytes and copies them from the address in Ptr.
    ''' </summary>
    Private Declare Function SysAllocStringByteLen Lib "oleaut32" (ByVal Ptr As Long, ByVal Length As Long) As String

#End Region

#Region " Citrix "
    ''' <summary>
    ''' Public constants are readable from other code as XtraFaceDataMgmt.BACKUP_CARD and similar,
    ''' without a form instance.
    ''' </summary>
    Public Const BACKUP_CARD As Integer = 11
    Public Const BACKUP_FACE As Integer = 12
    Public Const BACKUP_VEIN_0 As Integer = 20

#End Region
#Region "when you use Real-Sense 3d bestFace compute on Bio400oid model. Only when Bio400oid version is more than 1.28 that function works."

    ''' <summary>
    ''' Shared fields belong to the class, not to any one form, so every open instance sees the same
    ''' listening flag and callbacks. The delegates stay alive after a form closes.
    ''' </summary>
    Public Shared m_IsListen As Boolean = False
    Private Shared m_DisConnectCallBack As fDisConnectCallBack
    Private Shared m_ReConnectCallBack As fHaveReConnectCallBack
    Public Shared m_AlarmCallBack As fMessCallBackEx
    Private Const ALARM_START As Integer = 0 '开始布防
    Private Const ALARM_STOP As Integer = 1 '撤销布防
    ''' <summary>
    ''' This counter is shared, starting at 1, so all instances of the form advance the same value.
    ''' </summary>
    Private Shared Alarm_Index As Integer = 1
    Private Const m_WaitTime As Integer = 5000
    ''' <summary>
    ''' This byte buffer stays Nothing until assigned.
    ''' </summary>
    Private data() As Byte
#End Region


#Region "Anviz"

    ''' <summary>
    ''' This image buffer is also Nothing until assigned.
    ''' </summary>
    Private m_ImageData() As Byte

    Private Const ListViewCount As Integer = 100

#End Region

#Region "InSpac"
    ''' <summary>
    ''' Text that reads this constant shows the same wording everywhere, and changing it changes
    ''' every place that reads it.
    ''' </summary>
    Public Const gstrNoDevice As String = "No Device"
#End Region


End Class
