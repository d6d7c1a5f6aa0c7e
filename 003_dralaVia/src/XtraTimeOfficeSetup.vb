''' <summary>
''' Sizes the form to the shared navigation dimensions, places its splitter at 85% of the parent
''' width, records both values in Common, and applies the "iMaginary" skin with HTML-enabled,
''' skinnable message boxes.
''' </summary>
Public Class XtraTimeOfficeSetup
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Private Sub XtraTimeOfficeSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Width = Common.NavWidth
        Height = Common.NavHeight
        SplitContainerControl1.Width = SplitContainerControl1.Parent.Width
        ' For example, a 1000-pixel-wide parent puts the splitter at 850.
        SplitContainerControl1.SplitterPosition = SplitContainerControl1.Parent.Width * 85 / 100
        Common.splitforMasterMenuWidth = SplitContainerControl1.Width
        Common.SplitterPosition = SplitContainerControl1.SplitterPosition
        ' The skin is set after the layout code.
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub
End Class
