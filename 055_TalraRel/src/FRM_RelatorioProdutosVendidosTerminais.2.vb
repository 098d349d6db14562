Imports System.ComponentModel
Imports System.Resources

Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports System.Web.Mail

Imports ClassesMisterChefNet
Imports System.Math
Imports Fidelidade


Partial Public Class FRM_RelatorioProdutosVendidosTerminais
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Designer code"

    'Declarations.

#End Region

End Class
