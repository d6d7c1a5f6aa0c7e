Partial Class XtraMasterDashBoard
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarButtonItemLApp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemAdmin As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemCSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUManage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBackUp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPDB As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDMgmt As DevExpress.XtraBars.BarButtonItem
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
End Class
