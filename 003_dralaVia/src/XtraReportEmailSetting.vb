' Declares the parts of a DevExpress user control. These are text editors with labels, a toggle
' switch, buttons, a combo box, and two popup containers that each hold a grid and its view. There
' are also grid columns, three repository time editors, a binding source and two typed table
' adapters. Declaring the fields WithEvents lets methods that use Handles react to their events.
' Every field stays Nothing until it is assigned, so code must not use a control before the
' control has been created.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class XtraReportEmailSetting
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Repository items are in-place editors that grid columns can share, so one time editor can
    ''' serve several cells.
    ''' </summary>
    Friend WithEvents RepositoryItemTimeEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    ''' <summary>
    ''' The employee popup container, its grid and its grid view belong together, and colPAYCODE1
    ''' and colEMPNAME1 are columns for that grid.
    ''' </summary>
    Friend WithEvents PopupContainerControlEmp As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlEmp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEmp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    ''' <summary>
    ''' The second popup container follows the same pattern for the reports grid, which
    ''' colReportType and GridColumn12 can describe.
    ''' </summary>
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlReports As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewReports As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTimeEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    ''' <summary>
    ''' The binding source can sit between report-type data from the table adapters and the bound
    ''' grid.
    ''' </summary>
    Friend WithEvents ReportTypeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colReportType As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The two adapters have distinct typed adapter classes, so they can fill different tables of
    ''' the same dataset.
    ''' </summary>
    Friend WithEvents ReportTypeTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.ReportTypeTableAdapter
    Friend WithEvents ReportType1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.ReportType1TableAdapter
    Friend WithEvents colPAYCODE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEMPNAME1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextSender As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextPwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The toggle switch holds a boolean on or off state.
    ''' </summary>
    Friend WithEvents ToggleSwitch1 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents TextSenderName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextCC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The test button is declared next to the test text box and its label.
    ''' </summary>
    Friend WithEvents SimpleButtonTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditTest As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' A class-level Dim declares a Private field, which is Nothing until a look-and-feel object is
    ''' assigned.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' The where-clause string is also Private, and it is Nothing rather than empty until assigned.
    ''' </summary>
    Dim g_WhereClause As String

End Class
