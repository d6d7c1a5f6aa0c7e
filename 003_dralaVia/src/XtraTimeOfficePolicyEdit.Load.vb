' Prepares the time-office policy edit form on load: it applies the "iMaginary" skin, sets
' message-box options, gives two labels two-line captions, and then calls setDefault.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class XtraTimeOfficePolicyEdit
    Inherits DevExpress.XtraEditors.XtraForm

    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub XtraTimeOfficePolicyEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        Me.ulf.SetSkinStyle("iMaginary")

        ' These are shared XtraMessageBox settings, so they apply to every message box shown
        ' afterward, not only this form's.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' vbCrLf breaks each long caption onto two lines.
        LabelControlETOP.Text = "End Time for Out punch(Next Date)" & vbCrLf & "for RTC Employee with Multiple Punch"
        LabelControlMarkWO.Text = "Mark WO as Absent when No of" & vbCrLf & "Present<No of Present for WO"
        setDefault()

    End Sub
End Class
