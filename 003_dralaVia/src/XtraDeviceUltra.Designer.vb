<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDeviceUltra
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Devices = New XtraDevice With {.Dock = System.Windows.Forms.DockStyle.Fill, .Name = "Devices", .UltraOnly = True}
        Me.Controls.Add(Me.Devices)
        Me.Name = "XtraDeviceUltra"
        Me.Size = New System.Drawing.Size(900, 500)
    End Sub

    Friend WithEvents Devices As XtraDevice
End Class
