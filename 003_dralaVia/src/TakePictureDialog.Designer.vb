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
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.SimpleButtonBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Location = New System.Drawing.Point(20, 20)
        Me.PictureEdit1.Size = New System.Drawing.Size(320, 240)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.TabIndex = 0
        '
        'SimpleButtonBrowse
        '
        Me.SimpleButtonBrowse.Location = New System.Drawing.Point(360, 20)
        Me.SimpleButtonBrowse.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonBrowse.Text = "Browse"
        Me.SimpleButtonBrowse.Name = "SimpleButtonBrowse"
        Me.SimpleButtonBrowse.TabIndex = 1
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(360, 60)
        Me.SimpleButtonOK.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonOK.Text = "OK"
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.TabIndex = 2
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(370, 275)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 3
        '
        'TakePictureDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 320)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.SimpleButtonBrowse)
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

    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SimpleButtonBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
