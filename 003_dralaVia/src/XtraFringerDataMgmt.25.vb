Imports System.Reflection

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm
    ' The clicked template row's enroll number and name (XtraFringerDataMgmt.24.vb).
    Dim EnrollNumber, UserName As String

    ''' <summary>F9 clocks take the FK-series enroll data as the Bio clocks do.</summary>
    Private Sub cmdSetAllEnrollData_F9_All(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal isStringId As Boolean, ByVal f9 As mdlPublic_f9, ByVal mnCommHandleIndex As Long)
        cmdSetAllEnrollData_bio_All(mMachine_ID, mUser_ID, FpNo, LstMachineIdDest, isStringId, mnCommHandleIndex)
    End Sub

    Private Sub cmdSetAllEnrollData_TF01_All(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal source As String, ByVal userName As String)
        cmdSetAllEnrollData_TF01_AllVer1(mMachine_ID, mUser_ID, FpNo, LstMachineIdDest, source)
    End Sub

    ''' <summary>Builds every control and component the form's fields name, stacked in the plainest layout.</summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim made As New List(Of Object)
        For Each p As PropertyInfo In GetType(XtraFringerDataMgmt).GetProperties(flags)
            Dim t As Type = p.PropertyType
            If Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 OrElse t.IsAbstract OrElse Not GetType(System.ComponentModel.IComponent).IsAssignableFrom(t) OrElse GetType(Form).IsAssignableFrom(t) Then Continue For
            Dim c As Object = If(t.GetConstructor({GetType(System.ComponentModel.IContainer)}) IsNot Nothing, Activator.CreateInstance(t, Me.components), Activator.CreateInstance(t))
            p.SetValue(Me, c)
            made.Add(c)
            If TypeOf c Is Control Then
                CType(c, Control).Name = p.Name
                CType(c, Control).Dock = DockStyle.Top
                Me.Controls.Add(CType(c, Control))
            End If
        Next
        For Each v In made.OfType(Of DevExpress.XtraGrid.Views.Grid.GridView)()
            Dim grid = made.OfType(Of DevExpress.XtraGrid.GridControl)().FirstOrDefault(Function(g) g.MainView Is Nothing)
            If grid IsNot Nothing Then
                grid.MainView = v
                v.GridControl = grid
            End If
        Next
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Name = "XtraFringerDataMgmt"
        Me.Text = "Template Management"
    End Sub
End Class
