' Handles the master form's device bar items. Two of them, OT maintenance and device management,
' show the title panel, set its caption and swap a freshly created user control into
' SidePanelMainFormShow. The other items open a separate form instead. Template, log and app-info
' forms open modally, and real-time punch forms open modelessly.
Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItemOTMaint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOTMaint.ItemClick

        Me.SidePanelTitle.Visible = True
        Me.LabelTitle.Text = " OT Maintenance"
        ' This must run before the Add below so the new control is the only child filling the
        ' panel.
        ClearAndDispose(Me.SidePanelMainFormShow) 'clear any existing user controls
        Dim uc As UserControl = New XtraOTMaintenance()
        ' Fill docking keeps the control sized to the side panel as the form resizes.
        uc.Dock = DockStyle.Fill
        Me.SidePanelMainFormShow.Controls.Add(uc) 'add the control
        uc.Show()
    End Sub

    Private Sub BarButtonTempiAS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTempiAS.ItemClick
        ' ShowDialog blocks this handler and the master form until the template window closes.
        XtraFringerDataMgmt.ShowDialog()
    End Sub

    Private Sub BarButtonTempUltra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTempUltra.ItemClick
        XtraFaceDataMgmt.ShowDialog()
    End Sub

    Private Sub BarButtonRealiAS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRealiAS.ItemClick
        ' Opened modelessly so punches can be watched while the master form stays usable.
        XtraRealTimePunches.Show()
    End Sub

    Private Sub BarButtonRealUltra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRealUltra.ItemClick
        XtraRealTimePunchesUltra.Show()
    End Sub

    Private Sub BarMenuDevice_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMenuDevice.ItemClick
        Me.SidePanelTitle.Visible = True
        Me.LabelTitle.Text = " Device Management"
        ClearAndDispose(Me.SidePanelMainFormShow) 'clear any existing user controls
        ' A new instance is built on every click, so the device screen never keeps state from an
        ' earlier visit.
        Dim uc As UserControl = New XtraDevice()
        uc.Dock = DockStyle.Fill
        Me.SidePanelMainFormShow.Controls.Add(uc) 'add the control
        uc.Show()
    End Sub

    Private Sub BarMenuLog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMenuLog.ItemClick
        XtraCommunicationForm.ShowDialog()
    End Sub

    Private Sub BarMenuTemplate_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMenuTemplate.ItemClick
        ' Same template dialog as the dralaVia template button.
        XtraFringerDataMgmt.ShowDialog()
    End Sub

    Private Sub BarButtonItem7_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        XtraAppInfoCopy.ShowDialog()
    End Sub
End Class
