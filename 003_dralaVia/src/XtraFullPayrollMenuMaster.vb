' Hosts a payroll module by swapping one user control at a time into the SidePanelMainFormShow
' panel, each chosen from a bar menu item. Every panel handler follows the same order: show the
' title panel, set the LabelTitle caption, empty the panel, then create the new control, dock it
' to fill and add it. The Shared PayEmpMster string is the only state kept beyond the visible
' controls. It is set to "E" or "I" before an XtraEmployeePayroll is built, so the same control
' class opens in two modes. The gratuity item is the exception, opening a modal dialog instead of
' using the panel.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Public Class XtraFullPayrollMenuMaster


    ''' <summary>
    ''' Held as a field so the look-and-feel object set up in Load lives as long as the form.
    ''' </summary>
    Dim ulf As UserLookAndFeel
    ''' <summary>
    ''' Mode flag shared across the application, not per instance. Only Load, the Employee Setup
    ''' handler and the Increment handler write it, so after other menu items it keeps whichever of
    ''' "E" or "I" was last set.
    ''' </summary>
    Public Shared PayEmpMster As String


    ''' <summary>
    ''' Opens the form on the Employee Setup view. It repeats the Employee Setup handler's steps,
    ''' adding only skin and message box setup.
    ''' </summary>
    Private Sub XtraFullPayrollMenuMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        ' This is a Shared setting on XtraMessageBox, so from this point HTML tags are read as
        ' markup in message boxes shown anywhere in the application.
        XtraMessageBox.AllowHtmlText = True
        SidePanelTitle.Visible = True
        ' Set before the control is constructed, so any code that reads PayEmpMster while the
        ' control is built or loaded sees "E".
        PayEmpMster = "E"
        LabelTitle.Text = " Employee Setup"
        ' At load the panel is emptied with Controls.Clear, while every menu handler uses the
        ' ClearAndDispose helper on the same panel.
        SidePanelMainFormShow.Controls.Clear()

        Dim UserControlOnTop As New XtraEmployeePayroll
        ' Docking is set before the control is added, so it fills the panel from its first layout.
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Restores employee mode ("E") on the shared flag. Without that step, choosing this item after
    ''' Increment Master would open the control still in "I" mode.
    ''' </summary>
    Private Sub BarButtonItemEmpSetup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmpSetup.ItemClick
        SidePanelTitle.Visible = True
        PayEmpMster = "E"
        LabelTitle.Text = " Employee Setup"
        ' The old view is removed before the new one is added, so the panel holds only one hosted
        ' control at a time.
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraEmployeePayroll
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Leaves PayEmpMster untouched. This holds for all handlers except Load, Employee Setup and
    ''' Increment Master.
    ''' </summary>
    Private Sub BarButtonItemPaySetup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPaySetup.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Payroll Setup"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPayrollSetup
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemFormulaSetup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFormulaSetup.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Formula Setup"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraFormulaSetup
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemPayProcess_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPayProcess.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Payroll Processing"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPayrollProcess
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemMaint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMaint.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Performance Maintain"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPayMaintenance
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemLoan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLoan.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Loan/Advance Setup"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraLoanAdvance
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Both this item and BarSubItemReport host an XtraReportsPay. The two differ only in title, "
    ''' Reports" here and " Pay Reports" there, and each builds a fresh instance.
    ''' </summary>
    Private Sub BarSubItemReports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Reports"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraReportsPay
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemArrer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemArrer.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Arrear Entry"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPayArrear
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Reuses the XtraEmployeePayroll control in increment mode. The only difference from Employee
    ''' Setup is the "I" flag and the caption.
    ''' </summary>
    Private Sub BarButtonItemInc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemInc.ItemClick
        SidePanelTitle.Visible = True
        ' The flag must be written before the New on the following lines, because a control that
        ' reads it during construction would otherwise see the previous mode.
        PayEmpMster = "I"
        LabelTitle.Text = " Increment Master"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraEmployeePayroll
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemIncTax_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIncTax.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Income Tax Slab"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraIncomTaxSlab
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemProTax_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemProTax.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Professional Tax Slab"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraProfessionalTaxSlab
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemLeaveEncash_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLeaveEncash.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Encashment"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraLeaveEncashment
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Leaves the title, caption, panel and PayEmpMster unchanged. Whatever view is docked stays in
    ''' place behind the dialog.
    ''' </summary>
    Private Sub BarButtonItemGratuity_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGratuity.ItemClick
        ' Calling ShowDialog through the type name uses Visual Basic's default form instance.
        ' Execution pauses here until that dialog closes.
        XtraGratuity.ShowDialog()
    End Sub

    Private Sub BarButtonItemReImb_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemReImb.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Reimbursement"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraReimburse
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Builds a new XtraReportsPay each time. Choosing this item while the reports view is already
    ''' open still discards that view and creates another.
    ''' </summary>
    Private Sub BarSubItemReport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemReport.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Pay Reports"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraReportsPay
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemPieceM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPieceM.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Piece Master"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPieceMaster
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    Private Sub BarButtonItemPieceEntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPieceEntry.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Piece Entry"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPieceEntry
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub

    ''' <summary>
    ''' Last menu view, following the same clear, create, dock and add order as the others. The
    ''' caption is written before the panel is emptied, so it changes a moment before the content
    ''' does.
    ''' </summary>
    Private Sub BarButtonItemFFE_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFFE.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Full and Final"
        ClearAndDispose(SidePanelMainFormShow)

        Dim UserControlOnTop As New XtraPayFullNFinal
        UserControlOnTop.Dock = DockStyle.Fill

        SidePanelMainFormShow.Controls.Add(UserControlOnTop)
        UserControlOnTop.Show()
    End Sub
End Class
