' Holds the form-wide state for a DevExpress form: SQL and OLE DB commands, device SDK handles,
' fixed-size byte buffers and lists of user and card records. It also has a constructor and a
' routine that resets the form's options. Handle fields start at -1 or IntPtr.Zero, so a handle
' still at that value marks no open session or search. setDefault puts the toggles, text boxes and
' grid selections back to their starting values and re-enables the form's controls.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices

Imports dralaVia.AscDemo
Imports dralaVia.AscDemo.CHCNetSDK
Imports System.Net.IPAddress
Imports DevExpress.XtraEditors
Imports dralaVia.My.Resources
Imports System.IO.File
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports NetSDKCS

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    Dim PersonInfoList As New List(Of _ResultInfo(Of PersonInfo(Of GetUsers)))
    ''' <summary>
    ''' A Visual Basic array bound is the highest index, not the length, so this buffer holds 20080
    ''' bytes (indexes 0 to 20079); the next two arrays follow the same rule.
    ''' </summary>
    Dim mbytEnrollData(20079) As Byte
    Dim gTemplngEnrollData(6917) As Integer
    Dim gbytEnrollData(34585) As Byte
    ''' <summary>
    ''' IntPtr.Zero is the "no login" value for this handle and for the find handles below.
    ''' </summary>
    Dim m_LoginID As IntPtr = IntPtr.Zero
    Dim m_FindDoorRecordID As IntPtr = IntPtr.Zero
    Dim m_FindAlarmRecordID As IntPtr = IntPtr.Zero
    Dim m_FindLogID As IntPtr = IntPtr.Zero
    Dim m_LogNum As Integer = 0
    Dim m_AccessCount As Integer = 0
    Dim m_FindUserID As IntPtr = IntPtr.Zero
    Dim userInfoList As New List(Of NET_ACCESS_USER_INFO)
    Dim QueryNum As Integer = 10
    Dim cardInfoList As New List(Of NET_ACCESS_CARD_INFO)
    Dim m_FingerprintInfo As NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET = New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET()
    Dim m_UserInfo As NET_ACCESS_USER_INFO = New NET_ACCESS_USER_INFO()
    ''' <summary>
    ''' Starts in Add mode and uses the operation enum declared on XtraFaceDataMgmt.
    ''' </summary>
    Dim m_OperateType As XtraFaceDataMgmt.EM_OperateType = XtraFaceDataMgmt.EM_OperateType.Add
    Dim m_CardInfo As NET_ACCESS_CARD_INFO = New NET_ACCESS_CARD_INFO()
    Dim m_FingerprintInfoUpload As NET_ACCESS_FINGERPRINT_INFO = New NET_ACCESS_FINGERPRINT_INFO()
    ''' <summary>
    ''' Integer handles use -1 to mean "not open".
    ''' </summary>
    Dim m_lUserInfoSearchHandle As Integer = -1
    Dim m_iSearchPosition As Integer = 0
    Dim m_iUserCount As Integer = 0
    Dim m_lUserInfoRecordHandle As Integer = -1
    Dim m_lUserID As Integer = -1
    Dim m_lUserInfoDeleteHandle As Integer = -1
    Dim m_iUserInfoRecordIndex As Integer = 0
    Dim m_bSearchAll As Boolean = True
    Dim m_bDeleteAll As Boolean = True
    Dim m_iUserInfoSettingHandle As Integer = -1
    Dim lUserID As Integer = -1
    Dim paycodelist As New List(Of String)
    Dim m_lGetCardCfgHandle As Integer = -1
    Dim m_lGetFingerPrintCfgHandle As Integer = -1
    Dim iMaxCardNum As Integer = 1000
    Dim m_struFingerPrintOne As CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50 = New CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50()
    Dim m_struDelFingerPrint As CHCNetSDK.NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50 = New CHCNetSDK.NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50()
    ''' <summary>
    ''' Field initializers run in declaration order, so iMaxCardNum is already 1000 here and each of
    ''' these arrays gets 1000 elements (0 to 999). Changing iMaxCardNum later does not resize them.
    ''' </summary>
    Dim m_struRecordCardCfg(iMaxCardNum - 1) As CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50
    Dim m_struCardInfo(iMaxCardNum - 1) As CHCNetSDK.NET_DVR_CARD_CFG_V50
    Dim m_lSetCardCfgHandle As Integer = -1
    Dim m_bSendOne As Boolean = False
    Dim m_BSendSel As Boolean = False
    Dim m_dwCardNum As UInteger = 0
    Dim m_dwSendIndex As UInteger = 0
    Dim m_lSetFingerPrintCfgHandle As Integer = -1
    Dim m_iSendIndex As Integer = -1
    Dim Downloading As Boolean = False
    Dim m_lGetFaceCfgHandle As Integer = -1
    Dim m_lSetFaceCfgHandle As Integer = -1
    Dim m_lCapFaceCfgHandle As Integer = -1
    Dim m_UserID As Integer = -1
    Dim m_lGetUserCfgHandle As Integer = -1
    Dim m_lSetUserCfgHandle As Integer = -1
    Dim m_lDelUserCfgHandle As Integer = -1
    Dim cfg As NET_CFG_ACCESS_EVENT_INFO = New NET_CFG_ACCESS_EVENT_INFO()

    ''' <summary>
    ''' InitializeComponent must run first so that GridView1 and GridView2 exist before their fonts
    ''' are set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))
        Common.SetGridFont(GridView2, New Font("Tahoma", 10))
    End Sub

    Private Sub setDefault()
        ToggleDownloadAll.IsOn = True
        ' In a single-line If, the colon-separated statements after Then and after Else each
        ' belong to their own branch. The toggle was just switched on, so the label and the user
        ' text box are hidden.
        If ToggleDownloadAll.IsOn Then LabelControl1.Visible = False : TextSelectUser.Visible = False Else LabelControl1.Visible = True : TextSelectUser.Visible = True
        TextSelectUser.Text = ""
        ToggleCreateEmp.IsOn = False
        GridView1.ClearSelection()
        GridView2.ClearSelection()
        TextPassword.Text = ""
        CheckFace.Checked = True
        ' Only the form's direct child controls are visited. Controls inside containers follow
        ' their parent's Enabled state.
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = True
        Next

    End Sub
End Class
