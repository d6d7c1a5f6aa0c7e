<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraHolidayEntryEdit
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
        Me.LabelDateEditHDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditHDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelTextEditHoliday = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditHoliday = New DevExpress.XtraEditors.TextEdit()
        Me.LabelTextEditOT = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditOT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelCheckedComboBoxEditComp = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditComp = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelCheckedComboBoxEditLoc = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditLoc = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelCheckedComboBoxEditDept = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditDept = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'DateEditHDate
        '
        Me.LabelDateEditHDate.Location = New System.Drawing.Point(12, 20)
        Me.LabelDateEditHDate.Size = New System.Drawing.Size(140, 18)
        Me.LabelDateEditHDate.Text = "Date: *"
        Me.LabelDateEditHDate.Name = "LabelDateEditHDate"
        Me.DateEditHDate.Location = New System.Drawing.Point(162, 16)
        Me.DateEditHDate.Size = New System.Drawing.Size(290, 24)
        Me.DateEditHDate.Name = "DateEditHDate"
        Me.DateEditHDate.TabIndex = 1
        '
        'TextEditHoliday
        '
        Me.LabelTextEditHoliday.Location = New System.Drawing.Point(12, 52)
        Me.LabelTextEditHoliday.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditHoliday.Text = "Holiday: *"
        Me.LabelTextEditHoliday.Name = "LabelTextEditHoliday"
        Me.TextEditHoliday.Location = New System.Drawing.Point(162, 48)
        Me.TextEditHoliday.Size = New System.Drawing.Size(290, 24)
        Me.TextEditHoliday.Properties.MaxLength = 50
        Me.TextEditHoliday.Name = "TextEditHoliday"
        Me.TextEditHoliday.TabIndex = 2
        '
        'TextEditOT
        '
        Me.LabelTextEditOT.Location = New System.Drawing.Point(12, 84)
        Me.LabelTextEditOT.Size = New System.Drawing.Size(140, 18)
        Me.LabelTextEditOT.Text = "OT Factor:"
        Me.LabelTextEditOT.Name = "LabelTextEditOT"
        Me.TextEditOT.Location = New System.Drawing.Point(162, 80)
        Me.TextEditOT.Size = New System.Drawing.Size(290, 24)
        Me.TextEditOT.Name = "TextEditOT"
        Me.TextEditOT.TabIndex = 3
        '
        'CheckedComboBoxEditComp
        '
        Me.LabelCheckedComboBoxEditComp.Location = New System.Drawing.Point(12, 116)
        Me.LabelCheckedComboBoxEditComp.Size = New System.Drawing.Size(140, 18)
        Me.LabelCheckedComboBoxEditComp.Text = "Company: *"
        Me.LabelCheckedComboBoxEditComp.Name = "LabelCheckedComboBoxEditComp"
        Me.CheckedComboBoxEditComp.Location = New System.Drawing.Point(162, 112)
        Me.CheckedComboBoxEditComp.Size = New System.Drawing.Size(290, 24)
        Me.CheckedComboBoxEditComp.Name = "CheckedComboBoxEditComp"
        Me.CheckedComboBoxEditComp.TabIndex = 4
        '
        'CheckedComboBoxEditLoc
        '
        Me.LabelCheckedComboBoxEditLoc.Location = New System.Drawing.Point(12, 148)
        Me.LabelCheckedComboBoxEditLoc.Size = New System.Drawing.Size(140, 18)
        Me.LabelCheckedComboBoxEditLoc.Text = "Location:"
        Me.LabelCheckedComboBoxEditLoc.Name = "LabelCheckedComboBoxEditLoc"
        Me.CheckedComboBoxEditLoc.Location = New System.Drawing.Point(162, 144)
        Me.CheckedComboBoxEditLoc.Size = New System.Drawing.Size(290, 24)
        Me.CheckedComboBoxEditLoc.Name = "CheckedComboBoxEditLoc"
        Me.CheckedComboBoxEditLoc.TabIndex = 5
        '
        'CheckedComboBoxEditDept
        '
        Me.LabelCheckedComboBoxEditDept.Location = New System.Drawing.Point(12, 180)
        Me.LabelCheckedComboBoxEditDept.Size = New System.Drawing.Size(140, 18)
        Me.LabelCheckedComboBoxEditDept.Text = "Department:"
        Me.LabelCheckedComboBoxEditDept.Name = "LabelCheckedComboBoxEditDept"
        Me.CheckedComboBoxEditDept.Location = New System.Drawing.Point(162, 176)
        Me.CheckedComboBoxEditDept.Size = New System.Drawing.Size(290, 24)
        Me.CheckedComboBoxEditDept.Name = "CheckedComboBoxEditDept"
        Me.CheckedComboBoxEditDept.TabIndex = 6
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(252, 220)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 7
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(362, 220)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 8
        '
        'XtraHolidayEntryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 265)
        Me.Controls.Add(Me.LabelDateEditHDate)
        Me.Controls.Add(Me.DateEditHDate)
        Me.Controls.Add(Me.LabelTextEditHoliday)
        Me.Controls.Add(Me.TextEditHoliday)
        Me.Controls.Add(Me.LabelTextEditOT)
        Me.Controls.Add(Me.TextEditOT)
        Me.Controls.Add(Me.LabelCheckedComboBoxEditComp)
        Me.Controls.Add(Me.CheckedComboBoxEditComp)
        Me.Controls.Add(Me.LabelCheckedComboBoxEditLoc)
        Me.Controls.Add(Me.CheckedComboBoxEditLoc)
        Me.Controls.Add(Me.LabelCheckedComboBoxEditDept)
        Me.Controls.Add(Me.CheckedComboBoxEditDept)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraHolidayEntryEdit"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holiday"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelDateEditHDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditHDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelTextEditHoliday As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditHoliday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTextEditOT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditOT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCheckedComboBoxEditComp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditComp As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelCheckedComboBoxEditLoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditLoc As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelCheckedComboBoxEditDept As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditDept As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
