' Shows a user's face photo in a skinned dialog. The constructor stores the image bytes, the Load
' handler reapplies the skin and passes the bytes to ViewDetails, which decodes them into the
' picture box, and the button closes the form.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports System.Math
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports System.Resources

Public Class XtraUserPhoto
    Dim ulf As UserLookAndFeel
    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand

    Dim m_LoginID As IntPtr = IntPtr.Zero
    Private m_OperateType As XtraFaceDataMgmt.EM_OperateType = XtraFaceDataMgmt.EM_OperateType.Add
    Private m_UserInfo As New NET_ACCESS_USER_INFO
    Private m_Channel As Integer = 0
    Private m_ImageData As Byte()


    Private cardInfoList As New List(Of NET_ACCESS_CARD_INFO)
    Private m_FingerprintInfo As New NET_OUT_ACCESS_FINGERPRINT_SERVICE_GET()
    Private ListViewCount As Integer = 50
    Public Crd As String = ""
    Public FPCount As String = ""
    Private by As Byte()

    Public Sub New(ByVal UserID As Byte())
        InitializeComponent()
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        LabelControl1.Text = "User Details"
        ' The bytes are only stored here; the Load handler reads this field and does the decoding.
        by = UserID

    End Sub

    Private Sub XtraUserPhoto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ulf = New UserLookAndFeel(Me)
            ulf.SetSkinStyle("iMaginary")
            XtraMessageBox.AllowHtmlText = True
            XtraMessageBox.AllowCustomLookAndFeel = True
            ' Any exception raised while loading is swallowed, so the form still opens, possibly
            ' without a picture.
            ViewDetails(by)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ViewDetails(ByVal BArr As Byte())
        ' Null or undecodable bytes throw inside this Try and are swallowed, leaving
        ' pictureBox_face unchanged.
        Try
            Using ms As MemoryStream = New MemoryStream(BArr)
                Using src As Image = Image.FromStream(ms)
                    ' The image is copied into a new Bitmap because an image read from a stream
                    ' needs that stream to stay open, and both Using blocks dispose their objects
                    ' right after.
                    Dim img As Image = New Bitmap(src)
                    pictureBox_face.Image = img
                    pictureBox_face.Refresh()
                End Using
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

End Class
