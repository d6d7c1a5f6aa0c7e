Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Shared, so every instance of this form and any other code reads and writes one look-and-feel
    ''' object. It stays Nothing until something assigns it.
    ''' </summary>
    Public Shared ulf As DevExpress.LookAndFeel.UserLookAndFeel
    ''' <summary>
    ''' Shared and Nothing by default. VB's = and &lt;&gt; treat Nothing as equal to "", but calling
    ''' a String method on it before assignment throws NullReferenceException.
    ''' </summary>
    Public Shared realTIme As String

    ''' <summary>
    ''' Holds the non-visual components the designer creates for this form, so they can be disposed
    ''' together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "dralaVia-Design Declaration"
    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause naming one attaches to
    ''' whatever object the field holds at that moment. Reassigning the field moves those handlers
    ''' to the new object. Each field stays Nothing until it is assigned, so reading a member before
    ''' then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents BarButtonItemDataMaint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHoliday As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem is a submenu container. A BarButtonItem shows inside it only when it is linked
    ''' to that submenu, because the order of these field declarations does not decide which menu
    ''' holds an item or where it appears.
    ''' </summary>
    Friend WithEvents BarSubItemLeaveMgmt As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemLMaster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemlAcc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLApp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemAdmin As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemCSettings As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these items, not just this form.
    ''' Renaming a field therefore breaks every reference to it, including Handles clauses, across
    ''' that assembly.
    ''' </summary>
    Friend WithEvents BarButtonItemDPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUManage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBackUp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDMgmt As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Numbered names such as BarButtonItem1 and BarButtonItem2 must be used exactly as they stand.
    ''' Nothing in these declarations says what they show or do.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemReports As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDReports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMReports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLReports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCreports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemPayRoll As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemPEmp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPSetup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFormula As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPayPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPerMain As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLoan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPayReports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLeaveIncr As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BarSubItem2 is a submenu like the others. It has no button fields declared right after it,
    ''' so its contents cannot be read from this list.
    ''' </summary>
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemCanteen As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemSlab As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMealMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCanReports As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemVisitor As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemVEntry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVHistory As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread through the message loop. Its
    ''' handlers can touch controls directly, but a slow handler freezes the form. The timer raises
    ''' nothing until Enabled is set to True or Start is called.
    ''' </summary>
    Friend WithEvents TimerFENRIVO As System.Windows.Forms.Timer
    Friend WithEvents BarButtonOTComp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOTMaint As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Each of the four submenus declared from here on (Device, Log, Template and RealTime) is
    ''' followed by two button fields, one ending in iAS and one ending in Ultra. Code that treats
    ''' them in pairs has to keep both names in step.
    ''' </summary>
    Friend WithEvents BarMenuDevice As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtoniAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUltra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuLog As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonLogiAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonLogUltra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMenuTemplate As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonTempiAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTempUltra As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This field is a menu item and has no connection to the shared realTIme string, despite the
    ''' similar name.
    ''' </summary>
    Friend WithEvents BarMenuRealTime As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonRealiAS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonRealUltra As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar items are components, not Controls, so they never appear in the form's Controls
    ''' collection. Code can reach them only through these fields or the bar structure that contains
    ''' them.
    ''' </summary>
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem

#End Region

End Class
