' Sizes the navigation pane to fill its parent. Each time the selected page changes, it rebuilds
' that page with a freshly created control docked to fill it: the entry view on the first page,
' the grid on NavigationPage2.
Imports DevExpress.XtraBars.Navigation

Public Class XtraVisitorMenu
    Private Sub XtraVisitorMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NavigationPane1.Width = NavigationPane1.Parent.Width
        NavigationPage1.Width = NavigationPage1.Parent.Width
        ' Me.Parent must already be set when Load runs, or this line throws.
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        ' Recorded after the width assignments above, so the stored width is the resized one.
        Common.NavHeight = NavigationPage1.Height
        Common.NavWidth = NavigationPage1.Width
    End Sub

    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        If NavigationPane1.SelectedPageIndex = 0 Then
            ' Called before adding the new control, so the new control is not cleared along with
            ' the old contents.
            ClearAndDispose(NavigationPage1)
            Dim controlToLoad1 As UserControl = New XtraVisitorEntry
            controlToLoad1.Dock = DockStyle.Fill
            NavigationPage1.Controls.Add(controlToLoad1)
            controlToLoad1.Show()
        End If
        ' The history view is rebuilt whenever its own page is selected.
        If NavigationPane1.SelectedPage Is NavigationPage2 Then
            ClearAndDispose(NavigationPage2)
            Dim controlToLoad2 As UserControl = New XtraVisitorGrid
            controlToLoad2.Dock = DockStyle.Fill
            NavigationPage2.Controls.Add(controlToLoad2)
            controlToLoad2.Show()
        End If
    End Sub
End Class
