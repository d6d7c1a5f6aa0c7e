''' <summary>The SDK sample's main form; XtraFringerDataMgmt reads its machine number.</summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form
    Public Shared gMachineNumber As Integer = 1
End Class
