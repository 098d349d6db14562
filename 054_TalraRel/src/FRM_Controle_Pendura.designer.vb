Partial Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

    Public TipoTela As String
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PwBtOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtTotalPermitido As Controles.TextoNumerico
    Friend WithEvents txtTotalPendurado As Controles.TextoNumerico
    Friend WithEvents lblTotalPermitido As System.Windows.Forms.Label
    Friend WithEvents lblTotalPendurado As System.Windows.Forms.Label
    Friend WithEvents PwBtImprimir As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaDataCaixa As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCaixa As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuPagamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuPagamentoPorTipo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuElimina As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProcura As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCreditos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaCreditos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeSelecionadas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeTodas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeListagemGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuListagemPendenciasCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuListagemProdutosCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuListagemProdutosGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents txtCreditos As Controles.TextoNumerico
    Friend WithEvents lblCreditos As System.Windows.Forms.Label
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblCodigoExterno As System.Windows.Forms.Label
    Friend WithEvents txtTotalPagamento As Controles.TextoNumerico
    Friend WithEvents txtCodigoExterno As Controles.TextoNumerico
    Friend WithEvents PbMenuCancelaComCreditosTodos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents chkBloqueado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PbMenuCancelaComCreditosCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaCredito As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPendurasCopia As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents HbProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbQtde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbValorProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColunaValorProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuDesbloquearContaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuBloquearContaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents HbCaixa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents HbValorPendura As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents HbData As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaValorPendura As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaPenduras As System.Windows.Forms.ListView
    Friend WithEvents HbCupom As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaProdutos As System.Windows.Forms.ListView
    Friend WithEvents HbCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCliente As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents lblTotalPagamento As System.Windows.Forms.Label
    Friend WithEvents PbBarraInferior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
End Class
