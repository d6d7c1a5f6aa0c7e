Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports System.Web.HttpUtility
Imports System.Security
Imports System.Security.Cryptography
Imports CrystalDecisions.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports Oracle.ManagedDataAccess.Client
Imports DevExpress.XtraEditors
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevExpress.XtraPrinting
Imports Newtonsoft.Json

Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm


End Class
