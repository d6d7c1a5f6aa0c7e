<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraDownloadLogs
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
        Me.components = New System.ComponentModel.Container()
        Me.DateEditFrom = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditTo = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditFrom.Location = New System.Drawing.Point(20, 20)
        Me.DateEditTo.Location = New System.Drawing.Point(20, 50)
        Me.DateEditFrom.Name = "DateEditFrom"
        Me.DateEditTo.Name = "DateEditTo"
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOK.Text = "OK"
        Me.SimpleButtonOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonCancel.Text = "Cancel"
        Me.SimpleButtonCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.ClientSize = New System.Drawing.Size(300, 160)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DateEditFrom, Me.DateEditTo, Me.SimpleButtonOK, Me.SimpleButtonCancel})
        Me.Name = "XtraDownloadLogs"
        Me.Text = "Download Logs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Friend WithEvents DateEditFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
End Class
