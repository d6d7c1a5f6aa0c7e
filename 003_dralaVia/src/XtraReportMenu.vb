''' <summary>
''' Hosts a navigation pane whose pages each show a report control, created when the page is
''' selected. On load it sizes itself and the pane to its parent and stores the first page's size in
''' Common. When the selected page index changes, it clears the matching page with ClearAndDispose
''' and docks a new report control to fill it. Indices 2 and above 4 add nothing.
''' </summary>
Public Class XtraReportMenu
    Private Sub XtraReportMenu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The parent must already be set here. The sizes go into Common only after the widths are
        ' stretched.
        NavigationPage1.Width = NavigationPage1.Parent.Width
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        NavigationPane1.Width = NavigationPage1.Parent.Width
        Common.NavHeight = NavigationPage1.Height
        Common.NavWidth = NavigationPage1.Width
    End Sub

    ''' <summary>
    ''' Each selection rebuilds the page, so returning to a page discards the earlier report control
    ''' and its state.
    ''' </summary>
    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        If NavigationPane1.SelectedPageIndex = 0 Then
            ClearAndDispose(NavigationPage1)
            Dim objDaily As New XtraReportsDaily() With {.Dock = DockStyle.Fill}
            NavigationPage1.Controls.Add(objDaily)
            objDaily.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 1 Then
            ClearAndDispose(NavigationPage2)
            Dim objMonthly As New XtraReportsMonthly() With {.Dock = DockStyle.Fill}
            NavigationPage2.Controls.Add(objMonthly)
            objMonthly.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 3 Then
            ClearAndDispose(NavigationPage4)
            Dim objLeave As New XtraLeaveReport() With {.Dock = DockStyle.Fill}
            NavigationPage4.Controls.Add(objLeave)
            objLeave.Show()

        ElseIf NavigationPane1.SelectedPageIndex = 4 Then
            ClearAndDispose(NavigationPage5)
            Dim objCustomisedate As New XtraCustomisedReportEdit() With {.Dock = DockStyle.Fill}
            NavigationPage5.Controls.Add(objCustomisedate)
            objCustomisedate.Show()
        End If
    End Sub

End Class
