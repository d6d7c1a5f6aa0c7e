' Declares the shared state of the face-data management form: its constructor, and the fields that
' hold device session handles, SDK structures, lists and database commands used by the form's
' other parts. Handles from one device SDK are integers that start at -1, and those from the other
' are IntPtr values that start at IntPtr.Zero. A handle still at its start value marks a session
' that has not been opened. Fingerprint and card buffers are fixed arrays, sized from iMaxCardNum
' when the form is built.
Imports System.Data.SqlClient


Imports DevExpress.XtraBars
Imports dralaVia.QueryStringEncryption
Imports dralaVia.AscDemo
Imports DevExpress.XtraEditors

Imports EncryptionCryptionAndDecryptionTripleDES
Imports AxFP_CLOCKLib
Imports dralaVia.CYNOTRADataSetTableAdapters
Imports System.Net.Mail


Imports DevExpress.XtraSplashScreen


Imports System.Data.OleDb


Imports dralaVia.AscDemo.CHCNetSDK

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the form's controls, sets both grids to 10-point Tahoma, and prepares the fingerprint
    ''' structures before any device call uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must come after InitializeComponent, because GridView1 and GridView2 are created
        ' there.
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))  'Call Function for Change Font Size Software Wise Change
        Common.SetGridFont(GridView2, New Font("Tahoma", 10))  'Call Function for Change Font Size Software Wise Change

        m_struFingerPrintOne.Init()
        ' New Byte(9) gives ten elements, indices 0 to 9, so the delete structure carries a
        ' ten-byte fingerprint ID buffer.
        m_struDelFingerPrint.struByCard.byFingerPrintID = New Byte(9) {}


    End Sub


    ''' <summary>
    ''' Every integer handle below starts at -1, which stands for no open session with the device.
    ''' </summary>
    Private m_lUserInfoSearchHandle As Integer = -1  'user fingerprint upload handle

    Dim m_iSearchPosition As Integer = 0 'search position
    Dim m_iUserCount As Integer = 0 'number of the user got
    Dim m_lUserInfoRecordHandle As Integer = -1 '添加人脸指纹句柄
    Dim m_lUserID As Integer = -1

    Dim m_lUserInfoDeleteHandle As Integer = -1  '删除人脸指纹句柄

    Dim m_iUserInfoRecordIndex As Integer = 0 '添加的下标
    Dim m_bSearchAll As Boolean = True   '是否整体查询
    Dim m_bDeleteAll As Boolean = True  '是否全部删除

    Dim m_iUserInfoSettingHandle As Integer = -1
    Dim lUserID As Integer = -1

    Dim paycodelist As List(Of String) = New List(Of String)

    Private m_lGetCardCfgHandle As Integer = -1

    Private m_lGetFingerPrintCfgHandle As Integer = -1

    Public iMaxCardNum As Integer = 1000
    Private m_struFingerPrintOne As CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50 = New CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50()
    Private m_struDelFingerPrint As CHCNetSDK.NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50 = New CHCNetSDK.NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50()
    ''' <summary>
    ''' Field initializers run in declaration order, so iMaxCardNum is already 1000 here. New
    ''' ...(iMaxCardNum - 1) gives 1000 elements, indices 0 to 999. Changing iMaxCardNum later does
    ''' not resize either array.
    ''' </summary>
    Private m_struRecordCardCfg As CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50() = New CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50(iMaxCardNum - 1) {}
    Private m_struCardInfo As CHCNetSDK.NET_DVR_CARD_CFG_V50() = New CHCNetSDK.NET_DVR_CARD_CFG_V50(iMaxCardNum - 1) {}

    Dim m_lSetCardCfgHandle As Integer = -1

    Dim m_bSendOne As Boolean = False
    Dim m_BSendSel As Boolean = False
    Dim m_dwCardNum As UInteger = 0
    Dim m_dwSendIndex As UInteger = 0
    Dim m_lSetFingerPrintCfgHandle As Integer = -1
    Dim m_iSendIndex As Integer = -1

    Dim Downloading As Boolean = False
    Dim cmd As SqlCommand = New SqlCommand
    Dim cmd1 As OleDbCommand = New OleDbCommand
    Dim mbytEnrollData() As Byte = New Byte(FACE_DATA_SIZE - 1) {}  'added for multi user fingers

    Public m_lGetFaceCfgHandle As Integer = -1
    Public m_lSetFaceCfgHandle As Integer = -1
    Private m_lCapFaceCfgHandle As Integer = -1
    Private m_UserID As Integer = -1
    Private m_lGetUserCfgHandle As Integer = -1

    Private m_lSetUserCfgHandle As Integer = -1
    Private m_lDelUserCfgHandle As Integer = -1


    ''' <summary>
    ''' IntPtr.Zero marks the login and find handles of the second SDK as not yet opened.
    ''' </summary>
    Private m_LoginID As IntPtr = IntPtr.Zero

    Private m_FindDoorRecordID As IntPtr = IntPtr.Zero  'record DoorRecord handle 获取门火警记录句柄

    Private m_FindAlarmRecordID As IntPtr = IntPtr.Zero  'record alarmrecord handle 获取报警记录句柄

    Private m_FindLogID As IntPtr = IntPtr.Zero  'record log handle 获取记录句柄

    Private m_LogNum As Integer = 0  ' record num 记录条数

    Dim m_AccessCount As Int32 = 0
    Dim m_FindUserID As IntPtr = IntPtr.Zero  'find user's finger handle 查找人员句柄

    Dim userInfoList As New List(Of NET_ACCESS_USER_INFO)()

    Dim QueryNum As Integer = 10 '设置查询的数量

    Dim cardInfoList As New List(Of NET_ACCESS_CARD_INFO)()

    Dim m_FingerprintInfo As NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET = New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET()

    Private m_UserInfo As NET_ACCESS_USER_INFO = New NET_ACCESS_USER_INFO()

    ''' <summary>
    ''' New operations default to adding until m_OperateType is changed.
    ''' </summary>
    Private m_OperateType As EM_OperateType = EM_OperateType.Add

    Private m_CardInfo As NET_ACCESS_CARD_INFO = New NET_ACCESS_CARD_INFO()

    Dim cfg As New NET_CFG_ACCESS_EVENT_INFO

End Class
