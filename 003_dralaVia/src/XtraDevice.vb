' Partial designer-side declaration of a DevExpress user control that releases its designer
' component container on disposal and holds the control's fields. These fields include grid
' columns, bar buttons, an ActiveX control, SQL data adapters with a dataset, and device-related
' state such as handles, a callback delegate and record lists.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports dralaVia.AscDemo.CHCNetSDK
Imports NetSDKCS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDevice
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing when no non-visual components were added, and disposing is
        ' False during finalization, when managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the control's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents colFaceCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAttLogCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdminCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastDownloaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents AxFP_CLOCK1 As AxFP_CLOCKLib.AxFP_CLOCK
    Friend WithEvents colHLogin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHPassword As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colTimeZone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem

    Dim adap1 As SqlClient.SqlDataAdapter
    Dim adap As SqlClient.SqlDataAdapter
    Dim ds As DataSet
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel


    ''' <summary>
    ''' Shared, so every instance of the control reads and writes the same value.
    ''' </summary>
    Public Shared DeviceID As String
    ''' <summary>
    ''' If this delegate is handed to native code as a callback, keeping it in a field keeps it
    ''' reachable so it is not collected while still in use.
    ''' </summary>
    Dim g_fGetAcsEventCallback As RemoteConfigCallback

    Dim m_lGetAcsEvent As Integer

    ''' <summary>
    ''' Not initialized here, so it stays Nothing until assigned.
    ''' </summary>
    Private AttlogList As List(Of AttProcessDataClass)
    Dim ProcessDate As DateTime

    Dim device_time As NET_TIME

    ''' <summary>
    ''' IntPtr fields start as IntPtr.Zero until assigned.
    ''' </summary>
    Dim m_LoginID As IntPtr

    Dim m_FindDoorRecordID As IntPtr

    Dim m_FindAlarmRecordID As IntPtr

    Dim m_FindLogID As IntPtr

    Dim m_LogNum As Integer

    Dim m_FindUserID As IntPtr

    ''' <summary>
    ''' Created with the control, so it is never Nothing unless reassigned.
    ''' </summary>
    Dim userInfoList As New List(Of NET_ACCESS_USER_INFO)()
    Dim QueryNum As Integer = 10

    Dim SearchSerial As List(Of String)

    Private buttons As Dictionary(Of Integer, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)

End Class
