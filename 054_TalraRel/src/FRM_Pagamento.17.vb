' Runs the payment screen's extra actions. These are a calculator that feeds the on-screen keypad,
' a touch confirmation dialog, a loyalty-points discount worked out from the table's items in
' [Movimentação], a dispatcher for the function-picker menu, a close guard, and printing of the
' account check. The loyalty flow starts in FidelidadeWEBAplicarDesconto. It takes back points
' already marked on the table, lowering txtDesconto and txtTotal to match, and reads the minimum
' points threshold into ComFDLE. When ComFDLE's loyalty flag is set, it copies the customer data
' into the clFld fields and passes the points to CalculaPontoDesconto, which marks items again and
' rewrites the discount and total. Both functions share txtDesconto, txtTotal, txtSubtotal,
' txtServico and clFldUsado, so the total must stay equal to subtotal plus service minus discount.
Imports RalreTix.Models
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports utils = RenroNex.Helpers.Utils
Imports System.ComponentModel

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CALCULADORA"
    ''' <summary>
    ''' Opens the calculator. When it leaves a non-empty TotalCalculadora, the keypad is cleared
    ''' first so the value replaces what was typed instead of being appended, then it is put back in
    ''' focus and on-line. Any error is swallowed, so a failed calculator leaves the keypad
    ''' untouched.
    ''' </summary>
    Private Sub btnMenuCalculadora_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCalculadora.ItemClick
        Try
            Click_Calculadora()
            If TotalCalculadora <> "" Then
                ControleTeclado1.FuncaoSoLimpa()
                ControleTeclado1.NumeroeFocoTeclado(TotalCalculadora)
                ControleTeclado1.RetornaOnLine()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "EVITA ERRO DE DIGITAÇÃO"
    ''' <summary>
    ''' Shows the touch confirmation dialog modally. Using disposes the dialog after it closes, and
    ''' errors are ignored so the payment flow goes on.
    ''' </summary>
    Private Sub TelaEvitaErroTouch()
        Try
            Using evitaerroTouch As New Frm_Balcao_Touch_Evita_Erro()
                evitaerroTouch.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "FIDELIDADE"

    ''' <summary>
    ''' Returns True only when the points step succeeds or when the customer has no points in use. A
    ''' failed query, a missing group product or an exception returns the Boolean default False.
    ''' </summary>
    Private Function FidelidadeWEBAplicarDesconto(ByVal Mesa As String, ByVal Loja As String) As Boolean
        Dim SomaPontos As String
        Try
            ' Points marked earlier are taken back only when a discount is already shown. With a
            ' zero discount the marks stay as they are and only the threshold and customer steps
            ' below run.
            If C_decCampo(txtDesconto.Text) <> 0 Then
                Dim Ds_Posicao_Movimento As New DataSet
                Ds_Posicao_Movimento = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Abateu Ponto], [Preço], [Contador Inteiros] FROM [Movimentação] WHERE [Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False) & " AND [Abateu Ponto] <> 0 ORDER BY [Contador Inteiros]", False, True)
                ' Undoes the points applied earlier. Each unit marked in [Abateu Ponto] lowers the
                ' mark by one and, when that succeeds, adds its price to SomaPontos. Example: a row
                ' marked 2 at 10,00 adds 20,00 and ends at 0.
                For i = 0 To Ds_Posicao_Movimento.Tables(0).Rows.Count - 1
                    For j = 1 To CInt(Ds_Posicao_Movimento.Tables(0).Rows(i)("Abateu Ponto"))
                        If Not IsDBNull(Ds_Posicao_Movimento.Tables(0).Rows(i)("Abateu Ponto")) And Not IsDBNull(Ds_Posicao_Movimento.Tables(0).Rows(i)("Preço")) Then
                            Try
                                If ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Movimentação] SET [Abateu Ponto] = [Abateu Ponto] - 1 WHERE [Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False) & " AND [Contador Inteiros] = " & Ds_Posicao_Movimento.Tables(0).Rows(i)("Contador Inteiros"), False) Then
                                    SomaPontos = C_decCampo(SomaPontos) + C_decCampo(Ds_Posicao_Movimento.Tables(0).Rows(i)("Preço"))
                                End If
                            Catch ex As Exception
                            End Try

                        End If
                    Next
                Next
                ' Takes the reclaimed value off the shown discount, never going below zero. A
                ' discount of 30,00 with 20,00 reclaimed leaves 10,00, and a discount of 15,00
                ' with 20,00 reclaimed becomes 0,00.
                If C_decCampo(SomaPontos) <> 0 Then
                    If C_decCampo(txtDesconto.Text) <= C_decCampo(SomaPontos) Then
                        txtDesconto.Text = "0,00"
                    Else
                        txtDesconto.Text = FormataPreco(C_decCampo(txtDesconto.Text) - C_decCampo(SomaPontos))
                    End If
                End If

                ' Rebuilds the total from its parts so it matches the reduced discount, for
                ' example 100,00 + 10,00 - 10,00 = 100,00.
                If C_decCampo(SomaPontos) <> 0 Then
                    txtTotal.Text = FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text) - C_decCampo(txtDesconto.Text))
                End If
                Try : Ds_Posicao_Movimento.Dispose() : Catch ex As Exception : End Try

            End If
            'ou, o simples fato de aplicar o desconto direto.
            If ComCLS.ProcuraCampoBD1("Minimo", Config.ConexaoDados, "SELECT MIN(E.[Pontos Para Troca]) 'Minimo' FROM [Movimentação] M INNER JOIN [Estoque] E ON E.[Loja] = " & Util.Conversoes.Converters.C_numCampo(Loja, False) & " AND M.[Código Produto] = E.[Código Produto] WHERE M.[Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False) & " AND M.[Quantidade] = CAST(M.[Quantidade] As Integer) AND E.[Pontos Para Troca] <> 0", False, True) Then
                If C_decCampo(ComCLS.Retorno1) = 0 Then
                    ComFDLE.clFldeMinimo = 0
                Else
                    ComFDLE.clFldeMinimo = ComCLS.Retorno1
                End If
            Else
                Return False
            End If
            ComFDLE.clOkFidelidade = False
            If ComFDLE.clOkFidelidade = False Then
                focoAplicativo("DraveDex")
                StopFoco()
            Else
                focoAplicativo("DraveDex")
                StopFoco()
            End If
            If ComFDLE.clOkFidelidade = False Then
                Return False
            End If
            ' Copies the customer's code, name, CPF, available points and used points from ComFDLE
            ' into the form's fields, which CalculaPontoDesconto and its messages then use.
            clFldCodigo = ComFDLE.clCodigoFidelidade
            clFldNome = ComFDLE.clFidelidadeNome
            clFldCPF = ComFDLE.clFidelidadeCPF
            clFldPonto = ComFDLE.clPontoFidelidade
            clFldUsado = ComFDLE.clUsadoFidelidade
            ' A blank CPF leaves any CPF already set on the fiscal customer untouched.
            If clFldCPF <> "" Then
                ClienteEcfNfe.CPF = clFldCPF
            End If
            ' With no points to use there is nothing to convert, so the call counts as a success
            ' without a discount.
            If C_decCampo(clFldUsado) = 0 Then
                Return True
            End If
            'Verificar se tem produto do grupo...

            If ClasseFuncoesGerais.LeIniPadrao("Fidelidade", "Grupo", "") <> "" Then
                Dim strSQL As String = String.Empty
                strSQL += "SELECT "
                strSQL += "	Count(*) 'Produto' "
                strSQL += "FROM "
                strSQL += "	[Movimentação] M INNER JOIN "
                strSQL += "		[Estoque] E ON E.[Loja] = " & Util.Conversoes.Converters.C_numCampo(Loja, False) & " AND M.[Código Produto] = E.[Código Produto] "
                strSQL += "WHERE "
                strSQL += "	[Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False) & " AND E.[Grupo] LIKE '%" & Replace(ClasseFuncoesGerais.LeIniPadrao("Fidelidade", "Grupo", ""), "'", "''") & "%'"
                If ComCLS.ProcuraCampoBD1("Produto", Config.ConexaoDados, strSQL, False, True) Then
                    If C_decCampo(ComCLS.Retorno1) = 0 Then
                        ComFDLE.Msgbox1("O desconto não pode ser aplicado pois não foi encontrado nenhum produto do grupo " & ClasseFuncoesGerais.LeIniPadrao("Fidelidade", "Grupo", "") & " no pedido !", vbOKOnly + MsgBoxStyle.Exclamation, Config.paf_nome)
                        ' Exit Function here returns False after telling the operator why the
                        ' discount was refused.
                        Exit Function
                    End If
                Else
                    Return False
                End If
            End If
            If CalculaPontoDesconto(Mesa, clFldUsado, Loja, txtDesconto.Text) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Spends Ponto greedily on the table's items. Each whole unit of an item costs its [Pontos
    ''' Para Troca] and is worth its [Preço] as discount. Earlier marks are cleared first, then
    ''' units are marked one at a time, and finally the resulting value is merged with the prior
    ''' Desconto and capped.
    ''' </summary>
    Private Function CalculaPontoDesconto(ByVal Mesa As String, ByVal Ponto As String, ByVal Loja As String, ByVal Desconto As String) As Boolean
        Dim Sql As String
        Dim DsUsandoPontos As DataSet
        Dim ValorPonto As String
        Try
            ' Zero points means no change is made and the call reports success.
            If C_decCampo(Ponto) = 0 Then
                Return True
            End If
            ' Clears every mark on the table so marking restarts from nothing. clFldUsado is reset
            ' to collect the points actually spent in this call. If the reset fails, the function
            ' stops before any new marks are made.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Movimentação] SET [Abateu Ponto] = 0 WHERE [Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False), False) Then
                clFldUsado = 0
            Else
                Return False
            End If
            Sql = ""
            ValorPonto = "0"

            ' Only items with a whole quantity and a nonzero points cost are candidates. They are
            ' ordered by highest points cost first and then by entry order, which is the order the
            ' greedy loop spends points in.
            Sql += "SELECT "
            Sql += "	M.[Quantidade], "
            Sql += "	M.[Preço], "
            Sql += "	M.[Contador Inteiros], "
            Sql += "	E.[Pontos Para Troca] "
            Sql += "FROM "
            Sql += "	[Movimentação] M INNER JOIN "
            Sql += "		[Estoque] E ON E.[Loja] = " & Util.Conversoes.Converters.C_numCampo(Loja, False) & " AND M.[Código Produto] = E.[Código Produto] "
            Sql += "WHERE "
            Sql += "	M.[Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False) & " AND M.[Quantidade] = CAST(M.[Quantidade] As Integer) AND E.[Pontos Para Troca] <> 0 "
            Sql += "ORDER BY "
            Sql += "	E.[Pontos Para Troca] desc , "
            Sql += "	M.[Contador Inteiros]"

            DsUsandoPontos = New DataSet
            DsUsandoPontos = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
            For i = 0 To DsUsandoPontos.Tables(0).Rows.Count - 1
                ' Each unit of the quantity is tried separately, so an item of quantity 3 can be
                ' partly paid with points.
                For j = 1 To CInt(DsUsandoPontos.Tables(0).Rows(i)("Quantidade"))
                    ' A unit is taken only if its points cost fits in what is left of Ponto and
                    ' the running value stays within the shown total. Example with 50 points and a
                    ' total of 40,00, one item costing 30 points at 12,00 (quantity 2), then one
                    ' costing 10 points at 5,00. The first unit is taken (value 12,00, 20 points
                    ' left). The second unit is skipped because 30 > 20. The 10-point item is
                    ' taken (value 17,00, 10 left, 40 used).
                    If C_decCampo(DsUsandoPontos.Tables(0).Rows(i)("Pontos Para Troca")) <= C_decCampo(Ponto) And _
                        C_decCampo(C_decCampo(ValorPonto) + C_decCampo(DsUsandoPontos.Tables(0).Rows(i)("Preço"))) <= C_decCampo(txtTotal.Text) Then
                        Try
                            ' The unit's mark is raised in the database first. Value, points used
                            ' and remaining points change only when that update succeeds, so the
                            ' marks and the totals stay in step.
                            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Movimentação] SET [Abateu Ponto] = [Abateu Ponto] + 1 WHERE [Mesa] = " & Util.Conversoes.Converters.C_numCampo(Mesa, False) & " AND [Contador Inteiros] = " & DsUsandoPontos.Tables(0).Rows(i)("Contador Inteiros"), False) Then
                                Try
                                    ValorPonto = C_decCampo(ValorPonto) + C_decCampo(DsUsandoPontos.Tables(0).Rows(i)("Preço"))
                                Catch ex As Exception
                                End Try

                                Try
                                    clFldUsado = C_decCampo(clFldUsado) + C_decCampo(DsUsandoPontos.Tables(0).Rows(i)("Pontos Para Troca"))
                                Catch ex As Exception
                                End Try

                                Try
                                    Ponto = C_decCampo(Ponto) - C_decCampo(DsUsandoPontos.Tables(0).Rows(i)("Pontos Para Troca"))
                                Catch ex As Exception
                                End Try
                            End If
                        Catch ex As Exception
                        End Try

                    End If
                Next
            Next
            Try : DsUsandoPontos.Dispose() : Catch ex As Exception : End Try
            ' Keeps the discount the operator had already given on top of the points value.
            If C_decCampo(Desconto) <> 0 Then
                ValorPonto = C_decCampo(ValorPonto) + C_decCampo(Desconto)
            End If
            ' Caps the discount one cent below subtotal plus service. txtTotal already has
            ' Desconto taken off, so total + Desconto is that sum. With a total of 20,00 and a
            ' prior discount of 5,00, a value of 30,00 becomes 24,99 and the new total is 0,01.
            If C_decCampo(C_decCampo(txtTotal.Text) + C_decCampo(Desconto)) <= C_decCampo(ValorPonto) Then
                ValorPonto = CDbl(C_decCampo(C_decCampo(txtTotal.Text) + C_decCampo(Desconto))) - 0.01
            End If
            If C_decCampo(ValorPonto) <> 0 Then
                ComCLS.ExpliqueDesconto = "DESCONTO CARTAO DE FIDELIDADE"
            End If
            If C_decCampo(ValorPonto) <> 0 Then
                txtDesconto.Text = FormataPreco(ValorPonto)
            End If
            If C_decCampo(ValorPonto) <> 0 Then
                ' Recomputes the total from subtotal, service and the new discount instead of
                ' adjusting the old total.
                txtTotal.Text = FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text) - C_decCampo(txtDesconto.Text))
            End If
            ' An unchanged value means no unit was marked. Otherwise the message shows the full
            ' discount or, when a prior discount existed, splits it into the points part and the
            ' amount that was already there.
            If C_decCampo(Desconto) = C_decCampo(ValorPonto) Then
                ComFDLE.Msgbox1("Nenhum desconto foi obtido !", vbOKOnly + MsgBoxStyle.Information, Config.paf_nome)
            Else
                If C_decCampo(Desconto) = 0 Then
                    ComFDLE.Msgbox1("O desconto obtido foi de R$ " & txtDesconto.Text & " (" & clFldUsado & " ponto(s))", vbOKOnly + MsgBoxStyle.Information, Config.paf_nome)
                Else
                    ComFDLE.Msgbox1("O desconto obtido foi de R$ " & FormataPreco(C_decCampo(txtDesconto.Text) - C_decCampo(Desconto)) & " (" & clFldUsado & " pontos) + " & FormataPreco(Desconto) & " que já havia !", vbOKOnly + MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If
            Return True
        Catch ex As Exception
            ' After logging, the function returns the Boolean default False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region
#Region "EVENTOS MENUS DO FORMULÁRIO"
    ''' <summary>
    ''' The touch menu item and the function menu item below both go to the same dispatcher.
    ''' </summary>
    Private Sub btnMenuOperacaoTouch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacaoTouch.ItemClick
        Try
            Click_Funcao()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFuncao_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFuncao.ItemClick
        Try
            Click_Funcao()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the function picker and, when it returns True, runs the action for nFuncaoSelecionada.
    ''' Numbers not listed, including 2, fall to the "Função inválida" message.
    ''' </summary>
    Private Sub Click_Funcao()
        Try
            If TelaEscolheFuncao(ComCLS.FrmVenda, True, False) Then
                Select Case Util.Conversoes.Converters.C_decCampo(nFuncaoSelecionada)
                    Case 0 '"Calculadora"
                        Click_Calculadora()
                    Case 1 '"CPF na nota"
                        Click_CPF_CNPJ()
                    Case 3 '"Desconto"
                        Click_Desconto()
                    Case 4 '"Valete"
                        Click_Valete()
                    Case 5 '"Fidelidade"
                        Click_Fidelidade()
                    Case 6 '"LOTTO TEF"
                        Click_TEF_Padrao()
                    Case 7 '"Hiper TEF"
                        Click_TEF_Hiper()
                    Case 8 '"Fidelidade WEB"
                        Click_Fidelidade_Web()
                    Case 9 '"Divide Cupom Fiscal"
                        Click_Divide_Cupom_Fiscal()
                    Case 10 '"Fidelidade Pontos Liquidos"
                        Click_Fidelidade_LIquida_Pontos()
                    Case 11 '"Receber na BNF"
                        btnReceberBNF_ItemClick()
                    Case 12 '"Dividir BNF"
                        btnBNF_Divide_ItemClick()
                    Case 13 '"Receber na BNF com TEF"
                        btnBNF_TEF_Touch()
                    Case Else
                        MsgBox("Função inválida !", MsgBoxStyle.Information, Config.paf_nome)
                End Select
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    ''' <summary>
    ''' The form closes only when AllowClose is set, and then ComFDLE is disposed with it. Otherwise
    ''' the close is cancelled and the form stays open.
    ''' </summary>
    Private Sub FRM_Pagamento_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try
            If AllowClose Then
                e.Cancel = False
                ComFDLE.Dispose()
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtDesconto_TextChanged(sender As Object, e As EventArgs) Handles txtDesconto.TextChanged
        Try

        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtTotal_TextChanged(sender As Object, e As EventArgs) Handles txtTotal.TextChanged
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Checks the account and prints it. In "mesa" sales mode a successful table check jumps
    ''' straight to printing and skips the consumption difference and the ContaNumeroImprime step.
    ''' Other modes run the card check, compute the consumption difference and call
    ''' ContaNumeroImprime. Any failed step returns False.
    ''' </summary>
    Private Function NumeroConfere() As Boolean
        Dim c As String
        Try
            If LCase(ComCLS.FrmVenda) = "mesa" Then
                If ComCLS.ConferenciaF1Mesa(Config.ConexaoDados, "CAIXA", "C:\Ms\Dravedex\Dravedex.ini", arzNumero, ComCLS.FrmVenda, Config.TerminalNumero, ECF_OK, Config.Config_Perifericos_Modelo_ECF) Then
                    GoTo ImprimeConta
                Else
                    Return False
                End If
            Else
                If Not ComCLS.ConferenciaF1Cartao(Config.ConexaoDados, "CAIXA", "C:\Ms\Dravedex\Dravedex.ini", arzNumero, ValorComplementoConsumo, ECF_OK, Config.Config_Perifericos_Modelo_ECF, True) Then
                    Return False
                End If
            End If
            ''Imprime conta.
            Dim ValorDiff As String = 0
            ' The consumption difference depends on happy-hour hours, per-card consumption and
            ' whether service is charged below consumption. It is passed to ContaNumeroImprime as
            ' the value to add to the check.
            ValorDiff = ComCLS.CalculaDIFF_CONSUMO(Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Config.Config_Happy_Hour_Hora_Inicio, Config.Config_Happy_Hour_Hora_Fim, Config.Config_Cartao_Consumacao_Individual_Por_Cartao, arzNumero, Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, txtServico.Text, Config.ConexaoDados, totalServicoSemConsumacao, txtSubtotal.Text, True, False, "", True, ComCLS.VerificaCartaoComConsumacao(arzNumero), "")
            If Not ComCLS.ContaNumeroImprime(Config.ConexaoDados, arzNumero, ComCLS.FrmVenda, c, "C:\Ms\Dravedex\Dravedex.ini", "Rot: 2", ValorDiff, VazioTxt, Config.ConfigUsuarioNome, 0, Config.TerminalNumero, ArmazenaEntregarNaMesa, Config.ConfigEstado, ECF_OK, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", False, False, TemBNF(), False, "", "", totalServicoSemConsumacao, totalServicoComConsumacao, ComCLS.DescontoCombo, Nothing, True, False, True, ComCLS.TextoCaixaECF) Then
                Return False
            End If
ImprimeConta:
            ' Nothing is printed when ComCLS.TextoCaixaECF is empty. Delivery and order modes
            ' write a print file, and every other mode prints the expanded text as a management
            ' report on the fiscal printer.
            If ComCLS.TextoCaixaECF <> "" Then
                If Config.MODO_SISTEMA = ModoSistema.Delivery Or Config.MODO_SISTEMA = ModoSistema.Pedido Then
                    ComCLS.CriarArquivoImpressao(Config.ConexaoDados, "CAIXA", ComCLS.TextoCaixaECF, "C:\ms\dravedex\dravedex.ini", "", False)
                Else
                    ComCLS.TextoCaixaECF = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & ComCLS.TextoCaixaECF, ComCLS.Expandido, ComCLS.Normal, "C:\ms\dravedex\dravedex.ini", "")
                    ' ECF_OK records whether this print worked, so later ECF calls on the form see
                    ' the printer state. A failed print also makes the whole check return False.
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONFER. DE MESA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                        FrmEvento()
                        ECF_OK = True
                    Else
                        MsgBox("Ocorreu um erro ao imprimir a conferência no ECF !", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "ECF")
                        ECF_OK = False
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

End Class
