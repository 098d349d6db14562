' Runs part of the order entry form. It cycles the main input field through several search modes,
' looks up stock for a chosen product line and resets the form to a blank order. It also handles
' the cash, fiscal printer and caller-ID port actions started from the menus. Many of the cash and
' fiscal handlers first call ValidaEmDigitacao(False) and stop if it fails, then open a screen,
' and finally hand focus back to txtInputDado through LimpaeFoco. Errors are caught and written
' through ComCLS.cErro.GravaLogErro instead of being raised. Each way of closing sets AllowClose,
' clears ComCLS.FrmVenda and stops timer_Orcamento before Me.Close.
Imports System.Threading
Imports System.Linq
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex

Partial Public Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Rotinas do Formulário de Venda "

#Region " Inputs do Menu de Operações "

#Region " Operações SetaParaBaixo "

    ''' <summary>
    ''' Moves the search mode one step along a fixed cycle keyed on the text of lblOperacoes:
    ''' Telefone, CPF, CNPJ, Nº Pedido, Nº Cotação de Vendas, then back to Telefone. Each step sets
    ''' the input's formatting and maximum length, then clears and focuses it. If the label holds
    ''' any other text, no case matches and only HabilitaMenuOperacao runs.
    ''' </summary>
    Private Sub AnalisaSetaParaBaixo()
        Try
            ' Select Case True takes the first Case whose condition is true. Each case rewrites
            ' the label, so a single call advances exactly one step.
            Select Case True
                Case lblOperacoes.Text = "Telefone"
                    Me.TipoBuscaCliente = TalraRel.TipoBuscaCliente.CPF

                    lblOperacoes.Text = "CPF"
                    txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF
                    txtInputDado.MaxLength = 20
                    LimpaeFoco(txtInputDado, True)
                Case lblOperacoes.Text = "CPF"
                    Me.TipoBuscaCliente = TalraRel.TipoBuscaCliente.CNPJ

                    lblOperacoes.Text = "CNPJ"
                    txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
                    txtInputDado.MaxLength = 30
                    LimpaeFoco(txtInputDado, True)

                ' The two order-number modes leave TipoBuscaCliente alone, so it still holds CNPJ
                ' from the step before while either of them is shown.
                Case lblOperacoes.Text = "CNPJ"
                    lblOperacoes.Text = "Nº Pedido"

                    txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtInputDado.MaxLength = 400
                    LimpaeFoco(txtInputDado, True)
                Case lblOperacoes.Text = "Nº Pedido"
                    lblOperacoes.Text = "Nº Cotação de Vendas"

                    txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtInputDado.MaxLength = 400
                    LimpaeFoco(txtInputDado, True)
                Case lblOperacoes.Text = "Nº Cotação de Vendas"
                    ' Wrapping back to Telefone also puts the search type back to Telefone, so the
                    ' cycle starts over in the same state FrmErase leaves.
                    Me.TipoBuscaCliente = TalraRel.TipoBuscaCliente.Telefone

                    lblOperacoes.Text = "Telefone"
                    txtInputDado.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtInputDado.MaxLength = 400
                    LimpaeFoco(txtInputDado, True)
            End Select
            ' Runs whether or not a case matched, so the menu enablement always follows the
            ' current mode.
            HabilitaMenuOperacao()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

#End Region

#End Region

#Region " Rotinas de Produtos "

    ''' <summary>
    ''' Returns the index of the first selected line in lstProduto. With nothing selected it falls
    ''' back to the last index, Items.Count - 1: with three lines and no selection that is 2, the
    ''' most recently added line. The function has no declared type, so the value comes back as
    ''' Object.
    ''' </summary>
    Private Function RetornaLinhaSelecionada()
        If lstProduto.SelectedItems.Count = 0 Then
            Return lstProduto.Items.Count - 1
        End If

        ' Scans from the top and returns on the first selected line, so with several lines
        ' selected the lowest index wins.
        For A As Integer = 0 To lstProduto.Items.Count - 1
            If lstProduto.Items(A).Selected Then
                Return A
            End If
        Next
    End Function

    ''' <summary>
    ''' Builds an EXECUTE of the ORCAMENTO_ESTOQUE procedure from the Text of the chosen product
    ''' line and codigoLoja, both passed through crtNumero. It then shows the quantity, unit and
    ''' product name from the first returned row.
    ''' </summary>
    Private Sub PesquisaEstoque()
        Dim ds As New DataSet
        Dim SQL, Msg As String
        Dim Linha As Integer
        Try
            SQL = "Execute [ORCAMENTO_ESTOQUE] "
            Linha = RetornaLinhaSelecionada()
            SQL += crtNumero(lstProduto.Items.Item(Linha).Text)
            SQL += "," & crtNumero(codigoLoja)
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, False, True)

            ' When the procedure returns no rows, nothing is shown and the user gets no message.
            If ds.Tables.Item(0).Rows.Count > 0 Then
                ' Only the first row is read. The column names contain spaces and must match the
                ' procedure's output exactly.
                Msg = "Há " & ds.Tables.Item(0).Rows(0).Item("quantidade estoque") & " " & ds.Tables(0).Rows(0).Item("unidade") & " em Estoque." & vbCrLf
                Msg += "Produto : " & ds.Tables.Item(0).Rows(0).Item("nome produto")
                MsgBox(Msg, MsgBoxStyle.Information, Config.paf_nome)
            End If

            ds.Dispose()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub


#End Region

#Region " Formulário "

    ''' <summary>
    ''' Resets the form to a blank order. It clears the current item and order, the product list,
    ''' and the customer and delivery fields, and sets all four totals to a formatted zero. It hides
    ''' the billing button, the note-type combo and GridControl2, and sets both dates to now. It
    ''' also resets the shared state: PedidoOperacao SemAcao, AcaoUsuario 1, Status 0, ImpressoECF
    ''' False, guidNfe Nothing.
    ''' </summary>
    Sub FrmErase()
        Try
            ItemAtual = Nothing
            PedidoAtual = Nothing
            txtInputDado.Enabled = True
            txtInputDado.Text = String.Empty
            lstProduto.Items.Clear()

            txtSubtotal.Text = FormataPreco(0)
            txtDesconto.Text = FormataPreco(0)
            txtTaxaEntrega.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(0)

            txtCEPEntrega.Text = String.Empty
            txtNome.Text = String.Empty
            txtNumero.Text = String.Empty
            txtComplemento.Text = String.Empty
            txtEndereco.Text = String.Empty
            txtBairro.Text = String.Empty
            txtUF.Text = String.Empty
            txtCidade.Text = String.Empty
            txtObservacao.Text = String.Empty

            txtNumeroEntrega.Text = String.Empty
            txtComplementoEntrega.Text = String.Empty
            txtEnderecoEntrega.Text = String.Empty
            txtBairroEntrega.Text = String.Empty
            txtUFEntrega.Text = String.Empty
            txtCidadeEntrega.Text = String.Empty
            chkRetirada.Checked = False

            lblNumPedido.Text = String.Empty
            lblEstadoPedido.Text = String.Empty
            lblNumDAV.Text = String.Empty

            btnMenuFaturamento.Enabled = False

            cbTipoNota.Visible = False
            txtInputDado.Visible = True
            txtDtEntrega.Value = Now()
            txtDtRetorno.Value = Now()

            GridControl2.Visible = False
            Me.GridControl1.DataSource = Nothing
            PedidoOperacao = UsuarioImputPedido.SemAcao
            AcaoUsuario = 1
            Status = 0
            ImpressoECF = False

            lblExibicao.Text = Nothing
            ' Puts the label back to "Telefone", the starting point of AnalisaSetaParaBaixo's
            ' cycle, so the next down-arrow step goes to CPF.
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 13, "", False)
            HabilitarCamposEntrega(True)
            HabilitaMenuOperacao()
            guidNfe = Nothing
            ' Keeps TipoBuscaCliente matching the Telefone label set above. AnalisaSetaParaBaixo
            ' reads only the label, so the two must agree.
            TipoBuscaCliente = TalraRel.TipoBuscaCliente.Telefone
            txtInputDado.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' The overload without a parameter always asks for confirmation once ValidaEmDigitacao passes.
    ''' Answering No returns focus to the input and leaves the form open.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' AllowClose is set to True only on the two close paths in this code, both just before
            ' Me.Close.
            AllowClose = True
            ComCLS.FrmVenda = Nothing

            ' Stopping timer_Orcamento here keeps it from ticking while the form closes.
            timer_Orcamento.Enabled = False
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    ''' <summary>
    ''' Drops the current item and the display text, and switches the input to "Código" mode with
    ''' empty text, ready for the next product. Errors are logged with False, while FrmErase logs
    ''' with True.
    ''' </summary>
    Private Sub LimpaArmazenaProdutos()
        Try

            lblExibicao.Text = ""
            ItemAtual = Nothing

            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, String.Empty, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region " Rotinas ECF "

#Region " Rotinas dos Menus"

    ''' <summary>
    ''' Opens the local receipts view through VisualizaCupom, which does the validation and
    ''' refocusing.
    ''' </summary>
    Private Sub btnMenuVisualizaRecebimentos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaRecebimentos.ItemClick
        Try
            VisualizaCupom("CUPONS LOCAL")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same as above, but opens the screen for the last receipt.
    ''' </summary>
    Private Sub btnMenuVisualiza_Ultimo_Recebimento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Ultimo_Recebimento.ItemClick
        Try
            VisualizaCupom("ULTIMO CUPOM")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the open movement summary. The call is followed by a check of ComCLS.TextoCaixaECF.
    ''' If that text is blank, nothing is printed and no message is shown. Otherwise it goes to the
    ''' fiscal printer as a management report, and a False result shows an error.
    ''' </summary>
    Private Sub btnMenuResumo_Movimento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuResumo_Movimento.ItemClick
        Try
            ComCLS.EmiteMovimentoAbertoMC(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", ComCLS.FrmVenda, Config.Config_Perifericos_Modelo_ECF)

            If Trim(ComCLS.TextoCaixaECF) <> "" Then
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                    MsgBox("Erro ao gerar impresso de resumo de movimento !", MsgBoxStyle.Critical, Config.paf_nome)
                End If
            End If

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to CaixaFechaCtrlF, which may hide, show again or close this form.
    ''' </summary>
    Private Sub btnMenuFechamento_Caixa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechamento_Caixa.ItemClick
        Try
            CaixaFechaCtrlF()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuReimprimeCaixas_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReimprimeCaixas.ItemClick
        Try
            ReimpressaoCaixasAntigos()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' A cash withdrawal needs no entry in progress and a password for "SANGRIA". The input then
    ''' switches to Sangria mode.
    ''' </summary>
    Private Sub btnMenuSangria_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSangria.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not TelaPassword(False, "SANGRIA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8, "", False)
            LimpaeFoco(txtInputDado, False)

            ' DoEvents lets pending UI messages, such as the label and input changes above, be
            ' handled before the drawer routines run.
            Application.DoEvents()
            GavetaDinheito(False)
            ControleGaveta()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same gating as the withdrawal, using the "TROCO EXTRA" permission, but no drawer routine is
    ''' called.
    ''' </summary>
    Private Sub btnMenuTroco_Extra_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTroco_Extra.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Troco Extra", 8, "", False)
            LimpaeFoco(txtInputDado, False)

            Application.DoEvents()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to CaixaRemove; its Boolean result is ignored here.
    ''' </summary>
    Private Sub btnMenuRetiradaCaixa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRetiradaCaixa.ItemClick
        Try
            CaixaRemove()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalReducaoZ_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalReducaoZ.ItemClick
        Try
            ReducaoZ()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Disables the input while the receipt screen is open. The Finally block runs LimpaeFoco on
    ''' every path, including the early False return. The result is True only after
    ''' TelaVisualizaCupons returns. After a logged exception, the function falls through with
    ''' Boolean's default, False.
    ''' </summary>
    Private Function VisualizaCupom(ByVal Tela As String) As Boolean
        Try

            txtInputDado.Enabled = False

            If Not ValidaEmDigitacao(False) Then
                Return False
            End If

            txtInputDado.Enabled = False

            TelaVisualizaCupons(Tela, True)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            LimpaeFoco(txtInputDado, False)

        End Try
    End Function

    ''' <summary>
    ''' Hides the form while the cash-closing screen is open. If closing is not completed
    ''' (TelaCaixaFechamento returns False), the form is shown again and the caller-ID port is
    ''' reopened through StartBinaDelivery. Otherwise CloseFRM(True) closes the form with no prompt.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            Else
                Me.Hide()
            End If

            If Not TelaCaixaFechamento() Then
                Me.Show()
                StartBinaDelivery()
            Else
                CloseFRM(True)
                Exit Sub
            End If

            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, a failed validation here only focuses the input rather than
    ''' calling LimpaeFoco.
    ''' </summary>
    Private Sub ReimpressaoCaixasAntigos()
        Try

            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaReimprimeFechamentosCaixas(True)

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when validation and TelaCaixaRemove both succeed. The Finally block
    ''' refocuses the input on every outcome.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        Try

            If Not ValidaEmDigitacao(False) Then
                Return False
            End If

            If Not TelaCaixaRemove() Then
                Return False
            End If
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    ''' <summary>
    ''' A Z reduction must pass four gates in order: no entry in progress, the fiscal printer in
    ''' use, and two separate Yes confirmations.
    ''' </summary>
    Private Sub ReducaoZ()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not ComCLS.UsandoECF Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' When EmiteValidaZ returns True, the form closes at once through CloseFRM(True), with
            ' no further prompt.
            If UsarECF.EmiteValidaZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado,
                                    Util.Conversoes.Converters.CHora2(Now()), Config.ConexaoDados, Config.ConsultaNomePC(),
                                    ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Serie_ECF,
                                     Config.Config_Perifericos_Checar_Venda_Bruta,
                                     Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial,
                                     Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, True,
                                     Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigUsuarioNome, False, False) Then
                CloseFRM(True)
                Exit Sub
            End If
            ' A False result is still treated as no failure when RetornoErro reads "SEM ERRO",
            ' compared in upper case. The routine then just refocuses; any other text shows the
            ' error message.
            If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, Config.paf_nome)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

#End Region

#Region "Bina"

    Private Sub StartBinaDelivery()
        Try
            If Config.Config_Entrega_Identificador_Chamadas = "" Then
                Exit Sub
            End If

            Dim senderReadHardware1 As GalreVia.ReadHardwareArgs
            Dim result1 As Object

            If PortaAberta = True Then
                Exit Sub
            End If


            senderReadHardware1 = New GalreVia.ReadHardwareArgs(50,
                                                                            Config.Config_Entrega_Identificador_Serial,
                                                                            2400,
                                                                            "8",
                                                                            IO.Ports.StopBits.One)
            senderReadHardware1.CommandBeforeRead = "@CB"
            result1 = GalreVia.HardwareCommunicator.ReadHardware(senderReadHardware1)
            ' An empty result shows an error and leaves PortaAberta False, so a later call, for
            ' example after a cancelled cash close, tries again.
            If String.IsNullOrEmpty(result1) Then
                MsgBox("Problemas ao abrir a porta do identificador de chamadas!",
                       MsgBoxStyle.Critical,
                       Config.paf_nome)
                Exit Sub
            End If
            ' Set only after a non-empty reply, so later calls skip reopening the port.
            PortaAberta = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Menu Control "

    ''' <summary>
    ''' Closes the form on one of three paths. When Alerta is True, it closes at once. When the
    ''' fiscal printer is in use, ECF_OK is False and TemBNF() is False, it also closes at once.
    ''' Otherwise it validates and asks for confirmation, like the overload without a parameter.
    ''' </summary>
    Private Sub CloseFRM(ByVal Alerta As Boolean)
        Try

            ' The first two branches are empty, so those conditions skip straight to the shared
            ' closing steps below.
            If Alerta = True Then

            ElseIf ComCLS.UsandoECF And ECF_OK = False And TemBNF() = False Then

            Else
                If Not ValidaEmDigitacao(False) Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
            End If

            AllowClose = True
            ComCLS.FrmVenda = Nothing

            timer_Orcamento.Enabled = False
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

#Region " Operações ControlF "

    ''' <summary>
    ''' No Try block here. Only when TelaPesquisa returns True does the input switch to Código mode
    ''' with AcaoUsuario 2, where FrmErase leaves it at 1.
    ''' </summary>
    Private Sub btnMenuConsultaCliente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaCliente.ItemClick

        If Not TelaPesquisa("", True) Then
            Exit Sub
        End If

        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, String.Empty, False)
        AcaoUsuario = 2

        HabilitaMenuOperacao()

    End Sub

#End Region

#Region " Operações F5 "

    ''' <summary>
    ''' Calls PesquisaEstoque, which logs its own errors.
    ''' </summary>
    Private Sub btnMenuConsultaEstoque_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaEstoque.ItemClick
        PesquisaEstoque()
    End Sub

#End Region

#Region " Operações F7 "

    ''' <summary>
    ''' Calls GravarPedido directly, with no Try in this handler.
    ''' </summary>
    Private Sub btnMenuGravaPedido_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravaPedido.ItemClick
        GravarPedido()
    End Sub

#End Region

#Region " Operações F8 "

    ''' <summary>
    ''' Calls CancelaItem directly, with no Try in this handler.
    ''' </summary>
    Private Sub btnMenuCancelaItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaItem.ItemClick
        CancelaItem()
    End Sub

#End Region

#Region " Operações F9 "

    ''' <summary>
    ''' Calls PesquisaProduto directly, with no Try in this handler.
    ''' </summary>
    Private Sub btnMenuConsultaProduto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultaProduto.ItemClick
        PesquisaProduto()
    End Sub

#End Region

#End Region

#End Region

End Class
