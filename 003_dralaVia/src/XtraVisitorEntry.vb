' Declares the designer-managed half of a DevExpress user control for entering visitor details. It
' holds grid columns, date editors, labels, buttons, a text editor, a popup container, a group
' box, two dataset table adapters and an ActiveX clock control as Friend WithEvents fields. Public
' Shared fields hold one visitor's details, and private per-instance state and constants are
' grouped by device region. The Shared fields exist once for the whole class, so a write from any
' instance or other class changes what every reader sees.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraVisitorEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses, and assigning a new object to any of
    ''' these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TblMachineTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblMachineTableAdapter
    Friend WithEvents TblMachine1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblMachine1TableAdapter
    Friend WithEvents PopupContainerEdit1 As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButtonFPCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditEnd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colcommkey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AxFP_CLOCK11 As AxFP_CLOCKLib.AxFP_CLOCK

    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Stays Nothing until an array is assigned, so any read has to allow for that.
    ''' </summary>
    Private FPBuffer() As Byte

    Private strBase64 As String
#Region "     FOR SAGEM DEVICE        "

#End Region

    Public Shared Vimage As Image
    Public Shared VName As String
    Public Shared VCom As String
    Public Shared VToMeet As String
    Public Shared VDept As String
    Public Shared VDate As String
    Public Shared VTime As String
    Public Shared VSrNo As String
    Public Shared VCovistor2 As String
    Public Shared VPhone As String

#Region "BIOSYS 380 FOR  FINGER PRINT"


#End Region

#Region "ES-WATCH ,ES-VF30 FOR FINGER PRINT  "

#End Region

#Region "FOR IDTECK DEVICE"

#End Region

#Region "FOR DWARKA TITAN2 DEVICE"

#End Region

#Region "FOR HIKVISION T&A"
    ''' <summary>
    ''' Holding each callback delegate in a field keeps it reachable for as long as the control
    ''' lives. This matters when a delegate is passed to native code that calls it later.
    ''' </summary>
    Dim g_fGetGatewayCardCallback As AscDemo.CHCNetSDK.RemoteConfigCallback
    Dim HCardNos As List(Of String)
    Dim g_fSetFingerPrintCallback As AscDemo.CHCNetSDK.RemoteConfigCallback
    Dim g_fGetFingerPrintCallback As AscDemo.CHCNetSDK.RemoteConfigCallback
    Dim g_fDelFingerPrintCallback As AscDemo.CHCNetSDK.RemoteConfigCallback
    Dim g_fSetGatewayCardCallback As AscDemo.CHCNetSDK.RemoteConfigCallback
    Dim m_struSelSendCardCfg As AscDemo.CHCNetSDK.NET_DVR_CARD_CFG_V50 '当前设置的一个卡参数
    Dim m_struNowSendCard As AscDemo.CHCNetSDK.NET_DVR_CARD_CFG_V50 '正在设置的一个卡参数
#End Region

#Region "IMAGE GETTING FROM DB"

#Region "FOR SOFTECH FINGERPRINT"

    Const PWD_DATA_SIZE As Integer = 40
    ''' <summary>
    ''' These sizes are multiples of the 40 used for PWD_DATA_SIZE: 40*42 = 1680, and below that
    ''' 40*502 = 20080 and 40*77 = 3080.
    ''' </summary>
    Const FP_DATA_SIZE As Integer = 40 * 42
    Const FACE_DATA_SIZE As Integer = 40 * 502
    Const VEIN_DATA_SIZE As Integer = 40 * 77
    Dim mbytPhotoImage() As Byte
    Dim mnCommHandleIndex As Long

    Dim mbGetState As Boolean
    Dim mlngPasswordData As Long

    Dim vpszIPAddress As String
    ''' <summary>
    ''' The port and password are held as Long, which in Visual Basic is a 64-bit integer.
    ''' </summary>
    Dim vpszNetPort As Long
    Dim vpszNetPassword As Long
    Dim vnTimeOut As Long
    Dim vnProtocolType As Long

    Dim strDateTime As String
    Dim vnResult As Long
    Dim vnLicense As Long
    ''' <summary>
    ''' Because these constants are Public, other code can read them as XtraVisitorEntry.BACKUP_CARD
    ''' and so on without an instance.
    ''' </summary>
    Public Const BACKUP_CARD As Integer = 11
    Public Const BACKUP_FACE As Integer = 12
    Public Const BACKUP_VEIN_0 As Integer = 20
#End Region

#End Region
End Class
