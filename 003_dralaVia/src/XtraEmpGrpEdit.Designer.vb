<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraEmpGrpEdit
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
        Me.TextEditGroupId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditGroupName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditShift = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEditRTC = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 24)
        Me.LabelControl1.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl1.Text = "Group Id: *"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        '
        'TextEditGroupId
        '
        Me.TextEditGroupId.Location = New System.Drawing.Point(160, 20)
        Me.TextEditGroupId.Size = New System.Drawing.Size(300, 24)
        Me.TextEditGroupId.Name = "TextEditGroupId"
        Me.TextEditGroupId.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 60)
        Me.LabelControl2.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl2.Text = "Group Name: *"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 2
        '
        'TextEditGroupName
        '
        Me.TextEditGroupName.Location = New System.Drawing.Point(160, 56)
        Me.TextEditGroupName.Size = New System.Drawing.Size(300, 24)
        Me.TextEditGroupName.Name = "TextEditGroupName"
        Me.TextEditGroupName.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 96)
        Me.LabelControl3.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl3.Text = "Shift:"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 4
        '
        'TextEditShift
        '
        Me.TextEditShift.Location = New System.Drawing.Point(160, 92)
        Me.TextEditShift.Size = New System.Drawing.Size(300, 24)
        Me.TextEditShift.Name = "TextEditShift"
        Me.TextEditShift.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 132)
        Me.LabelControl4.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl4.Text = "Shift Type:"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 6
        '
        'ComboBoxEditType
        '
        Me.ComboBoxEditType.Location = New System.Drawing.Point(160, 128)
        Me.ComboBoxEditType.Size = New System.Drawing.Size(300, 24)
        Me.ComboBoxEditType.Properties.Items.AddRange(New Object() {"F", "R", "M"})
        Me.ComboBoxEditType.Name = "ComboBoxEditType"
        Me.ComboBoxEditType.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 168)
        Me.LabelControl5.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl5.Text = "Round the clock"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 8
        '
        'CheckEditRTC
        '
        Me.CheckEditRTC.Location = New System.Drawing.Point(160, 164)
        Me.CheckEditRTC.Size = New System.Drawing.Size(300, 24)
        Me.CheckEditRTC.Name = "CheckEditRTC"
        Me.CheckEditRTC.TabIndex = 9
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(300, 220)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 10
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(390, 235)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 11
        '
        'XtraEmpGrpEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 280)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEditGroupId)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEditGroupName)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TextEditShift)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.ComboBoxEditType)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.CheckEditRTC)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraEmpGrpEdit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Group"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditGroupId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditGroupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditShift As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditRTC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
