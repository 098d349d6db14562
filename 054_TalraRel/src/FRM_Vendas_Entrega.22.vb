Imports Controles
Imports Util.Messages
Imports System.Windows.Forms
Imports Util.Conversoes
Imports Util.ConnectionDB
Imports System.Drawing
Imports ClassesDraveDex
Imports ClassesDraveDex.MapearEntidades
Imports ClassesDraveDex.Configuracoes
Imports TecladoTouch
Imports Util.Mensagens_ComboBox
Imports TalraRel.FuncoesDados
Imports Stimulsoft.Controls


Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

  'Dados cliente para update identificador variavel global para rotina de update no btnsair

#Region "Funções Novas"
    Private Sub ClickTelaBalcaoTouch()
        Try

            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ''Verifica se só existe uma opção de balcão cadastrada, se caso exitir só uma chama direto
            Dim setor As List(Of ClassesDraveDex.SetorTO) = ClassesDraveDex.claSetores.DalSetores.ListarSetores("Balcão", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioCodigo)

            ' The sector selector opens only when at least one "Balcão" sector is listed. With
            ' none, the screen switches straight away. A cancelled selection keeps this form open.
            If setor.Count > 0 Then
                If FuncoesDados.TelaSeletorVenda(True, Me, True, setor) = False Then
                    Exit Sub
                End If
            End If


            Me.Hide()
            ' The target screen is recorded in ComCLS before this form closes.
            ComCLS.FrmVenda = "Balcão Touch"
            ComCLS.UsandoTouch = True
            ' The timer is stopped before Close so its Elapsed handler does not run against a
            ' closed form.
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)

        End Try
    End Sub
#End Region

#Region "Funções Antigas"

    Private Sub btnMenuCadastro_Descontos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Descontos.ItemClick
        Try
            ''Cadastro de Padroes e descontos

            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            FuncoesDados.TelaCadastroDesconto(True, False)

            FuncoesDados.LimpaeFoco(txtInputDado, False)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComandaSangria()
        ''Modifica os status para sangria
        Try

            ' The order is password, status change, repaint, drawer, then the drawer control
            ' screen. It matches the menu withdrawal path.
            If FuncoesDados.TelaPassword(False, "SANGRIA", "Visualizar", True) = False Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


            ''Modifica os Status para sangria 
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8, "", False)

            FuncoesDados.LimpaeFoco(txtInputDado, False)
            Application.DoEvents()

            '' A ordem estava errada e estava abrindo a gaveta de dinheiro antes de cair na tela de sangria
            FuncoesDados.GavetaDinheito(False)

            '' Abre tela de controle de gaveta
            FuncoesDados.ControleGaveta()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub
    Private Sub btnMenuSangria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSangria.ItemClick
        Try

            ' The menu path refuses contingency mode before any check. ComandaSangria has no such
            ' guard and goes straight to the password.
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If ValidaEmDigitacao(False, False) = False Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ''Não realiza o processamento se o ECF estiver desligado, porém o modo contigencia não para o recebimento
            If Config.MODO_SISTEMA = ModoSistema.ModoEmergencial Then
                If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) = False Then

                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)

                    Exit Sub
                End If

            End If

            ' The password is asked before the status changes, so a refused password leaves the
            ' screen and the drawer untouched.
            If FuncoesDados.TelaPassword(False, "SANGRIA", "Visualizar", True) = False Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


            ''Modifica os Status para sangria 
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8, "", False)

            FuncoesDados.LimpaeFoco(txtInputDado, False)
            ' Pending messages are processed so the new withdrawal status is painted before the
            ' drawer call runs.
            Application.DoEvents()

            '' A ordem estava errada e estava abrindo a gaveta de dinheiro antes de cair na tela de sangria
            FuncoesDados.GavetaDinheito(False)

            '' Abre tela de controle de gaveta
            FuncoesDados.ControleGaveta()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub AnalisaFuncao()
        Try
            Dim iValor As String = txtInputDado.Text  ' Valor(pGrupo)

            ''Mudando status da digitação para TELEFONE'
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)

            Select Case Converters.C_dblCampo(iValor)
                Case Is = 0                                 ''Comanda 0 Abre gaveta.
                    FuncoesDados.GavetaDinheito(True)
                Case Is = 1                                 ''Comanda 1=Cancelamento de item de produto.
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 3
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 4
                    CaixaFechaCtrlF()
                Case Is = 5
                    AbreCardapio()
                Case Is = 6
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 7
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 8
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 9
                    FuncoesDados.TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
                Case Is = 10
                    ' Codes 10, 11, 22 and 55 are refused on a launch-terminal licence, and Exit
                    ' Sub then leaves the routine.
                    If Licenca_Terminal_Lancamento = True Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 11
                    If Licenca_Terminal_Lancamento = True Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 12
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 14
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 15
                    ContaAssinadaMenu()
                Case Is = 22
                    If Licenca_Terminal_Lancamento = True Then
                        MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Sub
                    End If
                    CaixaRemove()
                Case Is = 23
                    FuncoesDados.TelaVisualizaProdutoHora(True)                      '' Rotina que chama a modal de visualização por produtos por hora
                Case Is = 29                                                          ' Rotina que chama a tela de ADM TEF
                    ' Code 29 needs only the TEF licence. Codes 30, 34 and 35 are also refused
                    ' when a dedicated TEF is configured.
                    If Licenca_TEF = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    ' The input is cleared and set to phone mode again before the TEF screen
                    ' opens.
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    MenuTEFADM("GPDiscado")
                Case Is = 30                                                          ' Rotina que chama a tela de Cancelamento TEF
                    If Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado = True Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    MenuTEFCancelamento("GPDiscado")
                Case Is = 31                                                          ' Rotina que chama a tela de cupons localmente para venda
                    FuncoesDados.TelaVisualizaCupons("CUPONS LOCAL", False)
                Case Is = 33
                    FuncoesDados.TelaVisualizaCupons("ULTIMO CUPOM", False)
                Case Is = 34                                                          ' Rotina que chama a tela de ADM Hipercard
                    If Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado = True Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    MenuTEFADM("Hipercard")
                Case Is = 35                                                          ' Rotina que chama a tela de Cancelamento do Hipercard
                    If Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado = True Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                    MenuTEFCancelamento("Hipercard")
                Case Is = 36
                    TelaMapaEntregas(False, 0)
                Case Is = 37
                    AnalisaMais()
                    '---------------Funções Valete e Numerar Funcionarios----------------

                Case Is = 38
                    FuncoesDados.TelaValetesEstacionamento(True)

                    '----------------Funções ultilizada para reducao-------------------------
                Case Is = 39
                    FuncoesDados.RelatorioLeituraX(txtInputDado)
                Case Is = 40
                    ReducaoZ()
                Case Is = 41
                    EscolhePrograma()
                Case Is = 42                                                                    ''Autentica Maquina Registradora
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Case Is = 43
                    'abre tela de visualiza pedidos
                    FuncoesDados.TelaVisualizaPedidosGeral(True)
                Case Is = 44
                    'abre tela de visualiza resumo
                    FuncoesDados.TelaVisualizaResumo(True)

                    '---------------Funções Para Vendas------------------------------
                Case Is = 51
                    ClickTelaMesa()
                Case Is = 52
                    ClickTelaCartao()
                Case Is = 54
                    ClickTelaBalcao()
                ' When the licence allows it, this switches to "Valor Repique", overriding the
                ' phone status set above. Exit Sub skips the licence message that follows.
                Case Is = 55                                                                    '' Rotina que chama a tela de repique
                    If Licenca_Terminal_Lancamento = False Then
                        If ValidaEmDigitacao(False, False) = False Then
                            txtInputDado.Focus()
                            Exit Sub
                        End If
                        ''Modifica os Status para repique 
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Valor Repique", 8, "", False)
                        Exit Sub
                    End If
                    MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Information, Config.paf_nome)
                Case Is = 60
                    FuncoesDados.ValidaExecutavelTEF()
                Case Is = 61
                    FuncoesDados.ValidaPingIP("", False)
                Case Is = 62
                    FuncoesDados.ValidaPingIP("www.sellerio.com.br", False)
                Case Is = 63
                    FuncoesDados.ValidaPingIP("www.google.com.br", False)
                Case Is = 97
                    TelaLicenca()
                Case Is = 96
                    FuncoesDados.CallAplicativoRemoto()

                Case Is = 98
                    ReimpressaoCaixasAntigos()
                Case Is = 99
                    FuncoesDados.TelaRelatoriosDescritivos(True, False)
                Case Is = 100                    '' Chamando a tela sobre a funcão reside no modulo funcao de menu vendas 
                    TelaSobre()
                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End Select
        Catch ex As Exception
            '' Atribui o erro Catch à variável EX

            '' grava erro na tabela de LOGERROS Caso seja liberado a exibição de erros será exibido em tela mesmo
            '' por padrão não será
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when there is nothing to save or the save succeeds. Returns False on a missing
    ''' required field, a refused password, a failed update or an exception.
    ''' </summary>
    Private Function ClienteUpdate() As Boolean
        '' Função que atualiza as informações do cliente caso houver alteração em suas informações
        Dim funcaoOK As Boolean = False
        Try

            ''Verificação de campos obrigatorios
            If ValidaCamposObrigatorio() = True Then
                Exit Try
            End If

            ' Reset on every call. Any one field differing from the snapshot taken at load makes
            ' this True. If nothing differs, no write happens and the function still returns True.
            itemUpdateCliente = False

            If txtTelefone.Text <> itemTelefoneCliente Then
                itemUpdateCliente = True
            End If

            If txtTaxaCliente.Text <> itemTaxaCliente Then
                itemUpdateCliente = True
            End If

            If txtNome.Text <> itemNomeCliente Then
                itemUpdateCliente = True
            End If

            If txtCartaoCredito.Text <> itemCardCliente Then
                itemUpdateCliente = True
            End If

            If txtEndereco.Text <> itemEnderecoCliente Then
                itemUpdateCliente = True
            End If

            If txtNumero.Text <> itemNumeroCliente Then
                itemUpdateCliente = True
            End If

            If txtComplemento.Text <> itemComplementoCliente Then
                itemUpdateCliente = True
            End If

            If txtBairro.Text <> itemBairroCliente Then
                itemUpdateCliente = True
            End If

            If txtObs.Text <> itemObserverCliente Then
                itemUpdateCliente = True
            End If

            If txtCPF.Text <> itemClienteCPF Then
                itemUpdateCliente = True
            End If

            If txtCNPJ.Text <> itemClienteCNPJ Then
                itemUpdateCliente = True
            End If

            If cbTipoPessoa.Text <> itemTipoPessoa Then
                itemUpdateCliente = True
            End If

            If txtDocumento.Text <> itemDocumento Then
                itemUpdateCliente = True
            End If

            If chkFidelidadeWeb.Checked <> itemFidelidadeWeb Then
                itemUpdateCliente = True
            End If

            If chkCpfNoCupomFiscal.Checked <> itemCpfNoCupomFiscalFidelidade Then
                itemUpdateCliente = True
            End If

            ' The logged-in user is recorded by default. If someone else authorises with a
            ' password, the provisional user name is logged instead.
            itemOperadorCliente = Config.ConfigUsuarioNome
            ''Se houver update so com a senha
            If itemUpdateCliente = True Then

                If ComCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", Config.ConfigUsuarioCodigo, "", 0, 1, 0, 0) = False Then
                    ' A result of 2 from this prompt aborts the update without asking for the
                    ' password.
                    If FuncoesDados.MontaMsgBox("Digite a senha para atualizar os dados do cliente !", 7, Config.paf_nome) = 2 Then
                        funcaoOK = False
                        Exit Try
                    End If
                    '' Se a senha for correta não mudo o usuário e não deixo o responsável para gerar log' separado
                    If FuncoesDados.TelaPassword(False, "CADASTRO DE CLIENTES", "Gravar", True) = True Then
                        itemOperadorCliente = Config.ConfigUsuarioNomeProvisorio
                    Else
                        funcaoOK = False
                        Exit Try
                    End If

                End If

                'definindo o tipo de pessoa
                Dim tipoPessoa As Integer = 0
                If cbTipoPessoa.SelectedIndex >= 0 Then
                    tipoPessoa = cbTipoPessoa.SelectedIndex
                End If

                ' Only the exact text "Física" sends the document to CPF. Any other text,
                ' including empty, sends it to CNPJ. This overwrites the visible CPF and CNPJ
                ' boxes.
                If (cbTipoPessoa.Text = "Física") Then
                    txtCPF.Text = txtDocumento.Text
                    txtCNPJ.Text = ""
                Else
                    txtCPF.Text = ""
                    txtCNPJ.Text = txtDocumento.Text
                End If

                ' The document copy above runs after change detection, so it never sets
                ' itemUpdateCliente by itself.
                If ComCLS.ClienteAtualizaEntrega(Config.ConexaoDados, itemOperadorCliente, txtTelefone.Text, txtTaxaCliente.Text, txtNome.Text, txtCartaoCredito.Text, txtEndereco.Text, txtNumero.Text, txtComplemento.Text, txtBairro.Text, txtObs.Text, txtCodigo.Text, itemBuscaLoja, txtCPF.Text, txtCNPJ.Text, tipoPessoa, chkFidelidadeWeb.Checked, chkCpfNoCupomFiscal.Checked) = False Then

                    funcaoOK = False
                    Exit Try
                End If

            End If
            funcaoOK = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return funcaoOK
    End Function


    Private Sub txtTaxa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaxaCliente.TextChanged
        Try
            ''Atribui a taxa real
            If txtTaxaCliente.Text = "" Then
                txtTaxaReal.Text = FormataPreco(0)
                Exit Sub
            End If
            txtTaxaReal.Text = txtTaxaCliente.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastro_Ruas_CEP_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastro_Ruas_CEP.ItemClick
        Try

            ' The street/CEP screen opens only when no entry is in progress. The input box is
            ' reset on both paths.
            If ValidaEmDigitacao(False, False) = True Then
                FuncoesDados.TelaCadastroRuasCEP(True, False, False)
            Else
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            FuncoesDados.LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            '' Atribui o erro Catch à variável EX

            '' grava erro na tabela de LOGERROS Caso seja liberado a exibição de erros será exibido em tela mesmo
            '' por padrão não será
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)

        End Try
    End Sub

    Private Sub ListaProdutos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProduto.DoubleClick
        Try

            ' chama função que altera as obs. Padrão
            AlteraObsProduto()
        Catch ex As Exception

        End Try
    End Sub

    Private Function AlteraObsProduto() As Boolean

        ' Declara como False antes de executar o if para sair da classe
        AlteraObsProduto = False
        Try

            Dim itemCodigo As String  ' item
            Dim itemValor As String  ' quantidade
            Dim itemStatus As Integer  '' Status do item
            Dim itemObs As String
            Dim I As Integer
            Dim itemSelected As Boolean

            Try

                'não deixa digitar no txtInputDado
                txtInputDado.Enabled = False

                'sai se não houver itens
                If (Me.lstProduto.Items.Count = 0) Then
                    AlteraObsProduto = False
                    Exit Try
                End If

                'verifica se há itens selecionados
                itemSelected = False
                For I = 0 To Me.lstProduto.Items.Count - 1
                    If (Me.lstProduto.Items(I).Selected) Then
                        itemSelected = True
                        Exit For
                    End If
                Next

                'caso não haja itens selecionados sai
                If (itemSelected = False) Then
                    AlteraObsProduto = False
                    Exit Try
                End If

                itemCodigo = Me.lstProduto.Items(I).SubItems(6).Text.ToString  ' item
                itemStatus = Me.lstProduto.Items(I).ImageIndex

                ' Coloquei aqui de novo para validar o + que é um produto que não existe
                If Me.lstProduto.Items(I).SubItems(6).Text.StartsWith("--") Then
                    Exit Try
                End If

                ' Veifica se pode ser inserido no int16
                If Not IsNumeric(itemCodigo) Then
                    FuncoesDados.MontaMsgBox("Produto inválido!", 2, Config.paf_nome)
                    Exit Try
                End If

                ' verificar se não é item cancelado ou +
                If itemStatus = 3 Then
                    FuncoesDados.MontaMsgBox("Este item está cancelado!", 2, Config.paf_nome)
                    Exit Try
                End If

                ' verificar se não está já encerrado
                If itemStatus = 0 Or itemStatus = 1 Then
                    FuncoesDados.MontaMsgBox("Este produto já foi encerrado!", 2, Config.paf_nome)
                    Exit Try
                End If

                ' Column 0 of the row is used below as the product code in the Estoque lookup and
                ' is passed to ProdutoCondimentoUpdate.
                itemValor = Me.lstProduto.Items(I).SubItems(0).Text.ToString

                'pega o valor atual
                itemObs = Me.lstProduto.Items(I).SubItems(9).Text.ToString 'Coluna na ListView onde fica a obs.

                ' o valor vai direto no SQL, então só aceita número
                If Not IsNumeric(itemValor) Then
                    AlteraObsProduto = False
                    Exit Try
                End If

                'verifica se o produto vai aceitar mesmo a nova obs. padrão.
                If Not ComCLS.ProcuraCampoBD("Subgrupo", "", ConexaoFuncoesDados, "SELECT Subgrupo FROM Estoque WHERE [Código Produto] = " & itemValor & " AND Loja = " & ClasseFuncoesGerais.ConfigLoja, False) Then
                    AlteraObsProduto = False
                    Exit Try
                End If

                'mostra na Tela explique padrão
                If Not FuncoesDados.TelaExpliquePadrao("Observações", ComCLS.Retorno1, itemObs) Then
                    AlteraObsProduto = False
                    Exit Try
                End If

                ' atualiza o status na tabela para Condimento
                If Not ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, itemNumero, itemValor, itemCodigo, ClasseFuncoesGerais.arzExpliquePadrao) Then

                    MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Try

                End If

                'seta a nova obs neste ListViewItem
                Me.lstProduto.Items(I).SubItems(9).Text = UCase(ClasseFuncoesGerais.arzExpliquePadrao)

                AlteraObsProduto = True

            Catch ex As Exception
                '' Função que monta msgbox para exibir erro
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                '' Função que grava erro na tabela de LogErros
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try

        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub ListaProdutos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProduto.SelectedIndexChanged
    End Sub

    Private Sub btnMenuHistoricoCliente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuHistoricoCliente.ItemClick
        Try
            AbreHistoricoCliente()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub AbreHistoricoCliente()
        '' Rotina antiga que abre o Historico do cliente 
        Try
            ' The gate checks txtCodigo, but the report receives ModuloClienteCodigo and
            ' ModuloClienteLoja.
            If txtCodigo.Text = "" Then

                Exit Try

            End If

            '' Chama a tela de relatório.
            FuncoesDados.TelaHistoricoCliente(ModuloClienteCodigo, ModuloClienteLoja)

        Catch ex As Exception

        End Try
    End Sub


#End Region

End Class
