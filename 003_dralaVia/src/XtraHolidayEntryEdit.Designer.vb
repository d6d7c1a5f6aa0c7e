<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraHolidayEntryEdit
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditHDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditHoliday = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditComp = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditOT = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 24)
        Me.LabelControl1.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl1.Text = "Date: *"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        '
        'DateEditHDate
        '
        Me.DateEditHDate.Location = New System.Drawing.Point(160, 20)
        Me.DateEditHDate.Size = New System.Drawing.Size(300, 24)
        Me.DateEditHDate.Name = "DateEditHDate"
        Me.DateEditHDate.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 60)
        Me.LabelControl2.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl2.Text = "Holiday: *"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 2
        '
        'TextEditHoliday
        '
        Me.TextEditHoliday.Location = New System.Drawing.Point(160, 56)
        Me.TextEditHoliday.Size = New System.Drawing.Size(300, 24)
        Me.TextEditHoliday.Name = "TextEditHoliday"
        Me.TextEditHoliday.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 96)
        Me.LabelControl3.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl3.Text = "Company Code: *"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 4
        '
        'TextEditComp
        '
        Me.TextEditComp.Location = New System.Drawing.Point(160, 92)
        Me.TextEditComp.Size = New System.Drawing.Size(300, 24)
        Me.TextEditComp.Name = "TextEditComp"
        Me.TextEditComp.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 132)
        Me.LabelControl4.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl4.Text = "OT Factor:"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 6
        '
        'TextEditOT
        '
        Me.TextEditOT.Location = New System.Drawing.Point(160, 128)
        Me.TextEditOT.Size = New System.Drawing.Size(300, 24)
        Me.TextEditOT.Name = "TextEditOT"
        Me.TextEditOT.TabIndex = 7
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(300, 180)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 8
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(390, 195)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 9
        '
        'XtraHolidayEntryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 240)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.DateEditHDate)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEditHoliday)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TextEditComp)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TextEditOT)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraHolidayEntryEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holiday"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditHDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditHoliday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditComp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditOT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
