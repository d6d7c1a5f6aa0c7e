<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraEmployeeEdit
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
        Me.TextEditPaycode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditCard = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditComp = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditDept = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditCat = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditGroup = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditJoin = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEditActive = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 24)
        Me.LabelControl1.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl1.Text = "Paycode: *"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        '
        'TextEditPaycode
        '
        Me.TextEditPaycode.Location = New System.Drawing.Point(160, 20)
        Me.TextEditPaycode.Size = New System.Drawing.Size(300, 24)
        Me.TextEditPaycode.Name = "TextEditPaycode"
        Me.TextEditPaycode.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 60)
        Me.LabelControl2.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl2.Text = "Name: *"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 2
        '
        'TextEditName
        '
        Me.TextEditName.Location = New System.Drawing.Point(160, 56)
        Me.TextEditName.Size = New System.Drawing.Size(300, 24)
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 96)
        Me.LabelControl3.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl3.Text = "Card No: *"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 4
        '
        'TextEditCard
        '
        Me.TextEditCard.Location = New System.Drawing.Point(160, 92)
        Me.TextEditCard.Size = New System.Drawing.Size(300, 24)
        Me.TextEditCard.Name = "TextEditCard"
        Me.TextEditCard.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 132)
        Me.LabelControl4.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl4.Text = "Company Code:"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 6
        '
        'TextEditComp
        '
        Me.TextEditComp.Location = New System.Drawing.Point(160, 128)
        Me.TextEditComp.Size = New System.Drawing.Size(300, 24)
        Me.TextEditComp.Name = "TextEditComp"
        Me.TextEditComp.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 168)
        Me.LabelControl5.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl5.Text = "Department Code:"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 8
        '
        'TextEditDept
        '
        Me.TextEditDept.Location = New System.Drawing.Point(160, 164)
        Me.TextEditDept.Size = New System.Drawing.Size(300, 24)
        Me.TextEditDept.Name = "TextEditDept"
        Me.TextEditDept.TabIndex = 9
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(20, 204)
        Me.LabelControl6.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl6.Text = "Category Code:"
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.TabIndex = 10
        '
        'TextEditCat
        '
        Me.TextEditCat.Location = New System.Drawing.Point(160, 200)
        Me.TextEditCat.Size = New System.Drawing.Size(300, 24)
        Me.TextEditCat.Name = "TextEditCat"
        Me.TextEditCat.TabIndex = 11
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(20, 240)
        Me.LabelControl7.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl7.Text = "Employee Group:"
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.TabIndex = 12
        '
        'TextEditGroup
        '
        Me.TextEditGroup.Location = New System.Drawing.Point(160, 236)
        Me.TextEditGroup.Size = New System.Drawing.Size(300, 24)
        Me.TextEditGroup.Name = "TextEditGroup"
        Me.TextEditGroup.TabIndex = 13
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(20, 276)
        Me.LabelControl8.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl8.Text = "Date of Join:"
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.TabIndex = 14
        '
        'DateEditJoin
        '
        Me.DateEditJoin.Location = New System.Drawing.Point(160, 272)
        Me.DateEditJoin.Size = New System.Drawing.Size(300, 24)
        Me.DateEditJoin.Name = "DateEditJoin"
        Me.DateEditJoin.TabIndex = 15
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(20, 312)
        Me.LabelControl9.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl9.Text = "Active"
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.TabIndex = 16
        '
        'CheckEditActive
        '
        Me.CheckEditActive.Location = New System.Drawing.Point(160, 308)
        Me.CheckEditActive.Size = New System.Drawing.Size(300, 24)
        Me.CheckEditActive.Name = "CheckEditActive"
        Me.CheckEditActive.TabIndex = 17
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(300, 370)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 18
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(390, 375)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 19
        '
        'XtraEmployeeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 420)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEditPaycode)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEditName)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TextEditCard)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TextEditComp)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.TextEditDept)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.TextEditCat)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.TextEditGroup)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.DateEditJoin)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.CheckEditActive)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraEmployeeEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPaycode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCard As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditComp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditDept As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditGroup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditJoin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
