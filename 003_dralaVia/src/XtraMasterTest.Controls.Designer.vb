Partial Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SidePanel1 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents TimerShowClock As System.Windows.Forms.Timer
    Friend WithEvents SidePanel3 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel4 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel5 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControlTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SidePanel6 As DevExpress.XtraEditors.SidePanel
    Public WithEvents LabelControlStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerReportEmail As System.Windows.Forms.Timer

    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl

    Friend WithEvents ToastNotificationsManager1 As DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager
    Friend WithEvents TimerDataProcess As System.Windows.Forms.Timer
    Friend WithEvents SidePanel7 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControlUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerSMS As System.Windows.Forms.Timer
    Friend WithEvents TimerCloud As System.Windows.Forms.Timer
    Friend WithEvents TimerAutoDownload As System.Windows.Forms.Timer
    Friend WithEvents TimerAutpBK As System.Windows.Forms.Timer
    Friend WithEvents SidePanel8 As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelControlCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager2 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemDevice As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarSubItemMaster As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemComp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDept As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemShift As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGrade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEmpGrp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBank As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDisp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEmp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SidePanelTitle As DevExpress.XtraEditors.SidePanel
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents SidePanelMainFormShow As DevExpress.XtraEditors.SidePanel
    Friend WithEvents BarSubItemTrans As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemManual As DevExpress.XtraBars.BarButtonItem
End Class
