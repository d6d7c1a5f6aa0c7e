' Declares the controls and private state for one partial piece of a DevExpress XtraUserControl.
' It holds check boxes, two date editors, a memo editor, an employee popup editor, a branch grid
' inside a popup container, a main grid, several panels and a set of typed table adapters. Because
' the class is Partial, every other declaration of XtraCanteenReport shares these fields. Nothing
' is created or assigned here, so each field keeps its type's default until other code in the
' class sets it.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraCanteenReport
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this class attach to a control's events through a Handles
    ''' clause. If the field is reassigned, those handlers move to the new instance.
    ''' </summary>
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PopupContainerEditEmp As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' The adapters come in pairs, such as TblEmployeeTableAdapter and TblEmployee1TableAdapter1.
    ''' Each member of a pair is a distinct generated type, so one cannot stand in for the other.
    ''' </summary>
    Friend WithEvents TblDepartmentTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblDepartmentTableAdapter
    Friend WithEvents TblEmployee1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.TblEmployee1TableAdapter
    Friend WithEvents TblEmployeeTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.TblEmployeeTableAdapter
    Friend WithEvents TblCompany1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblCompany1TableAdapter
    Friend WithEvents TblDepartment1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblDepartment1TableAdapter
    Friend WithEvents TblCatagoryTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblCatagoryTableAdapter
    Friend WithEvents TblGradeTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblGradeTableAdapter
    Friend WithEvents TblShiftMaster1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblShiftMaster1TableAdapter
    Friend WithEvents TblShiftMasterTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblShiftMasterTableAdapter
    Friend WithEvents TblCatagory1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblCatagory1TableAdapter
    Friend WithEvents TblCompanyTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblCompanyTableAdapter
    Friend WithEvents TblGrade1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblGrade1TableAdapter
    ''' <summary>
    ''' A SidePanel docks against an edge of its parent and can be resized by the user at run time.
    ''' </summary>
    Friend WithEvents SidePanelSelection As DevExpress.XtraEditors.SidePanel
    Friend WithEvents CheckExcel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckText As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckDeptSkip As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A PopupContainerControl is a panel that a PopupContainerEdit shows as its dropdown. Here it
    ''' hosts GridControlBranch, whose view has a code column and a name column.
    ''' </summary>
    Friend WithEvents PopupContainerControlBranch As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents GridControlBranch As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBranch As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBRANCHCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBRANCHNAME As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items hold editor settings that grid columns can share for in-place editing. They
    ''' are not placed on the form themselves.
    ''' </summary>
    Friend WithEvents RepositoryItemTimeEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents Tblbranch1TableAdapter1 As dralaVia.CYNOTRADataSetTableAdapters.tblbranch1TableAdapter
    Friend WithEvents TblbranchTableAdapter As dralaVia.CYNOTRADataSetTableAdapters.tblbranchTableAdapter
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditBF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditWorkCode As DevExpress.XtraEditors.CheckEdit

    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel

    ''' <summary>
    ''' Dim at class level makes these fields Private. Integers start at 0, Booleans at False and
    ''' Strings at Nothing, so code that reads them before they are set sees those values.
    ''' </summary>
    Dim WhichReport As Integer
    Dim g_WhereClause As String
    Dim g_SkipAfterDept As Boolean
    Dim g_LinesPerPage As Integer
    Dim mStrProcName As String
    Dim mstrDepartmentCode As String
    Dim mintPageNo As Integer
    Dim mintLine As Integer
    Dim mFileNumber As Integer
    Dim mblnCheckReport As Boolean
    ''' <summary>
    ''' Long is 64-bit, so this count can exceed the Integer range used by the page and line
    ''' counters above.
    ''' </summary>
    Dim mlngStartingNoOfDays As Long
    Dim mstrFile_Name As String
    Dim mShift As String
    Dim mCode As String
    Dim g_RepMealtype As String
    ''' <summary>
    ''' No instance is created here, so ViewHandler stays Nothing until other code in the class
    ''' assigns one.
    ''' </summary>
    Dim ViewHandler As dralaVia.HorizontalMerging.MyGridViewHandler
End Class
