Imports Stimulsoft.Report
Imports Stimulsoft.Report.Export
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_Relatorio_Transferencia_Entre_Estoque
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

End Class
