#Region " Imports "

Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports TalraRel.ClassesSelleRio
Imports TalraRel.Util
Imports System.Drawing.Printing
Imports DevExpress.Utils

#End Region

Partial Public Class FRM_RelatorioProdutosInsumos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
