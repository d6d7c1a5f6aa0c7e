<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraLeaveReport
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
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButtonGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditComp = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditDept = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditEmp = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1100, 90)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelControl1, Me.DateEditFrom, Me.LabelControl2, Me.DateEditTo, Me.LabelControl6, Me.ComboBoxEditType, Me.SimpleButtonGenerate, Me.LabelControl3, Me.CheckedComboBoxEditComp, Me.LabelControl4, Me.CheckedComboBoxEditDept, Me.LabelControl5, Me.CheckedComboBoxEditEmp})
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl1.Text = "From Date"
        '
        'DateEditFrom
        '
        Me.DateEditFrom.Location = New System.Drawing.Point(90, 10)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditFrom.Size = New System.Drawing.Size(120, 24)
        Me.DateEditFrom.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(225, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 18)
        Me.LabelControl2.Text = "To Date"
        '
        'DateEditTo
        '
        Me.DateEditTo.Location = New System.Drawing.Point(285, 10)
        Me.DateEditTo.Name = "DateEditTo"
        Me.DateEditTo.Size = New System.Drawing.Size(120, 24)
        Me.DateEditTo.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(425, 14)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(50, 18)
        Me.LabelControl6.Text = "Report"
        '
        'ComboBoxEditType
        '
        Me.ComboBoxEditType.Location = New System.Drawing.Point(480, 10)
        Me.ComboBoxEditType.Name = "ComboBoxEditType"
        Me.ComboBoxEditType.Properties.Items.AddRange(New Object() {"Sanctioned Leave", "Leave Balance"})
        Me.ComboBoxEditType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditType.Size = New System.Drawing.Size(200, 24)
        Me.ComboBoxEditType.TabIndex = 3
        '
        'SimpleButtonGenerate
        '
        Me.SimpleButtonGenerate.Location = New System.Drawing.Point(700, 8)
        Me.SimpleButtonGenerate.Name = "SimpleButtonGenerate"
        Me.SimpleButtonGenerate.Size = New System.Drawing.Size(110, 28)
        Me.SimpleButtonGenerate.TabIndex = 7
        Me.SimpleButtonGenerate.Text = "Generate"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 54)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl3.Text = "Company"
        '
        'CheckedComboBoxEditComp
        '
        Me.CheckedComboBoxEditComp.Location = New System.Drawing.Point(90, 50)
        Me.CheckedComboBoxEditComp.Name = "CheckedComboBoxEditComp"
        Me.CheckedComboBoxEditComp.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEditComp.Size = New System.Drawing.Size(180, 24)
        Me.CheckedComboBoxEditComp.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(285, 54)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl4.Text = "Department"
        '
        'CheckedComboBoxEditDept
        '
        Me.CheckedComboBoxEditDept.Location = New System.Drawing.Point(365, 50)
        Me.CheckedComboBoxEditDept.Name = "CheckedComboBoxEditDept"
        Me.CheckedComboBoxEditDept.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEditDept.Size = New System.Drawing.Size(180, 24)
        Me.CheckedComboBoxEditDept.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(560, 54)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(65, 18)
        Me.LabelControl5.Text = "Employee"
        '
        'CheckedComboBoxEditEmp
        '
        Me.CheckedComboBoxEditEmp.Location = New System.Drawing.Point(630, 50)
        Me.CheckedComboBoxEditEmp.Name = "CheckedComboBoxEditEmp"
        Me.CheckedComboBoxEditEmp.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEditEmp.Size = New System.Drawing.Size(250, 24)
        Me.CheckedComboBoxEditEmp.TabIndex = 6
        '
        'XtraLeaveReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraLeaveReport"
        Me.Size = New System.Drawing.Size(1100, 600)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButtonGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditComp As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditDept As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditEmp As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
