''' <summary>
''' Builds a navigation pane of master-data pages whose captions come from resource lookups, and
''' shows or hides pages according to "Y" flags on Common when the control loads. On load, it sizes
''' itself to its parent and selects the Company page, or the first visible page after it. Whenever
''' the selected page changes, a fresh editor control for that page is created, docked to fill it
''' and added to it. The index-to-page mapping assumes the pane's pages are ordered NavigationPage1
''' to NavigationPage10.
''' </summary>
Public Class XtraMasterMenu
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Captions are fetched by key from res_man using cul; only the first nine pages get a
        ' caption here, so NavigationPage10 keeps whatever caption the designer set.
        NavigationPage1.Caption = res_man.GetString("company", cul)
        NavigationPage2.Caption = res_man.GetString("branch", cul)
        NavigationPage3.Caption = res_man.GetString("department", cul)
        NavigationPage4.Caption = res_man.GetString("shift", cul)
        NavigationPage5.Caption = res_man.GetString("grade", cul)
        NavigationPage6.Caption = res_man.GetString("employeegroup", cul)
        NavigationPage7.Caption = res_man.GetString("bankmaster", cul)
        NavigationPage8.Caption = res_man.GetString("dispensary", cul)
        NavigationPage9.Caption = res_man.GetString("category", cul)
        ' Add any initialization after the InitializeComponent() call.
        NavigationPane1.Width = NavigationPane1.Parent.Width
        NavHeight = NavigationPage1.Height
        NavWidth = NavigationPage1.Width
    End Sub
    Private Sub XtraMasterMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NavigationPage1.Width = NavigationPage1.Parent.Width
        ' Load reads Me.Parent, so the control must already be placed in a container before it
        ' loads.
        Me.Width = Me.Parent.Width
        Me.Height = Me.Parent.Height
        NavigationPane1.Width = NavigationPage1.Parent.Width
        NavHeight = NavigationPage1.Height
        NavWidth = NavigationPage1.Width
        ' Each flag must equal exactly "Y" to show its page; any other value, including Nothing,
        ' which VB compares as an empty string, hides it.
        If Common.Company = "Y" Then
            NavigationPage1.PageVisible = True
            NavigationPane1.SelectedPage = NavigationPage1
        Else
            NavigationPage1.PageVisible = False
        End If
        If Common.Department = "Y" Then
            NavigationPage3.PageVisible = True
        Else
            NavigationPage3.PageVisible = False
        End If
        ' The Section flag drives NavigationPage6, whose caption comes from the "employeegroup"
        ' key.
        If Common.Section = "Y" Then
            NavigationPage6.PageVisible = True
        Else
            NavigationPage6.PageVisible = False
        End If
        If Common.Grade = "Y" Then
            NavigationPage5.PageVisible = True
        Else
            NavigationPage5.PageVisible = False
        End If
        If Common.Category = "Y" Then
            NavigationPage9.PageVisible = True
        Else
            NavigationPage9.PageVisible = False
        End If
        If Common.Shift = "Y" Then
            NavigationPage4.PageVisible = True
        Else
            NavigationPage4.PageVisible = False
        End If
        If Common.Employee = "Y" Then
            NavigationPage10.PageVisible = True
        Else
            NavigationPage10.PageVisible = False
        End If

        ' When Company is hidden, the first visible page in the order 2 to 10 is selected. Load
        ' never changes the visibility of pages 2, 7 and 8, so their visibility is whatever the
        ' designer set. If no page qualifies, the selection is left as it was.
        If NavigationPage1.PageVisible = False Then
            If NavigationPage2.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage2
            ElseIf NavigationPage3.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage3
            ElseIf NavigationPage4.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage4
            ElseIf NavigationPage5.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage5
            ElseIf NavigationPage6.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage6
            ElseIf NavigationPage7.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage7
            ElseIf NavigationPage8.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage8
            ElseIf NavigationPage9.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage9
            ElseIf NavigationPage10.PageVisible = True Then
                NavigationPane1.SelectedPage = NavigationPage10
            End If

        End If

    End Sub
    ''' <summary>
    ''' Each selection builds a new instance of that page's editor, and ClearAndDispose is called on
    ''' the page before the new control is added.
    ''' </summary>
    Private Sub NavigationPane1_SelectedPageIndexChanged(sender As Object, e As EventArgs) Handles NavigationPane1.SelectedPageIndexChanged
        ' Index n maps to NavigationPage(n+1). For example, index 4 selects NavigationPage5, which
        ' is captioned "grade" and gets an XtraGrade editor.
        If NavigationPane1.SelectedPageIndex = 0 Then
            ClearAndDispose(NavigationPage1)
            Dim Comp As New XtraCompany()
            ' Docking to Fill makes the editor take the whole page area, which was sized to the
            ' parent during Load.
            Comp.Dock = DockStyle.Fill
            NavigationPage1.Controls.Add(Comp)
            Comp.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 1 Then
            ClearAndDispose(NavigationPage2)
            Dim Branch As New XtraBranch()
            Branch.Dock = DockStyle.Fill
            NavigationPage2.Controls.Add(Branch)
            Branch.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 2 Then
            ClearAndDispose(NavigationPage3)
            Dim Dept As New XtraDeparment()
            Dept.Dock = DockStyle.Fill
            NavigationPage3.Controls.Add(Dept)
            Dept.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 3 Then
            ClearAndDispose(NavigationPage4)
            Dim Shift As New XtraShift()
            Shift.Dock = DockStyle.Fill
            NavigationPage4.Controls.Add(Shift)
            Shift.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 4 Then
            ClearAndDispose(NavigationPage5)
            Dim Grade As New XtraGrade()
            Grade.Dock = DockStyle.Fill
            NavigationPage5.Controls.Add(Grade)
            Grade.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 5 Then
            ClearAndDispose(NavigationPage6)
            Dim EmpGroup As New XtraEmployeeGroup()
            EmpGroup.Dock = DockStyle.Fill
            NavigationPage6.Controls.Add(EmpGroup)
            EmpGroup.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 6 Then
            ClearAndDispose(NavigationPage7)
            Dim BankMaster As New XtraBankMaster()
            BankMaster.Dock = DockStyle.Fill
            NavigationPage7.Controls.Add(BankMaster)
            BankMaster.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 7 Then
            ClearAndDispose(NavigationPage8)
            Dim Dispansary As New XtraDespansary()
            Dispansary.Dock = DockStyle.Fill
            NavigationPage8.Controls.Add(Dispansary)
            Dispansary.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 8 Then
            ClearAndDispose(NavigationPage9)
            Dim CAtegory As New XtraCategory()
            CAtegory.Dock = DockStyle.Fill
            NavigationPage9.Controls.Add(CAtegory)
            CAtegory.Show()
        ElseIf NavigationPane1.SelectedPageIndex = 9 Then
            ' Index 9 is the last case handled; any other index falls through and nothing is added
            ' to a page.
            ClearAndDispose(NavigationPage10)
            Dim Emp As New XtraEmployee()
            Emp.Dock = DockStyle.Fill
            NavigationPage10.Controls.Add(Emp)
            Emp.Show()
        End If
    End Sub
End Class
