#Region " Imports "

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

#End Region

Partial Public Class FRM_RelatorioProdutosCancelados
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
