' Manages the delivery sales screen: clearing order and item state, opening the delivery map to
' pick an order, opening the cash drawer and closing the form. Product data is held in string and
' flag fields between entry steps. FrmClearC resets a whole order, LimpaArmazenaProdutos resets
' only the current item, and FrmClearT clears the customer fields and grid on screen.
' TelaMapaEntregas and CloseFRM both call ValidaEmDigitacao first, so a map choice or a close is
' refused while the entry state is not accepted.
Imports DevExpress.XtraBars
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais


Partial Public Class FRM_Vendas_Entrega
    'controla se irá fechar a classe.
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declarações"

    ''' <summary>
    ''' The order flags and customer data here live only in memory and stay until FrmClearC runs.
    ''' </summary>
    Private PedidoComecou As Boolean, itemNovo As Boolean, itemCodigoCliente, itemLojaCliente As String,
            itemChequeFundo As Boolean, itemObserverBloqueio As String, itemNaoAceitarPendura As Boolean
    'Declarações para trabalhar com os dados do produto sem precisar de banco de dados
    Private ArmazenaCodigo As String, ArmazenaProduto As String, ArmazenaQuantidade As String,
            ArmazenaPreco As String, ArmazenaTablita As String,
            ArmazenaPromotor As String, ArmazenaPesavel As Boolean, ArmazenaQtdeMaxima As String,
            ArmazenaPrecoMaior As String, ArmazenaUmTerco As Boolean, ArmazenaVendaFracionada As Boolean,
            ArmazenaEntregarNaMesa As String, ArmazenaSubgrupo As String, ArmazenaExigeObservacao As Boolean
    Private ArmazenaCodigoOperador As String, ArmazenaOperador As String, ArmazenaPrecoECF As String

#End Region
#Region "Limpeza de campos"
    ''' <summary>
    ''' Resets everything for a new order. It covers the item fields that LimpaArmazenaProdutos
    ''' clears, and also the customer, tablita, table delivery, authorizing operator and ECF price.
    ''' Unlike LimpaArmazenaProdutos, it leaves lblExibicao as it is.
    ''' </summary>
    Private Sub FrmClearC()

        Try

            PedidoComecou = False
            itemCodigoCliente = ""
            itemLojaCliente = ""

            ArmazenaTablita = ""
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaUmTerco = False
            ArmazenaObservacao = ""
            ArmazenaPromotor = ""
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = ""
            ArmazenaPrecoMaior = ""
            ArmazenaPreco = ""
            acrescimoFracionadoItem = 0
            ArmazenaVendaFracionada = False
            ArmazenaEntregarNaMesa = ""
            ArmazenaSubgrupo = ""

            'limpar comerciocontrolefidelidade
            ComCLS.OperadorDesconto = ""
            ComCLS.ExpliqueDesconto = ""
            ComCLS.ClienteDesconto = ""
            ComCLS.ValidadorDesconto = ""

            itemChequeFundo = False
            itemObserverBloqueio = ""
            itemNaoAceitarPendura = False
            itemNovo = False
            ArmazenaExigeObservacao = False

            'armazena um codigo de operador autorizador por pedido
            ArmazenaCodigoOperador = ""
            ArmazenaOperador = ""

            ArmazenaPrecoECF = ""

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Clears only the current item. Tablita, table delivery, customer and authorizing operator are
    ''' kept, so the next item of the same order still uses them.
    ''' </summary>
    Private Sub LimpaArmazenaProdutos()

        Try

            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaPreco = ""
            acrescimoFracionadoItem = 0
            ArmazenaPrecoMaior = ""
            ArmazenaUmTerco = False
            ArmazenaObservacao = ""
            ArmazenaPromotor = ""
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = ""
            ArmazenaVendaFracionada = False
            ArmazenaSubgrupo = ""
            ArmazenaExigeObservacao = False
            lblExibicao.Text = ""

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    Private Sub FrmClearT()


        Try

            GridControl1.DataSource = Nothing

            txtTelefone.Text = ""
            txtCodigo.Text = ""
            ' Set to a formatted zero rather than an empty string, so the fee field still shows a
            ' price after clearing.
            txtTaxaCliente.Text = FormataPreco(0)
            txtNome.Text = ""
            txtCartaoCredito.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtObs.Text = ""

            txtCPF.Text = ""
            txtCNPJ.Text = ""
            txtDocumento.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            cbTipoPessoa.SelectedIndex = 0
            chkFidelidadeWeb.Checked = False
            chkCpfNoCupomFiscal.Checked = False


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try


    End Sub


#End Region


#Region "Menu"

    Private Sub btnMapaEntrega_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMapaEntrega.ItemClick
        Try

            TelaMapaEntregas(False, 0)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the map dialog produced a non-blank RetornoMesaMapa and that value
    ''' was placed in txtInputDado under the "Pedido" status. Verificar is True when the call comes
    ''' from the Enter key. The menu button passes False and 0.
    ''' </summary>
    Private Function TelaMapaEntregas(ByVal Verificar As Boolean, Optional pCliente As Int32 = 0) As Boolean

        Dim pCancelar As Boolean = False

        Try


            ' Input stays disabled while validation and the dialog run. Every path, including each
            ' Exit Try, reaches the Finally block, which calls LimpaeFoco.
            txtInputDado.Enabled = False

            If ValidaEmDigitacao(False, False) = False Then Exit Try
            'Impedir que seja chamado via enter para não abrir a tela de produtos.
            If Verificar And Config.Config_Vendas_Bloquear_Enter_Mapa Then Exit Try

            'Alterado para exibir o form
            FRM2.txtClienteMapa.Text = pCliente
            FRM2.FrmLoad()
            FRM2.ShowDialog()


            ' A blank result means no order was picked, so pCancelar stays False and the input
            ' status is left unchanged.
            If Trim(RetornoMesaMapa) = "" Then Exit Try


            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Pedido", 8, "", False)
            txtInputDado.Text = RetornoMesaMapa
            pCancelar = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try

        Return pCancelar

    End Function

    Private Sub btnMenuGaveta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGaveta.ItemClick


        Try

            GavetaDinheito(True)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub
    Private Sub btnMenuFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick


        Try

            CloseFRM(False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub
    ''' <summary>
    ''' With Alerta True, validation and the confirmation prompt are skipped and the form closes at
    ''' once.
    ''' </summary>
    Private Sub CloseFRM(ByVal Alerta As Boolean)

        Try


            If Alerta Then

            Else

                'se estiver usando ecf e o ecf não está ok e não tem TEF então fecha sem validar a digitação nem pedir confirmação
                If Not (ComCLS.UsandoECF And ECF_OK = False And Not TemBNF()) Then

                    ' A failed validation or a No answer returns through LimpaeFoco without
                    ' setting any closing flag.
                    If ValidaEmDigitacao(False, False) = False Then LimpaeFoco(txtInputDado, False) : Exit Sub

                    If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                              Config.paf_nome) = MsgBoxResult.No Then LimpaeFoco(txtInputDado, False) : Exit Sub

                End If

            End If

            ' The flags are set, ComCLS.FrmVenda is released and Timer1 is stopped before
            ' Me.Close, so no timer tick runs on a form that is closing.
            AllowClose = True


            ComCLS.FrmVenda = Nothing
            Timer1.Enabled = False

            EncerraTelaVendas = True

            Me.Close()

        Catch ex As Exception

            ' Errors here are shown through MontaMsgErro and MontaInsertErro instead of
            ' GravaLogErro, which the other handlers use.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Sub
#End Region

    Private Function MudaFiguraStatusMesa(StatusMesa As String) As Boolean

        Try

        Catch
        End Try

    End Function


End Class
