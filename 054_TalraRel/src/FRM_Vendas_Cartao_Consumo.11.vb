' Closes a table or card account from the sales form and prints its bill. MenuFechamentoConta
' checks the ECF state and the user's right, then locks the two close buttons. On a first call it
' runs pedeConta. pedeConta validates the account, can remove the service charge, and either
' switches the input prompt to a follow-up step or calls fechaConta directly. When the prompt
' already reads "Nº Pessoas", MenuFechamentoConta reads the count and calls fechaConta, which
' computes the consumption difference, writes the closing record, prints through a report, ECF or
' G-ECF path, and erases the form. Calls share state through ArmazenaNoTaxa10, ArmazenaNPessoas,
' ECF_OK and ComCLS.TextoCaixaECF.
Imports System.Data.SqlClient
Imports RenbeTia
Imports System.Xml.XPath
Imports DevExpress.XtraGrid.Columns
Imports RalreTix.Models
Imports DevExpress.XtraBars
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Procedures"
    ''' <summary>
    ''' TaxaNao is True for a close without service charge; it is stored in ArmazenaNoTaxa10 only on
    ''' the first step, so the value chosen when the close starts is the one fechaConta later uses.
    ''' </summary>
    Public Sub MenuFechamentoConta(ByVal TaxaNao As Boolean)
        Try

            ' Closing is refused while the ECF is in use but not OK, unless TemBNF returns True;
            ' the Finally block still runs and re-enables both menus on this early Return.
            If ComCLS.UsandoECF And Not ECF_OK And Not TemBNF() Then '1.58.0.9
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net") '1.58.0.9
                Return
            End If

            'Verificação de permissão de acesso usuário
            If Not ComCLS.ChecaDireitoAcesso("FECHAR CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' Both close buttons stay locked for the whole close so a second click cannot start
            ' another close; Finally restores them with their F4 and F6 shortcuts on every exit
            ' path.
            BloqueiaMenu(btnMenuFechamento_Conta) '1.48.1.1
            BloqueiaMenu(btnMenuFechar_Conta_Sem_Servico) '1.48.1.1
            txtInputDado.Enabled = False

            ' The prompt text acts as a two-step state: pedeConta sets "Nº Pessoas" for tables,
            ' and the next call of this method with that prompt finishes the close.
            If lblOperacoes.Text <> "Nº Pessoas" Then
                ArmazenaNoTaxa10 = TaxaNao
                If pedeConta() = False Then
                    LimpaeFoco(txtInputDado)
                    Exit Sub
                End If
            Else
                ' Only input accepted by ChecaTxtNumerico2 becomes the number of people; anything
                ' else clears the input and ends the close without calling fechaConta.
                If ChecaTxtNumerico2(txtInputDado.Text, 4) Then
                    ArmazenaNPessoas = txtInputDado.Text
                Else
                    LimpaeFoco(txtInputDado)
                    Exit Sub
                End If
                If fechaConta() = False Then
                    LimpaeFoco(txtInputDado)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Exceptions from either step are only shown to the user; Finally still clears the
            ' input and unlocks the menus.
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado) '1.48.3.4
            DesbloqueiaMenu(btnMenuFechamento_Conta, Shortcut.F4)
            DesbloqueiaMenu(btnMenuFechar_Conta_Sem_Servico, Shortcut.F6)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the close was started or passed to its next step. It returns False when
    ''' validation fails or the operator cancels, and that includes Exit Function, which returns the
    ''' Boolean default False.
    ''' </summary>
    Private Function pedeConta() As Boolean

        Dim resultado As Boolean = False
        Try
            ' With no account number in txtMesa, the typed input must pass ChecaTxtNumerico2
            ' before the close can continue.
            If Trim(txtMesa.Text) = "" Then 'REFEITORIO1.00.12
                If ChecaTxtNumerico2(txtInputDado.Text, 14) = False Then 'REFEITORIO1.00.12
                    Return False 'REFEITORIO1.00.12
                End If
            End If

            ' A status of "Status" means no account is loaded on screen yet, so EntraNaMesa(True)
            ' must load it first.
            If txtStatusMesa.Text = "Status" Then
                If Not EntraNaMesa(True) Then
                    Return False
                End If
            End If

            ' The close is refused while InicioPedido is True.
            If InicioPedido Then
                Return False
            End If

            ' The empty Then branch lets cards with portaria registration or pre-generated cards
            ' close even with no items; any other account with one list entry or none is reported
            ' as without movement and its form is erased.
            If (ComCLS.FrmVenda = "Cartão") And (((Config.Config_Cartao_Cadastro_Portaria = True) Or (Config.Config_Cartao_Necessario_Gerar_Cartoes) = True)) Then
            ElseIf (lstProduto.Items.Count <= 1) Then
                MsgBox(ComCLS.FrmVenda & " sem movimentação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If

            ' For a no-service close the service value is subtracted from the total, e.g. total
            ' 110,00 with service 10,00 becomes 100,00 and the service shows 0,00; a failed
            ' password check erases the form and stops.
            If ArmazenaNoTaxa10 Then
                If Config.Config_Conta_Senha_Para_Fechar_F6 = True Then
                    If TelaPassword(False, "FECHAR CONTA SEM SERVIÇO", "Visualizar") = False Then
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                        Exit Function
                    End If
                End If
                txtTotal.Text = FormataPreco(CDbl(txtTotal.Text) - CDbl(txtServico.Text))
                txtServico.Text = "0,00" 'REFEITORIO1.00.12
            End If


            ' In operator mode the prompt changes to "Fechar p/ Operador" and is prefilled from
            ' LocalizaAtendenteMesa: Retorno1 becomes the code and Retorno2 the name, and a blank
            ' name also blanks the code. fechaConta is not called on this path.
            If Config.Config_Conta_Fechar_Para_Operador Then
                MudaStatusDigitacao(lblOperacoes, txtInputDado, "Fechar p/ Operador", 4, "*", False)

                If Not ComCLS.LocalizaAtendenteMesa(txtMesa.Text) Then
                    Exit Function
                End If

                txtInputDado.Text = ComCLS.Retorno1
                lblExibicao.Text = ComCLS.Retorno2
                If lblExibicao.Text = "" Then
                    txtInputDado.Text = ""
                End If

            Else
                ' For "Mesa" the prompt asks for the number of people with the configured default,
                ' and the close is finished by the next MenuFechamentoConta call. Any FrmVenda
                ' value other than "Mesa" or "Cartão" changes nothing here and returns True.
                Select Case ComCLS.FrmVenda
                    Case "Mesa"
                        'REFEITORIO1.00.12
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Nº Pessoas", 4, "", False)
                        txtInputDado.Text = Config.Config_Conta_Numero_Pessoas_Padrao 'trocado pois estava fazendo a contagem 1 a mais 1.36.0.2
                    Case "Cartão"
                        ' A card delivered at the table only switches the prompt; otherwise the
                        ' person count is the number of grouped entries and the close finishes at
                        ' once. pedeConta reaches True whatever fechaConta returns.
                        If Config.Config_Cartao_Entregar_NaMesa = True Then
                            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Entregar conta na Mesa", 8, "", False)
                        Else

                            ArmazenaNPessoas = ListaAgrupadas.Items.Count    '1.57.3.5 (alterado de '1' para buscar nas pessoas do cartao)

                            fechaConta()
                        End If

                End Select

                'REFEITORIO1.00.12
            End If


            resultado = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return resultado

    End Function
    ''' <summary>
    ''' Returns True only after the closing record is written, printing has succeeded or entered
    ''' emergency mode, and the form is erased. Once NumeroContaInsert has been reached, each
    ''' failure exit calls deleteConta before returning False.
    ''' </summary>
    Private Function fechaConta() As Boolean

        Dim resultado As Boolean = False
        Dim FimCaixa As Boolean
        Dim complemento As String
        Dim ComConsumacao As Boolean
        Dim modoEmergencial As Boolean = False
        Try

            ' The fidelity check is the first gate; failing it returns False before anything is
            ' written, so no deleteConta is needed.
            If FidelidadeWeb.ValidarTrocaFidelidade(GuidVendaGravar) = False Then  '1.70.0.0 FidelidadeWeb
                Exit Function
            End If


            ' Fidelity web items are handled automatically only when both fidelity flags are on
            ' and the customer CPF is not empty.
            If Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente = True And Config.Config_Fidelidade_FidelidadeWeb = True And Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                TrataItensFidelidadeWeb(False) '1.70.0.0 FidelidadeWeb     '1.59.1.2'1.62.20.45
            End If

            ' Whether the card has consumption decides below whether a positive difference
            ' triggers MovimentacaoLogar, and it is also passed into CalculaDIFF_CONSUMO.
            ComConsumacao = ComCLS.VerificaCartaoComConsumacao(txtMesa.Text) '1.47.2.5

            ' The log records the inputs of the consumption difference calculation, with the
            ' connection string masked as ****; GravarLogConsumacao receives True when FrmVenda
            ' contains "CARTÃO" in any case.
            Dim logdafunção As New System.Text.StringBuilder
            logdafunção.AppendLine("**** Antes de entrar no Método para calcular a diferença de consumação ****")
            logdafunção.AppendFormat("**** CARTÃO == {0} ****", txtMesa.Text, 35366).AppendLine()
            logdafunção.AppendFormat("{0} - Linha: {1} Trecho do Código: Parametros recebidos pelo Método CalculaDIFF_CONSUMO", DateTime.Now, 4114).AppendLine()
            logdafunção.AppendLine(" Dim complemento As String = 0").AppendLine()
            logdafunção.AppendLine("complemento = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, totalServicoSemConsumacao, txtSubtotal.Text, True, semConsumacao:=lstProduto.Items.Count <= 1)") '1.70.0.0
            logdafunção.AppendFormat("Valores: Config.Config_Cartao_Cobrar_Consumacao == {0}", Config.Config_Cartao_Cobrar_Consumacao).AppendLine()
            logdafunção.AppendFormat("Valores: ComCLS.FrmVenda == {0}", ComCLS.FrmVenda).AppendLine()
            logdafunção.AppendFormat("Valores: Config.Config_Happy_Hour_Hora_Inicio == {0}", Config.Config_Happy_Hour_Hora_Inicio).AppendLine()
            logdafunção.AppendFormat("Valores: Config.Config_Happy_Hour_Hora_Fim == {0}", Config.Config_Happy_Hour_Hora_Fim).AppendLine()
            logdafunção.AppendFormat("Valores: Config.Config_Cartao_Consumacao_Individual_Por_Cartao == {0}", Config.Config_Cartao_Consumacao_Individual_Por_Cartao).AppendLine()
            logdafunção.AppendFormat("Valores: txtMesa.Text == {0}", txtMesa.Text).AppendLine()
            logdafunção.AppendFormat("Valores: Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao == {0}", Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao).AppendLine()
            logdafunção.AppendFormat("Valores: txtServico.Text == {0}", txtServico.Text).AppendLine()
            logdafunção.AppendLine("Valores: Config.ConexaoDados == ****")
            logdafunção.AppendFormat("Valores: totalServicoSemConsumacao == {0}", totalServicoSemConsumacao).AppendLine()
            logdafunção.AppendFormat("Valores: txtSubtotal.Text == {0}", txtSubtotal.Text).AppendLine()
            logdafunção.AppendLine("Valores: AcumularConsumacao == true")
            logdafunção.AppendFormat("Valores: semConsumacao:=cartaoComConsumacao == {0}", ComConsumacao).AppendLine()
            ComCLS.GravarLogConsumacao(logdafunção.ToString, ComCLS.FrmVenda.ToUpper.Contains("CARTÃO"))

            ' complemento is a String, so the 0 becomes "0" before the call result replaces it; an
            ' empty result is turned into "0" further down before the decimal conversion.
            complemento = 0
            complemento = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, txtMesa.Text, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, totalServicoSemConsumacao, txtSubtotal.Text, True, False, "", True, ComConsumacao, "fechaConta") '1.70.0.0 - 1.02.00


            ' A positive difference on a card without consumption runs the MovimentacaoLogar
            ' procedure with the account number formatted by Numero.banco.
            If C_decCampo(complemento) > 0 And ComConsumacao = False Then
                ' 1.02.00 sistema não verifica, e nem recalcula se tem diferença de consumação.
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "[MovimentacaoLogar] " & Numero.banco(txtMesa.Text))
            End If

            'contas abertas de cartao com falha ao fechar....
            Dim chave As String = "MESA FECHADA"


            'INICIO 1.16.4.8


            If ComCLS.NumeroContaInsert(Config.ConexaoDados, txtMesa.Text, ArmazenaNPessoas, txtDesconto.Text, ArmazenaNoTaxa10, ArmazenaOperadorConta, complemento, VazioTxt, True, False, "Rot: 2", "C:\Ms\Misterchefnet\Misterchefnet.ini", ComCLS.OperadorDesconto, ComCLS.ExpliqueDescontoImprimir, Config.ConfigUsuarioNome, ComCLS.ClienteDesconto, chave, 0, Config.TerminalNumero, ArmazenaEntregarNaMesa, Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, TemBNF(), ComCLS.ValidadorDesconto, "", "", totalServicoSemConsumacao, "", "", totalServicoComConsumacao, comboDesconto.Resumo.ValorCombos, Nothing, ComCLS.DescontoTrocaFidelidade) = False Then
                '1.69.0.8
                deleteConta()
                ' A failed insert of the closing record leaves resultado False after deleteConta,
                ' so the caller clears the input and stops.
                Exit Function
            End If

            'FIM 1.16.4.8


            If Not getPed() And Not (Config.MODO_SISTEMA = ModoSistema.IIS) And Not (Config.MODO_SISTEMA = ModoSistema.MOBILE) And Not ComCLS.ImprimirRelatoriosNaImpressoraCaixa() Then


                ' The COO/CER update runs only when getPed is False, the mode is neither IIS nor
                ' MOBILE, and reports do not go to the cash printer; failure removes the account,
                ' success shows frmAlerta.
                If Not UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, txtMesa.Text,
                                                     "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigEstado, ECF_OK, TemBNF()) Then

                    deleteConta()
                    Exit Function
                Else
                    frmAlerta()
                End If

            End If

            ' ValorFechado is the amount passed to imprimeConta, and its sign sets FimCaixa.
            Dim ValorFechado As Decimal = 0
            FimCaixa = False
            ' An empty difference becomes "0" so Convert.ToDecimal does not throw on it.
            If complemento = "" Then
                complemento = "0" 'REFEITORIO1.00.12
            End If
            ' In a no-service close the consumption difference plus the subtotal minus the
            ' discount is settled, as in a normal close. With a subtotal of 100,00 and the discount
            ' 5,00 the result is 95,00.
            If ArmazenaNoTaxa10 Then
                ValorFechado = Convert.ToDecimal(complemento) + Convert.ToDecimal(txtSubtotal.Text) - Convert.ToDecimal(txtDesconto.Text) 'REFEITORIO1.00.12
            Else


                ValorFechado = Convert.ToDecimal(complemento) + Convert.ToDecimal(txtSubtotal.Text) - Convert.ToDecimal(txtDesconto.Text) 'REFEITORIO1.00.12
            End If

            ' A positive amount sets FimCaixa; zero or a negative amount leaves it False and the
            ' absolute value is used, e.g. difference 0, subtotal 20,00, discount 30,00 gives
            ' -10,00, so 10,00 is printed with FimCaixa False.
            If ValorFechado > 0 Then
                FimCaixa = True
            Else
                FimCaixa = False
                ValorFechado = -ValorFechado
            End If

            ' Pending bill text goes to one of three paths: a management report for IIS, MOBILE or
            ' cash-printer setups, imprimeConta for any model other than "G-ECF", or the G-ECF
            ' database for "G-ECF". The text is cleared only after a successful print.
            If ComCLS.TextoCaixaECF <> "" Then
                'INICIO 1.58.3.10
                If Config.MODO_SISTEMA = ModoSistema.IIS Or Config.MODO_SISTEMA = ModoSistema.MOBILE OrElse ComCLS.ImprimirRelatoriosNaImpressoraCaixa() Then '1.45.1.3
                    ' If the report fails, the text is kept and the close still continues, with no
                    ' deleteConta and no emergency prompt.
                    If ComCLS.RelatorioGerencialImprime(Config.ConexaoDados, ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini") Then
                        ComCLS.TextoCaixaECF = ""
                    End If
                ElseIf Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                    If Not getPed() Then
                        If UsarECF.imprimeConta(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, txtMesa.Text.Trim, FimCaixa, FormataPreco(ValorFechado), Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, ClasseFuncoesGerais.ConfigLoja) Then '1.58.3.10 '1.40.3.4  '1.59.14.8

                            ECF_OK = True
                            ComCLS.TextoCaixaECF = ""
                            frmAlerta()

                        Else
                            ' When the ECF is not in use, TemBNF decides: with it, ECF_OK is set
                            ' False and the operator is asked about emergency mode; without it,
                            ' the close is aborted. When the ECF is in use, the operator is asked
                            ' directly.
                            If ComCLS.UsandoECF = False Then
                                If TemBNF() Then
                                    ECF_OK = False
                                Else
                                    MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                                    deleteConta()
                                    Exit Function
                                End If

                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                          MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then

                                    deleteConta()
                                    Exit Function
                                End If

                            Else
                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                           MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then

                                    deleteConta()
                                    Exit Function
                                End If
                            End If
                            ' Emergency mode skips the second ECF print below.
                            modoEmergencial = True

                        End If

                    End If
                Else

                    If Not getPed() Then


                        ' gprList is True only when the ECF is not in use, and it is passed to
                        ' both ValidaGECF and GravaBancoGECF.
                        Dim gprList As Boolean = False
                        If ComCLS.UsandoECF = False Then
                            gprList = True
                        End If

                        ' falhaGECF starts True and is cleared when the G-ECF record is saved, or
                        ' when saving fails while the ECF is in use; a failed ValidaGECF keeps it
                        ' True.
                        Dim falhaGECF As Boolean = True
                        If UsarECF.ValidaGECF(True, gprList) Then
                            If ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0002", Now, Config.ServidorDadosGECF, "", Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False,
                                                        txtMesa.Text.Trim, ComCLS.TextoCaixaECF,
                                                        "", "", "", ComCLS.FrmVenda, "", 0, True, "", "", False, 0, 0, False, "CONFER. DE MESA", gprList, "0", "0", "0", "",
                                                        0, 0D, Nothing, 0D, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then '1.46.1.4 - Numeros-> data_hora 
                                ComCLS.TextoCaixaECF = ""
                                falhaGECF = False
                            ElseIf ComCLS.UsandoECF Then
                                falhaGECF = False
                            End If
                        End If

                        ' A G-ECF failure follows the same rule as the ECF: abort without TemBNF,
                        ' otherwise ask for emergency mode and remove the account on No.
                        If falhaGECF Then
                            If TemBNF() Then
                                ECF_OK = False
                            Else
                                MsgBox("Erro ao imprimir conta no G-ECF !", MsgBoxStyle.Critical, "ECF")
                                deleteConta()
                                Exit Function
                            End If

                            If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                      MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then

                                deleteConta()
                                Exit Function
                            End If
                            modoEmergencial = True
                        End If
                    End If
                End If

            End If

            ' The second print runs only outside emergency mode, with the restaurant ECF on,
            ' product conference printing off and the ECF in use, and it sends empty text with the
            ' closed amount.
            If Not modoEmergencial Then
                If Config.Config_Perifericos_ECF_Restaurante Then
                    If Config.Config_Perifericos_Imprimir_Conferencia_Produtos = False Then
                        If ComCLS.UsandoECF Then
                            If UsarECF.imprimeConta(Config.Config_Perifericos_Modelo_ECF, "", txtMesa.Text.Trim, FimCaixa, FormataPreco(ValorFechado), Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, ClienteEcfNfe.Nome, ClienteEcfNfe.Endereco, Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, ClasseFuncoesGerais.ConfigLoja) Then '1.58.3.10 '1.40.3.4 '1.59.14.8
                                ECF_OK = True
                                frmAlerta()
                            Else
                                If TemBNF() Then
                                    ECF_OK = False
                                Else
                                    MsgBox("Erro ao imprimir conta no ECF !", MsgBoxStyle.Critical, "ECF")
                                    deleteConta()
                                    Exit Function
                                End If

                                ' Only an explicit Yes continues in emergency mode; any other
                                ' answer removes the account.
                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                          MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") <> MsgBoxResult.Yes Then

                                    deleteConta()
                                    Exit Function
                                End If

                            End If
                        End If
                    End If
                End If
            End If


            ' The form is erased only on the success path; every failure exit above leaves it for
            ' deleteConta and the caller.
            FrmErase(txtMesa.Text, Config.TerminalNumero)


            resultado = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return resultado

    End Function

#End Region

    ''' <summary>
    ''' Happy-hour items are reprocessed only when CancelaContaFechada reports that the closed
    ''' account was reopened.
    ''' </summary>
    Private Sub btnMenuReaberturaConta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnMenuReaberturaConta.ItemClick  '1.62.20.45
        Try


            If CancelaContaFechada() Then

                TrataItensHappyHour()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
