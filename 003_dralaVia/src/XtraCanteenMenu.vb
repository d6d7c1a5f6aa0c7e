' Fits the navigation pane and this control to their parents on load. Each time the selected page
' changes, it resets that page and docks a new user control into it, so every visit starts from a
' new instance.
Imports DevExpress.XtraEditors
Public Class XtraCanteenMenu

    Private Sub XtraCanteenMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reading Parent.Width assumes each control already has a parent when Load runs.
        Me.NavigationPane1.Width = Me.NavigationPane1.Parent.Width
        Me.NavigationPage1.Width = Me.NavigationPage1.Parent.Width
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        ' Recorded after the resizing above, so the stored size reflects the parent-fitted width.
        NavHeight = NavigationPage1.Height
        NavWidth = NavigationPage1.Width
    End Sub

    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        If NavigationPane1.SelectedPageIndex = 0 Then
            ' Runs before adding, so the page is reset on each reselection.
            ClearAndDispose(Me.NavigationPage1)
            Dim childForm As UserControl = New XtraCanteenTimeSlab
            childForm.Dock = DockStyle.Fill
            Me.NavigationPage1.Controls.Add(childForm)
            childForm.Show()
        End If
        ' Indices 0, 1 and 2 map to pages 1, 2 and 3. Any other index loads nothing.
        If NavigationPane1.SelectedPageIndex = 1 Then
            ClearAndDispose(Me.NavigationPage2)
            Dim childForm As UserControl = New XtraCanteenMealMenu
            childForm.Dock = DockStyle.Fill
            Me.NavigationPage2.Controls.Add(childForm)
            childForm.Show()
        End If
        'Reports
        If NavigationPane1.SelectedPageIndex = 2 Then
            ClearAndDispose(Me.NavigationPage3)
            Dim childForm As UserControl = New XtraCanteenReport
            childForm.Dock = DockStyle.Fill
            Me.NavigationPage3.Controls.Add(childForm)
            childForm.Show()
        End If
    End Sub
End Class
