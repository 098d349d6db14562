Imports Util.Util
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms

Partial Public Class FRM_RelatorioComprasProdutosMensal

    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region
End Class
