' Declares the fields, constants and native entry points of a DevExpress form whose
' designer-generated partial class holds references to its grid, popup, toggle, button and text
' controls. Alongside the controls it keeps buffer-size constants, backup-type codes and
' remote-enrollment status and error codes as named integers, plus fields named for an IP address,
' port, password and timeout. Callback delegates for disconnect, reconnect, alarm messages and
' remote-configuration replies are stored in fields, so each stays referenced for as long as its
' field holds it. Three kernel32 routines are declared at the end, for copying memory, zeroing
' memory and sleeping.
Imports System.Data.SqlClient
Imports System.Text
Imports DevExpress.XtraEditors.Controls
Imports dralaVia.DeviceConnector

Imports System.Runtime.InteropServices
Imports System.Text.Encoding
Imports System.Threading.Thread
Imports System.Timers
Imports dralaVia.AscDemo
Imports dralaVia.AscDemo.FaceRecord
Imports dralaVia.AscDemo.CHCNetSDK
Imports dralaVia.AscDemo.CHCSDKModel
Imports dralaVia.AscDemo.PlayCtrl
Imports dralaVia.AscDemo.VideoPlayWnd
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Color
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.LookAndFeel
Imports dralaVia.NetSDKCS
Imports dralaVia.NetSDKCS.NetSDKCS
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these with WithEvents lets methods attach to their events through Handles clauses,
    ''' and assigning a new control to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcommkey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleCreateEmp As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents btnClearDeviceData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnLockOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDisable As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnEnable As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonRestart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PopupContainerControlDept As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlDept As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDept As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDEPARTMENTCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPARTMENTNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    ''' <summary>
    ''' The table adapters and the binding source are kept as fields so department rows can be
    ''' filled into the dataset and bound to controls through one shared source.
    ''' </summary>
    Friend WithEvents TblDepartment1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblDepartment1TableAdapter
    Friend WithEvents TblDepartmentTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblDepartmentTableAdapter
    Friend WithEvents TblDepartmentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PopupContainerEditLocation As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents PopupContainerEditDept As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The Ax prefix marks an ActiveX control wrapped for Windows Forms, so it is hosted on the
    ''' form like any other control.
    ''' </summary>
    Friend WithEvents AxFP_CLOCK1 As AxFP_CLOCKLib.AxFP_CLOCK
    Friend WithEvents colUltra800FId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAC_ADDRESS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckFP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckFace As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemTimeEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colBRANCHCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBRANCHNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PopupContainerControlBranch As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlBranch As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBranch As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents PopupContainerControlShift As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlShift As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewShift As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSHIFT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTARTTIME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colENDTIME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditTZ As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Dim at class level makes these Private fields, and both remain Nothing until something
    ''' assigns them.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    Dim ascii As System.Text.ASCIIEncoding

#Region "Zkfinger Declaration"

    Private Const PWD_DATA_SIZE As Integer = 40
    Private Const FP_DATA_SIZE As Integer = 1680
    ''' <summary>
    ''' FACE_DATA_SIZE and PALMVEIN_DATA_SIZE both equal 20080, so changing one does not change the
    ''' other.
    ''' </summary>
    Private Const FACE_DATA_SIZE As Integer = 20080
    Private Const VEIN_DATA_SIZE As Integer = 3080
    Private mbytPhotoImage As Byte()
    Private Const PALMVEIN_DATA_SIZE As Integer = 20080
    Private mbGetState As Boolean
    ''' <summary>
    ''' In VB.NET Long is a 64-bit integer, so these fields hold full 64-bit values even where the
    ''' names suggest a port or a password.
    ''' </summary>
    Private mlngPasswordData As Long
    Private vpszIPAddress As String
    Private vpszNetPort As Long
    Private vpszNetPassword As Long
    Private vnTimeOut As Long
    Private vnProtocolType As Long
    Private strDateTime As String
    Private vnResult As Long
    Private vnLicense As Long

    ''' <summary>
    ''' These codes are public constants, so other classes can use them without an instance of the
    ''' form.
    ''' </summary>
    Public Const BACKUP_CARD As Integer = 11
    Public Const BACKUP_FACE As Integer = 12
    Public Const BACKUP_VEIN_0 As Integer = 20
    ''' <summary>
    ''' The four palm-vein codes are consecutive, so BACKUP_PALMVEIN_0 + n gives the code for index
    ''' n when n runs from 0 to 3; for example 13 + 2 = 15 = BACKUP_PALMVEIN_2.
    ''' </summary>
    Public Const BACKUP_PALMVEIN_0 As Integer = 13
    Public Const BACKUP_PALMVEIN_1 As Integer = 14
    Public Const BACKUP_PALMVEIN_2 As Integer = 15
    Public Const BACKUP_PALMVEIN_3 As Integer = 16

    ''' <summary>
    ''' These sizes are typed Short, so any arithmetic on them that goes past 32767 has to be
    ''' widened first.
    ''' </summary>
    Private Const DATASIZE As Short = 354
    Private Const DATASIZE_FACE As Short = 6917
    Private Const NAMESIZE As Short = 54

    ''' <summary>
    ''' gGetState is Public and mbGetState is Private, so the two flags are separate and setting one
    ''' leaves the other unchanged.
    ''' </summary>
    Public gGetState As Boolean
    Private glngEnrollPData As Integer
    Private mMachineNumber As Integer
    Private mDeviceKind As Integer
    Private mDeviceVer As Integer
    Private mConvKind As Integer
    ''' <summary>
    ''' dsEnrolls is Nothing until a DataSet is assigned, so any read of its tables needs that
    ''' assignment first.
    ''' </summary>
    Private dsEnrolls As DataSet

    'RemoteEnroll status
    Private Const RemoteEnrollStatusNone As Integer = 0
    ''' <summary>
    ''' The four status codes 0 to 3 are distinct, so a status can be tested with a single equality
    ''' comparison.
    ''' </summary>
    Private Const RemoteEnrollStatusSuccess As Integer = 1
    Private Const RemoteEnrollStatusFailed As Integer = 2
    Private Const RemoteEnrollStatusProgress As Integer = 3

    'RemoteEnroll Error
    Private Const RemoteEnrollErrorOk As Integer = 0
    ''' <summary>
    ''' The error codes run from 0 to 6 with 0 meaning no error, so any nonzero value is a failure
    ''' reason.
    ''' </summary>
    Private Const RemoteEnrollErrorDuplicated As Integer = 1
    Private Const RemoteEnrollErrorCaptureFailed As Integer = 2
    Private Const RemoteEnrollErrorExtractFailed As Integer = 3
    Private Const RemoteEnrollErrorMergeFailed As Integer = 4
    Private Const RemoteEnrollErrorSaveFailed As Integer = 5
    Private Const RemoteEnrollErrorCancelled As Integer = 6

#End Region


#Region "Supervisor Declaration"

    Private Const CFG_CMD_ACCESS_EVENT As String = "AccessControl"
    Private Const ALARM_START As Integer = 0 ' 开始报警
    Private Const ALARM_STOP As Integer = 1 ' 停止报警

    ''' <summary>
    ''' As a constant, this wait value is fixed at compile time and cannot be changed while the form
    ''' runs.
    ''' </summary>
    Private Const m_WaitTime As Integer = 5000

    'This is for Fingerprint
    Private data1 As Byte()
    Private m_ImageData As Byte()
    Private Const ListViewCount As Integer = 100
#End Region

#Region "Callback declaration"
    ' -----------------------设备断开回调-------------------------
    Private Shared m_DisConnectCallBack As fDisConnectCallBack ' 设备断线回调

    ' -----------------------设备重连回调-------------------------
    Private Shared m_ReConnectCallBack As fHaveReConnectCallBack ' 设备重连回调

    ' 报警回调函数
    Public Shared m_AlarmCallBack As fMessCallBackEx
#End Region

#Region "For Face    "
    Private m_FingerprintNum As Integer
    ''' <summary>
    ''' A Shared field keeps the delegate reachable for the life of the type rather than of one form
    ''' instance; this matters if the delegate is passed to native code as a function pointer,
    ''' because the garbage collector could otherwise reclaim it.
    ''' </summary>
    Private Shared m_MessCallBack As fMessCallBackEx    ' 报警回调函数
    Private m_PacketLen As Integer
    Private FingerPrintInfo As Byte()
    Private m_FingerprintNumUpload As Integer
    ''' <summary>
    ''' Dim at class level makes this Private; the delegate stays referenced only while the form
    ''' instance exists.
    ''' </summary>
    Dim g_fUserInfoSearchCallback As RemoteConfigCallback 'Query Cardnumber Back Function
    Dim m_JsonUserInfoSearch As CUserInfoSearch

    'paycode list
    Dim paycodeArray As Object

    Private g_fGetGatewayCardCallback As RemoteConfigCallback
    ''' <summary>
    ''' HCardNos is Nothing until a list is assigned, so adding card numbers before that would
    ''' throw.
    ''' </summary>
    Private HCardNos As List(Of String)
    ''' <summary>
    ''' The set, get and delete fingerprint callbacks are separate fields, so registering one leaves
    ''' the other two unchanged.
    ''' </summary>
    Private g_fSetFingerPrintCallback As RemoteConfigCallback    'SetFingerprint
    Private g_fGetFingerPrintCallback As RemoteConfigCallback    'GetFingerprint
    Private g_fDelFingerPrintCallback As RemoteConfigCallback    'DeleteFingerprint

    Private g_fSetGatewayCardCallback As RemoteConfigCallback
    Private m_struSelSendCardCfg As NET_DVR_CARD_CFG_V50 ''for remote configuration

    Private m_struNowSendCard As NET_DVR_CARD_CFG_V50 ''for remote configuration

    Private m_DeviceInfo As NET_DEVICEINFO_Ex    ' 设备信息

    ''' <summary>
    ''' A Public constant lets other code compare a device label against this exact text.
    ''' </summary>
    Public Const gstrNoDevice As String = "No Device"

#End Region

#Region "Variable declaration"
#End Region

    ''' <summary>
    ''' RtlMoveMemory copies Length bytes from the Source address to the Destination address and
    ''' handles overlapping ranges; both addresses are passed here by value as 64-bit Long integers.
    ''' </summary>
    Public Declare Ansi Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal Destination As Long, ByVal Source As Long, ByVal Length As Long)
    ''' <summary>
    ''' Passing the first element of a byte array ByRef hands over its address, so Length bytes from
    ''' that element onward are zeroed; Length must not exceed the bytes left in the array.
    ''' </summary>
    Public Declare Ansi Sub ZeroMemory Lib "kernel32" Alias "RtlZeroMemory" (ByRef Destination As Byte, ByVal Length As Long)
    ''' <summary>
    ''' Inside this class an unqualified Sleep call resolves to this kernel32 declaration rather
    ''' than the imported Thread.Sleep, and calling it on the UI thread blocks the form for the
    ''' given milliseconds.
    ''' </summary>
    Public Declare Ansi Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)
End Class
