Imports System.Web.Services

Imports System.Data.SqlClient


Imports System.Drawing.Imaging




Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
