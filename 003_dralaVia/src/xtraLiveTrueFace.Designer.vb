<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xtraLiveTrueFace
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.StreamPlayerControl1 = New WebEye.StreamPlayerControl()
        Me.StreamPlayerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StreamPlayerControl1.Name = "StreamPlayerControl1"
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.StreamPlayerControl1})
        Me.Name = "xtraLiveTrueFace"
        Me.Text = "Live Video"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Friend WithEvents StreamPlayerControl1 As WebEye.StreamPlayerControl
End Class
