<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraEmployeeCopyToDevice
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonExport = New DevExpress.XtraEditors.SimpleButton() With {.Name = "SimpleButtonExport", .Text = "Export", .Location = New System.Drawing.Point(10, 10), .Size = New System.Drawing.Size(95, 30)}
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl() With {.Name = "GridControl2", .Dock = System.Windows.Forms.DockStyle.Left, .Width = 330}
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView2"}
        Me.GridControl2.MainView = Me.GridView2
        Me.GridView2.GridControl = Me.GridControl2
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(700, 50)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.TabIndex = 1
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(115, 10)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 2
        '
        'XtraEmployeeCopyToDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 450)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonClose)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonExport)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraEmployeeCopyToDevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export to Device"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
