<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDataMaintenance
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelLookUpEditEmp = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditEmp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelDateEditFrom = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDateEditTo = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditTo = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButtonShow = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelLookUpEditShift = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditShift = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelTextEditIn1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditIn1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditOut1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditOut1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditIn2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditIn2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditOut2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditOut2 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LookUpEditEmp
        '
        Me.LabelLookUpEditEmp.Location = New System.Drawing.Point(8, 6)
        Me.LabelLookUpEditEmp.Text = "Employee"
        Me.LabelLookUpEditEmp.Name = "LabelLookUpEditEmp"
        Me.LookUpEditEmp.Location = New System.Drawing.Point(8, 26)
        Me.LookUpEditEmp.Size = New System.Drawing.Size(150, 22)
        Me.LookUpEditEmp.Name = "LookUpEditEmp"
        Me.LookUpEditEmp.TabIndex = 0
        '
        'DateEditFrom
        '
        Me.LabelDateEditFrom.Location = New System.Drawing.Point(166, 6)
        Me.LabelDateEditFrom.Text = "From Date"
        Me.LabelDateEditFrom.Name = "LabelDateEditFrom"
        Me.DateEditFrom.Location = New System.Drawing.Point(166, 26)
        Me.DateEditFrom.Size = New System.Drawing.Size(95, 22)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.TabIndex = 1
        '
        'DateEditTo
        '
        Me.LabelDateEditTo.Location = New System.Drawing.Point(269, 6)
        Me.LabelDateEditTo.Text = "To Date"
        Me.LabelDateEditTo.Name = "LabelDateEditTo"
        Me.DateEditTo.Location = New System.Drawing.Point(269, 26)
        Me.DateEditTo.Size = New System.Drawing.Size(95, 22)
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.TabIndex = 2
        '
        'SimpleButtonShow
        '
        Me.SimpleButtonShow.Location = New System.Drawing.Point(372, 26)
        Me.SimpleButtonShow.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonShow.Text = "Show"
        Me.SimpleButtonShow.Name = "SimpleButtonShow"
        Me.SimpleButtonShow.TabIndex = 3
        '
        'LookUpEditShift
        '
        Me.LabelLookUpEditShift.Location = New System.Drawing.Point(465, 6)
        Me.LabelLookUpEditShift.Text = "Shift"
        Me.LabelLookUpEditShift.Name = "LabelLookUpEditShift"
        Me.LookUpEditShift.Location = New System.Drawing.Point(465, 26)
        Me.LookUpEditShift.Size = New System.Drawing.Size(150, 22)
        Me.LookUpEditShift.Name = "LookUpEditShift"
        Me.LookUpEditShift.TabIndex = 4
        '
        'TextEditIn1
        '
        Me.LabelTextEditIn1.Location = New System.Drawing.Point(623, 6)
        Me.LabelTextEditIn1.Text = "In 1 (HH:mm)"
        Me.LabelTextEditIn1.Name = "LabelTextEditIn1"
        Me.TextEditIn1.Location = New System.Drawing.Point(623, 26)
        Me.TextEditIn1.Size = New System.Drawing.Size(65, 22)
        Me.TextEditIn1.Name = "TextEditIn1"
        Me.TextEditIn1.TabIndex = 5
        '
        'TextEditOut1
        '
        Me.LabelTextEditOut1.Location = New System.Drawing.Point(696, 6)
        Me.LabelTextEditOut1.Text = "Out 1"
        Me.LabelTextEditOut1.Name = "LabelTextEditOut1"
        Me.TextEditOut1.Location = New System.Drawing.Point(696, 26)
        Me.TextEditOut1.Size = New System.Drawing.Size(65, 22)
        Me.TextEditOut1.Name = "TextEditOut1"
        Me.TextEditOut1.TabIndex = 6
        '
        'TextEditIn2
        '
        Me.LabelTextEditIn2.Location = New System.Drawing.Point(769, 6)
        Me.LabelTextEditIn2.Text = "In 2"
        Me.LabelTextEditIn2.Name = "LabelTextEditIn2"
        Me.TextEditIn2.Location = New System.Drawing.Point(769, 26)
        Me.TextEditIn2.Size = New System.Drawing.Size(65, 22)
        Me.TextEditIn2.Name = "TextEditIn2"
        Me.TextEditIn2.TabIndex = 7
        '
        'TextEditOut2
        '
        Me.LabelTextEditOut2.Location = New System.Drawing.Point(842, 6)
        Me.LabelTextEditOut2.Text = "Out 2"
        Me.LabelTextEditOut2.Name = "LabelTextEditOut2"
        Me.TextEditOut2.Location = New System.Drawing.Point(842, 26)
        Me.TextEditOut2.Size = New System.Drawing.Size(65, 22)
        Me.TextEditOut2.Name = "TextEditOut2"
        Me.TextEditOut2.TabIndex = 8
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(915, 26)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonSave.Text = "Save Day"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 9
        '
        'SimpleButtonUpload
        '
        Me.SimpleButtonUpload.Location = New System.Drawing.Point(1008, 26)
        Me.SimpleButtonUpload.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonUpload.Text = "Upload"
        Me.SimpleButtonUpload.Name = "SimpleButtonUpload"
        Me.SimpleButtonUpload.TabIndex = 10
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1145, 58)
        Me.PanelControl1.Controls.Add(Me.LabelLookUpEditEmp)
        Me.PanelControl1.Controls.Add(Me.LookUpEditEmp)
        Me.PanelControl1.Controls.Add(Me.LabelDateEditFrom)
        Me.PanelControl1.Controls.Add(Me.DateEditFrom)
        Me.PanelControl1.Controls.Add(Me.LabelDateEditTo)
        Me.PanelControl1.Controls.Add(Me.DateEditTo)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonShow)
        Me.PanelControl1.Controls.Add(Me.LabelLookUpEditShift)
        Me.PanelControl1.Controls.Add(Me.LookUpEditShift)
        Me.PanelControl1.Controls.Add(Me.LabelTextEditIn1)
        Me.PanelControl1.Controls.Add(Me.TextEditIn1)
        Me.PanelControl1.Controls.Add(Me.LabelTextEditOut1)
        Me.PanelControl1.Controls.Add(Me.TextEditOut1)
        Me.PanelControl1.Controls.Add(Me.LabelTextEditIn2)
        Me.PanelControl1.Controls.Add(Me.TextEditIn2)
        Me.PanelControl1.Controls.Add(Me.LabelTextEditOut2)
        Me.PanelControl1.Controls.Add(Me.TextEditOut2)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonSave)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonUpload)
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraDataMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraDataMaintenance"
        Me.Size = New System.Drawing.Size(1145, 568)
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelLookUpEditEmp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditEmp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelDateEditFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDateEditTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelLookUpEditShift As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditShift As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelTextEditIn1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditIn1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditOut1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditOut1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditIn2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditIn2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditOut2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditOut2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
