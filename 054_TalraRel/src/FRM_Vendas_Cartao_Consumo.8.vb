' Handles three key-driven actions of the card consumption sales form: cancelling the current
' operation, starting a timed performance test, and the minus key. AnalisaF8 undoes pending work
' for the table in txtMesa in a fixed order: tablita count, fiscal printer memory, unclosed
' products, happy hour discount and open coupon. Only after all of these does it clear the form
' with FrmErase. Any failing step exits early, so the form is left as it was. AnalisaMenos either
' defers to CancelaContaFechada, switches the input mode, or cancels a sale item and then
' recalculates discounts and totals.
Imports System.Math
Imports System.Data.sqlclient
Imports system.drawing.text
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Pdv
Imports ClassesMisterChefNet
Imports Util


Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The menu button is locked on entry. The Finally block unlocks it and clears the input on
    ''' every exit path, including early Exit Sub and exceptions.
    ''' </summary>
    Private Sub AnalisaF8()
        Try

            BloqueiaMenu(btnMenuCancela_Operacao_F8)
            txtInputDado.Enabled = False

            ' In "Cartão" or "Mesa" mode F8 only clears the input. In other modes, an order
            ' already in progress needs the user's confirmation before anything is undone.
            Select Case lblOperacoes.Text
                Case "Cartão", "Mesa"
                    LimpaeFoco(txtInputDado, True)
                    Exit Sub
                Case Else
                    If InicioPedido = True Then
                        If MsgBox("Cancelar operação atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, paf_nome) = MsgBoxResult.No Then
                            Exit Sub

                        End If
                    End If

            End Select

            ' This step applies when an attendant is set and no product delete is pending. If the
            ' table has no closed or pending-print row, the attendant's tablita count drops by
            ' one, so 5 becomes 4. A failed update aborts the cancel.
            If Config_Vendas_Habilitar_Controle_Tablita = True And CDbl2(ArmazenaAtendente) <> 0 And ArmazenaDeleteProduto = False Then

                If ComCLS.ProcuraCampos1("Tablita", ConexaoDados, "SELECT Tablita FROM Movimentação WHERE Mesa = " & CLng(Val(txtMesa.Text)) & " AND (Encerrado = 1 OR [Impresso Pendente] = 1) ORDER BY [Contador Inteiros]", False) Then
                Else

                    If Not ComCLS.AtualizaTablitaAtendente(ConexaoDados, ArmazenaAtendente, CDbl2(ArmazenaTablita) - 1, ConfigLoja, False) Then
                        Exit Sub
                    End If

                End If

            End If

            ' The ECF table memory is cleared before any product is cancelled, so a printer
            ' failure stops the sequence before local changes.
            If ComCLS.UsandoECF = True Then
                If Config_Perifericos_ECF_Restaurante = True And Config_Vendas_Regime_Especial = False Then
                    If Not LimpaMemoriaECFRestaurante(txtMesa.Text.Trim, "0", False, Config_Perifericos_Imprimir_Conferencia_Produtos, Config_Vendas_Regime_Especial) Then
                        Exit Sub
                    End If
                End If
            End If

            ' Loyalty redemptions for the current sale guid are deleted only after the unclosed
            ' products were cancelled successfully.
            If ProdutoCanceloF8(txtMesa.Text, 0, ComCLS) = False Then
                MsgBox("Erro ao cancelar os produtos não encerrados !", MsgBoxStyle.Critical, paf_nome)
                Exit Sub
            Else
                FidelidadeWeb.FidelidadeWebResgateDelete(GuidVendaGravar, False)
            End If

            ' The happy hour discount is recalculated once the cancelled products are gone.
            If Config_Cartao_Happy_Hour = True Then
                If ComCLS.HappyCalculaDesconto(ConexaoDados, txtMesa.Text, ConfigLoja) = False Then

                    MsgBox("Erro ao calcular o abatimento happy hour !", MsgBoxStyle.Critical, paf_nome)
                    Exit Sub

                End If
            End If


            ' VerificaConsumoEncerrado leaves its answer in ComCLS.Retorno1, and a zero there
            ' triggers cancelling the restaurant coupon on the ECF.
            If ComCLS.UsandoECF = True Then
                If Config_Perifericos_ECF_Restaurante = True And Config_Vendas_Regime_Especial = False Then
                    If ComCLS.VerificaConsumoEncerrado(ConexaoDados, txtMesa.Text.Trim, False) = False Then Exit Sub

                    If Util.Conversoes.Converters.CDbl2(ComCLS.Retorno1) = 0 Then

                        If UsarECF.CancelaCupomRestauranteECF(Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim, ComCLS.comTempECF, ConexaoDados, ConexaoDadosLocal) = False Then
                            Exit Sub
                        End If

                    End If


                End If

            End If

            ' This line is reached only when every earlier step succeeded.
            FrmErase(txtMesa.Text, Config.TerminalNumero)


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        Finally

            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(btnMenuCancela_Operacao_F8, Shortcut.F8)

        End Try
    End Sub
    Private Sub IniciaTestePerformance()

        Try

            ' A failed password check ends the test before any state changes.
            If TelaPassword(False, "TESTE DE PERFORMANCE", "Incluir", True) = False Then Exit Sub

' The label lets a non-numeric answer prompt again. An empty answer resets the form and quits.
PerguntaCartao: Dim cartao As String = InputBox("Iniciar com cartão nº...", "Teste de performance", "1")

            If cartao = "" Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Sub
            ElseIf Not IsNumeric(cartao) Then
                GoTo PerguntaCartao
            End If

            ' The MsgBox result is held in a String and compared with vbNo through implicit
            ' conversion. Answering No resets the form without starting the test.
            Dim Lança As String = MsgBox("Lançar produtos também ? (Necessário cadastro de produtos 1,2,3,4 e 5)", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Teste de performance")

            If Lança = vbNo Then
                Lancar_Produtos = False

                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Sub
            Else
                Lancar_Produtos = True
            End If


            ' Test counters start at the chosen card number, the mode becomes "Cartão", and Timer2
            ' is enabled with a one-second interval from the start time in Tempo_Teste.
            Contador_Testes = Val(cartao)
            Contador_Restauracao = 0
            Em_Teste = True
            lblOperacoes.Text = "Cartão"

            txtInputDado.Text = Contador_Testes
            Tempo_Teste = Now
            Timer2.Interval = 1000
            Timer2.Enabled = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub
    Private Sub AnalisaMenos()

        Try
            ' "Função" mode ignores the key. In Mesa or Cartão mode a typed value goes to
            ' CancelaContaFechada, while an empty field switches the mode to "Função".
            Select Case lblOperacoes.Text
                Case "Função"
                    Exit Sub

                Case "Mesa", "Cartão"

                    If Trim(txtInputDado.Text) <> "" Then
                        CancelaContaFechada()
                        Exit Sub
                    Else
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Função", 3, "", False)
                        Exit Sub
                    End If
            End Select
            ' In the remaining modes a product is cancelled from lstProduto. Combo discounts are
            ' recomputed first because the totals call reads comboDesconto.Resumo.ValorCombos, and
            ' a failed totals call erases the form.
            If ProdutoCancelaVenda(lstProduto, txtMesa.Text, True, False, False, False, True, Config.ConfigEstado, ComCLS.FrmVenda, False, False, Config_Cartao_Happy_Hour, False, txtMesa.Text, Nothing, False, comboDesconto, GuidVendaGravar.ToString, False, True) = False Then Exit Sub
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
            If PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, 0, 0, False, ComCLS.DescontoTrocaFidelidade) = False Then

                FrmErase(txtMesa.Text, Config.TerminalNumero)

                Exit Sub
            End If
        Catch ex As Exception
            ' Errors here are only shown to the user, not written to the error log like the other
            ' methods.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Property GuidAdicional As String
        Get
            Return _GuidAdicional
        End Get
        Set(value As String)
            _GuidAdicional = value
        End Set
    End Property
End Class
