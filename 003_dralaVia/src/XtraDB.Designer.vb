<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDB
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
        Me.TextEditServer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditDB = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditAuth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditUser = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditPassword = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditServer = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditClient = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditAccess = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButtonTest = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 24)
        Me.LabelControl1.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl1.Text = "Server: *"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        '
        'TextEditServer
        '
        Me.TextEditServer.Location = New System.Drawing.Point(160, 20)
        Me.TextEditServer.Size = New System.Drawing.Size(300, 24)
        Me.TextEditServer.Name = "TextEditServer"
        Me.TextEditServer.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 60)
        Me.LabelControl2.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl2.Text = "Database: *"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 2
        '
        'TextEditDB
        '
        Me.TextEditDB.Location = New System.Drawing.Point(160, 56)
        Me.TextEditDB.Size = New System.Drawing.Size(300, 24)
        Me.TextEditDB.Name = "TextEditDB"
        Me.TextEditDB.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(20, 96)
        Me.LabelControl3.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl3.Text = "Authentication:"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 4
        '
        'ComboBoxEditAuth
        '
        Me.ComboBoxEditAuth.Location = New System.Drawing.Point(160, 92)
        Me.ComboBoxEditAuth.Size = New System.Drawing.Size(300, 24)
        Me.ComboBoxEditAuth.Properties.Items.AddRange(New Object() {"Windows", "SQL Server"})
        Me.ComboBoxEditAuth.Name = "ComboBoxEditAuth"
        Me.ComboBoxEditAuth.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(20, 132)
        Me.LabelControl4.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl4.Text = "User Id:"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 6
        '
        'TextEditUser
        '
        Me.TextEditUser.Location = New System.Drawing.Point(160, 128)
        Me.TextEditUser.Size = New System.Drawing.Size(300, 24)
        Me.TextEditUser.Name = "TextEditUser"
        Me.TextEditUser.TabIndex = 7
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(20, 168)
        Me.LabelControl5.Size = New System.Drawing.Size(130, 18)
        Me.LabelControl5.Text = "Password:"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 8
        '
        'TextEditPassword
        '
        Me.TextEditPassword.Location = New System.Drawing.Point(160, 164)
        Me.TextEditPassword.Size = New System.Drawing.Size(300, 24)
        Me.TextEditPassword.Properties.PasswordChar = "*"c
        Me.TextEditPassword.Name = "TextEditPassword"
        Me.TextEditPassword.TabIndex = 9
        '
        'CheckEditServer
        '
        Me.CheckEditServer.Location = New System.Drawing.Point(160, 200)
        Me.CheckEditServer.Size = New System.Drawing.Size(140, 24)
        Me.CheckEditServer.Text = "Server"
        Me.CheckEditServer.Properties.Caption = "Server"
        Me.CheckEditServer.Name = "CheckEditServer"
        Me.CheckEditServer.TabIndex = 10
        '
        'CheckEditClient
        '
        Me.CheckEditClient.Location = New System.Drawing.Point(310, 200)
        Me.CheckEditClient.Size = New System.Drawing.Size(140, 24)
        Me.CheckEditClient.Text = "Client"
        Me.CheckEditClient.Properties.Caption = "Client"
        Me.CheckEditClient.Name = "CheckEditClient"
        Me.CheckEditClient.TabIndex = 11
        '
        'CheckEditAccess
        '
        Me.CheckEditAccess.Location = New System.Drawing.Point(160, 230)
        Me.CheckEditAccess.Size = New System.Drawing.Size(200, 24)
        Me.CheckEditAccess.Text = "MS Access database"
        Me.CheckEditAccess.Properties.Caption = "MS Access database"
        Me.CheckEditAccess.Name = "CheckEditAccess"
        Me.CheckEditAccess.TabIndex = 12
        '
        'SimpleButtonTest
        '
        Me.SimpleButtonTest.Location = New System.Drawing.Point(160, 275)
        Me.SimpleButtonTest.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonTest.Text = "Test"
        Me.SimpleButtonTest.Name = "SimpleButtonTest"
        Me.SimpleButtonTest.TabIndex = 13
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(265, 275)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 14
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(390, 315)
        Me.SimpleButtonClose.Size = New System.Drawing.Size(95, 30)
        Me.SimpleButtonClose.Text = "Close"
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.TabIndex = 15
        '
        'XtraDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 360)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEditServer)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEditDB)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.ComboBoxEditAuth)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TextEditUser)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.TextEditPassword)
        Me.Controls.Add(Me.CheckEditServer)
        Me.Controls.Add(Me.CheckEditClient)
        Me.Controls.Add(Me.CheckEditAccess)
        Me.Controls.Add(Me.SimpleButtonTest)
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.LookAndFeel.SkinName = "iMaginary"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "XtraDB"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditServer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditDB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditAuth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEditServer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditClient As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditAccess As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButtonTest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
End Class
