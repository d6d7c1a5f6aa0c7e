<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraCommunicationForm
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Name = "GridControl1"
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.OptionsBehavior.Editable = False
        Me.SimpleButtonNew = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonNew.Text = "Download New Logs"
        Me.SimpleButtonNew.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SimpleButtonNew.Name = "SimpleButtonNew"
        Me.SimpleButtonAll = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonAll.Text = "Download All Logs"
        Me.SimpleButtonAll.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SimpleButtonAll.Name = "SimpleButtonAll"
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GridControl1, Me.SimpleButtonNew, Me.SimpleButtonAll, Me.SimpleButtonClose})
        Me.Name = "XtraCommunicationForm"
        Me.Text = "Log Management"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButtonNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
