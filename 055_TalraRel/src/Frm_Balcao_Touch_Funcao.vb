' Closes a table or card account from the touch sales screen, cancels it again if a later step
' fails, dispatches the numbered function keys, and records extra change and cash withdrawals.
' FrmConferencia runs a chain of guard checks, collects operator, number of people and delivery
' table through FrmTeclado, and stores the account with UsarCLS.NumeroContaInsert. It then prints
' the account on the ECF or records it for G-ECF. Failures after the store call apagaConta, which
' cancels the account through UsarCLS.NumeroCancelaConta. AnalisaFuncao maps nFuncaoSelecionada to
' a routine, and TrocoExtra and CaixaSangria share the pattern of typing check, password, value
' input and zero check.
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Security
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing
Imports System.Math
Imports SelleRio.NetDesk.Lib05.pc
Imports System.Web.Mail.SmtpMail
Imports System.Web.Mail.MailMessage
Imports System.Drawing.Color
Imports System.Drawing.SystemColors
Imports AxIOLib
Imports System.Net.Sockets
Imports System.IO.Ports

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Funcao Fechar Conta Frm Conferencia"

    ''' <summary>
    ''' Returns True only when control reaches Chegou_Fim_Rotina, either through the normal flow or
    ''' through an emergency-mode GoTo. Every early exit leaves the default False.
    ''' </summary>
    Private Function FrmConferencia() As Boolean
        FrmConferencia = False
        ' Tracks whether the account header exists in the database, so the Catch knows whether it
        ' must cancel it.
        Dim contaGravada As Boolean = False

        Try
            ' The guard checks run before any input or database write. Each failing check shows a
            ' message and returns False with nothing stored.
            If UsarCLS.Config_Conta_NaoPermitir_Fechamento_F4 Then
                MsgBox("Não permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not UsarCLS.ChecaDireitoAcesso("FECHAR CONTA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The check blocks only when both hold: a launch-only terminal licence and
            ' ConfigEstado equal to "SC".
            If Licenca_Terminal_Lancamento And UsarCLS.ConfigEstado = "SC" Then
                MsgBox("Esta licença não permite esse tipo de operação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The message wording depends only on whether FrmVenda contains "Mesa". Any other sale
            ' mode is addressed as a card.
            If txtMesa.Text = "" Then
                If InStr(UsarCLS.FrmVenda, "Mesa") Then
                    MsgBox("Escolha o nº da mesa para fechamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Else
                    MsgBox("Escolha o nº do cartão para fechamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
                Exit Function
            End If

            If ComeçouPedido Then
                MsgBox("Pedido iniciado, encerre antes do fechamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If NumeroClosed Then
                MsgBox("A conta já está fechada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The movement check is skipped only when a card registration or card generation
            ' option is on and FrmVenda contains "Cartão". For example, with FrmVenda "Mesa",
            ' InStr returns 0, so the check runs whatever the card options are. A zero counter
            ' from ValidaContadorMaximo means nothing was consumed.
            If Not (UsarCLS.Config_Cartao_Cadastro_Portaria Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes) OrElse InStr(UsarCLS.FrmVenda, "Cartão") = 0 Then
                If C_dblCampo(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, txtMesa.Text)) = 0 Then
                    MsgBox(UsarCLS.FrmVenda & " sem movimento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' Closing without service charge asks for a password only when
            ' Config_Conta_Senha_Para_Fechar_F6 is set. A refused password stops the close before
            ' anything is stored.
            If arzSemServico And UsarCLS.Config_Conta_Senha_Para_Fechar_F6 Then
                If Not TelaPassword(False, "VENDAS FECHAR CONTA SEM SERVIÇO", "Visualizar", True) Then
                    FrmConferencia = False
                    Exit Function
                End If
            End If

            If UsarCLS.Config_Conta_Fechar_Para_Operador Then
                'Limpa a variável de controle do Contador de Error
                TempoParado = 0
                ' The error counter is paused while the keypad is open, so the time spent typing
                ' does not count as idle time.
                Timer2.Enabled = False

                FrmTeclado(Nullo, "Fechar p/ Operador", lblFecharOperador, True)

                'Ativa o contador para visualização do Error
                Timer2.Enabled = True

                ' FrmTeclado writes the answer into lblFecharOperador. An empty label is taken as
                ' a cancelled input and aborts the close.
                If lblFecharOperador.Text <> "" Then
                    arzOperadorConta = lblFecharOperador.Text
                Else
                    FrmConferencia = False
                    Exit Function
                End If
            End If

            ' Outside table mode, the number of people is the count of grouped entries in
            ' ListaAgrupadas. In table mode it is typed on the keypad, and the label text is
            ' converted implicitly into arzNumeroPessoa.
            If InStr(UsarCLS.FrmVenda, "Mesa") = 0 Then
                arzNumeroPessoa = ListaAgrupadas.Items.Count
            Else
                'Limpa a variável de controle do Contador de Error
                TempoParado = 0
                Timer2.Enabled = False

                FrmTeclado(Nullo, "Nº Pessoas", lblnPessoas, True)

                'Ativa o contador para visualização do Error
                Timer2.Enabled = True

                If lblnPessoas.Text <> "" Then
                    arzNumeroPessoa = lblnPessoas.Text
                Else
                    FrmConferencia = False
                    Exit Function
                End If
            End If

            ' The delivery table is asked only in card mode with Config_Cartao_Entregar_NaMesa on.
            ' An empty answer aborts the close, and the value is later passed to
            ' NumeroContaInsert.
            If UsarCLS.Config_Cartao_Entregar_NaMesa Then
                If InStr(UsarCLS.FrmVenda, "Cartão") > 0 Then

                    'Limpa a variável de controle do Contador de Error
                    TempoParado = 0
                    Timer2.Enabled = False

                    FrmTeclado(Nullo, "Entregar na Mesa", txtEntregarMesa, True)

                    'Ativa o contador para visualização do Error
                    Timer2.Enabled = True

                    If txtEntregarMesa.Text = "" Then

                        FrmConferencia = False
                        Exit Function

                    End If

                End If
            End If

            ' Consumption difference as text, derived by UsarCLS from the consumption, happy hour
            ' and service options. It is stored with the account and converted with C_dblCampo for
            ' the balance below.
            Dim arzDIFF_CONSUMO As String = UsarCLS.CalculaDIFF_CONSUMO(UsarCLS.Config_Cartao_Cobrar_Consumacao, UsarCLS.FrmVenda, UsarCLS.Config_Happy_Hour_Hora_Inicio, UsarCLS.Config_Happy_Hour_Hora_Fim, UsarCLS.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, UsarCLS.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, UsarCLS.ConexaoDados)

            'gravo a conta no banco
            If Not UsarCLS.NumeroContaInsert(UsarCLS.ConexaoDados, txtMesa.Text, arzNumeroPessoa, txtDesconto.Text, arzSemServico, arzOperadorConta, arzDIFF_CONSUMO, Nullo, True, False, "Rot: 2", UsarCLS.arqConfig, UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, UsarCLS.ConfigUsuarioNome, UsarCLS.ClienteDesconto, "MESA FECHADA", 0, UsarCLS.TerminalNumero, txtEntregarMesa.Text, UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, TemBNF(), UsarCLS.ValidadorDesconto) Then
                'apago o cabeçalho da conta em caso de erro
                apagaConta()
                FrmConferencia = False
                Exit Function
            End If

            ' From here on, any failure or exception must cancel the stored account, because the
            ' header is already in the database.
            contaGravada = True

            'Atualiza dados em tela
            frmAlerta()

            Dim arzVariavelSaldo As Boolean = False
            Dim arzTotalSaldo As Decimal = 0

            ' txtServico and txtDesconto must hold numeric text. A conversion exception
            ' reaches the Catch, which shows the message and calls apagaConta.
            If arzSemServico Then
                ' For example, with a consumption difference of 10, service 5 and discount 3, the
                ' balance is 10 + 5 - 3 = 12. Without service it is 10 - 3 = 7.
                arzTotalSaldo = UsarCLS.C_dblCampo(arzDIFF_CONSUMO) - CDbl(txtDesconto.Text)
            Else
                arzTotalSaldo = UsarCLS.C_dblCampo(arzDIFF_CONSUMO) + CDbl(txtServico.Text) - CDbl(txtDesconto.Text)
            End If

            ' A zero balance takes the Else branch. The flag becomes False and the amount stays 0.
            If arzTotalSaldo > 0 Then
                'é positivo, cliente deve retirar o cartão do cliente e cobrar
                arzVariavelSaldo = True
            Else
                'é negativo, cliente deve cobrar o troco para o cliente
                arzVariavelSaldo = False
                ' The sign is flipped so FormataPreco receives the magnitude, while the direction
                ' travels in arzVariavelSaldo. For example, 10 + 5 - 20 = -5 becomes 5 with the
                ' flag False.
                arzTotalSaldo = arzTotalSaldo * (-1)
            End If

            'Executa a manobra do ECF Fiscal
            If UsarCLS.TextoCaixaECF <> "" Then

                ' Any model other than "G-ECF" prints directly through UsarECF.imprimeConta with
                ' TextoCaixaECF. "G-ECF" instead validates with ValidaGECF and writes a record
                ' with GravaBancoGECF.
                If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then

                    If Not UsarECF.imprimeConta(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, Trim(txtMesa.Text), arzVariavelSaldo, FormataPreco(arzTotalSaldo), UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, NomeClienteECF, EnderecoClienteECF, UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, UsarCLS.ConfigLoja) Then
                        'Erro ao imprimir no ECF por algum motivo não precisamos tratar o erro
                        If TemBNF() Then
                            ' With TemBNF true, a print failure only marks ECF_OK False and then
                            ' offers emergency mode. Without it, the close is cancelled at once.
                            ECF_OK = False
                        Else
                            MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                            'apago o cabeçalho da conta em caso de erro
                            apagaConta()
                            FrmConferencia = False
                            Exit Function
                        End If

                        ' Yes jumps to the end label, which keeps the stored account and skips the
                        ' restaurant ECF block below. No cancels the account.
                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                            GoTo Chegou_Fim_Rotina
                        Else
                            'apago o cabeçalho da conta em caso de erro
                            apagaConta()
                            FrmConferencia = False
                            Exit Function
                        End If
                    Else
                        ' ECF_OK is also passed to NumeroContaInsert. Here it records that the
                        ' account printed correctly.
                        ECF_OK = True
                        'Atualiza dados em tela
                        frmAlerta()
                    End If
                Else
                    'Executa esse código para gravar as informações no gerenciador de erros
                    'Cria o XML de conta do caixa em questão
                    If Not UsarECF.ValidaGECF(True) OrElse Not UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, False, "0002", Now, UsarCLS.ConsultaNomePC(), "", UsarCLS.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, Trim(txtMesa.Text), UsarCLS.TextoCaixaECF, "", "", "", UsarCLS.FrmVenda, "", 0, True, "", "", False, 0, 0, False, "CONFER. DE MESA") Then
                        'Erro ao imprimir no ECF por algum motivo não precisamos tratar o erro, não precisamos tentar fechar o cupom e ver o erro um, por padrão só temos um XML para mandar
                        If TemBNF() Then
                            ' This branch is reached when ValidaGECF fails, or when it passes and
                            ' GravaBancoGECF then fails, because OrElse skips the write once
                            ' validation fails. It follows the same TemBNF and emergency-mode path
                            ' as the direct ECF branch.
                            ECF_OK = False
                        Else
                            MsgBox("Erro ao imprimir conta no G-ECF !", MsgBoxStyle.Critical, "ECF")
                            'apago o cabeçalho da conta em caso de erro
                            apagaConta()
                            FrmConferencia = False
                            Exit Function
                        End If

                        If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                            GoTo Chegou_Fim_Rotina
                        Else
                            'apago o cabeçalho da conta em caso de erro
                            apagaConta()
                            FrmConferencia = False
                            Exit Function
                        End If
                    End If

                End If

            End If

            ' This block runs only with the restaurant ECF option on, conference product printing
            ' off and UsandoECF true. It passes Nullo in place of TextoCaixaECF. It runs
            ' independently of the block above, so it also runs after a successful print there.
            If UsarCLS.Config_Perifericos_ECF_Restaurante And Not UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos AndAlso UsarCLS.UsandoECF Then
                If UsarECF.imprimeConta(UsarCLS.Config_Perifericos_Modelo_ECF, Nullo, txtMesa.Text.Trim, arzVariavelSaldo, FormataPreco(arzTotalSaldo), UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, NomeClienteECF, EnderecoClienteECF, UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal, UsarCLS.ConfigLoja) Then
                    ECF_OK = True
                    'Atualiza dados em tela
                    frmAlerta()
                Else

                    ' This mirrors the failure handling above, except that Yes needs no GoTo. Its
                    ' empty branch falls straight through to Chegou_Fim_Rotina.
                    If TemBNF() Then
                        ECF_OK = False
                    Else
                        MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                        'apago o cabeçalho da conta em caso de erro
                        apagaConta()
                        FrmConferencia = False
                        Exit Function
                    End If

                    'Erro ao imprimir no ECF por algum motivo não precisamos tratar o erro
                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ECF") = MsgBoxResult.Yes Then
                    Else
                        'apago o cabeçalho da conta em caso de erro
                        apagaConta()
                        FrmConferencia = False
                        Exit Function
                    End If

                End If
            End If

' Shared end point for the normal flow and the emergency-mode jumps.
Chegou_Fim_Rotina:
            ' The flag is cleared before FrmErase, so an exception while clearing the screen does
            ' not cancel an account that was completed.
            contaGravada = False
            'apaga a tela
            FrmErase(False)
            FrmConferencia = True

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Exceptions raised before the account was stored only show the message. Exceptions
            ' raised after it also cancel the account, and both cases return False.
            If contaGravada Then
                'apago o cabeçalho da conta em caso de erro
                apagaConta()
            End If
        End Try

    End Function

#End Region

#Region "Cancela Conta Salva "

    ''' <summary>
    ''' Cancels the current txtMesa account with a fixed reason text, the user, the store, the cash
    ''' date and the register number. Returns True when NumeroCancelaConta succeeds. On failure it
    ''' clears the screen and returns False, and an exception also returns False. FrmConferencia
    ''' ignores the result.
    ''' </summary>
    Private Function apagaConta() As Boolean
        apagaConta = False
        Try
            If Not UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtMesa.Text, "ERRO NO FECHAMENTO DE CONTA TOUCH", UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, Now, UsarCLS.ConfigDataCaixa, True, UsarCLS.CaixaNumero, UsarCLS.FrmVenda, True) Then
                FrmErase(False)
                Exit Function
            End If
            apagaConta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "AnalisaFuncao"
    Private Sub AnalisaFuncao()
        Try
            ' nFuncaoSelecionada is converted with C_dblCampo. Numbers without a Case, such as 25
            ' to 28, 32, 47 to 59 and 64 to 95, or any fractional value, fall to Case Else.
            Select Case UsarCLS.C_dblCampo(nFuncaoSelecionada)
                Case 0 : GavetaDinheito(IO1, True)
                Case 1 : CtrlAMenu()
                Case 2 : TelaPAFECF()
                Case 3 : MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 4 : CaixaFechaCtrlF()
                Case 5 : TelaCardapioFRM()
                Case 6 : TelaVisualizaProdutos(True)
                Case 7 : TelaVisualizaCaixas(True)
                Case 8 : MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 9 : TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)
                Case 10 : CaixaSangria()
                Case 11 : TrocoExtra()
                Case 12 : MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 13 : FrmCanhotoDestro()
                Case 14 : MsgBox("Função ainda não disponivel !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Case 15 : TelaPendura()
                Case 16 : ContaFechadaCancela()
                Case 17 : FrmDesconto(False, False)
                Case 18 : DeliveryExpede()
                Case 19 : EstiloDigitacao()
                Case 20 : TelaAjustaNumeroBNF()
                Case 21 : DesbloqueiaNumeroBNF(True)
                Case 22 : CaixaRemove()
                Case 23 : ProdutoVendidoHora()
                Case 24 : Transferencia()
                ' The ": Exit Sub" belongs to the Else part of the single-line If, so it runs only
                ' after the TEF menu call. Case 29 checks only the TEF licence, while cases 30, 34
                ' and 35 also refuse when Config_Perifericos_TEF_Dedicado is set.
                Case 29 : If Not Licenca_TEF Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) Else MenuTEFADM("GPDiscado") : Exit Sub
                Case 30 : If Not Licenca_TEF Or UsarCLS.Config_Perifericos_TEF_Dedicado Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) Else MenuTefCancelamento("GPDiscado") : Exit Sub
                Case 31 : TelaVisualizaCupons("CUPONS LOCAL", False)
                Case 33 : TelaVisualizaCupons("ULTIMO CUPOM", False)
                Case 34 : If Not Licenca_TEF Or UsarCLS.Config_Perifericos_TEF_Dedicado Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) Else MenuTEFADM("Hipercard") : Exit Sub
                Case 35 : If Not Licenca_TEF Or UsarCLS.Config_Perifericos_TEF_Dedicado Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) Else MenuTefCancelamento("Hipercard") : Exit Sub
                ' The map screen, and the number release of case 42, are refused when FrmVenda
                ' contains "Balcão".
                Case 36 : If InStr(UsarCLS.FrmVenda, "Balcão") > 0 Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) Else TelaMapa()
                Case 37 : AnalisaMais()
                Case 38 : MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                ' The X reading and the fiscal reports receive controls from this form (txtMesa,
                ' PbFuncao) as arguments.
                Case 39 : RelatorioLeituraX(txtMesa)
                Case 40 : ReducaoZ()
                Case 41 : EscolhePrograma()
                Case 42 : If InStr(UsarCLS.FrmVenda, "Balcão") > 0 Then MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) Else LiberaNumeroTravado()
                Case 43 : MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Case 44 : TelaVisualizaResumo(True)
                Case 45 : RelatorioFiscalData(PbFuncao, False)
                Case 46 : RelatorioFiscalReducao(PbFuncao, False)
                Case 60 : ValidaExecutavelTEF()
                Case 61 : ValidaPingIP("", True)
                Case 62 : ValidaPingIP("www.suporte-fornecedor.example", True)
                Case 63 : ValidaPingIP("www.google.com.br", True)
                Case 96 : CallAplicativoRemoto()
                Case 97 : TelaLicenca()
                Case 98 : ReimpressaoCaixasAntigos()
                Case 99 : TelaRelatoriosDescritivos(True, False)
                Case 100 : TelaSobre()
                Case Else : MsgBox("Função inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End Select
        Catch ex As Exception
            ' Exceptions from any dispatched routine are shown here and do not propagate to the
            ' caller.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Funcao Troco Extra"

    ''' <summary>
    ''' The steps run in this order: no sale being typed, password, value input, non-zero value,
    ''' then the write through CaixaTrocoExtra. Only after a successful write are the event
    ''' refreshed, the cash drawer opened and ControleGaveta run. Returns True only when all steps
    ''' pass.
    ''' </summary>
    Private Function TrocoExtra() As Boolean
        TrocoExtra = False
        Try
            If Not ValidaEmDigitacao() Then
                TrocoExtra = False
                Exit Function
            End If

            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar", True) Then
                TrocoExtra = False
                Exit Function
            End If

            If Not TelaTecladoInputPadrao("Valor do Troco...", "Valor", False) Then
                TrocoExtra = False
                Exit Function
            End If

            ' VariavelInputPadrao holds the typed text set by TelaTecladoInputPadrao. A value
            ' converting to zero is rejected, and the function keeps its default False.
            If C_dblCampo(VariavelInputPadrao) = 0 Then
                MsgBox("Digite um valor de troco válido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not CaixaTrocoExtra(UsarCLS.ConexaoDadosLocal, VariavelInputPadrao) Then
                TrocoExtra = False
                Exit Function
            End If

            ' The drawer is opened only after the change amount has been recorded.
            FrmEvento()
            GavetaDinheito(IO1, False)
            ControleGaveta()
            TrocoExtra = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Funcao Fechar Conta Frm Sangria"

    ''' <summary>
    ''' Unlike TrocoExtra, the event refresh and the drawer opening happen right after the password
    ''' and before the value is typed. The drawer therefore opens even when the input is cancelled,
    ''' zero or fails to be recorded.
    ''' </summary>
    Private Function CaixaSangria() As Boolean
        CaixaSangria = False
        Try

            If Not ValidaEmDigitacao() Then
                CaixaSangria = False
                Exit Function
            End If

            If Not TelaPassword(False, "SANGRIA", "Visualizar", True) Then
                CaixaSangria = False
                Exit Function
            End If

            FrmEvento()

            GavetaDinheito(IO1, False)

            ControleGaveta()

            If Not TelaTecladoInputPadrao("Valor da Sangria...", "Valor", False) Then
                CaixaSangria = False
                Exit Function
            End If

            ' A zero withdrawal is rejected with a message, and the function returns its default
            ' False.
            If C_dblCampo(VariavelInputPadrao) = 0 Then
                MsgBox("Digite um valor de sangria válido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The withdrawal is recorded against both the local and the main connection, with the
            ' sale mode and "DINHEIRO" as the payment kind. Returns True only when
            ' CaixaRealizaSangria succeeds.
            If Not CaixaRealizaSangria(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, VariavelInputPadrao, UsarCLS.FrmVenda, True, "DINHEIRO", False) Then
                CaixaSangria = False
                Exit Function
            End If

            CaixaSangria = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


#End Region

End Class
