<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraEmployeeQuickEdit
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
        Me.LabelTextEditCount = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditCount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelLookUpEditComp = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditComp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditLoc = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditLoc = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditDept = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditDept = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditCat = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditCat = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditGrade = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditGrade = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelLookUpEditGroup = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelComboBoxEditActive = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditActive = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelDateEditValidFrom = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValidFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelDateEditValidTo = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValidTo = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TextEditCount
        '
        Me.LabelTextEditCount.Location = New System.Drawing.Point(12, 20)
        Me.LabelTextEditCount.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditCount.Text = "Employees:"
        Me.LabelTextEditCount.Name = "LabelTextEditCount"
        Me.TextEditCount.Location = New System.Drawing.Point(162, 16)
        Me.TextEditCount.Size = New System.Drawing.Size(290, 24)
        Me.TextEditCount.Enabled = False
        Me.TextEditCount.Name = "TextEditCount"
        Me.TextEditCount.TabIndex = 1
        '
        'LookUpEditComp
        '
        Me.LabelLookUpEditComp.Location = New System.Drawing.Point(12, 52)
        Me.LabelLookUpEditComp.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditComp.Text = "Company:"
        Me.LabelLookUpEditComp.Name = "LabelLookUpEditComp"
        Me.LookUpEditComp.Location = New System.Drawing.Point(162, 48)
        Me.LookUpEditComp.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditComp.Name = "LookUpEditComp"
        Me.LookUpEditComp.TabIndex = 2
        '
        'LookUpEditLoc
        '
        Me.LabelLookUpEditLoc.Location = New System.Drawing.Point(12, 84)
        Me.LabelLookUpEditLoc.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditLoc.Text = "Location:"
        Me.LabelLookUpEditLoc.Name = "LabelLookUpEditLoc"
        Me.LookUpEditLoc.Location = New System.Drawing.Point(162, 80)
        Me.LookUpEditLoc.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditLoc.Name = "LookUpEditLoc"
        Me.LookUpEditLoc.TabIndex = 3
        '
        'LookUpEditDept
        '
        Me.LabelLookUpEditDept.Location = New System.Drawing.Point(12, 116)
        Me.LabelLookUpEditDept.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditDept.Text = "Department:"
        Me.LabelLookUpEditDept.Name = "LabelLookUpEditDept"
        Me.LookUpEditDept.Location = New System.Drawing.Point(162, 112)
        Me.LookUpEditDept.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditDept.Name = "LookUpEditDept"
        Me.LookUpEditDept.TabIndex = 4
        '
        'LookUpEditCat
        '
        Me.LabelLookUpEditCat.Location = New System.Drawing.Point(12, 148)
        Me.LabelLookUpEditCat.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditCat.Text = "Category:"
        Me.LabelLookUpEditCat.Name = "LabelLookUpEditCat"
        Me.LookUpEditCat.Location = New System.Drawing.Point(162, 144)
        Me.LookUpEditCat.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditCat.Name = "LookUpEditCat"
        Me.LookUpEditCat.TabIndex = 5
        '
        'LookUpEditGrade
        '
        Me.LabelLookUpEditGrade.Location = New System.Drawing.Point(12, 180)
        Me.LabelLookUpEditGrade.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditGrade.Text = "Grade:"
        Me.LabelLookUpEditGrade.Name = "LabelLookUpEditGrade"
        Me.LookUpEditGrade.Location = New System.Drawing.Point(162, 176)
        Me.LookUpEditGrade.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditGrade.Name = "LookUpEditGrade"
        Me.LookUpEditGrade.TabIndex = 6
        '
        'LookUpEditGroup
        '
        Me.LabelLookUpEditGroup.Location = New System.Drawing.Point(12, 212)
        Me.LabelLookUpEditGroup.Size = New System.Drawing.Size(140, 18)
        Me.LabelLookUpEditGroup.Text = "Employee Group:"
        Me.LabelLookUpEditGroup.Name = "LabelLookUpEditGroup"
        Me.LookUpEditGroup.Location = New System.Drawing.Point(162, 208)
        Me.LookUpEditGroup.Size = New System.Drawing.Size(290, 24)
        Me.LookUpEditGroup.Name = "LookUpEditGroup"
        Me.LookUpEditGroup.TabIndex = 7
        '
        'ComboBoxEditActive
        '
        Me.LabelComboBoxEditActive.Location = New System.Drawing.Point(12, 244)
        Me.LabelComboBoxEditActive.Size = New System.Drawing.Size(140, 18)
        Me.LabelComboBoxEditActive.Text = "Active (Y/N):"
        Me.LabelComboBoxEditActive.Name = "LabelComboBoxEditActive"
        Me.ComboBoxEditActive.Location = New System.Drawing.Point(162, 240)
        Me.ComboBoxEditActive.Size = New System.Drawing.Size(290, 24)
        Me.ComboBoxEditActive.Properties.Items.AddRange(New Object() {"Y", "N"})
        Me.ComboBoxEditActive.Name = "ComboBoxEditActive"
        Me.ComboBoxEditActive.TabIndex = 8
        '
        'DateEditValidFrom
        '
        Me.LabelDateEditValidFrom.Location = New System.Drawing.Point(12, 276)
        Me.LabelDateEditValidFrom.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditValidFrom.Text = "Validity Start:"
        Me.LabelDateEditValidFrom.Name = "LabelDateEditValidFrom"
        Me.DateEditValidFrom.Location = New System.Drawing.Point(162, 272)
        Me.DateEditValidFrom.Size = New System.Drawing.Size(290, 24)
        Me.DateEditValidFrom.Name = "DateEditValidFrom"
        Me.DateEditValidFrom.TabIndex = 9
        '
        'DateEditValidTo
        '
        Me.LabelDateEditValidTo.Location = New System.Drawing.Point(12, 308)
        Me.LabelDateEditValidTo.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditValidTo.Text = "Validity End:"
        Me.LabelDateEditValidTo.Name = "LabelDateEditValidTo"
        Me.DateEditValidTo.Location = New System.Drawing.Point(162, 304)
        Me.DateEditValidTo.Size = New System.Drawing.Size(290, 24)
        Me.DateEditValidTo.Name = "DateEditValidTo"
        Me.DateEditValidTo.TabIndex = 10
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(252, 348)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 11
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(362, 348)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 12
        '
        'XtraEmployeeQuickEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 393)
        Me.Controls.Add(Me.LabelTextEditCount)
        Me.Controls.Add(Me.TextEditCount)
        Me.Controls.Add(Me.LabelLookUpEditComp)
        Me.Controls.Add(Me.LookUpEditComp)
        Me.Controls.Add(Me.LabelLookUpEditLoc)
        Me.Controls.Add(Me.LookUpEditLoc)
        Me.Controls.Add(Me.LabelLookUpEditDept)
        Me.Controls.Add(Me.LookUpEditDept)
        Me.Controls.Add(Me.LabelLookUpEditCat)
        Me.Controls.Add(Me.LookUpEditCat)
        Me.Controls.Add(Me.LabelLookUpEditGrade)
        Me.Controls.Add(Me.LookUpEditGrade)
        Me.Controls.Add(Me.LabelLookUpEditGroup)
        Me.Controls.Add(Me.LookUpEditGroup)
        Me.Controls.Add(Me.LabelComboBoxEditActive)
        Me.Controls.Add(Me.ComboBoxEditActive)
        Me.Controls.Add(Me.LabelDateEditValidFrom)
        Me.Controls.Add(Me.DateEditValidFrom)
        Me.Controls.Add(Me.LabelDateEditValidTo)
        Me.Controls.Add(Me.DateEditValidTo)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraEmployeeQuickEdit"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelTextEditCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelLookUpEditComp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditComp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditLoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditLoc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditDept As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditDept As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditCat As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditGrade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditGrade As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelLookUpEditGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelComboBoxEditActive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditActive As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelDateEditValidFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValidFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelDateEditValidTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValidTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
