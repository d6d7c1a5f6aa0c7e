''' <summary>
''' Hosts the payroll management screens inside a navigation pane, sizing itself to its container on
''' load. Each time the pane's selected page changes, the handler calls ClearAndDispose on the
''' matching page, then docks a newly created screen into it. Each selection builds a fresh screen
''' instance rather than reusing one.
''' </summary>
Public Class XtraPayrollMgmtMenu

    ''' <summary>
    ''' The page and pane are widened to the parent's width first, so NavHeight and NavWidth record
    ''' page one's size after resizing.
    ''' </summary>
    Private Sub XtraPayrollMgmtMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NavigationPage1.Width = NavigationPage1.Parent.Width
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        NavigationPane1.Width = NavigationPage1.Parent.Width
        NavHeight = NavigationPage1.Height
        NavWidth = NavigationPage1.Width
    End Sub


    ''' <summary>
    ''' Index 0 loads employee payroll, 1 setup, 2 formulas and 3 processing. Any index without a
    ''' branch, such as 6, changes nothing.
    ''' </summary>
    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        If NavigationPane1.SelectedPageIndex = 0 Then
            ClearAndDispose(NavigationPage1)
            Dim _dc As New XtraEmployeePayroll
            _dc.Dock = DockStyle.Fill
            NavigationPage1.Controls.Add(_dc)
            _dc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 1 Then
            ClearAndDispose(NavigationPage2)
            Dim _dc As New XtraPayrollSetup
            _dc.Dock = DockStyle.Fill
            NavigationPage2.Controls.Add(_dc)
            _dc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 2 Then
            ClearAndDispose(NavigationPage3)
            Dim _dc As New XtraFormulaSetup
            _dc.Dock = DockStyle.Fill
            NavigationPage3.Controls.Add(_dc)
            _dc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 3 Then
            ClearAndDispose(NavigationPage4)
            Dim _dc As New XtraPayrollProcess
            _dc.Dock = DockStyle.Fill
            NavigationPage4.Controls.Add(_dc)
            _dc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 5 Then
            ClearAndDispose(NavigationPage5)
            Dim _dc As New XtraLoanAdvance
            _dc.Dock = DockStyle.Fill
            NavigationPage5.Controls.Add(_dc)
            _dc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 7 Then
            ClearAndDispose(NavigationPage7)
            Dim _dc As New XtraReportsPay
            _dc.Dock = DockStyle.Fill
            NavigationPage7.Controls.Add(_dc)
            _dc.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 4 Then
            ClearAndDispose(NavigationPage8)
            Dim _dc As New XtraPayMaintenance
            _dc.Dock = DockStyle.Fill
            NavigationPage8.Controls.Add(_dc)
            _dc.Show()
        End If
    End Sub
End Class
