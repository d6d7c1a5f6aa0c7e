' Designer-side partial of the real-time punches form: it disposes the form's component container
' and declares the form's state. The state covers two ActiveX clock-server controls, HTTP and TCP
' listeners with their threads, database adapters, per-device port numbers, punch fields, numeric
' run-result codes and B100API callback delegates.
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports dralaVia.ZKFPEngXControl
Imports System.IO
Imports dralaVia.Smackbio
Imports dralaVia.B100Demo
Imports dralaVia.iClockAPI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, so the finalizer path skips managed
        ' components; components stays Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on this form bind directly to the events these ActiveX
    ''' controls raise.
    ''' </summary>
    Friend WithEvents AxFPCLOCK_Svr1 As AxFPCLOCK_SVRLib.AxFPCLOCK_Svr
    Friend WithEvents AxRealSvrOcxTcp1 As AxRealSvrOcxTcpLib.AxRealSvrOcxTcp

#Region " Global Var/Objects "
    ''' <summary>
    ''' Shared, so one HttpListener instance is common to every XtraRealTimePunches form.
    ''' </summary>
    Private Shared listener As System.Net.HttpListener
    Dim listenThread1 As Threading.Thread
    Dim OutputStream As System.IO.Stream
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim adap As SqlDataAdapter
    Dim adapA As OleDbDataAdapter    'For Access
    Dim VerifyMode As String
    Dim PunchDate As String
    Dim PunchTime As String
    Dim Cn As Common
    ''' <summary>
    ''' One listening port number is kept per device family.
    ''' </summary>
    Dim BioPort, ZKPort, TWIR102Port, Bio1EcoPort, TF01Port, Ultra800Port, Bio2Port As Integer
    Private m_LogServer As LogServer
    Private m_Running As Boolean
    Private m_StopEvent As System.Threading.ManualResetEvent
    Private m_userIdList As List(Of Long)
    Private AIPort As Integer
    Private tcp As System.Net.Sockets.TcpListener
    Private listenThread As System.Threading.Thread

    Private result() As DataRow
    Private sysIp As String

    ''' <summary>
    ''' Result codes: 1 is success, 0 is unsupported and negative values name error kinds; -13 has
    ''' no constant here.
    ''' </summary>
    Public Const RUN_SUCCESS As Integer = 1
    Public Const RUNERR_NOSUPPORT As Integer = 0
    Public Const RUNERR_UNKNOWNERROR As Integer = -1
    Public Const RUNERR_NO_OPEN_COMM As Integer = -2
    Public Const RUNERR_WRITE_FAIL As Integer = -3
    Public Const RUNERR_READ_FAIL As Integer = -4
    Public Const RUNERR_INVALID_PARAM As Integer = -5
    Public Const RUNERR_NON_CARRYOUT As Integer = -6
    Public Const RUNERR_DATAARRAY_END As Integer = -7
    Public Const RUNERR_DATAARRAY_NONE As Integer = -8
    Public Const RUNERR_MEMORY As Integer = -9
    Public Const RUNERR_MIS_PASSWORD As Integer = -10
    Public Const RUNERR_MEMORYOVER As Integer = -11
    Public Const RUNERR_DATADOUBLE As Integer = -12
    Public Const RUNERR_MANAGEROVER As Integer = -14
    Public Const RUNERR_FPDATAVERSION As Integer = -15
    Public Const gstrNoDevice As String = "No Device"
    Private mbOpenFlag As Boolean

    Private RQH As RequestHelper
    Private RSH As ResponseHelper
    Private request As System.Net.HttpListenerRequest
    ''' <summary>
    ''' Holding these delegates in fields keeps them reachable for as long as the form exists.
    ''' </summary>
    Private _P_ENROLL_CALLBACK As B100API.P_ENROLL_CALLBACK
    Private _P_MSG_CALLBACK As B100API.P_MSG_CALLBACK
    Private _P_RECORD_CALLBACK As B100API.P_RECORD_CALLBACK

#End Region

End Class
