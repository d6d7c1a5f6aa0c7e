<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDBBackUpSetting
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
        Me.CheckEditAuto = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPath = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditBackUpType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditDays = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAccessPath = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditDelete = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonBackUp = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'CheckEditAuto
        '
        Me.CheckEditAuto.Location = New System.Drawing.Point(160, 20)
        Me.CheckEditAuto.Size = New System.Drawing.Size(250, 24)
        Me.CheckEditAuto.Text = "Auto BackUp"
        Me.CheckEditAuto.Properties.Caption = "Auto BackUp"
        Me.CheckEditAuto.Name = "CheckEditAuto"
        Me.CheckEditAuto.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 64)
        Me.LabelControl1.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl1.Text = "BackUp Path:"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 1
        '
        'TextEditPath
        '
        Me.TextEditPath.Location = New System.Drawing.Point(160, 60)
        Me.TextEditPath.Size = New System.Drawing.Size(300, 24)
        Me.TextEditPath.Name = "TextEditPath"
        Me.TextEditPath.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 100)
        Me.LabelControl2.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl2.Text = "Type (T=text, D=dat):"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 3
        '
        'ComboBoxEditBackUpType
        '
        Me.ComboBoxEditBackUpType.Location = New System.Drawing.Point(160, 96)
        Me.ComboBoxEditBackUpType.Size = New System.Drawing.Size(300, 24)
        Me.ComboBoxEditBackUpType.Properties.Items.AddRange(New Object() {"T", "D"})
        Me.ComboBoxEditBackUpType.Name = "ComboBoxEditBackUpType"
        Me.ComboBoxEditBackUpType.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 136)
        Me.LabelControl3.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl3.Text = "BackUp For Days:"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 5
        '
        'TextEditDays
        '
        Me.TextEditDays.Location = New System.Drawing.Point(160, 132)
        Me.TextEditDays.Size = New System.Drawing.Size(300, 24)
        Me.TextEditDays.Name = "TextEditDays"
        Me.TextEditDays.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 172)
        Me.LabelControl4.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl4.Text = "BackUp Time (HH:mm):"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 7
        '
        'TextEditTime
        '
        Me.TextEditTime.Location = New System.Drawing.Point(160, 168)
        Me.TextEditTime.Size = New System.Drawing.Size(300, 24)
        Me.TextEditTime.Name = "TextEditTime"
        Me.TextEditTime.TabIndex = 8
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 208)
        Me.LabelControl5.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl5.Text = "Access BackUp Path:"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 9
        '
        'TextEditAccessPath
        '
        Me.TextEditAccessPath.Location = New System.Drawing.Point(160, 204)
        Me.TextEditAccessPath.Size = New System.Drawing.Size(300, 24)
        Me.TextEditAccessPath.Name = "TextEditAccessPath"
        Me.TextEditAccessPath.TabIndex = 10
        '
        'CheckEditDelete
        '
        Me.CheckEditDelete.Location = New System.Drawing.Point(160, 245)
        Me.CheckEditDelete.Size = New System.Drawing.Size(300, 24)
        Me.CheckEditDelete.Text = "Delete punches after backup"
        Me.CheckEditDelete.Properties.Caption = "Delete punches after backup"
        Me.CheckEditDelete.Name = "CheckEditDelete"
        Me.CheckEditDelete.TabIndex = 11
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(160, 285)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 12
        '
        'SimpleButtonBackUp
        '
        Me.SimpleButtonBackUp.Location = New System.Drawing.Point(265, 285)
        Me.SimpleButtonBackUp.Size = New System.Drawing.Size(120, 30)
        Me.SimpleButtonBackUp.Text = "BackUp Now"
        Me.SimpleButtonBackUp.Name = "SimpleButtonBackUp"
        Me.SimpleButtonBackUp.TabIndex = 13
        '
        'XtraDBBackUpSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.CheckEditAuto)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEditPath)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.ComboBoxEditBackUpType)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TextEditDays)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TextEditTime)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.TextEditAccessPath)
        Me.Controls.Add(Me.CheckEditDelete)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonBackUp)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraDBBackUpSetting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckEditAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditBackUpType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditDays As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAccessPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEditDelete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonBackUp As DevExpress.XtraEditors.SimpleButton
End Class
