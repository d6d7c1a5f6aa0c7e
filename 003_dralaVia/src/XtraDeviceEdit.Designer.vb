<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDeviceEdit
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextEditID = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditIP = New DevExpress.XtraEditors.TextEdit()
        Me.ComboBoxEditType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditProtocol = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditInOut = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditPurpose = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditBranch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TextEditCommKey = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditSerial = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditLogin = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditPassword = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditTimeZone = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.TextEditID.Properties.MaxLength = 3
        Me.ComboBoxEditType.Properties.Items.AddRange(New Object() {"Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872", "ZK(TFT)", "Bio-1Pro/ATF305Pro/ATF686Pro", "Bio1Eco", "EF45", "F9", "ATF686n", "TF-01", "VF", "Bio-2", "Bio2+", "AI Series", "TrueFace", "HKSeries", "Ultra800", "IriGoPlus"})
        Me.ComboBoxEditProtocol.Properties.Items.AddRange(New Object() {"TCP/IP", "USB"})
        Me.ComboBoxEditInOut.Properties.Items.AddRange(New Object() {"IN", "OUT", "Both", "Device"})
        Me.ComboBoxEditPurpose.Properties.Items.AddRange(New Object() {"Attendance", "Canteen"})
        Dim editors As System.Windows.Forms.Control() = {Me.TextEditID, Me.TextEditIP, Me.ComboBoxEditType, Me.ComboBoxEditProtocol, Me.ComboBoxEditInOut, Me.ComboBoxEditPurpose, Me.ComboBoxEditBranch, Me.TextEditCommKey, Me.TextEditSerial, Me.TextEditLogin, Me.TextEditPassword, Me.TextEditTimeZone}
        Dim names As String() = {"TextEditID", "TextEditIP", "ComboBoxEditType", "ComboBoxEditProtocol", "ComboBoxEditInOut", "ComboBoxEditPurpose", "ComboBoxEditBranch", "TextEditCommKey", "TextEditSerial", "TextEditLogin", "TextEditPassword", "TextEditTimeZone"}
        Dim captions As String() = {"Device ID: *", "IP Address: *", "Device Model: *", "Protocol", "In/Out", "Purpose", "Location", "Comm Key", "Serial No", "Login", "Password", "Time Zone"}
        For i As Integer = 0 To editors.Length - 1
            Dim l As New DevExpress.XtraEditors.LabelControl With {.Text = captions(i), .Location = New System.Drawing.Point(15, 18 + i * 30), .AutoSize = True}
            editors(i).Location = New System.Drawing.Point(130, 15 + i * 30)
            editors(i).Size = New System.Drawing.Size(250, 22)
            editors(i).TabIndex = i
            editors(i).Name = names(i)
            Me.Controls.Add(l)
            Me.Controls.Add(editors(i))
        Next
        Me.SimpleButtonSave.Location = New System.Drawing.Point(200, 385)
        Me.SimpleButtonSave.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonSave.Text = "Save"
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 20
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(295, 385)
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(85, 26)
        Me.SimpleButtonCancel.Text = "Cancel"
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.TabIndex = 21
        Me.Controls.Add(Me.SimpleButtonSave)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.ClientSize = New System.Drawing.Size(400, 425)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraDeviceEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Device"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TextEditID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditIP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ComboBoxEditType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditProtocol As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditInOut As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditPurpose As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBoxEditBranch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TextEditCommKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditSerial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditLogin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditTimeZone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
End Class
