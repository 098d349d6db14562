' Dispatches the function buttons of the touch counter-sales form and holds several of the cash
' and sale routines it calls. AnalisaFuncao turns the numeric code in
' FuncoesDados.nFuncaoSelecionada into an action, after checking offline, emergency, contingency,
' license and sales-mode conditions. The two cash routines, TrocoExtra and CaixaSangria, each ask
' for a password, read a value typed on the shared keypad screen (left in
' FuncoesDados.VariavelInputPadrao), record it and operate the drawer. Each routine catches its
' own exceptions and shows them in a message box or writes them to the error log, so nothing
' reaches the caller.
Imports RenbeTia.Combo
Imports BellaTo
Imports RalreTix.Models
Imports ClassesDraveDex
Imports ClassesDraveDex.DadosPDV
Imports StimulsoftNFCe
Imports Fidelidade
Imports CalendarioDraveDex.Formularios
Imports ClassesDraveDex.Configuracoes

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Rotinas Gerais"

#Region "Botões Auxiliares Principais"
    ''' <summary>
    ''' Maps the selected function code to an action; gaps in the numbering (28, 45, 46, 48 to 54,
    ''' 57 to 59, 64 to 95 and anything above 106) fall to Case Else and show "invalid function".
    ''' Guards use MsgBox followed by Exit Sub on one line, so a failed check ends the whole
    ''' dispatch.
    ''' </summary>
    Private Sub AnalisaFuncao()
        Try
            ' The code is converted to a double before matching, so a stored text value such as
            ' "10" selects Case 10.
            Select Case Util.Conversoes.Converters.C_dblCampo(FuncoesDados.nFuncaoSelecionada)
                Case 0 'Gaveta de Dinheiro
                    FuncoesDados.GavetaDinheito(True)
                Case 1 'Acessar MENU
                    CtrlAMenu()
                Case 2 'Troca operador caixa
                    ' Operator change needs the terminal online; the False argument is the
                    ' non-touch counterpart of Case 27, which passes True.
                    If Not FuncoesDados.ComCLS.TerminalOffLine Then
                        MudaOpTela(False)
                    Else
                        MsgBox("Opção não disponível em modo offline", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    End If
                Case 3 'Imprimir Sub total
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Case 4 'Fecha Caixa
                    ' In contingency mode the fiscal-printer flag is cleared only for the duration
                    ' of the close routine and set back to True afterwards.
                    If ModoContingencia Then FuncoesDados.ComCLS.UsandoECF = False
                    CaixaFechaCtrlF()
                    If ModoContingencia Then FuncoesDados.ComCLS.UsandoECF = True
                Case 5 'Tela Funções parte 3
                    TelaCardapioFRM()
                Case 6
                    FuncoesDados.TelaVisualizaProdutos(True)
                Case 7 ' Tela visualiza caixas abertos
                    FuncoesDados.TelaVisualizaCaixas(True)
                Case 8 'Visualizar Garçonete
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Case 9 ' Tela Visualiza cupom caixa fechado
                    FuncoesDados.TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
                Case 10 'CAIXA SANGRIA
                    If ModoEmergencial Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    ' Only in the Principal system mode is the fiscal printer checked before a
                    ' withdrawal; other modes go straight to CaixaSangria. Cases 11 and 22 repeat
                    ' this guard.
                    If Configuracoes.Config.MODO_SISTEMA = ModoSistema.Principal Then If Not FuncoesDados.UsarECF.ValidaLigadoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, True) Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    CaixaSangria()
                Case 11
                    If ModoEmergencial Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    If Configuracoes.Config.MODO_SISTEMA = ModoSistema.Principal Then If Not FuncoesDados.UsarECF.ValidaLigadoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, True) Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    TrocoExtra()
                Case 12  'Visualizar Comissao
                    FuncoesDados.TelaVisualizaComissoes(True)
                Case 13
                    FrmCanhotoDestro()
                Case 14
                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                Case 15 ' PENDENTES
                    TelaPendura()
                Case 16  ' Fechar tela Sem atualizar
                    ContaFechadaCancela()
                Case 17
                    FrmDesconto(False, False)
                Case 18 ' Tela Fecha Conta, menu caixa
                    DeliveryExpede()
                Case 19  'Cancela Completo
                    ' A closed table must be reopened before a full cancellation. Convert.ToInt32
                    ' throws on non-numeric table text, and the outer Catch then shows the
                    ' exception message.
                    If FuncoesDados.ComCLS.VerificarStatusMesa(Configuracoes.Config.ConexaoDados, Convert.ToInt32(txtMesa.Text)) = StatusMesa.Fechada Then MsgBox("Mesa fechada, para cancelar é necessario reabertura!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    CancelaCompletoTouch()
                Case 20
                    FuncoesDados.TelaAjustaNumeroBNF()
                Case 21 ' DESBLOQUEIA NUMEROS BNFS TRAVADOS
                    FuncoesDados.DesbloqueiaNumeroBNF(True)
                Case 22 'Remove Caixa
                    If ModoEmergencial Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    If Configuracoes.Config.MODO_SISTEMA = ModoSistema.Principal Then If Not FuncoesDados.UsarECF.ValidaLigadoECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, False, True) Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    CaixaRemove()
                Case 23
                    ProdutoVendidoHora()
                Case 24  'Transferencia
                    Transferencia()
                Case 25 'Cartao Agrupar
                    CartaoAgrupaFRM(False)
                Case 26 'CONFERENCIA BALCÃO   *SEM PRODUÇÃO
                    ' InStr returns 0 when "Balcão" is absent, so only non-counter sales modes set
                    ' arzSemServico and open the check screen; in counter mode this case does
                    ' nothing and shows no message.
                    If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0 Then arzSemServico = True : FrmConferencia()
                Case 27 'MUDA OPERACAO TELA PARA TOUCH SCREEN
                    If Not FuncoesDados.ComCLS.TerminalOffLine Then
                        MudaOpTela(True)
                    Else
                        MsgBox("Opção não disponível em modo offline", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    End If
                Case 29 'TEF ADM
                    If Not FuncoesDados.Licenca_TEF Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    MenuTEFADM("GPDiscado")
                Case 30 'Cancelamento TEF
                    ' TEF cancellation needs the TEF license and no dedicated TEF device. The
                    ' configured TEF name then picks the path: "OUTROS" uses the menu-driven
                    ' cancellation, any other name goes through the DLL processing for the current
                    ' sale GUID.
                    If Not FuncoesDados.Licenca_TEF Or Configuracoes.Config.Config_Perifericos_TEF_Dedicado = True Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "OUTROS" Then
                        MenuTefCancelamento("GPDiscado")
                    Else
                        FuncoesDados.ProcessarTefViaDll(GuidVendaGravar, Me, "", "")
                    End If
                Case 31  'Visualizar Cupon Local
                    FuncoesDados.TelaVisualizaCupons("CUPONS LOCAL", False)
                Case 32 'LANÇAMENTO NOTA MANUAL
                    AbrirTelaLancamentoNotasManual()
                Case 33 'Visualizar Ultimo Cupom
                    FuncoesDados.TelaVisualizaCupons("ULTIMO CUPOM", False)
                Case 34 ' HIPERCARD
                    If Not FuncoesDados.Licenca_TEF Or Configuracoes.Config.Config_Perifericos_TEF_Dedicado = True Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    MenuTEFADM("Hipercard")
                Case 35 'Cancelamento HIPERCARD
                    If Not FuncoesDados.Licenca_TEF Or Configuracoes.Config.Config_Perifericos_TEF_Dedicado = True Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    MenuTefCancelamento("Hipercard")
                Case 36
                    ' Cases 36, 42 and 55 are refused in counter mode, the reverse of the test in
                    ' Case 26.
                    If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") > 0 Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    TelaMapa()
                Case 37
                    AnalisaMais()
                Case 38
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Case 39 ' LEITURA X
                    FuncoesDados.RelatorioLeituraX(txtMesa)
                Case 40 ' REDUÇÃO Z
                    ReducaoZ()
                Case 41 'Escolhe progama MGG ou MAV
                    EscolhePrograma()
                Case 42 'Libera número travado
                    If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") > 0 Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    FuncoesDados.LiberaNumeroTravado("")
                Case 43 'Captura Evento ECF
                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Case 44  'Visualizar Resumo Vendas
                    FuncoesDados.TelaVisualizaResumo(True)
                Case 47 'Mensagem Ponto Produção
                    Dim mesa = 0
                    ' The table number defaults to 0 when the field is empty or not numeric, so
                    ' the production-point message screen still opens.
                    If IsNumeric(txtMesa.Text) Then mesa = Convert.ToInt32(txtMesa.Text.Trim())
                    FuncoesDados.TelaMsgPontoProducao(mesa, Configuracoes.Config.ConfigUsuarioNome, CaixaNumero)
                Case 55 'LANÇA REPIQUE
                    If ModoEmergencial Then MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") > 0 Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Sub
                    LancaRepique()
                Case 56 'TELA SAIDA ALMOXARIFADO WEB
                    FuncoesDados.TelaSaidaAlmoxarifado(False, Configuracoes.Config.TemWEB)
                Case 60 'ValidaExecutavel TEF
                    FuncoesDados.ValidaExecutavelTEF()
                Case 61 'Testa a Conexão com a Web
                    ' The empty host and the two fixed hosts give three connectivity tests that
                    ' share one routine.
                    FuncoesDados.ValidaPingIP("", True)
                Case 62 'Testa a Conexão com o site do fornecedor
                    FuncoesDados.ValidaPingIP("www.fornecedor.example", True)
                Case 63 'Testa a Conexão com a Google
                    FuncoesDados.ValidaPingIP("www.google.com.br", True)

                Case 96 'CALL Aplicativo Remoto
                    FuncoesDados.CallAplicativoRemoto()
                Case 97 'Tela de Licenças
                    FuncoesDados.TelaLicenca()
                Case 98 ' TELA REIMPRESSAO DE CAIXAS ANTIGOS
                    ReimpressaoCaixasAntigos()
                Case 99 'Tela de Relatorios ADMINISTRATIVOS
                    FuncoesDados.TelaRelatoriosDescritivos(True, False)
                Case 100 'Impressao de comissoes no ECF
                    RelatorioComissoesECF()
                Case 101 'Tela de Inutilização de Notas
                    FuncoesDados.TelaInutilizarNotasNFCe()
                Case 102 'Tela consulta pontos fidelidade
                    FidelidadeWeb.ConsultaPontosFidelidade(True, "", True)
                Case 103 'Tela fidelidade pendente
                    FuncoesDados.TelaVisualizaPendenciaEnvioPontoFidelidade(True)
                Case 104 'Tela teste fidelidade
                    TrataItensFidelidadeWeb(True)
                Case 105 'Tela liberar cartao catraca
                    ' Card release runs in three steps: the catraca screen must return True, then
                    ' the keypad asks for the table, and the XML integration file is generated
                    ' from that typed value; cancelling the keypad stops before any file is
                    ' written.
                    If FuncoesDados.TelaLiberarCartaoCatraca() Then
                        If Not FuncoesDados.TelaTecladoInputPadrao("Liberar Cartão Catraca", "Mesa", False) Then Exit Sub
                        FuncoesDados.ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(FuncoesDados.VariavelInputPadrao, False, Nothing, True)
                        MessageBox.Show(Me, "Cartão Liberado na catraca.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case 106 'Tela sobre
                    FuncoesDados.TelaSobre()
                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Cancels every item of the current table, then removes loyalty redemptions for the sale,
    ''' recomputes combo discounts and totals, drops pending table transfers and clears the form.
    ''' The function value is set to False first, so the license refusal, a failed recalculation and
    ''' any caught exception all return False; only the full path returns True.
    ''' </summary>
    Private Function CancelaCompletoTouch() As Boolean
        CancelaCompletoTouch = False
        Try
            If FuncoesDados.Licenca_Terminal_Lancamento Then MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Function

            ' If the item cancellation fails, nothing after it runs, so redemptions, discounts and
            ' transfers stay as they were.
            If Not FuncoesDados.ProdutoCancelaVenda(lstProduto, txtMesa.Text, False, True, Configuracoes.Config.Config_Vendas_Imprimir_Comprovante_Cancelamento_F9, True, True, ConfigEstado, FuncoesDados.ComCLS.FrmVenda, False, False, Configuracoes.Config.Config_Cartao_Happy_Hour, False, txtMesa.Text, Nothing, False, comboDesconto, GuidVendaGravar.ToString, False, True) Then Return False
            FidelidadeWeb.FidelidadeWebResgateDelete(GuidVendaGravar, True)
            ' Discounts are recomputed before the totals because PropertyCalculaNumero reads
            ' comboDesconto.Resumo.ValorCombos and the discount counters refreshed here.
            FuncoesDados.CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
            ' A failed total recalculation still clears the form before leaving, but the
            ' table-transfer records are then kept.
            If Not FuncoesDados.PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, FuncoesDados.ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto, False, FuncoesDados.ComCLS.DescontoTrocaFidelidade) Then FrmErase(False) : Exit Function
            FuncoesDados.ComCLS.DeletaTransferenciaMesa(txtMesa.Text)

            FrmErase(False)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Switches the sales mode to manual note entry by writing "LancamentoManualTouch" to both
    ''' FuncoesDados.ComCLS.FrmVenda and TipoVenda and then closing this form, after the typing
    ''' check and password screen both pass.
    ''' </summary>
    Private Sub AbrirTelaLancamentoNotasManual()
        Try
            If Not ValidaEmDigitacao() Then Exit Sub
            If Not FuncoesDados.TelaPassword(False, "LANÇAMENTO NOTA MANUAL", "Incluir", True) Then Exit Sub
            FuncoesDados.ComCLS.FrmVenda = "LancamentoManualTouch"
            TipoVenda = "LancamentoManualTouch"
            ' The timer is stopped before the form hides so no tick runs while it closes.
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the commission report on the fiscal printer for a period the user confirms. Every
    ''' user code other than "9999" must hold the access right for this report.
    ''' </summary>
    Private Sub RelatorioComissoesECF()
        Try

            If Configuracoes.Config.ConfigUsuarioCodigo <> "9999" Then
                If Not FuncoesDados.ComCLS.ChecaDireitoAcesso("RELATÓRIO DE COMISSÕES NO ECF", Configuracoes.Config.ConfigUsuarioCodigo, 1, "0", "0", "0", "1") Then
                    FuncoesDados.MontaMsgBox("Acesso negado. Verifique os direitos de acesso com o Gerente !", 2, Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            End If
            ' The default period is the whole previous month: one month is subtracted from now,
            ' and the start is rebuilt as day 01 of that month and year. For a run in March the
            ' start is the first of February and the end, one month later minus one day, is the
            ' last day of February, leap years included. The "01/MM/yyyy" text relies on a
            ' day-first culture when CDate parses it.
            Dim d As Date = DateAdd(DateInterval.Month, -1, Now)
            Dim pDataInicio As DateTime = CDate("01/" + d.ToString("MM/yyyy"))
            Dim pDataFim As DateTime = pDataInicio.AddMonths(1).AddDays(-1)
            ' Cancelling the period screen ends the routine before any event screen or printing.
            If Not FuncoesDados.TelaEscolhePeriodo(pDataInicio, pDataFim) Then Exit Sub

            FuncoesDados.FrmEvento()

            If FuncoesDados.ComCLS.UsandoECF Or MODO_SISTEMA = ModoSistema.Consignada Or Not MODO_SISTEMA = ModoSistema.Contingencia Then
                If Not FuncoesDados.ImprimeRelatorioComissoesECF(ConexaoDados, Config_Perifericos_Modelo_ECF, ConfigEstado, Config_Perifericos_Serie_ECF, ConexaoDadosLocal, Config_Data_Movimento_ECF, CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config_Perifericos_Numero_ECF) Then MsgBox("Erro ao imprimir Relatório de Comissões !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Records extra change put into the drawer. False comes back when the typing check, password,
    ''' keypad or zero-value test stops it, or when recording fails; True only after the drawer has
    ''' been opened.
    ''' </summary>
    Private Function TrocoExtra() As Boolean
        TrocoExtra = False
        Try

            If Not ValidaEmDigitacao() Then Return False
            If Not FuncoesDados.TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then Exit Function

            If Not FuncoesDados.TelaTecladoInputPadrao("Valor do Troco", "Valor", False) Then Exit Function
            ' A value that converts to zero is rejected before anything is recorded.
            If FuncoesDados.C_dblCampo(FuncoesDados.VariavelInputPadrao) = 0 Then MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Function

            ' The typed text is passed on as-is; the conversion above only screens for zero.
            If Not FuncoesDados.CaixaTrocoExtra(ConexaoDadosLocal, FuncoesDados.VariavelInputPadrao) Then Return False
            FuncoesDados.FrmEvento()

            ' The drawer is opened only after the change has been recorded.
            FuncoesDados.GavetaDinheito(False)
            FuncoesDados.ControleGaveta()

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records a cash withdrawal of type "DINHEIRO". The drawer is opened and its control routine
    ''' runs right after the password, before the amount is typed, so a later cancel or zero value
    ''' leaves the drawer already opened with nothing recorded.
    ''' </summary>
    Private Function CaixaSangria() As Boolean
        CaixaSangria = False
        Try

            If Not FuncoesDados.TelaPassword(False, "SANGRIA", "Visualizar", True) Then Exit Function
            FuncoesDados.FrmEvento()

            FuncoesDados.GavetaDinheito(False)
            FuncoesDados.ControleGaveta()

            If Not FuncoesDados.TelaTecladoInputPadrao("Valor da Sangria", "Valor", False) Then Exit Function
            If FuncoesDados.C_dblCampo(FuncoesDados.VariavelInputPadrao) = 0 Then MsgBox("Digite um valor de sangria válido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome) : Exit Function

            ' Both the local and the main data connection are passed, together with the current
            ' sales mode from FrmVenda.
            If Not FuncoesDados.CaixaRealizaSangria(ConexaoDadosLocal, ConexaoDados, FuncoesDados.VariavelInputPadrao, FuncoesDados.ComCLS.FrmVenda, True, "DINHEIRO", False, "") Then Return False
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks whether a typed employee code names an existing employee of the current store. Empty
    ''' or non-numeric text returns False without querying.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado(ByVal CodigoFuncionario As String) As Boolean
        SelecionaAtendenteDigitado = False
        Try

            If CodigoFuncionario = "" Then Return False
            If Not IsNumeric(CodigoFuncionario) Then Return False

            Try
                ' The stored procedure call is built by concatenating the formatted employee code
                ' and store code; the employee name it finds is read back from
                ' FuncoesDados.ComCLS.Retorno1.
                FuncoesDados.ComCLS.ProcuraCampos1("Nome Funcionário", FuncoesDados.ConexaoFuncoesDados, "Execute Funcionario_Seleciona_Nome " & FuncoesDados.Formata_Numerico_Dados(CodigoFuncionario) & "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), False)
            Catch ex As Exception
                ' A failed lookup returns False silently, while other exceptions reach the outer
                ' Catch, which shows and logs the error.
                Return False
            End Try

            ' An empty Retorno1 means no employee matched the code.
            If FuncoesDados.ComCLS.Retorno1 = "" Then Return False

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region


#End Region

End Class
