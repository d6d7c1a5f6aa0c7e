<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraPayrollProcess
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
        Me.DateEditMonth = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPaycode = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonShow = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Size = New System.Drawing.Size(900, 50)
        Me.PanelControl1.Name = "PanelControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Size = New System.Drawing.Size(45, 18)
        Me.LabelControl1.Text = "Month"
        Me.LabelControl1.Name = "LabelControl1"
        '
        'DateEditMonth
        '
        Me.DateEditMonth.Location = New System.Drawing.Point(60, 12)
        Me.DateEditMonth.Size = New System.Drawing.Size(150, 24)
        Me.DateEditMonth.Properties.Mask.EditMask = "MMMM yyyy"
        Me.DateEditMonth.Name = "DateEditMonth"
        Me.DateEditMonth.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(225, 16)
        Me.LabelControl2.Size = New System.Drawing.Size(160, 18)
        Me.LabelControl2.Text = "Paycode (blank for all)"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'TextEditPaycode
        '
        Me.TextEditPaycode.Location = New System.Drawing.Point(390, 12)
        Me.TextEditPaycode.Size = New System.Drawing.Size(110, 24)
        Me.TextEditPaycode.Name = "TextEditPaycode"
        Me.TextEditPaycode.TabIndex = 3
        '
        'SimpleButtonProcess
        '
        Me.SimpleButtonProcess.Location = New System.Drawing.Point(515, 10)
        Me.SimpleButtonProcess.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonProcess.Text = "Process"
        Me.SimpleButtonProcess.Name = "SimpleButtonProcess"
        Me.SimpleButtonProcess.TabIndex = 4
        '
        'SimpleButtonShow
        '
        Me.SimpleButtonShow.Location = New System.Drawing.Point(625, 10)
        Me.SimpleButtonShow.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonShow.Text = "Show"
        Me.SimpleButtonShow.Name = "SimpleButtonShow"
        Me.SimpleButtonShow.TabIndex = 5
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridControl1.Name = "GridControl1"
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'XtraPayrollProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.DateEditMonth)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TextEditPaycode)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonProcess)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonShow)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraPayrollProcess"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPaycode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
