Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Partial Public Class XtraUserMgmtEdit
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"


#End Region

End Class
