Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Imports Xceed.Chart.Core
Imports Xceed.Chart.GraphicsCore
Imports Xceed.Chart.Standard

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Variaveis Menus "
    Friend WithEvents PbMenuFiscalReducaoZ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem9 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTipo60Mestre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTipo60Analitico As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioMapaResumo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioSintegra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalTEF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalNumeroNota As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents PbMenuConsumidorIdentifica As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoBNFNumero As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaData As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuConfiguracaoBNFDesbloqueio As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuConfiguracaoLicenca As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoSobre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalPAFECF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwbAlerta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem10 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaUnidade As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaPromotor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaObservacao As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuRetiradaCaixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFiscalRelatorioTabelaProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents IO1 As AxIOLib.AxIO

#End Region
End Class
