<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDataProcess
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
        Me.SimpleButtonProcess = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonShow = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlEmp = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEmp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1000, 50)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "From Date"
        '
        'DateEditFrom
        '
        Me.DateEditFrom.Location = New System.Drawing.Point(90, 12)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.Size = New System.Drawing.Size(120, 24)
        Me.DateEditFrom.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(225, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "To Date"
        '
        'DateEditTo
        '
        Me.DateEditTo.Location = New System.Drawing.Point(290, 12)
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.Size = New System.Drawing.Size(120, 24)
        Me.DateEditTo.TabIndex = 2
        '
        'SimpleButtonProcess
        '
        Me.SimpleButtonProcess.Location = New System.Drawing.Point(430, 10)
        Me.SimpleButtonProcess.Name = "SimpleButtonProcess"
        Me.SimpleButtonProcess.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonProcess.TabIndex = 3
        Me.SimpleButtonProcess.Text = "Process"
        '
        'SimpleButtonShow
        '
        Me.SimpleButtonShow.Location = New System.Drawing.Point(540, 10)
        Me.SimpleButtonShow.Name = "SimpleButtonShow"
        Me.SimpleButtonShow.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButtonShow.TabIndex = 4
        Me.SimpleButtonShow.Text = "Show"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(660, 16)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Tick the employees to process (none ticked: all)"
        '
        'GridControlEmp
        '
        Me.GridControlEmp.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridControlEmp.MainView = Me.GridViewEmp
        Me.GridControlEmp.Name = "GridControlEmp"
        Me.GridControlEmp.Size = New System.Drawing.Size(330, 550)
        Me.GridControlEmp.TabIndex = 5
        Me.GridControlEmp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEmp})
        '
        'GridViewEmp
        '
        Me.GridViewEmp.GridControl = Me.GridControlEmp
        Me.GridViewEmp.Name = "GridViewEmp"
        Me.GridViewEmp.OptionsBehavior.Editable = False
        Me.GridViewEmp.OptionsSelection.MultiSelect = True
        Me.GridViewEmp.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewEmp.OptionsView.ShowGroupPanel = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraDataProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GridControlEmp)
        Me.Controls.Add(Me.PanelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.DateEditFrom)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.DateEditTo)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonProcess)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonShow)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraDataProcess"
        Me.Size = New System.Drawing.Size(1000, 600)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlEmp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewEmp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
