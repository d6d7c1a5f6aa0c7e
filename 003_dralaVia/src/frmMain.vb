''' <summary>The SDK sample's main form; only its machine number is still read, by XtraFringerDataMgmt.</summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form
    Public Shared gMachineNumber As Integer = 1
End Class
