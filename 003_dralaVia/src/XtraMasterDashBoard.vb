' Declares one part of a designer-generated partial XtraForm: fields for its bar item, timer, side
' panels, labels, picture and panel controls, plus a look-and-feel reference and a shared string,
' all Nothing until assigned.
Imports System.Runtime
Imports System.Runtime.InteropServices
Imports DevExpress.LookAndFeel
Imports System.IO.Ports
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports System.Management
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraMasterDashBoard
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses anywhere in this partial class can bind to these
    ''' controls' events; assigning a new object to such a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents BarButtonItemVHistory As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update these labels
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents TimerIOCL As System.Windows.Forms.Timer
    Friend WithEvents SidePanel2 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents SidePanelMenu As DevExpress.XtraEditors.SidePanel
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelHead As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SidePanelMainFormShow As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SidePanelTitle As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SidePanel8 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControlCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel7 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControlUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel6 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents SidePanel5 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControlTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel4 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel3 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Private and per instance, with no initializer, so it stays Nothing until assigned.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Shared, so every instance of the form sees one value, reachable as
    ''' XtraMasterDashBoard.realTIme and writable by any code; it starts as Nothing.
    ''' </summary>
    Public Shared realTIme As String
End Class
