<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraPayArrear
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
        Me.DateEditFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditMonth = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButtonShow = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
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
        Me.LabelControl1.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl1.Text = "From"
        Me.LabelControl1.Name = "LabelControl1"
        '
        'DateEditFrom
        '
        Me.DateEditFrom.Location = New System.Drawing.Point(55, 12)
        Me.DateEditFrom.Size = New System.Drawing.Size(140, 24)
        Me.DateEditFrom.Properties.Mask.EditMask = "MMMM yyyy"
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(205, 16)
        Me.LabelControl2.Size = New System.Drawing.Size(25, 18)
        Me.LabelControl2.Text = "To"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'DateEditTo
        '
        Me.DateEditTo.Location = New System.Drawing.Point(232, 12)
        Me.DateEditTo.Size = New System.Drawing.Size(140, 24)
        Me.DateEditTo.Properties.Mask.EditMask = "MMMM yyyy"
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(382, 16)
        Me.LabelControl3.Size = New System.Drawing.Size(50, 18)
        Me.LabelControl3.Text = "Paid in"
        Me.LabelControl3.Name = "LabelControl3"
        '
        'DateEditMonth
        '
        Me.DateEditMonth.Location = New System.Drawing.Point(435, 12)
        Me.DateEditMonth.Size = New System.Drawing.Size(140, 24)
        Me.DateEditMonth.Properties.Mask.EditMask = "MMMM yyyy"
        Me.DateEditMonth.Name = "DateEditMonth"
        Me.DateEditMonth.TabIndex = 5
        '
        'SimpleButtonShow
        '
        Me.SimpleButtonShow.Location = New System.Drawing.Point(590, 10)
        Me.SimpleButtonShow.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonShow.Text = "Show"
        Me.SimpleButtonShow.Name = "SimpleButtonShow"
        Me.SimpleButtonShow.TabIndex = 6
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(700, 10)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 7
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
        'XtraPayArrear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.DateEditFrom)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.DateEditTo)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.DateEditMonth)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonShow)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonSave)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraPayArrear"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditMonth As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
