''' <summary>
''' Sizes a navigation pane to fill its parent and shows or hides its manual-entry and holiday pages
''' based on the Manual_Attendance and HoliDay flags. Whenever the selected page changes to index 0,
''' 2 or 3, ClearAndDispose runs on that page, then a new XtraManualEntry, XtraDataMaintenance or
''' XtraHolidayEntry is docked to fill it. Content is therefore rebuilt on every visit, and index 1
''' gets no content.
''' </summary>
Public Class XtraTransactionMenu

    Private Sub XtraTransactionMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form must already have a parent at Load; if Parent is Nothing, these lines throw.
        NavigationPage1.Width = NavigationPage1.Parent.Width
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        NavigationPane1.Width = NavigationPage1.Parent.Width
        NavHeight = NavigationPage1.Height
        NavWidth = NavigationPage1.Width
        ' Only an exact uppercase "Y" shows the page; any other value hides it.
        If HoliDay = "Y" Then
            NavigationPage4.PageVisible = True
        Else
            NavigationPage4.PageVisible = False
        End If
        If Manual_Attendance = "Y" Then
            NavigationPage1.PageVisible = True
        Else
            NavigationPage1.PageVisible = False
            ' Hiding page 0 moves the selection to index 2. If the index actually changes,
            ' SelectedPageIndexChanged builds the data maintenance page.
            NavigationPane1.SelectedPageIndex = 2
        End If

    End Sub

    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        If NavigationPane1.SelectedPageIndex = 0 Then
            ClearAndDispose(NavigationPage1)
            Dim uc As UserControl = New XtraManualEntry
            uc.Dock = DockStyle.Fill
            NavigationPage1.Controls.Add(uc)
            uc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 2 Then
            ClearAndDispose(NavigationPage3)
            Dim uc As UserControl = New XtraDataMaintenance
            uc.Dock = DockStyle.Fill
            NavigationPage3.Controls.Add(uc)
            uc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 3 Then
            ClearAndDispose(NavigationPage4)
            Dim uc As UserControl = New XtraHolidayEntry
            uc.Dock = DockStyle.Fill
            NavigationPage4.Controls.Add(uc)
            uc.Show()
        End If
    End Sub
End Class
