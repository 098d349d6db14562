Partial Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtSaldoAtual As Controles.TextoNumerico
    Friend WithEvents lblSaldoAtual As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelDelivery As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtTextoClienteEspecial As Controles.TextoNumerico
    Friend WithEvents lblComplemento As System.Windows.Forms.Label
    Friend WithEvents lblTextoClienteEspecial As System.Windows.Forms.Label
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents chkClienteEspecial As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents cbCidade As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PbMenuHistorico As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelCartaoCredito As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtValidadeCartao As Controles.TextoNumerico
    Friend WithEvents PbMenuAtualizaTaxaEntrega As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents OutlookPanelConvenio As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNomeTipoFuncionario As Controles.TextoNumerico
    Friend WithEvents txtCodigoTipoFuncionario As Controles.TextoNumerico
    Friend WithEvents txtNomeSetorEmpresa As Controles.TextoNumerico
    Friend WithEvents txtCodigoSetorEmpresa As Controles.TextoNumerico
    Friend WithEvents txtNomeEmpresa As Controles.TextoNumerico
    Friend WithEvents txtCNPJEmpresa As Controles.TextoNumerico
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroCracha As Controles.TextoNumerico
    Friend WithEvents BtFoto As Stimulsoft.Controls.StiButton
    Friend WithEvents BtProcurarFoto As Stimulsoft.Controls.StiButton
    Friend WithEvents pboxFoto As System.Windows.Forms.PictureBox
    Friend WithEvents VsTwain1 As VintaSoft.Twain.VSTwain
    Friend WithEvents PbMenuMapaCEP As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuMapaRua As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents txtNumerico As Controles.TextoNumerico
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PbMenuMapa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtCodSegurancaCartao As Controles.TextoNumerico
    Friend WithEvents cbTipoMoradia As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbTipoMidia As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtContadorCEP As Controles.TextoNumerico

End Class
