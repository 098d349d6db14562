Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuExportaTransferenciaEstoqueEntradaHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaEstoqueEntradaTxt As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaSaidaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaSaidaHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaSaidaTxt As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaEntradaExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaEntradaHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportaTransferenciaLojaEntradaTxt As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuEscolheProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
