<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraLeaveAccrual
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditYear = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonShow = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonAccrue = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(900, 50)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Year"
        '
        'TextEditYear
        '
        Me.TextEditYear.Location = New System.Drawing.Point(60, 12)
        Me.TextEditYear.Name = "TextEditYear"
        Me.TextEditYear.Properties.MaxLength = 4
        Me.TextEditYear.Size = New System.Drawing.Size(70, 24)
        Me.TextEditYear.TabIndex = 1
        '
        'SimpleButtonShow
        '
        Me.SimpleButtonShow.Location = New System.Drawing.Point(145, 10)
        Me.SimpleButtonShow.Name = "SimpleButtonShow"
        Me.SimpleButtonShow.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonShow.TabIndex = 2
        Me.SimpleButtonShow.Text = "Show"
        '
        'SimpleButtonAccrue
        '
        Me.SimpleButtonAccrue.Location = New System.Drawing.Point(255, 10)
        Me.SimpleButtonAccrue.Name = "SimpleButtonAccrue"
        Me.SimpleButtonAccrue.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonAccrue.TabIndex = 3
        Me.SimpleButtonAccrue.Text = "Accrue"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(375, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Edit the Accrued columns to credit leave; Accrue credits the accrual leaves by attendance"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraLeaveAccrual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TextEditYear)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonShow)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonAccrue)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraLeaveAccrual"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonAccrue As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
