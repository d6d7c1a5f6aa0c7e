<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TakePictureDialog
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
        Me.TextEditCamera = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonStart = New DevExpress.XtraEditors.SimpleButton()
        Me.StreamPlayerControl1 = New WebEye.StreamPlayerControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.SimpleButtonTake = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 23)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl1.Text = "Camera"
        '
        'TextEditCamera
        '
        Me.TextEditCamera.Location = New System.Drawing.Point(80, 20)
        Me.TextEditCamera.Name = "TextEditCamera"
        Me.TextEditCamera.Size = New System.Drawing.Size(475, 22)
        Me.TextEditCamera.TabIndex = 0
        '
        'SimpleButtonStart
        '
        Me.SimpleButtonStart.Location = New System.Drawing.Point(565, 16)
        Me.SimpleButtonStart.Name = "SimpleButtonStart"
        Me.SimpleButtonStart.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonStart.TabIndex = 1
        Me.SimpleButtonStart.Text = "Start"
        '
        'StreamPlayerControl1
        '
        Me.StreamPlayerControl1.Location = New System.Drawing.Point(20, 60)
        Me.StreamPlayerControl1.Name = "StreamPlayerControl1"
        Me.StreamPlayerControl1.Size = New System.Drawing.Size(320, 240)
        Me.StreamPlayerControl1.TabIndex = 2
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Location = New System.Drawing.Point(350, 60)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Size = New System.Drawing.Size(310, 240)
        Me.PictureEdit1.TabIndex = 3
        '
        'SimpleButtonTake
        '
        Me.SimpleButtonTake.Location = New System.Drawing.Point(20, 315)
        Me.SimpleButtonTake.Name = "SimpleButtonTake"
        Me.SimpleButtonTake.Size = New System.Drawing.Size(120, 30)
        Me.SimpleButtonTake.TabIndex = 4
        Me.SimpleButtonTake.Text = "Take Picture"
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(460, 315)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonOK.TabIndex = 5
        Me.SimpleButtonOK.Text = "OK"
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(565, 315)
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.TabIndex = 6
        Me.SimpleButtonClose.Text = "Close"
        '
        'TakePictureDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 360)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEditCamera)
        Me.Controls.Add(Me.SimpleButtonStart)
        Me.Controls.Add(Me.StreamPlayerControl1)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.SimpleButtonTake)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "TakePictureDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Take Picture"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditCamera As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StreamPlayerControl1 As WebEye.StreamPlayerControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SimpleButtonTake As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
