Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Friend WithEvents txtTrocoDiferenca As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtDesconto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtServico As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSubtotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents ListViewCartaoTicket As System.Windows.Forms.ListView
    Friend WithEvents lblTrocoDiferenca As System.Windows.Forms.Label
    Friend WithEvents txtDinheiro As Controles.TextoNumerico
    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuGaveta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDesconto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtTelefoneCortesia As Controles.TextoNumerico

    Friend WithEvents txtNomeCortesia As Controles.TextoNumerico
    Friend WithEvents txtTelefoneAssinada As Controles.TextoNumerico
    Friend WithEvents txtNomeAssinada As Controles.TextoNumerico
    Friend WithEvents txtCodigoAssinada As System.Windows.Forms.Label
    Friend WithEvents txtCodigoCortesia As System.Windows.Forms.Label
    Friend WithEvents PbMenuCPF_CNPJ As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGaveta_SemImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuValetes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConferencia As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuNºNotaFiscal As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEF As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTEFHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PBMenuTEFPadrao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwAprovacaoTEF As Pelvatra.PowerTouch.PowerButton
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents txtExibeMesa As Pelvatra.PowerTouch.PowerButton
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents StiGroupBox2 As Stimulsoft.Controls.StiGroupBox
  Friend WithEvents PowerButton10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblRetornoTouch As System.Windows.Forms.Label
    Friend WithEvents ListaDetalhesTouch As System.Windows.Forms.ListView
    Friend WithEvents PbCortesiaTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbAssinadaTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCValeTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbTicketTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCartaoTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbChequeTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbDinheiroTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_FormaPgto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Valor As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Cartao As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Ticket As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Cliente As System.Windows.Forms.ColumnHeader

    Friend WithEvents PbFim_Touch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PBFinaliza As Pelvatra.PowerTouch.PowerButton
#End Region

End Class
