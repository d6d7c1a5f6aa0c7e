''' <summary>
''' Hosts the leave screens in a navigation pane and creates a fresh screen whenever a page is
''' selected. On load, the pane and the form are sized to their parents, and each page is shown only
''' when its flag is "Y". When the master page is hidden, a starting page is selected instead. The
''' index-change handler then docks a new screen into the chosen page.
''' </summary>
Public Class XtraLeaveMgmt
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub XtraLeaveMgmt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NavigationPane1.Width = NavigationPane1.Parent.Width
        NavigationPage1.Width = NavigationPage1.Parent.Width
        ' Parent must already be set when Load runs, or this line fails.
        Me.Width = Parent.Width
        Me.Height = Parent.Height
        ' Read after the widening above, so NavWidth holds the parent's width.
        NavHeight = NavigationPage1.Height
        NavWidth = NavigationPage1.Width

        If LeaveMaster = "Y" Then
            NavigationPage1.PageVisible = True
        Else
            NavigationPage1.PageVisible = False
            ' Selecting the first allowed page raises SelectedPageIndexChanged, which loads its screen in
            ' place of the hidden master page.
            If LeaveAccural = "Y" Then
                NavigationPane1.SelectedPageIndex = 1
            ElseIf LeaveApplication = "Y" Then
                NavigationPane1.SelectedPageIndex = 2
            End If
        End If

        If LeaveAccural = "Y" Then
            NavigationPage2.PageVisible = True
        Else
            NavigationPage2.PageVisible = False
        End If

        If LeaveApplication = "Y" Then
            NavigationPage3.PageVisible = True
        Else
            NavigationPage3.PageVisible = False
        End If

    End Sub

    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        ' Indexes 0, 1 and 2 map to pages 1, 2 and 3; any other index adds no screen.
        If NavigationPane1.SelectedPageIndex = 0 Then
            ' Runs before each new screen is added, so every selection rebuilds the page's screen.
            ClearAndDispose(NavigationPage1)
            Dim ObjUser As New XtraLeaveMaster
            ObjUser.Dock = DockStyle.Fill
            NavigationPage1.Controls.Add(ObjUser)
            ObjUser.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 1 Then
            ClearAndDispose(NavigationPage2)
            Dim ObjUser As New XtraLeaveAccrual
            ObjUser.Dock = DockStyle.Fill
            NavigationPage2.Controls.Add(ObjUser)
            ObjUser.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 2 Then
            ClearAndDispose(NavigationPage3)
            Dim ObjUser As New XtraLeaveApplication
            ObjUser.Dock = DockStyle.Fill
            NavigationPage3.Controls.Add(ObjUser)
            ObjUser.Show()
        End If
    End Sub
End Class
