' Prepares the report-editing control on load by sizing it from shared navigation values, applying
' a skin and message-box settings, loading its data, and showing the date-format field only when
' the Nepali setting is off.
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Partial Public Class XtraCustomisedReportEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim cmd As New SqlCommand
    Dim cmd1 As New OleDbCommand
    ''' <summary>
    ''' Set True around the loadData call in Load and cleared right after, marking the initial
    ''' population phase.
    ''' </summary>
    Dim pageload As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub XtraCustomisedReportEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        pageload = True
        Width = NavWidth
        Height = NavHeight
        SplitContainerControl1.SplitterPosition = SplitterPosition
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        ' Half the parent width goes into an integer Width, so 301 gives 150.5, which rounds to
        ' 150.
        GroupControl2.Width = GroupControl2.Parent.Width / 2
        loadData()
        pageload = False

        ' Only the exact value "Y" hides the date-format box and its label; any other value shows
        ' them.
        If IsNepali = "Y" Then
            TextDateFormat.Visible = False
            LabelControl18.Visible = False
        Else
            TextDateFormat.Visible = True
            LabelControl18.Visible = True
        End If
    End Sub

End Class
