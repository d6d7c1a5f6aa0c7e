' Constructs the form from its designer components, then opens it maximized.
Imports DevExpress.XtraBars
Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TimerIOCL As System.Windows.Forms.Timer

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so it overrides any window state set there.
        Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
