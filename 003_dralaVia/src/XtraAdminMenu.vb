' Builds the admin menu: the control fills its parent, stores the first navigation page's size in
' Common, and shows or hides pages according to Common flags read at load. Each time the selected
' page changes, the handler calls ClearAndDispose on that page and docks a new instance of the
' matching control into it, so page content is rebuilt on every visit. Index 10 opens a modal
' dialog instead of filling a page.
Imports DevExpress.XtraBars.Navigation
Public Class XtraAdminMenu

    Private Sub XtraAdminMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The sizes are copied from Parent, so Load relies on the control already being placed in
        ' a container.
        NavigationPane1.Width = NavigationPane1.Parent.Width
        NavigationPage1.Width = NavigationPage1.Parent.Width

        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        ' The stored size lets other code read the navigation page's dimensions through Common.
        Common.NavHeight = NavigationPage1.Height
        Common.NavWidth = NavigationPage1.Width
        ' Page 8 holds the control built for index 7. Only the exact value "Y" shows it; any other
        ' value, Nothing included, hides it.
        If Common.UserPrevilege = "Y" Then
            NavigationPage8.PageVisible = True
        Else
            NavigationPage8.PageVisible = False
        End If

        If Common.TimeOfficeSetup = "Y" Then
            NavigationPage1.PageVisible = True
        Else
            NavigationPage1.PageVisible = False
            ' This keeps the pane off the hidden page. If the index actually changes, the handler
            ' below runs and fills page 2.
            NavigationPane1.SelectedPageIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Index N fills NavigationPage(N+1). There is no branch for index 2, so that page is left as
    ''' designed.
    ''' </summary>
    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        If NavigationPane1.SelectedPageIndex = 0 Then
            ' Clearing first leaves the page holding only the control added below.
            ClearAndDispose(NavigationPage1)
            Dim userCtrl As UserControl = New XtraTimeOfficePolicyNew
            userCtrl.Dock = DockStyle.Fill
            Me.NavigationPage1.Controls.Add(userCtrl)
            userCtrl.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 1 Then
            ClearAndDispose(NavigationPage2)
            Dim userCtrl As UserControl = New XtraDataProcess
            userCtrl.Dock = DockStyle.Fill
            NavigationPage2.Controls.Add(userCtrl)
            userCtrl.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 3 Then
            ClearAndDispose(NavigationPage4)
            Dim userCtrl As UserControl = New XtraDBSetting
            userCtrl.Dock = DockStyle.Fill
            Me.NavigationPage4.Controls.Add(userCtrl)
            userCtrl.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 4 Then
            ClearAndDispose(NavigationPage5)
            Dim userCtrl As UserControl = New XtraSMSSetting
            userCtrl.Dock = DockStyle.Fill
            NavigationPage5.Controls.Add(userCtrl)
            userCtrl.Show()

        ElseIf NavigationPane1.SelectedPageIndex = 5 Then
            ClearAndDispose(NavigationPage6)
            Dim userCtrl As UserControl = New XtraBulkSMS
            userCtrl.Dock = DockStyle.Fill
            NavigationPage6.Controls.Add(userCtrl)
            userCtrl.Show()

        ElseIf NavigationPane1.SelectedPageIndex = 6 Then
            ClearAndDispose(NavigationPage7)
            Dim userCtrl As UserControl = New XtraReportEmailSetting
            userCtrl.Dock = DockStyle.Fill
            NavigationPage7.Controls.Add(userCtrl)
            userCtrl.Show()

        ElseIf NavigationPane1.SelectedPageIndex = 7 Then
            ClearAndDispose(NavigationPage8)
            Dim userCtrl As UserControl = New XtraUserMgmt
            userCtrl.Dock = DockStyle.Fill
            NavigationPage8.Controls.Add(userCtrl)
            userCtrl.Show()

        ElseIf NavigationPane1.SelectedPageIndex = 8 Then
            ClearAndDispose(NavigationPage9)
            Dim userCtrl As UserControl = New XtraDBBackUpSetting
            userCtrl.Dock = DockStyle.Fill
            NavigationPage9.Controls.Add(userCtrl)
            userCtrl.Show()

        ElseIf NavigationPane1.SelectedPageIndex = 9 Then
            ClearAndDispose(NavigationPage10)
            Dim userCtrl As UserControl = New XtraParallelSetting
            userCtrl.Dock = DockStyle.Fill
            NavigationPage10.Controls.Add(userCtrl)
            userCtrl.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 10 Then
            ' No page content is replaced here; the default XtraAppInfo instance is shown modally.
            XtraAppInfo.ShowDialog()
        End If
    End Sub

End Class
