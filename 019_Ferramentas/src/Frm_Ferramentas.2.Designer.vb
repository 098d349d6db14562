Partial Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnMenuTelaComposicoesBloquea As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaComposicoesDesbloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuTelaAlmoxarifado As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaAlmoxarifadoMotivoBloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaAlmoxarifadoMotivoDesbloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuTelaEspecial As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaEspecialBloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaEspecialDesbloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuTelaUnidades As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaUnidadesBloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaUnidadesDesbloquear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuUtil As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuUtilSupervidorConteudo As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuUtilSupervidorConteudoRemover As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuUtilSupervidorConteudoRestaurar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuUtilEncerraAplicativos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuUtilCadastroUnidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMEnuECF As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboenuECF_RegimeEspecial As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECF_RegimeEspecial_Ativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuECF_RegimeEspecial_Desativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECF_InicializaImpostos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECFZerarSerie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuECFAjusteHoraVerao As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoBematech As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuECFAjustaHoraVeraoDaruma As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoDarumaAjustar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuECFAjustaHoraVeraoDarumaAutomatico As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoDarumaAutomaticoProgramar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuECFAjustaHoraVeraoDarumaAutomaticoDesprogramar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoSweda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoEpson As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoElgin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuECFVendaBruta As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFVBAtivar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECFVBDesativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuECFConfiguraAvancoLinha As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFConfiguraAvancoLinhaBematech As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuECFValizaZAutomatica As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFValizaZAutomaticaLiberar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuImpressoras As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuECFAjustaHoraVeraoPririro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuECFConfiguraAvancoLinhaPririro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pbxLogoPririro As System.Windows.Forms.PictureBox
End Class
