<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraAutoDownloadLogs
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Name = "LabelControl1"
        Me.TimerClose.Interval = 500
        Me.ClientSize = New System.Drawing.Size(400, 80)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl1})
        Me.Name = "XtraAutoDownloadLogs"
        Me.Text = "Auto Download Logs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerClose As System.Windows.Forms.Timer
End Class
