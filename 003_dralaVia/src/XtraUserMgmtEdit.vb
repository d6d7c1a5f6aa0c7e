' Declares the DevExpress controls of an XtraForm plus two private fields: a panel with labelled
' text editors, a tab control with eight pages, toggle switches paired with labels, and check-box
' groups. All controls are Friend WithEvents fields, so code in the same assembly can reach them,
' and any handler bound to them with a Handles clause stays attached to whatever control is
' currently assigned. Nothing here creates the controls; each field stays Nothing until a control
' is assigned, so code that reads one must run after that assignment.
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XtraUserMgmtEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Under WithEvents, assigning a new control to one of these fields detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one. Setting a field to Nothing
    ''' leaves those handlers unattached.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditUsr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditPwd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditDes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The eight XtraTabPage fields that follow are separate objects. A page shows inside this tab
    ''' control only once it is added to the control's TabPages collection.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPrevileges As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabMaster As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabTransaction As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabLeave As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabAdmin As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPayroll As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabReports As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabDataProcess As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Each ToggleSwitch exposes its state through the Boolean IsOn property. Most toggles are
    ''' declared next to a LabelControl, but the pairing is only by declaration order, not by any
    ''' link in the code.
    ''' </summary>
    Friend WithEvents ToggleSwitchMain As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The field name is used as it stands. Renaming it means changing every reference to it,
    ''' including any Handles clause, or those handlers stop compiling.
    ''' </summary>
    Friend WithEvents ToggleSwitchDataPtrocess As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchTransaction As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchLeaveMgmt As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchPay As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchAdmin As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchAutoProcess As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchReports As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The check boxes come in groups of four: a base box plus Add, Edit and Delete boxes, for the
    ''' Comp, Dept, Sec, Grade, Cat and Emp groups. Each box's state is read through its Checked
    ''' property.
    ''' </summary>
    Friend WithEvents CheckEditCompDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCompAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCompEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditComp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditDeptDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditDeptEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditDeptAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditDept As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditSecDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditSecEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditSecAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditSec As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditGrdDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditGrdEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditGrdAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditGrade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditCatDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCatEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCatAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditCat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditEmpDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditEmpEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditEmpAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditEmp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Only the first of these four fields uses the Shift prefix. The other three names do not
    ''' follow the base/Add/Edit/Delete pattern of the groups above, so code that relies on that
    ''' pattern must name them individually.
    ''' </summary>
    Friend WithEvents CheckEditShiftDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditDEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditDAdd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditUserSetup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditLogMgmt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleSwitchDevice As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditMleaveInc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToggleCompl As DevExpress.XtraEditors.ToggleSwitch

    ''' <summary>
    ''' A class-level Dim makes this a Private field. It holds Nothing until assigned, so string
    ''' operations on it before assignment must allow for Nothing.
    ''' </summary>
    Dim UsrId As String
    ''' <summary>
    ''' This private DevExpress look-and-feel field is also Nothing until assigned, so any member
    ''' called on it before assignment throws NullReferenceException.
    ''' </summary>
    Dim ulf As UserLookAndFeel

End Class
