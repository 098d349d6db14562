' Menu actions of a sales form driven by card or table numbers: cash withdrawal, cancelling a
' split receipt, card balance lookup, fiscal-printer reports, movement summaries, and finding a
' customer's card, plus screens for streets, summaries and reprints. Most handlers first call
' ValidaEmDigitacao(False) and stop when it returns False, then open a screen or call helpers on
' UsarCLS and UsarECF. They end by passing txtInputDado to LimpaeFoco. Several click handlers only
' delegate to a private routine that does the work. Lookups hand results back through
' UsarCLS.Retorno1, which is read right after the call that fills it.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports Util.Conversores
Imports Util.FuncoesDiversas
Imports Util.FuncoesFormatacao
Imports Util.FuncoesImpressao
Imports Util.FuncoesRelatorio
Imports TorneVan
Imports SegurancaMisterChef.Seguranca

Partial Public Class FRM_Vendas_Cartao_Consumo

    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Withdrawal runs only after input validation and the "SANGRIA" password screen both succeed;
    ''' either refusal resets the input box and stops before the status or drawer routines run.
    ''' </summary>
    Private Sub PbMenuSangria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSangria.Click
        Try


            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'autoriza operação
            If Not TelaPassword(False, "SANGRIA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Switches the operation panel to "Sangria" before the drawer routines, so the new
            ' state is set even if those calls fail afterwards.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Sangria", 8, "")
            LimpaeFoco(txtInputDado, False)

            ' Processes pending window messages so the status change and input reset are shown
            ' before the drawer routine and ControleGaveta run.
            Application.DoEvents()

            GavetaDinheito(IO1, False)

            '  Controle abertura gav.
            ControleGaveta()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds the two text lines for the customer display from product, price and quantity strings.
    ''' Every model in the Select uses the same layout. Line one is the first 20 characters of the
    ''' product in a 20-wide field. Line two is the quantity plus " x " in 10 columns, then the
    ''' price in 10 columns, with crtTextoFixo modes 1 and 3. Example: quantity "2" and price "5.5"
    ''' give 2 with three decimals followed by " x ", then 5.50. Decimal separators follow the
    ''' current culture.
    ''' </summary>
    Private Sub PreparaDisplay(ByVal Produto As String, ByVal Preco As String, ByVal Quantidade As String)
        Try

            Dim STR1 As String = Nullo
            Dim STR2 As String = Nullo
            ' The configured model name is upper-cased, so the Case labels match whatever
            ' capitalisation the configuration holds.
            Select Case VB.UCase(UsarCLS.Config_Perifericos_Display_Torre)
                Case "GRADUAL", "WILBOR"

                    STR1 = UsarCLS.crtTextoFixo(VB.Mid(Produto, 1, 20), 20, 1)
                    STR2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)

                Case "GERTEC", "GERTEC USB"

                    STR1 = UsarCLS.crtTextoFixo(VB.Mid(Produto, 1, 20), 20, 1)
                    STR2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)

                Case "ELO", "LOGIC CONTROLS"

                    STR1 = UsarCLS.crtTextoFixo(VB.Mid(Produto, 1, 20), 20, 1)
                    STR2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)

                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"

                    STR1 = UsarCLS.crtTextoFixo(VB.Mid(Produto, 1, 20), 20, 1)
                    STR2 = UsarCLS.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & UsarCLS.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)

            End Select

            ' A model outside the listed cases leaves STR1 and STR2 at their Nullo start value.
            ' The display call runs only when either string differs from "".
            If Not STR1 = "" Or Not STR2 = "" Then
                EnviaDisplayCliente(IO1, STR1, STR2)
            End If

        Catch ex As Exception
            ' FormatNumber throws on non-numeric quantity or price text; that error surfaces here
            ' as a message box and nothing is sent.
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "cadastro de ruas"

    Private Sub PbMenuCadastro_Ruas_CEP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Ruas_CEP.Click
        Try

            ' The street registry screen opens only when validation passes. The input box is reset
            ' on both paths.
            If ValidaEmDigitacao(False) Then
                TelaCadastroRuasCEP(True, False, False)
            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Cancela Divide Cupom 13/02/09007"

    Private Sub PbMenuCancelaDivideCupom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelaDivideCupom.Click
        Try
            CancelaDivideCupom()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the user declines the final prompt or the cancellation succeeds. Returns
    ''' False when validation fails, no number is given, the lookup errors, no split exists, or the
    ''' cancel call fails.
    ''' </summary>
    Private Function CancelaDivideCupom() As Boolean
        CancelaDivideCupom = False
        ' Stores the routine name in the shared error context before any step that can fail.
        UsarCLS.RotinaErro = "CancelaDivideCupom"
        Try

            ' The shortcut is cleared and input disabled while this runs. The Finally block
            ' restores both, and it also runs on every Exit Function inside the Try.
            PbMenuCancelaDivideCupom.Shortcut = 0
            txtInputDado.Enabled = False

            If Not ValidaEmDigitacao(False) Then Exit Function

            ' A CDbl2 result of 0 counts as no number entered. The prompt wording follows
            ' UsarCLS.FrmVenda: "Mesa" asks for a table, anything else asks for a card.
            If CDbl2(txtInputDado.Text) = 0 Then
                If UsarCLS.FrmVenda = "Mesa" Then
                    MontaMsgBox("Informe o número da mesa !", 2, UsarCLS.paf_nome)
                Else
                    MontaMsgBox("Informe o número do cartão !", 2, UsarCLS.paf_nome)
                End If
                Exit Function
            End If

            ' Only the numeric conversion reaches the SQL text. Str puts a leading space before
            ' positive numbers and Trim removes it, so input "12" becomes "MESA = 12".
            If Not UsarCLS.ProcuraCampoBD1("Mesa", UsarCLS.ConexaoDados, "SELECT * FROM [DIVIDE CUPOM] WHERE MESA = " & Trim(Str(CDbl2(txtInputDado.Text))), False) Then
                MontaMsgBox("Erro ao procurar divisão de cupom!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' An empty Retorno1 after a successful lookup means no split row exists for that
            ' number.
            If UsarCLS.Retorno1 = "" Then
                If UsarCLS.FrmVenda = "Mesa" Then
                    MontaMsgBox("A conta desta mesa não foi dividida !", 2, UsarCLS.paf_nome)
                Else
                    MontaMsgBox("A conta deste cartão não foi dividida !", 2, UsarCLS.paf_nome)
                End If
                Exit Function
            End If

            ' When MontaMsgBox returns 7, the function returns True without touching the data.
            If MontaMsgBox("Tem certeza que deseja cancelar a divisão de cupons ?", 5, UsarCLS.paf_nome) = 7 Then
                CancelaDivideCupom = True
                Exit Function
            Else

                ' The raw text of txtInputDado is passed here, not the converted number used in
                ' the lookup above.
                If Not UsarCLS.CancelaDivideCupomGeral(UsarCLS.ConexaoDados, txtInputDado.Text) Then
                    MontaMsgBox("Erro ao cancelar divisão de cupons!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' With the TEF licence, the success message also tells the operator to cancel any
                ' TEF transactions in the management software, because this routine does not
                ' reverse them.
                If Licenca_TEF Then
                    MsgBox("A divisão de cupons foi cancelada com sucesso!" & Chr(13) & "Caso alguma transação de TEF tenha sido efetuada cancele-a pelo software gerencial !", 64, UsarCLS.paf_nome)
                Else
                    MsgBox("A divisão de cupons foi cancelada com sucesso !", 64, UsarCLS.paf_nome)
                End If
                CancelaDivideCupom = True
            End If

        Catch ex As Exception

            ' Errors are shown and logged; the return value stays False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            LimpaeFoco(txtInputDado, False)
            PbMenuCancelaDivideCupom.Shortcut = 131140
        End Try
    End Function


#End Region

#Region "Consulta Credito Cartao"

    Private Sub PbMenuConsultaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConsultaCredito.Click
        Try
            ConsultaCreditoCartao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses txtMesa, the card already on screen, not txtInputDado. The menu item is locked at the
    ''' start and unlocked in Finally, which also runs on the early Exit Sub paths.
    ''' </summary>
    Private Sub ConsultaCreditoCartao()
        Try

            BloqueiaMenu(PbMenuConsultaCredito)
            txtInputDado.Enabled = False

            If txtMesa.Text = "" Then
                MsgBox("Escolha um cartão para consultar o saldo !", 48, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' Passes 0 for the second argument, the stored customer code and store, and the
            ' fraction-pricing and service-charge settings. The called routine handles the balance
            ' display.
            If Not UsarCLS.ConsultaSaldoDisponivel(txtMesa.Text, 0, Me.ArmazenaCodigoCliente, Me.ArmazenaLojaCliente, True, False, True, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.Config_Vendas_Valor_Servico, UsarCLS.Config_Vendas_Cobrar_Servico) Then
                MsgBox("Erro ao consultar saldo !", 48, UsarCLS.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            DesbloqueiaMenu(PbMenuConsultaCredito, 131145)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

#End Region

#Region "Reimpressao dos Caixas Antigos"

    Private Sub PbMenuReimprimeFechamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuReimprimeFechamentos.Click
        Try
            ReimpressaoCaixasAntigos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReimpressaoCaixasAntigos()
        Try

            ' On validation failure this path only refocuses the input box and does not call
            ' LimpaeFoco, unlike most other handlers here.
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaReimprimeFechamentosCaixas(True)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

#End Region

#Region "Visualiza resumo - 28/10/2008"

    ''' <summary>
    ''' Opens the summary screen without input validation.
    ''' </summary>
    Private Sub PbMenuVisualizaResumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaResumo.Click
        Try
            TelaVisualizaResumo(True)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Controle Tablita - 28/10/2008"

    Private Sub PbMenuControle_Tablita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuControle_Tablita.Click
        Try
            ' Opens the control screen without input validation.
            TelaControleTablita(True)

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Visualiza Mesa Geral - 01/10/2008"

    Private Sub PbMenuVisualizaMesaGeral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuVisualizaMesaGeral.Click
        Try
            ' Passes the current sale mode to the screen. Neither path calls LimpaeFoco
            ' afterwards.
            If ValidaEmDigitacao(False) Then
                TelaVisualizaMesaGeral(True, UsarCLS.FrmVenda)
            Else
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Reducao Z"

    Private Sub PbMenuFiscalReducaoZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalReducaoZ.Click
        Try

            ReducaoZ()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Z reduction requires validation, an ECF configuration, and two Yes/No confirmations whose
    ''' default button is No. A refusal or Enter at either prompt leaves everything unchanged.
    ''' </summary>
    Private Sub ReducaoZ()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' Without an ECF, the function is reported as unavailable for this setup.
            If Not UsarCLS.UsandoECF Then
                MsgBox("Função não existente nessa configuração !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' When EmiteValidaZ returns True, the form is closed through CloseFRM(True) and no
            ' further reset runs.
            If UsarECF.EmiteValidaZ(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigEstado, UsarCLS.CHora2(Now()), UsarCLS.ConexaoDados, UsarCLS.ConsultaNomePC(), UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.ConexaoDadosLocal, True, UsarCLS.TerminalNumero, UsarCLS.CaixaNumero, UsarCLS.ComPAF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConfigUsuarioNome) Then
                CloseFRM(True)
                Exit Sub
            End If

            ' When EmiteValidaZ returns False but RetornoErro reads "SEM ERRO" in any case, the
            ' failure is not reported and the input box is simply reset.
            If Not (UCase(UsarECF.RetornoErro) = "SEM ERRO") Then
                MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Relatório Tipo 60"

    Private Sub PbMenuFiscalRelatorioTipo60Mestre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTipo60Mestre.Click
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)

                Exit Sub
            End If

            'Relatório Tipo 60 Mestre
            If Not UsarECF.Relatorio60MECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                MsgBox("Erro ao gerar relatório tipo 60 mestre !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            Else
                MsgBox("Arquivo tipo 60 mestre gerado !", MsgBoxStyle.Information, "ECF")
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalRelatorioTipo60Analitico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioTipo60Analitico.Click
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'Relatório Tipo 60 Analítico
            If Not UsarECF.Relatorio60AECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                MsgBox("Erro ao gerar relatório tipo 60 analítico !", MsgBoxStyle.Critical, "ECF")
                Exit Sub
            Else
                MsgBox("Arquivo tipo 60 analítico gerado !", MsgBoxStyle.Information, "ECF")
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Mapa Resumo"
    Private Sub PbMenuFiscalRelatorioMapaResumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioMapaResumo.Click
        Try

            If ValidaEmDigitacao(False) Then

                ' A failed summary map exits without the input reset that the success path
                ' performs.
                If Not UsarECF.MapaResumoECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ComPAF, UsarCLS.ConfigEstado) Then
                    MsgBox("Erro ao emitir o mapa resumo !", MsgBoxStyle.Critical, "ECF")
                    Exit Sub
                End If

            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Gerador Sintegra"
    Private Sub PbMenuFiscalRelatorioSintegra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalRelatorioSintegra.Click
        Try

            If ValidaEmDigitacao(False) Then
                ' The generator screen opens only after validation. The input box is reset on both
                ' paths.
                TelaGeradorSintegra(True, False)
            Else
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Resumo de Movimento"

    Private Sub PbMenuResumo_Movimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuResumo_Movimento.Click
        Try

            ResumoMovimentoECF()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the open-movement summary after validation and a Yes/No prompt that defaults to No.
    ''' </summary>
    Private Sub ResumoMovimentoECF()
        Try

            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If MsgBox("Imprime resumo de movimento ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' The ECF report is used only when an ECF is in use and the model string matches
            ' exactly, including case. Every other case, including an ECF of another model, goes
            ' to the Else branch.
            If UsarCLS.UsandoECF And UsarCLS.Config_Perifericos_Modelo_ECF = "BEMATECH RESTAURANTE" Then

                UsarECF.RelatorioMovimentoAbertoECF(UsarCLS.Config_Perifericos_Modelo_ECF)
                LimpaeFoco(txtInputDado, False)
                Exit Sub

            Else '  sem ECF

                ' The non-ECF report takes the data connection, the "CAIXA" section, a fixed ini
                ' path and the sale mode. Both outcomes end in the same input reset.
                If UsarCLS.EmiteMovimentoAbertoMC(UsarCLS.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", UsarCLS.FrmVenda) Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If

            End If

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


#Region "Procura o CARTÃO da PESSOA"

    Private Sub PbMenuProcuraCartaoPessoa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuProcuraCartaoPessoa.Click
        Try

            TelaProcuraCartao()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills txtInputDado with a customer's card number chosen through the customer search. Returns
    ''' True only when a number was written to the box.
    ''' </summary>
    Private Function TelaProcuraCartao() As Boolean
        TelaProcuraCartao = False
        Try

            ' Runs only when the input box is empty. Typed text makes it return False at once,
            ' before the box is disabled; Finally still runs LimpaeFoco.
            If txtInputDado.Text = "" Then
                txtInputDado.Enabled = False
            Else
                TelaProcuraCartao = False
                Exit Function
            End If

            ' Proceeds only when the operation panel reads exactly "Cartão" or "Mesa".
            If Not PBOperacoes.Text = "Cartão" And Not PBOperacoes.Text = "Mesa" Then
                TelaProcuraCartao = False
                Exit Function
            End If


            ' The search screen sets the customer fields and card number in UsarCLS that the
            ' branches below read.
            If Not TelaPesquisaCliente("", UsarCLS.ConfigLoja, True, "", "") Then
                TelaProcuraCartao = False
                Exit Function
            End If


            ' When that configuration flag is on and the search produced a card number, that
            ' number is used directly and no database lookup is made.
            If UsarCLS.Config_Geral_Sodexho And Not UsarCLS.CartaoNumeroCFG = "" Then

                Me.txtInputDado.Text = UsarCLS.CartaoNumeroCFG
                ' Processes pending messages so the new text shows before Finally resets the input
                ' box.
                System.Windows.Forms.Application.DoEvents()
                TelaProcuraCartao = True
                Exit Function

            Else

                ' Looks up the card from the customer number and store chosen in the search. The
                ' card number comes back in UsarCLS.Retorno1.
                If Not UsarCLS.ClienteProcuraCartao(UsarCLS.ConexaoDados, UsarCLS.ClienteNumeroCFG, UsarCLS.ClienteLojaCFG, False) Then
                    MsgBox("O cartão do cliente não foi encontrado !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If

                Me.txtInputDado.Text = UsarCLS.Retorno1
                System.Windows.Forms.Application.DoEvents()
                TelaProcuraCartao = True

            End If

        Catch ex As Exception

            ' Errors are shown and logged, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            LimpaeFoco(txtInputDado, False)

        End Try
    End Function


#End Region


End Class
