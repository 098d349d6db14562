' Loads and prepares the general settings window, then sets which options the current operator and
' the active licenses may reach. On load the form registers its skin and runs abre, which fills
' the users grid from a stored procedure and fills the peripheral and priority combo boxes with
' fixed choices. It then sets the computer name and builds the local connection string, and shows
' or enables controls by operator code 9999 and license flags. Last, telaCarrega fills the screen
' values. If any step reports False, the form closes itself. A shared KeyPress handler makes Enter
' move focus like Tab across many controls, and a helper clears the fiscal counter checkboxes.
Imports Util
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Imports System.Web.Services

Imports DevExpress.XtraEditors


Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Entry point of the window. Everything that fills or locks controls runs from here through
    ''' abre, so a load failure never leaves a half-filled form open.
    ''' </summary>
    Private Sub FRM_Configuracoes_Geral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the skin assembly before any control is filled, so the skinned controls can
        ' resolve the custom skin when they first paint.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        ' abre returns False both on an explicit failure and when an exception ends it, because a
        ' Function that leaves through Catch returns the Boolean default, False.
        If Not abre() Then
            ' The pode_fechar flag is raised before Close is called, and Exit Sub stops the rest
            ' of Load from running on a form that is being closed.
            pode_fechar = True
            Me.Close()
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Runs the load steps in a fixed order: users grid, combo lists, permission-based visibility,
    ''' then screen values. Each step that returns False makes abre return False at once. If an
    ''' exception is raised, the message is shown and the function returns the default False.
    ''' </summary>
    Private Function abre() As Boolean

        Try

            ' The operator code must be placed in txtOperador before the permission block below,
            ' because that block reads txtOperador.Text to decide between the full and the limited
            ' layout.
            If gradeSource() = True Then
                txtOperador.Text = ConfigUsuarioCodigo
                txtNomeOperador.Text = ConfigUsuarioNome
            Else
                ' Returning here skips every later step, so no combo, permission or screen value
                ' is loaded when the grid query fails.
                Return False
            End If

            ' comboCarrega must finish before CbNome.Text is set, because comboPCListaCarrega,
            ' which it calls, clears CbNome and fills it with the local computer name.
            If comboCarrega() = True Then
                CbNome.Text = Config.ConsultaNomePC
                ' CbNome.Text, set on the line above, is passed to TestarInstancia, so swapping
                ' these two lines would build the data source from the wrong text. The string is
                ' kept in redeConfig with Pooling = false, so connections opened with it are not
                ' reused from the ADO.NET pool.
                redeConfig = "data source=" & Config.TestarInstancia(Config.InstanciaDadosLocal, CbNome.Text) & ";database=" & _
                Config.BancoDadosLocal & "; UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
            Else
                Return False
            End If

            ' The multiple PIS/COFINS per product option is hidden when the Licenca_Mastersaf flag
            ' is off. Nothing here makes it visible again, so its visible state otherwise comes
            ' from the designer.
            If Config.Licenca_Mastersaf = False Then
                chkPermitirMultiplosPISeCOFINSporProduto.Visible = False
            End If

            ' The operator text is turned into a number before it is compared. For example, "9999"
            ' gives 9999 and opens the full layout, while "12" gives 12 and takes the limited
            ' branch below.
            If Util.Numero.c_double(txtOperador.Text) = 9999 Then
                PnArquivo.Enabled = True
                PnFechamentoFranquia.Enabled = True
                gbMultiloja_Tabela_Fechamento_FTP.Enabled = True
                cbPerifericos_Modelo_ECF.Enabled = True

                chkPerifericos_Imprimir_Conferencia_Produtos.Visible = True
                ' The cash-printer reports option is shown only when table 0 of
                ' Config.dsPafRequisitos has no row whose DscItem equals 'LII'. Select returns an
                ' empty array when nothing matches, so Length = 0 means the item is absent.
                If Config.dsPafRequisitos.Tables(0).Select("DscItem = 'LII'").Length = 0 Then
                    chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Visible = True
                End If
                chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Visible = True
                chkConta_Imprimir_Produtos_Preco_Zero.Visible = True

                'Bloquear cadastro de ruas/CEP
                Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Visible = True


                Me.PnGECF.Visible = True

                'Notificação via e-mail
                Me.pnlMultilojasNotificaoViaEmail.Visible = True
                Me.pnlMultilojasNotificaoViaEmail.Enabled = True

                'Catraca de acesso
                Me.gboxIntegracaoCatracaAcesso.Enabled = True

                'Nfce /ReclassificacaoCaixa
                Me.chkControle_NFe_Reclassificacao_Caixa.Properties.Enabled = True
                ' The managerial reports button is shown to operator 9999 only when
                ' Config.ConfigEstado equals "AL". Otherwise it is hidden, the same as in the
                ' limited branch.
                If Config.ConfigEstado = "AL" Then
                    Me.btnRelGerenciais.Visible = True
                Else
                    Me.btnRelGerenciais.Visible = False
                End If

                Me.chkVendas_GravarServicoComoProduto.Visible = True

                ' PageVisible is the tab-page property that shows or hides a page of the tab
                ' control, so these tabs vanish entirely, not merely greyed out, in the limited
                ' branch.
                Me.TabPage_Config_DadosFiscaisCnfm.PageVisible = True

                ' Novo requisito
                Me.TabPage_Config_CV09.PageVisible = True

                Me.grpParametrosGeraisNFCe.Visible = True
                Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Visible = True
                Me.chkNFCe_ValidarNCM.Visible = True

                Me.chkGerarArquivoFechamentoMDB.Enabled = True
            Else

                ' Limited layout. Each control that the 9999 branch shows or enables is set back
                ' here, so either branch alone fully decides these controls. A control added to
                ' one branch must also be added to the other.
                cbPerifericos_Modelo_ECF.Enabled = False
                chkPerifericos_Imprimir_Conferencia_Produtos.Visible = False
                chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Visible = False
                chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Visible = False
                chkConta_Imprimir_Produtos_Preco_Zero.Visible = False
                PnArquivo.Enabled = False
                PnFechamentoFranquia.Enabled = False
                gbMultiloja_Tabela_Fechamento_FTP.Enabled = False

                'Bloquear cadastro de ruas/CEP
                Me.chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Visible = False
                Me.PnGECF.Visible = False

                'Notificação via e-mail
                Me.pnlMultilojasNotificaoViaEmail.Visible = False
                Me.pnlMultilojasNotificaoViaEmail.Enabled = False

                'Catraca de acesso
                Me.gboxIntegracaoCatracaAcesso.Enabled = False

                'Nfce /ReclassificacaoCaixa
                Me.chkControle_NFe_Reclassificacao_Caixa.Properties.Enabled = False

                ' Hidden for every operator other than 9999, whatever the state code is.
                Me.btnRelGerenciais.Visible = False

                Me.chkVendas_GravarServicoComoProduto.Visible = False

                Me.TabPage_Config_DadosFiscaisCnfm.PageVisible = False

                ' Novo requisito
                Me.TabPage_Config_CV09.PageVisible = False

                Me.grpParametrosGeraisNFCe.Visible = False
                Me.chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Visible = False
                Me.chkNFCe_ValidarNCM.Visible = False

                Me.chkGerarArquivoFechamentoMDB.Enabled = False

            End If

            ' telaCarrega runs only after visibility is decided. On success, LimpaeFoco is called
            ' on gbox15 with False.
            If telaCarrega() = True Then
                LimpaeFoco(gbox15, False)
            Else
                ' A failure to load the settings values is reported with a critical message box,
                ' and returning False makes Load close the form.
                MsgBox("Ocorreu um erro ao carregar as configurações!", MsgBoxStyle.Critical, Config.paf_nome)
                Return False
            End If

            ' Always disabled after the screen values are loaded, whatever the operator or
            ' license.
            Me.chkEntrega_Nao_Imprimir_Cupom_Entregador.Enabled = False
            Me.GradeRequisitosPAFBoqueados()
            ' Without the Licenca_FidelidadeWeb license, both fidelity groups are disabled here.
            If Not Config.Licenca_FidelidadeWeb Then
                Me.gbFidelidadeWeb.Enabled = False
                Me.gbParametrosServicoFidelidadeWeb.Enabled = False
            End If

            ' Runs after the license test, so for operator "9999" it re-enables the service
            ' parameters group even when the fidelity license is off. Unlike the numeric test
            ' above, this one compares text.
            If Me.txtOperador.Text <> "9999" Then
                Me.gbParametrosServicoFidelidadeWeb.Enabled = False
                Me.txtFidelidade_Servidor.Enabled = False
            Else
                Me.gbParametrosServicoFidelidadeWeb.Enabled = True
                Me.txtFidelidade_Servidor.Enabled = True
            End If
            'Esconder Botão do Menu de SAT
            If Not Config.Licenca_SAT Then
                ' Setting the shortcut to None as well as hiding the item keeps its key
                ' combination from opening SAT settings when the SAT license is off.
                Me.btnMenuConfiguracoesSAT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.btnMenuConfiguracoesSAT.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Shortcut.None)
            End If

            ' This is the only explicit success exit. Every other path returns False.
            Return True

        Catch ex As Exception
            ' The exception message is shown and execution falls out of the Try, so the function
            ' returns False and Load closes the form.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Applies only when the NFCe or SAT license is active. The fiscal counter panel is then locked
    ''' and all of its print targets are unchecked, so no leftover selection stays active while the
    ''' panel cannot be edited. Or evaluates both flags, which has no effect here because both are
    ''' plain reads.
    ''' </summary>
    Private Sub LimpaDesabilitaBalcaoFiscal()
        If Config.Licenca_NFCe Or Config.Licenca_SAT Then
            Me.PnBoquetaBalcaoFiscal.Enabled = False
            LimpaBalcaoFiscal()
        End If
    End Sub

    ''' <summary>
    ''' Unchecks all fourteen fiscal counter print-target checkboxes, from the main one through
    ''' Copa10 and including Nenhum. It does not change whether they are enabled, which is left to
    ''' the caller.
    ''' </summary>
    Private Sub LimpaBalcaoFiscal()

        Me.chkBoqueta_Imprimir_Balcao_Fiscal.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Checked = False

        ' The Copa4 to Copa10 targets are cleared as well, so no higher-numbered target stays
        ' checked after a reset.
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Checked = False
        Me.chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Checked = False

    End Sub

    ''' <summary>
    ''' One handler serves a long list of checkboxes, combo boxes and text boxes, so Enter moves
    ''' focus forward the way Tab does. A new control gets this behaviour only when its KeyPress is
    ''' added to this Handles list.
    ''' </summary>
    Private Sub chkVendas_Cobrar_Servico_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        cbPerifericos_Balanca_Protocolo.KeyPress, chkCartao_NaoExibir_Total.KeyPress, chkCartao_Entrar_NoMapa_Sem_Perguntar.KeyPress, chkCartao_Entregar_NaMesa.KeyPress, _
        chkCartao_Bloquear_Apos_Venda.KeyPress, chkCartao_Limite.KeyPress, chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.KeyPress, chkCartao_Gerar_Cartoes_Automatico.KeyPress, _
        chkCartao_Ingresso_Obrigatorio_Portaria.KeyPress, chkCartao_Nomes_Recebimento.KeyPress, chkCartao_Validar_Cartao_Micro_Terminal.KeyPress, chkCartao_Necessario_Gerar_Cartoes.KeyPress, _
        chkCartao_Cadastrar_Clientes_Mala_Direta.KeyPress, chkCartao_Cadastro_Portaria.KeyPress, chkCartao_Cobrar_Consumacao.KeyPress, chkConta_Contra_Vale_Obrigatorio.KeyPress, _
        chkConta_Senha_Para_Fechar_F6.KeyPress, chkConta_Frase_Servico_NaoObrigatoria.KeyPress, chkConta_Exibir_Todos_Atendentes_NaConta.KeyPress, chkConta_Fechar_Para_Operador.KeyPress, _
        chkConta_Receber_Sem_Imprimir_Produtos.KeyPress, chkConta_Receber_Sem_Impressao_DeConferencia.KeyPress, chkConta_Imprimir_Produtos_Preco_Zero.KeyPress, chkConta_Exibir_Msg_Troco.KeyPress, _
        chkConta_Imprimir_Tempo_Permanencia.KeyPress, chkConta_Pedir_Dados_Cheque.KeyPress, chkControle_Nao_Usar_Delivery.KeyPress, chkControle_Nao_Usar_Balcao.KeyPress, _
        chkControle_Nao_Usar_Cartao.KeyPress, chkControle_Nao_Usar_Mesas.KeyPress, chkPerifericos_Controle_Abertura_Gaveta.KeyPress, chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.KeyPress, _
        chkPerifericos_Imprimir_Conferencia_Produtos.KeyPress, cbPerifericos_Etiqueta_Balanca.KeyPress, cbPerifericos_PinPad_Pendura.KeyPress, cbPerifericos_Display_Torre.KeyPress, _
        cbPerifericos_Modelo_Gaveta.KeyPress, cbPerifericos_Modelo_ECF.KeyPress, chkVendas_Enter_Para_Cardapio.KeyPress, chkVendas_Codigo_Barras.KeyPress, _
        chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.KeyPress, chkVendas_Pedir_Senha_Cancelamento.KeyPress, chkVendas_Pedir_Atendente.KeyPress, chkVendas_Cobrar_Servico.KeyPress, _
        chkVendas_Nao_Arrendondar_UmTerco_Relatorios.KeyPress, chkVendas_Ocultar_Detalhes_Mapa.KeyPress, chkVendas_Cabecalho_Pedido.KeyPress, chkVendas_Nao_Imprimir_ProdutosF3.KeyPress, _
        chkVendas_Bloquear_Enter_Mapa.KeyPress, chkConta_NaoPermitir_Fechamento_F5.KeyPress, chkConta_NaoPermitir_Fechamento_F4.KeyPress, cbVendas_Busca_Padrao_Pedura.KeyPress, _
        chkVendas_Pedir_Senha_Pendura.KeyPress, chkCartao_Consumacao_Individual.KeyPress, chkCartao_Foto_Portaria.KeyPress, chkCartao_RG_Obrigatorio.KeyPress, _
        chkCartao_Enter_Para_Agrupamento.KeyPress, chkCartao_Imprimir_FreePass.KeyPress, chkConta_Imprimir_Primeiro_Pedido.KeyPress, chkBalcao_Imprimir_Cozinha.KeyPress, _
        chkBalcao_Imprimir_Copa3.KeyPress, chkBalcao_Imprimir_Copa2.KeyPress, chkBalcao_Imprimir_Copa.KeyPress, chkBalcao_Imprimir_Bar.KeyPress, _
        chkBalcao_Gravar_Historico_Cancelamentos_Menos.KeyPress, chkBalcao_Pedir_Senha_Cancelamentos_Menos.KeyPress, chkBalcao_Pedir_Senha_Cancelamentos_F8.KeyPress, chkBalcao_Imprimir_Tickets1a1.KeyPress, _
        chkConta_Senha_Para_Receber_Valor_Abaixo_Total.KeyPress, chkConta_Pedir_Senha_Reabertura.KeyPress, chkConta_Imprimir_Via_Cliente_Conta_Assinada.KeyPress, chkConta_Imprimir_Comprovante_Pagamento.KeyPress, _
        chkControle_Exibir_Mensagem_Assinada_Bloqueada.KeyPress, chkCaixa_Imprimir_Fechamento_Reduzido.KeyPress, chkCaixa_Nao_Visualizar_Fechamento.KeyPress, chkCaixa_Imprimir_Zera_Caixa.KeyPress, _
        chkCaixa_Imprimir_Conciliacao.KeyPress, chkCaixa_Manter_Vendas_Local.KeyPress, chkCaixa_Baixar_Estoque_Local.KeyPress, chkCaixa_Fechamento_Arquivo.KeyPress, _
        chkCaixa_FTP.KeyPress, chkFinanceiro_Usar_Controle.KeyPress, cbPerifericos_Balanca_Serial.KeyPress, cbPerifericos_Balanca_Bits_Segundo.KeyPress, _
        cbPerifericos_Balanca_Paridade.KeyPress, cbPerifericos_Balanca_Bits_Dados.KeyPress, cbPerifericos_Balanca_Bits_Parada.KeyPress, cbPerifericos_Serial_Display_Torre.KeyPress, _
        cbPerifericos_Serial_PinPad_Pendura.KeyPress, chkVendas_Senha_Para_Cortesia.KeyPress, chkVendas_Baixar_Estoque_OnLine.KeyPress, chkConta_Exibir_Fracoes_Conta.KeyPress, _
        chkBoqueta_Imprimir_Mesa.KeyPress, chkBoqueta_Imprimir_Balcao.KeyPress, chkBoqueta_Imprimir_Cartao.KeyPress, chkBoqueta_Imprimir_Entrega.KeyPress, _
        chkConta_Imprimir_Total_Pessoa.KeyPress, txtCompras_Servidor_SMTP.KeyPress, txtCompras_Endereco_Email.KeyPress, chkVendas_Controle_Tablita.KeyPress, _
        chkBoqueta_Imprimir_Entrega_Copa3.KeyPress, chkBoqueta_Imprimir_Entrega_Copa2.KeyPress, chkBoqueta_Imprimir_Entrega_Nenhum.KeyPress, chkBoqueta_Imprimir_Entrega_Cozinha.KeyPress, _
        chkBoqueta_Imprimir_Entrega_Bar.KeyPress, chkBoqueta_Imprimir_Entrega_Copa.KeyPress, chkBoqueta_Imprimir_Balcao_Copa3.KeyPress, chkBoqueta_Imprimir_Balcao_Copa2.KeyPress, _
        chkBoqueta_Imprimir_Balcao_Nenhum.KeyPress, chkBoqueta_Imprimir_Balcao_Bar.KeyPress, chkBoqueta_Imprimir_Balcao_Copa.KeyPress, chkBoqueta_Imprimir_Cartao_Copa3.KeyPress, _
        chkBoqueta_Imprimir_Cartao_Copa2.KeyPress, chkBoqueta_Imprimir_Cartao_Nenhum.KeyPress, chkBoqueta_Imprimir_Cartao_Cozinha.KeyPress, chkBoqueta_Imprimir_Cartao_Bar.KeyPress, _
        chkBoqueta_Imprimir_Cartao_Copa.KeyPress, chkBoqueta_Imprimir_Mesa_Copa3.KeyPress, chkBoqueta_Imprimir_Mesa_Copa2.KeyPress, chkBoqueta_Imprimir_Mesa_Nenhum.KeyPress, _
        chkBoqueta_Imprimir_Mesa_Cozinha.KeyPress, chkBoqueta_Imprimir_Mesa_Bar.KeyPress, chkBoqueta_Imprimir_Mesa_Copa.KeyPress, chkConta_Asterisco_Finaliza.KeyPress, _
        chkVendas_Checar_Importacao_Tabela_Precos.KeyPress, chkVendas_Checar_Importacao_Clientes.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.KeyPress, _
        chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Bar.KeyPress, _
        chkBoqueta_Imprimir_Balcao_Fiscal_Copa.KeyPress, chkVendas_CortesiaExclusivo.KeyPress, chkBalcao_Nao_Usar_Observacoes.KeyPress, chkBalcao_Imprimir_Todos_Produtos_Relancamento.KeyPress, _
        chkControle_Usar_Busca_Cliente_Loja.KeyPress, txtCompras_SMTPUsuario.KeyPress, txtCompras_SMTPSenha.KeyPress, chkCaixa_Imprimir_Detalhes_Ticket_Medio.KeyPress, _
        chkBalcao_Imprimir_Conferencia_ao_Suspender.KeyPress, chkVendas_Procura_Observacao_Codigo.KeyPress, chkCaixa_Imprimir_Detalhes_Venda_Hora.KeyPress, chkCaixa_Copia_2_FTP.KeyPress, _
        chkCaixa_Copia_3_FTP.KeyPress, chkVendas_Checar_Importacao_Funcionario.KeyPress, chkPerifericos_Senha_Abertura_Gaveta.KeyPress, chkCartao_Busca_Telefone_Portaria.KeyPress, _
        chkCaixa_Copia_Subdiretorio_2_FTP.KeyPress, chkCaixa_Copia_Subdiretorio_3_FTP.KeyPress, chkConta_Imprime_Produto_2_Linha.KeyPress, chkCaixa_Imprimir_Detalhes_Venda_Setor.KeyPress, _
        chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.KeyPress, chkVendas_Tecla_Atalho_Sem_Quantidade.KeyPress, chkConta_Imprime_Cupom_Senha_Expandido.KeyPress, chkCartao_Ticket_1_a_1.KeyPress, _
        chkCartao_Happy_Hour_Habilitado.KeyPress, chkBalcao_Digitacao_Codigo_Touch_Screen.KeyPress, chkConta_Imprime_Observacao_Produto.KeyPress, chkVendas_Nao_Carrega_Ultimo_Atendente.KeyPress, _
        chkVendas_Pede_Senha_Atendente.KeyPress, chkBalcao_Perguntar_Nomes_Recebimento.KeyPress, chkControle_Usar_Copa_4.KeyPress, chkControle_Usar_Copa_9.KeyPress, _
        chkControle_Usar_Copa_8.KeyPress, chkControle_Usar_Copa_7.KeyPress, chkControle_Usar_Copa_6.KeyPress, chkControle_Usar_Copa_5.KeyPress, _
        chkBalcao_Imprimir_Copa5.KeyPress, chkBalcao_Imprimir_Copa6.KeyPress, chkBalcao_Imprimir_Copa7.KeyPress, chkBalcao_Imprimir_Copa8.KeyPress, _
        chkBalcao_Imprimir_Copa9.KeyPress, chkBalcao_Imprimir_Copa4.KeyPress, chkBoqueta_Imprimir_Mesa_Copa9.KeyPress, chkBoqueta_Imprimir_Mesa_Copa8.KeyPress, _
        chkBoqueta_Imprimir_Mesa_Copa6.KeyPress, chkBoqueta_Imprimir_Mesa_Copa5.KeyPress, chkBoqueta_Imprimir_Mesa_Copa4.KeyPress, chkBoqueta_Imprimir_Mesa_Copa7.KeyPress, _
        chkBoqueta_Imprimir_Mesa_Copa10.KeyPress, chkBoqueta_Imprimir_Cartao_Copa10.KeyPress, chkBoqueta_Imprimir_Cartao_Copa9.KeyPress, chkBoqueta_Imprimir_Cartao_Copa8.KeyPress, _
        chkBoqueta_Imprimir_Cartao_Copa6.KeyPress, chkBoqueta_Imprimir_Cartao_Copa5.KeyPress, chkBoqueta_Imprimir_Cartao_Copa4.KeyPress, chkBoqueta_Imprimir_Cartao_Copa7.KeyPress, _
        chkBoqueta_Imprimir_Balcao_Copa10.KeyPress, chkBoqueta_Imprimir_Balcao_Copa9.KeyPress, chkBoqueta_Imprimir_Balcao_Copa8.KeyPress, chkBoqueta_Imprimir_Balcao_Copa6.KeyPress, _
        chkBoqueta_Imprimir_Balcao_Copa5.KeyPress, chkBoqueta_Imprimir_Balcao_Copa4.KeyPress, chkBoqueta_Imprimir_Balcao_Copa7.KeyPress, chkBoqueta_Imprimir_Entrega_Copa10.KeyPress, _
        chkBoqueta_Imprimir_Entrega_Copa9.KeyPress, chkBoqueta_Imprimir_Entrega_Copa8.KeyPress, chkBoqueta_Imprimir_Entrega_Copa6.KeyPress, chkBoqueta_Imprimir_Entrega_Copa5.KeyPress, _
        chkBoqueta_Imprimir_Entrega_Copa4.KeyPress, chkBoqueta_Imprimir_Entrega_Copa7.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.KeyPress, _
        chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.KeyPress, chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.KeyPress, _
        chkCaixa_Imprimir_Detalhes_Comissoes.KeyPress, chkMonitor_Imprimir_Mesa_Copa10.KeyPress, chkMonitor_Imprimir_Mesa_Copa9.KeyPress, chkMonitor_Imprimir_Mesa_Copa8.KeyPress, _
        chkMonitor_Imprimir_Mesa_Copa6.KeyPress, chkMonitor_Imprimir_Mesa_Copa5.KeyPress, chkMonitor_Imprimir_Mesa_Copa4.KeyPress, chkMonitor_Imprimir_Mesa_Copa7.KeyPress, _
        chkMonitor_Imprimir_Mesa_Copa3.KeyPress, chkMonitor_Imprimir_Mesa_Copa2.KeyPress, chkMonitor_Imprimir_Mesa_Nenhum.KeyPress, chkMonitor_Imprimir_Mesa_Cozinha.KeyPress, _
        chkMonitor_Imprimir_Mesa_Bar.KeyPress, chkMonitor_Imprimir_Mesa_Copa.KeyPress, chkMonitor_Imprimir_Mesa.KeyPress, chkMonitor_Imprimir_Cartao_Copa10.KeyPress, _
        chkMonitor_Imprimir_Cartao_Copa9.KeyPress, chkMonitor_Imprimir_Cartao_Copa8.KeyPress, chkMonitor_Imprimir_Cartao_Copa6.KeyPress, chkMonitor_Imprimir_Cartao_Copa5.KeyPress, _
        chkMonitor_Imprimir_Cartao_Copa4.KeyPress, chkMonitor_Imprimir_Cartao_Copa7.KeyPress, chkMonitor_Imprimir_Cartao_Copa3.KeyPress, chkMonitor_Imprimir_Cartao_Copa2.KeyPress, _
        chkMonitor_Imprimir_Cartao_Nenhum.KeyPress, chkMonitor_Imprimir_Cartao_Cozinha.KeyPress, chkMonitor_Imprimir_Cartao_Bar.KeyPress, chkMonitor_Imprimir_Cartao_Copa.KeyPress, _
        chkMonitor_Imprimir_Cartao.KeyPress, chkMonitor_Imprimir_Balcao_Copa10.KeyPress, chkMonitor_Imprimir_Balcao_Copa9.KeyPress, chkMonitor_Imprimir_Balcao_Copa8.KeyPress, _
        chkMonitor_Imprimir_Balcao_Copa6.KeyPress, chkMonitor_Imprimir_Balcao_Copa5.KeyPress, chkMonitor_Imprimir_Balcao_Copa4.KeyPress, chkMonitor_Imprimir_Balcao_Copa7.KeyPress, _
        chkMonitor_Imprimir_Balcao_Copa3.KeyPress, chkMonitor_Imprimir_Balcao_Copa2.KeyPress, chkMonitor_Imprimir_Balcao_Nenhum.KeyPress, chkMonitor_Imprimir_Balcao_Cozinha.KeyPress, _
        chkMonitor_Imprimir_Balcao_Bar.KeyPress, chkMonitor_Imprimir_Balcao_Copa.KeyPress, chkMonitor_Imprimir_Balcao.KeyPress, chkMonitor_Imprimir_Entrega_Copa10.KeyPress, _
        chkMonitor_Imprimir_Entrega_Copa9.KeyPress, chkMonitor_Imprimir_Entrega_Copa8.KeyPress, chkMonitor_Imprimir_Entrega_Copa6.KeyPress, chkMonitor_Imprimir_Entrega_Copa5.KeyPress, _
        chkMonitor_Imprimir_Entrega_Copa4.KeyPress, chkMonitor_Imprimir_Entrega_Copa7.KeyPress, chkMonitor_Imprimir_Entrega_Copa3.KeyPress, chkMonitor_Imprimir_Entrega_Copa2.KeyPress, _
        chkMonitor_Imprimir_Entrega_Cozinha.KeyPress, chkMonitor_Imprimir_Entrega_Bar.KeyPress, chkMonitor_Imprimir_Entrega_Copa.KeyPress, chkMonitor_Imprimir_Entrega.KeyPress, _
        chkMonitor_Imprimir_Entrega_Nenhum.KeyPress, chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.KeyPress, chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.KeyPress, chkControle_Senha_Teclado_Virtual.KeyPress, _
        chkControle_Contabilizar_Ticket_Medio_Produto.KeyPress, chkControle_Ticket_Medio_Na_Tela.KeyPress, chkVendas_Imprimir_Comprovante_Cancelamento_F9.KeyPress, txtPerifericos_Servidor_GECF.KeyPress, _
        chkPerifericos_GECF_Remoto.KeyPress
        ' Keys.Enter has the value 13, the same as the carriage-return character that KeyPress
        ' delivers, so ChrW turns the key code into the character to compare.
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' SendKeys queues a Tab keystroke, so the form's normal tab order chooses the next
            ' control.
            SendKeys.Send("{Tab}")
            ' Marking the key as handled stops the control from also acting on the Enter character
            ' itself, which would otherwise reach text boxes.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills GridControl1 with the result of the Configuracoes_Usuarios procedure. It returns True
    ''' on success. If any exception is raised, for example a DataSet with no tables, the message is
    ''' shown and the function falls through to return False.
    ''' </summary>
    Private Function gradeSource() As Boolean
        Try

            ' The grid is unbound first, so a failed query leaves it empty instead of showing
            ' stale rows.
            GridControl1.DataSource = Nothing

            Dim Sql As New Banco(Config.ConexaoDados)
            ' Runs the stored procedure through the Banco helper on Config.ConexaoDados. Only the
            ' first table of the returned DataSet is used.
            Dim ds As DataSet = Sql.ds("Execute Configuracoes_Usuarios", False)

            ' Tables(0) raises an exception when the procedure returns no result set, and the
            ' Catch turns that into a False result.
            GridControl1.DataSource = ds.Tables(0)

            Return True

        Catch ex As Exception
            ' Shows the error text and lets the function return the Boolean default, False.
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function comboPCListaCarrega(ByVal Completo As Boolean) As Boolean
        ' The function result starts as False, so any path that leaves without an explicit Return
        ' reports failure.
        comboPCListaCarrega = False

        Try

            ' Both the binding and the item list are cleared because a ComboBox refuses changes to
            ' Items while DataSource is set, so the binding must be removed first.
            CbNome.DataSource = Nothing
            CbNome.Items.Clear()

            ' The full list path changes the style twice: DropDown allows the waiting text to be
            ' typed into the box, and DropDownList then limits the box to listed names.
            If Completo Then

                ' A DropDownList box only shows text that matches an item, so the style must be
                ' DropDown before the placeholder text is set.
                CbNome.DropDownStyle = ComboBoxStyle.DropDown
                CbNome.Text = "(Aguarde carregando...)"

                ' The call blocks until the list returns. Its result is changed in place below, by
                ' adding entries.
                Dim listaPC As ArrayList = ComCLS.CarregaDominioPC()

                CbNome.DropDownStyle = ComboBoxStyle.DropDownList
                ' When no computers come back, the local name is used, so the box never ends up
                ' holding only the refresh entry.
                If listaPC.Count = 0 Then
                    listaPC.Add(Config.ConsultaNomePC)
                End If

                ' "(Atualiza...)" is added as the last item. For example, a list of 3 names
                ' becomes 4 items with this entry at index 3.
                listaPC.Add("(Atualiza...)")
                CbNome.DataSource = Nothing
                CbNome.Items.Clear()
                ' The box is cleared again before binding because setting DataSource on a box that
                ' still holds items raises an exception.
                CbNome.DataSource = listaPC

            Else

                CbNome.Items.Add(Config.ConsultaNomePC)
                CbNome.Items.Add("(Listar todos...)")

            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills every combo box in the settings screen with fixed choices and returns True. If an
    ''' exception is raised, the message is shown and the function returns False. A failure from
    ''' comboPCListaCarrega is only reported, and it does not stop this method.
    ''' </summary>
    Private Function comboCarrega() As Boolean

        Try

            ' Each combo gets its own ArrayList. In Windows Forms, combos bound to the same list
            ' object under one BindingContext share a current position, so picking a port in one
            ' would move the others.
            Dim ListaComSerial As New ArrayList()
            Dim ListaComSerialPP As New ArrayList()
            Dim ListaComSerialBalanca As New ArrayList()

            Dim listaDominioBits As New ArrayList
            Dim listaDominioParadas As New ArrayList
            Dim listaDominioBaud As New ArrayList
            Dim listaDominioParidade As New ArrayList
            Dim listaDominioModelosEtiquetaBalanca As New ArrayList

            'Se for implementar Mais Parametrização ECFs acrescentar aqui e  no do delphi se precisar
            Dim listaModelosECF As New ArrayList
            Dim listaPorta As New ArrayList
            Dim listaPortaPP As New ArrayList
            Dim ListaIdentificadorCatracas As New ArrayList

            Dim listaModelosGaveta As New ArrayList
            Dim listaModelosDisplayTorre As New ArrayList
            Dim listaSerialDisplayTorre As New ArrayList

            Dim ListaPortaCatraca As New ArrayList
            Dim listaPinPadPendura As New ArrayList
            Dim listaSerialPinPadPendura As New ArrayList
            Dim listaFiltrosCombosBuscaTouch As New ArrayList
            Dim listaDiasFechamentoCaixa As New ArrayList

            ' Day choices from "00" to "31", which is 32 entries. They are text, so the selected
            ' value keeps its leading zero, for example "05".
            With listaDiasFechamentoCaixa

                .Add("00")
                .Add("01")
                .Add("02")
                .Add("03")
                .Add("04")
                .Add("05")
                .Add("06")
                .Add("07")
                .Add("08")
                .Add("09")
                .Add("10")
                .Add("11")
                .Add("12")
                .Add("13")
                .Add("14")
                .Add("15")
                .Add("16")
                .Add("17")
                .Add("18")
                .Add("19")
                .Add("20")
                .Add("21")
                .Add("22")
                .Add("23")
                .Add("24")
                .Add("25")
                .Add("26")
                .Add("27")
                .Add("28")
                .Add("29")
                .Add("30")
                .Add("31")


            End With

            ' Bound before the computer list is loaded, so this combo is filled even if loading
            ' the computer names fails.
            cbFechamentoCaixaDia.DataSource = listaDiasFechamentoCaixa

            If comboPCListaCarrega(False) = False Then
                MsgBox("Erro ao listar computadores!", MsgBoxStyle.Critical, "Pririro MisterChef")
            End If

            ' The scale serial port choices run from COM1 to COM35, which is 35 entries, with no
            ' blank and no USB entry.
            With ListaComSerialBalanca
                .Add("COM1")
                .Add("COM2")
                .Add("COM3")
                .Add("COM4")
                .Add("COM5")
                .Add("COM6")
                .Add("COM7")
                .Add("COM8")
                .Add("COM9")
                .Add("COM10")
                .Add("COM11")
                .Add("COM12")
                .Add("COM13")
                .Add("COM14")
                .Add("COM15")
                .Add("COM16")
                .Add("COM17")
                .Add("COM18")
                .Add("COM19")
                .Add("COM20")
                .Add("COM21")
                .Add("COM22")
                .Add("COM23")
                .Add("COM24")
                .Add("COM25")
                .Add("COM26")
                .Add("COM27")
                .Add("COM28")
                .Add("COM29")
                .Add("COM30")
                .Add("COM31")
                .Add("COM32")
                .Add("COM33")
                .Add("COM34")
                .Add("COM35")

            End With

            ' Data bits from 5 to 9, held as strings so the saved value is the literal text shown.
            With listaDominioBits
                .Add("5")
                .Add("6")
                .Add("7")
                .Add("8")
                .Add("9")

            End With
            ' Stop bits include "1.5" as text, so no decimal conversion is involved in filling
            ' this list.
            With listaDominioParadas

                .Add("1")
                .Add("1.5")
                .Add("2")

            End With
            ' Baud rates in rising order, from 1200 to 115200, in 8 entries, each double the one
            ' before it except for the step from 38400 to 57600.
            With listaDominioBaud

                .Add("1200")
                .Add("2400")
                .Add("4800")
                .Add("9600")
                .Add("19200")
                .Add("38400")
                .Add("57600")
                .Add("115200")

            End With
            ' Parity is held as single letters: N, E and O.
            With listaDominioParidade

                .Add("N")
                .Add("E")
                .Add("O")

            End With
            With listaDominioModelosEtiquetaBalanca

                ' The leading empty entry gives a blank choice. As the first item, it is the one
                ' selected when the list is bound.
                .Add("")
                .Add("FILIZOLA")
                .Add("TOLEDO")
                .Add("URANO")

            End With

            With listaModelosDisplayTorre

                .Add("")
                .Add("PRIRIRO VC-10")
                .Add("PRIRIRO POSTOUCH")
                .Add("GERTEC")
                .Add("GERTEC USB")
                .Add("GRADUAL")
                .Add("LOGIC CONTROLS")
                .Add("ELO")

            End With

            With listaSerialDisplayTorre

                .Add("COM1")
                .Add("COM2")
                .Add("COM3")
                .Add("COM4")
                .Add("COM5")
                .Add("COM6")
                .Add("COM7")
                .Add("COM8")
                .Add("COM9")
                .Add("COM10")
                .Add("COM11")
                .Add("COM12")
                .Add("COM13")
                .Add("COM14")
                .Add("COM15")
                .Add("COM16")
                .Add("COM17")
                .Add("COM18")
                .Add("COM19")
                .Add("COM20")
                .Add("COM21")
                .Add("COM22")
                .Add("COM23")
                .Add("COM24")
                .Add("COM25")
                .Add("COM26")
                .Add("COM27")
                .Add("COM28")
                .Add("COM29")
                .Add("COM30")
                .Add("COM31")
                .Add("COM32")
                .Add("COM33")
                .Add("COM34")
                .Add("COM35")
            End With

            ' ECF model names begin with a blank choice. The comment above asks that any new model
            ' also be added to the Delphi side.
            With listaModelosECF
                .Add("")
                .Add("PRIRIRO MP20")
                .Add("PRIRIRO MP25")
                .Add("PRIRIRO MP2000")
                .Add("PRIRIRO MP4200")
                .Add("PRIRIRO RESTAURANTE")
                .Add("DARUMA 345")
                .Add("DARUMA 600")
                .Add("EPSON")
                .Add("ELGIN LOGGER")
                .Add("G-ECF")
                .Add("SWEDA MFD")

            End With

            ' ECF ports are COM1 to COM35 plus "USB", which is 36 entries. The pin pad list below
            ' has the same shape.
            With listaPorta

                .Add("COM1")
                .Add("COM2")
                .Add("COM3")
                .Add("COM4")
                .Add("COM5")
                .Add("COM6")
                .Add("COM7")
                .Add("COM8")
                .Add("COM9")
                .Add("COM10")
                .Add("COM11")
                .Add("COM12")
                .Add("COM13")
                .Add("COM14")
                .Add("COM15")
                .Add("COM16")
                .Add("COM17")
                .Add("COM18")
                .Add("COM19")
                .Add("COM20")
                .Add("COM21")
                .Add("COM22")
                .Add("COM23")
                .Add("COM24")
                .Add("COM25")
                .Add("COM26")
                .Add("COM27")
                .Add("COM28")
                .Add("COM29")
                .Add("COM30")
                .Add("COM31")
                .Add("COM32")
                .Add("COM33")
                .Add("COM34")
                .Add("COM35")
                ' USB is the last entry, at index 35, after all serial ports.
                .Add("USB")
            End With

            With listaPortaPP
                .Add("COM1")
                .Add("COM2")
                .Add("COM3")
                .Add("COM4")
                .Add("COM5")
                .Add("COM6")
                .Add("COM7")
                .Add("COM8")
                .Add("COM9")
                .Add("COM10")
                .Add("COM11")
                .Add("COM12")
                .Add("COM13")
                .Add("COM14")
                .Add("COM15")
                .Add("COM16")
                .Add("COM17")
                .Add("COM18")
                .Add("COM19")
                .Add("COM20")
                .Add("COM21")
                .Add("COM22")
                .Add("COM23")
                .Add("COM24")
                .Add("COM25")
                .Add("COM26")
                .Add("COM27")
                .Add("COM28")
                .Add("COM29")
                .Add("COM30")
                .Add("COM31")
                .Add("COM32")
                .Add("COM33")
                .Add("COM34")
                .Add("COM35")
                .Add("USB")
            End With

            ' The identifier model list holds only a blank choice and one model.
            With ListaIdentificadorCatracas
                .Add("")
                .Add("IDENTECH")
            End With

            With ListaPortaCatraca

                ' Unlike the other port lists, this one starts with a blank choice, which the
                ' SelectedIndex = 0 assignment below selects.
                .Add("")
                .Add("COM1")
                .Add("COM2")
                .Add("COM3")
                .Add("COM4")
                .Add("COM5")
                .Add("COM6")
                .Add("COM7")
                .Add("COM8")
                .Add("COM9")
                .Add("COM10")
                .Add("COM11")
                .Add("COM12")
                .Add("COM13")
                .Add("COM14")
                .Add("COM15")
                .Add("COM16")
                .Add("COM17")
                .Add("COM18")
                .Add("COM19")
                .Add("COM20")
                .Add("COM21")
                .Add("COM22")
                .Add("COM23")
                .Add("COM24")
                .Add("COM25")
                .Add("COM26")
                .Add("COM27")
                .Add("COM28")
                .Add("COM29")
                .Add("COM30")
                .Add("COM31")
                .Add("COM32")
                .Add("COM33")
                .Add("COM34")
                .Add("COM35")

            End With


            ' Drawer models begin with a blank choice followed by the fixed model names.
            With listaModelosGaveta
                .Add("")
                .Add("PRIRIRO FISCAL")
                .Add("PRIRIRO NAO FISCAL")
                .Add("DARUMA DUAL")
                .Add("DARUMA DS600")
                .Add("DARUMA FISCAL")
                .Add("DARUMA DR700")
                .Add("ELGIN THEA")
                .Add("ELGIN WIND")
                .Add("ELGIN FIT")
                .Add("EPSON")
                .Add("EPSON FISCAL")
                .Add("G-ECF")
                .Add("MECAF MATRICIAL")
                .Add("MECAF 423")
                .Add("SWEDA MFD")
            End With

            With listaPinPadPendura
                .Add("")
                .Add("FOURTH 12 TECLAS")

            End With

            With listaSerialPinPadPendura
                .Add("COM1")
                .Add("COM2")
                .Add("COM3")
                .Add("COM4")
                .Add("COM5")
                .Add("COM6")
                .Add("COM7")
                .Add("COM8")
                .Add("COM9")
                .Add("COM10")
                .Add("COM11")
                .Add("COM12")
                .Add("COM13")
                .Add("COM14")
                .Add("COM15")
                .Add("COM16")
                .Add("COM17")
                .Add("COM18")
                .Add("COM19")
                .Add("COM20")
                .Add("COM21")
                .Add("COM22")
                .Add("COM23")
                .Add("COM24")
                .Add("COM25")
                .Add("COM26")
                .Add("COM27")
                .Add("COM28")
                .Add("COM29")
                .Add("COM30")
                .Add("COM31")
                .Add("COM32")
                .Add("COM33")
                .Add("COM34")
                .Add("COM35")

            End With


            ' The default search filter for touch screens has three fixed choices and no blank, so
            ' binding selects the first one, "CÓDIGO".
            With listaFiltrosCombosBuscaTouch
                .Add("CÓDIGO")
                .Add("CÓDIGO EXTERNO")
                .Add("TELEFONE")
            End With

            ' Binding a list makes its first item the current one, so each of these combos starts
            ' on item 0 until telaCarrega sets the stored value.
            cbPerifericos_Balanca_Serial.DataSource = ListaComSerialBalanca
            cbPerifericos_Balanca_Bits_Dados.DataSource = listaDominioBits
            cbPerifericos_Balanca_Bits_Parada.DataSource = listaDominioParadas
            cbPerifericos_Balanca_Bits_Segundo.DataSource = listaDominioBaud
            cbPerifericos_Balanca_Paridade.DataSource = listaDominioParidade
            cbPerifericos_Etiqueta_Balanca.DataSource = listaDominioModelosEtiquetaBalanca

            cbPerifericos_Display_Torre.DataSource = listaModelosDisplayTorre
            cbPerifericos_Serial_Display_Torre.DataSource = listaSerialDisplayTorre

            cbPerifericos_Modelo_ECF.DataSource = listaModelosECF
            ' The ECF port and the pin pad port take separate lists of the same values, so their
            ' selections stay independent.
            cbPerifericos_Serial_ECF.DataSource = listaPorta
            cbPortaPinPad.DataSource = listaPortaPP



            cbPerifericos_Modelo_Gaveta.DataSource = listaModelosGaveta
            cbPerifericos_PinPad_Pendura.DataSource = listaPinPadPendura
            cbPerifericos_Serial_PinPad_Pendura.DataSource = listaSerialPinPadPendura


            ' The identifier model and port lists are bound to the delivery identifier combos.
            cbEntregas_Indentificador_Modelo.DataSource = ListaIdentificadorCatracas
            cbEntregas_Identificador_Porta.DataSource = ListaPortaCatraca
            ' Explicitly selects the blank port, at index 0, so no serial port is preselected for
            ' the identifier.
            cbEntregas_Identificador_Porta.SelectedIndex = 0

            cbVendas_Busca_Padrao_Pedura.DataSource = listaFiltrosCombosBuscaTouch

            'Prioridade de preço na entrega
            cboPrioridade_Entrega1.Items.Clear()
            ' Each delivery priority slot gets the same four codes, 1 to 4, so any price type can
            ' be chosen for any position. Items.Clear first keeps repeated loads from doubling the
            ' entries.
            cboPrioridade_Entrega1.Items.Add(New ItemCombo(1, "Venda"))
            cboPrioridade_Entrega1.Items.Add(New ItemCombo(2, "Comodato"))
            cboPrioridade_Entrega1.Items.Add(New ItemCombo(3, "Consignação"))
            cboPrioridade_Entrega1.Items.Add(New ItemCombo(4, "Bonificação"))
            ' DisplayMember and ValueMember name properties of ItemCombo. The box shows the text
            ' and exposes the number, so choosing "Comodato" gives the value 2.
            cboPrioridade_Entrega1.DisplayMember = "DisplayMember"
            cboPrioridade_Entrega1.ValueMember = "ValueMember"

            ' Same four codes as the first slot, kept as separate ItemCombo instances per combo.
            cboPrioridade_Entrega2.Items.Clear()
            cboPrioridade_Entrega2.Items.Add(New ItemCombo(1, "Venda"))
            cboPrioridade_Entrega2.Items.Add(New ItemCombo(2, "Comodato"))
            cboPrioridade_Entrega2.Items.Add(New ItemCombo(3, "Consignação"))
            cboPrioridade_Entrega2.Items.Add(New ItemCombo(4, "Bonificação"))
            cboPrioridade_Entrega2.DisplayMember = "DisplayMember"
            cboPrioridade_Entrega2.ValueMember = "ValueMember"

            cboPrioridade_Entrega3.Items.Clear()
            cboPrioridade_Entrega3.Items.Add(New ItemCombo(1, "Venda"))
            cboPrioridade_Entrega3.Items.Add(New ItemCombo(2, "Comodato"))
            cboPrioridade_Entrega3.Items.Add(New ItemCombo(3, "Consignação"))
            cboPrioridade_Entrega3.Items.Add(New ItemCombo(4, "Bonificação"))
            cboPrioridade_Entrega3.DisplayMember = "DisplayMember"
            cboPrioridade_Entrega3.ValueMember = "ValueMember"

            cboPrioridade_Entrega4.Items.Clear()

            cboPrioridade_Entrega4.Items.Add(New ItemCombo(1, "Venda"))
            cboPrioridade_Entrega4.Items.Add(New ItemCombo(2, "Comodato"))
            cboPrioridade_Entrega4.Items.Add(New ItemCombo(3, "Consignação"))
            cboPrioridade_Entrega4.Items.Add(New ItemCombo(4, "Bonificação"))
            cboPrioridade_Entrega4.DisplayMember = "DisplayMember"
            cboPrioridade_Entrega4.ValueMember = "ValueMember"

            'Vencedor de acordo com quantidade de itens no combo ou maior menor valor desconto
            cboPrioridade_Combo.Items.Clear()
            ' Only two rules are offered: code 1 picks the largest discount and code 2 picks the
            ' most items.
            cboPrioridade_Combo.Items.Add(New ItemCombo(1, "MAIOR VALOR DE DESCONTO"))
            cboPrioridade_Combo.Items.Add(New ItemCombo(2, "MAIOR QUANTIDADE DE ITENS"))
            cboPrioridade_Combo.DisplayMember = "DisplayMember"
            cboPrioridade_Combo.ValueMember = "ValueMember"

            ' Reached only when every list was bound without an exception.
            Return True

        Catch ex As Exception
            ' After the message, the function ends without a Return and yields False, which makes
            ' abre stop the form load.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
