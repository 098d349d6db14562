' Payment-screen routines: cancelling a split of the bill into several fiscal receipts, applying a
' loyalty-card discount, dispatching the function menu, blocking the form from closing, and
' printing a table or card check on the fiscal printer. The loyalty flow starts in FidelidadeWEB,
' which undoes earlier redemptions stored in [Abateu Ponto] on the table's [Movimentação] rows. It
' then asks the ComFDLE dialog for the customer and the points to spend, and passes those to
' CalculaPontoDesconto, which marks rows again and rebuilds the discount. These routines share the
' txtSubtotal, txtServico, txtDesconto and txtTotal boxes. Each recomputes the total as subtotal
' plus service minus discount.
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when the sale type needs no check, when the user declines, or after a
    ''' successful cancel. Returns False when the bill was never split, when the database cancel
    ''' fails, or on an exception.
    ''' </summary>
    Private Function CancelaDivideCupom() As Boolean

        Dim cCancela As Boolean = False

        UsarCLS.RotinaErro = "CancelaDivideCupom"

        Try

            ' InStr gives 0 when the text is absent, so a sale type containing neither "Mesa" nor
            ' "Cartão" leaves without touching anything and reports True.
            If InStr(UsarCLS.FrmVenda, "Mesa") = 0 And InStr(UsarCLS.FrmVenda, "Cartão") = 0 Then
                cCancela = True
                Exit Try
            End If

            If Not Varios_ECF Then
                Call MontaMsgBox("Esta conta não foi dividida!", 2, UsarCLS.paf_nome)
                Exit Try
            End If

            ' A reply of 7 from the confirmation box is taken as the user declining. The split is
            ' kept and True is still returned.
            If CDbl(MontaMsgBox("Tem certeza que deseja cancelar a divisão de cupons?", 5, UsarCLS.paf_nome)) = 7 Then
                cCancela = True
                Exit Try
            End If

            If Not UsarCLS.CancelaDivideCupomGeral(UsarCLS.ConexaoDados, arzNumero) Then
                Call MontaMsgBox("Erro ao cancelar divisão de cupons!", 3, UsarCLS.paf_nome)
                Exit Try
            End If

            ' The screen is reset only after the database cancel succeeds. If that call fails, the
            ' split flag, discount and card data stay as they were.
            Varios_ECF = False
            CarregouValor = False
            txtDesconto.Text = FormataPreco(0)
            ' Recomputed with the discount now zero. Example: subtotal 100,00 and service 10,00
            ' give 110,00.
            txtTotal.Text = FormataPreco((C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text)) - C_dblCampo(txtDesconto.Text))
            Call CartaoDeletaTxt()
            Call FrmTroco()

            If Licenca_TEF = True Then
                Call MontaMsgBox("A divisão de cupons foi cancelada com sucesso!" & Chr(13) & "Caso alguma transação de TEF tenha sido efetuada cancele-a pelo software gerencial!", 1, UsarCLS.paf_nome)
            Else
                Call MontaMsgBox("A divisão de cupons foi cancelada com sucesso!", 1, UsarCLS.paf_nome)
            End If
            cCancela = True
            Exit Try

        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            ' Runs on every exit, including each early Exit Try and the exception path.
            StopFoco()
        End Try

        CancelaDivideCupom = cCancela

    End Function

    ''' <summary>
    ''' A non-empty calculator result is typed into the on-screen keypad after the keypad is
    ''' cleared. Any exception is swallowed.
    ''' </summary>
    Private Sub PbMenuCalculadora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCalculadora.Click
        Try

            Call Click_Calculadora()
            If TotalCalculadora <> "" Then
                ControleTeclado1.FuncaoSoLimpa()
                ControleTeclado1.NumeroeFocoTeclado(TotalCalculadora)
                ControleTeclado1.RetornaOnLine()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows Frm_Balcao_Touch_Evita_Erro modally. Using disposes it once it closes, and errors are
    ''' swallowed.
    ''' </summary>
    Private Sub TelaEvitaErroTouch()
        Try

            Using tela As New Frm_Balcao_Touch_Evita_Erro
                tela.ShowDialog()
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when no points are to be spent or CalculaPontoDesconto succeeds. Every
    ''' other exit, including the empty-group message and exceptions, leaves the function's default
    ''' False.
    ''' </summary>
    Private Function FidelidadeWEB(ByVal Mesa As String, ByVal Loja As String) As Boolean

        ' Holds the refunded amount as text. Each addition is passed through C_dblCampo.
        Dim dblDescontoWEB As String
        Dim strSql As String

        UsarCLS.RotinaErro = "FidelidadeWEB"

        Try

            'DETERMINA O DESCONTO JA OBTIDO PELO CARTAO FIDELIDADE WEB
            If C_dblCampo(txtDesconto.Text) <> 0 Then

                Dim Datas As New DataSet
                ' Selects this table's rows that still carry redemption marks, with price and row
                ' counter, ordered by the counter.
                Datas = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Abateu Ponto], [Preço], [Contador Inteiros] FROM [Movimentação] WHERE [Mesa] = " & UsarCLS.C_numCampo(Mesa, False) & " AND [Abateu Ponto] <> 0 ORDER BY [Contador Inteiros]", False)

                Dim Posicao As Integer
                Dim Loop1 As Integer

                For Posicao = 0 To Datas.Tables(0).Rows.Count - 1
                    ' Undoes the earlier redemptions. Each row is walked once per mark in [Abateu
                    ' Ponto]: the mark is decremented once and, when that succeeds, its price is
                    ' added back. Example: a row with 2 marks and price 12,50 returns 25,00 and ends
                    ' at 0. The loop bound is read once, before the loop starts.
                    For Loop1 = 1 To Datas.Tables(0).Rows(Posicao).Item("Abateu Ponto")
                        ' A row is only adjusted when both its mark count and its price are
                        ' non-null.
                        If Not IsDBNull(Datas.Tables(0).Rows(Posicao).Item("Abateu Ponto")) And Not IsDBNull(Datas.Tables(0).Rows(Posicao).Item("Preço")) Then
                            Try
                                ' Targets one row by table and counter. When the update fails or
                                ' throws, that mark's price is not added to the refund.
                                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Movimentação] SET [Abateu Ponto] = [Abateu Ponto] - 1 WHERE [Mesa] = " & UsarCLS.C_numCampo(Mesa, False) & " AND [Contador Inteiros] = " & Datas.Tables(0).Rows(Posicao).Item("Contador Inteiros"), False) Then
                                    dblDescontoWEB = C_dblCampo(dblDescontoWEB) + C_dblCampo(Datas.Tables(0).Rows(Posicao).Item("Preço"))
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next Loop1
                Next Posicao

                ' The refund comes off the current discount, which never goes below zero. Example:
                ' discount 30,00 minus refund 25,00 leaves 5,00, while discount 20,00 minus refund
                ' 25,00 becomes 0,00.
                If C_dblCampo(dblDescontoWEB) <> 0 Then    'ATUALIZA O DESCONTO DA MESA
                    If C_dblCampo(txtDesconto.Text) <= C_dblCampo(dblDescontoWEB) Then
                        txtDesconto.Text = "0,00"
                    Else
                        txtDesconto.Text = FormataPreco(C_dblCampo(txtDesconto.Text) - C_dblCampo(dblDescontoWEB))
                    End If
                End If

                If C_dblCampo(dblDescontoWEB) <> 0 Then    'ATUALIZA O TOTAL ATUAL
                    ' The total is rebuilt only when something was refunded.
                    txtTotal.Text = FormataPreco((C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text)) - C_dblCampo(txtDesconto.Text))
                End If

                'Ferra a base
                Try
                    Datas.Dispose()
                Catch ex As Exception
                End Try

            End If

            'ANALISA O MINIMO PARA RESGATE EXISTENTE NOS PRODUTOS LANCADOS
            If Not UsarCLS.ProcuraCampoBD1("Minimo", UsarCLS.ConexaoDados, "SELECT MIN(E.[Pontos Para Troca]) 'Minimo' FROM [Movimentação] M INNER JOIN [Estoque] E ON E.[Loja] = " & UsarCLS.C_numCampo(Loja, False) & " AND M.[Código Produto] = E.[Código Produto] WHERE M.[Mesa] = " & UsarCLS.C_numCampo(Mesa, False) & " AND M.[Quantidade] = CAST(M.[Quantidade] As Integer) AND E.[Pontos Para Troca] <> 0", False) Then
                ' Looks up the smallest non-zero exchange-point value among the table's items with
                ' whole quantities. The value arrives through UsarCLS.Retorno1, and a failed
                ' lookup ends with False.
                FidelidadeWEB = False
                Exit Try
            End If

            ' When the minimum reads as zero, 0 is handed to the dialog. Otherwise the looked-up
            ' value is passed as is.
            If C_dblCampo(UsarCLS.Retorno1) = 0 Then
                ComFDLE.clFldeMinimo = 0
            Else
                ComFDLE.clFldeMinimo = UsarCLS.Retorno1
            End If

            ' Cleared before opening so that a True left over from an earlier use of the same
            ' dialog instance cannot be mistaken for confirmation.
            ComFDLE.clOkFidelidade = False

            ComFDLE.ShowDialog()

            ' Focus goes back to the application window whichever way the dialog ended.
            If Not ComFDLE.clOkFidelidade Then
                focoAplicativo("SelleRioNet")
                StopFoco()
            Else
                focoAplicativo("SelleRioNet")
                StopFoco()
            End If

            If Not ComFDLE.clOkFidelidade Then
                FidelidadeWEB = False
                Exit Try
            Else
                ' Copies the customer's code, name, CPF, point balance and points to spend into
                ' form fields. The points to spend later become CalculaPontoDesconto's Ponto
                ' argument.
                clFldCodigo = ComFDLE.clCodigoFidelidade
                clFldNome = ComFDLE.clFidelidadeNome
                clFldCPF = ComFDLE.clFidelidadeCPF
                clFldPonto = ComFDLE.clPontoFidelidade
                clFldUsado = ComFDLE.clUsadoFidelidade
                ' A non-empty CPF from the card replaces CPFClienteECF. An empty one keeps
                ' whatever was there.
                If clFldCPF <> "" Then
                    CPFClienteECF = clFldCPF
                End If
            End If

            ' With no points to spend, the flow ends as a success without recalculating the
            ' discount.
            If C_dblCampo(clFldUsado) = 0 Then
                FidelidadeWEB = True
                Exit Try
            End If

            'ANALISA SE EXISTE O GRUPO FIDELIDADE NO ESTOQUE
            If UsarCLS.LeIniPadrao("Fidelidade", "Grupo", "") <> "" Then

                ' strSql starts as Nothing, which VB's & operator treats as an empty string.
                strSql = strSql & "SELECT "
                strSql = strSql & "	Count(*) 'Produto' "
                strSql = strSql & "FROM "
                strSql = strSql & "	[Movimentação] M INNER JOIN "
                strSql = strSql & "		[Estoque] E ON E.[Loja] = " & UsarCLS.C_numCampo(Loja, False) & " AND M.[Código Produto] = E.[Código Produto] "
                strSql = strSql & "WHERE "
                ' The group name comes from the ini file with its single quotes doubled so it
                ' stays inside the SQL literal. The surrounding % signs match any group name that
                ' contains it.
                strSql = strSql & "	[Mesa] = " & UsarCLS.C_numCampo(Mesa, False) & " AND E.[Grupo] LIKE '%" & Replace(UsarCLS.LeIniPadrao("Fidelidade", "Grupo", ""), "'", "''") & "%'"

                If Not UsarCLS.ProcuraCampoBD1("Produto", UsarCLS.ConexaoDados, strSql, False) Then
                    FidelidadeWEB = False
                    Exit Try
                Else
                    If C_dblCampo(UsarCLS.Retorno1) = 0 Then
                        ' No item of the configured group is on the order, so a message is shown
                        ' and the function falls through with False.
                        ComFDLE.Msgbox1("O desconto não pode ser aplicado pois não foi encontrado nenhum produto do grupo " & UsarCLS.LeIniPadrao("Fidelidade", "Grupo", "") & " no pedido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Try
                    End If
                End If
            End If

            ' Passes the discount that remains after the refund above, so earlier non-loyalty
            ' discount is kept.
            If CalculaPontoDesconto(Mesa, clFldUsado, Loja, txtDesconto.Text) Then
                'Retorno desta função
                FidelidadeWEB = True
            Else
                FidelidadeWEB = False
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' First clears every mark on the table, then redeems units cheapest first while points and the
    ''' current total allow. It adds back the earlier discount, caps the result so the total stays
    ''' at least 0,01, writes the boxes and reports to the user. Any exception shows its message and
    ''' leaves the default False.
    ''' </summary>
    Private Function CalculaPontoDesconto(ByVal Mesa As String, ByVal Ponto As String, ByVal Loja As String, ByVal Desconto As String) As Boolean

        Dim strPesqPonto As String
        ' A local string that shadows the other function's name. It accumulates the loyalty
        ' discount here.
        Dim FidelidadeWEB As String

        Try

            ' Zero points means nothing to redeem, so the method succeeds without changing data.
            If C_dblCampo(Ponto) = 0 Then
                CalculaPontoDesconto = True
                Exit Try
            Else
                ' All marks on the table are reset first, and clFldUsado restarts at 0 so it
                ' counts only the points spent in this pass.
                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Movimentação] SET [Abateu Ponto] = 0 WHERE [Mesa] = " & UsarCLS.C_numCampo(Mesa, False), False) Then
                    clFldUsado = 0
                Else
                    CalculaPontoDesconto = False
                    Exit Try
                End If
            End If

            strPesqPonto = strPesqPonto & "SELECT "
            strPesqPonto = strPesqPonto & "	M.[Quantidade], "
            strPesqPonto = strPesqPonto & "	M.[Preço], "
            strPesqPonto = strPesqPonto & "	M.[Contador Inteiros], "
            strPesqPonto = strPesqPonto & "	E.[Pontos Para Troca] "
            strPesqPonto = strPesqPonto & "FROM "
            strPesqPonto = strPesqPonto & "	[Movimentação] M INNER JOIN "
            strPesqPonto = strPesqPonto & "		[Estoque] E ON E.[Loja] = " & UsarCLS.C_numCampo(Loja, False) & " AND M.[Código Produto] = E.[Código Produto] "
            strPesqPonto = strPesqPonto & "WHERE "
            ' Only items with whole quantities and a non-zero exchange-point value can be
            ' redeemed.
            strPesqPonto = strPesqPonto & "	M.[Mesa] = " & UsarCLS.C_numCampo(Mesa, False) & " AND M.[Quantidade] = CAST(M.[Quantidade] As Integer) AND E.[Pontos Para Troca] <> 0 "
            strPesqPonto = strPesqPonto & "ORDER BY "
            ' Sorting by price ascending makes the cheapest units get redeemed first.
            strPesqPonto = strPesqPonto & "	M.[Preço], "
            strPesqPonto = strPesqPonto & "	M.[Contador Inteiros]"

            Dim Datas As New DataSet
            Datas = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strPesqPonto, False)

            Dim Posicao As Integer
            Dim Abatimento As Integer
            For Posicao = 0 To Datas.Tables(0).Rows.Count - 1
                ' One attempt per unit. Example: quantity 3, price 8,00, 10 points each, Ponto 25
                ' and total 50,00. Units one and two are redeemed, taking Ponto to 15 and then 5.
                ' The third unit fails because 10 exceeds 5, so the discount is 16,00 for 20
                ' points.
                For Abatimento = 1 To Datas.Tables(0).Rows(Posicao).Item("Quantidade")
                    ' A unit qualifies when its point cost fits the remaining points and adding
                    ' its price keeps the running discount within the current total.
                    If C_dblCampo(Datas.Tables(0).Rows(Posicao).Item("Pontos Para Troca")) <= C_dblCampo(Ponto) And C_dblCampo(C_dblCampo(FidelidadeWEB) + C_dblCampo(Datas.Tables(0).Rows(Posicao).Item("Preço"))) <= C_dblCampo(txtTotal.Text) Then
                        Try
                            ' Adds one mark to the row. The running discount, points used and
                            ' remaining points change only when this update succeeds.
                            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Movimentação] SET [Abateu Ponto] = [Abateu Ponto] + 1 WHERE [Mesa] = " & UsarCLS.C_numCampo(Mesa, False) & " AND [Contador Inteiros] = " & Datas.Tables(0).Rows(Posicao).Item("Contador Inteiros"), False) Then
                                Try
                                    FidelidadeWEB = C_dblCampo(FidelidadeWEB) + C_dblCampo(Datas.Tables(0).Rows(Posicao).Item("Preço"))
                                Catch ex As Exception
                                End Try
                                Try
                                    clFldUsado = C_dblCampo(clFldUsado) + C_dblCampo(Datas.Tables(0).Rows(Posicao).Item("Pontos Para Troca"))
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Ponto is ByVal, so only the local balance is reduced.
                                    Ponto = C_dblCampo(Ponto) - C_dblCampo(Datas.Tables(0).Rows(Posicao).Item("Pontos Para Troca"))
                                Catch ex As Exception
                                End Try
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next Abatimento
            Next Posicao

            'Ferra a base
            Try
                Datas.Dispose()
            Catch ex As Exception
            End Try

            ' The discount left from before, passed in as Desconto, is stacked on the loyalty
            ' amount.
            If C_dblCampo(Desconto) <> 0 Then
                FidelidadeWEB = C_dblCampo(FidelidadeWEB) + C_dblCampo(Desconto)
            End If

            ' Total plus earlier discount is the gross amount. Example: subtotal 25,00 with 5,00
            ' earlier discount gives total 20,00. Redeeming 20,00 makes the combined discount
            ' 25,00, which is capped at 24,99, so the new total is 0,01.
            If C_dblCampo(C_dblCampo(txtTotal.Text) + C_dblCampo(Desconto)) <= C_dblCampo(FidelidadeWEB) Then
                FidelidadeWEB = C_dblCampo(C_dblCampo(txtTotal.Text) + C_dblCampo(Desconto)) - 0.01
            End If

            If C_dblCampo(FidelidadeWEB) <> 0 Then
                ' The discount explanation is set only when a discount actually exists.
                UsarCLS.ExpliqueDesconto = "DESCONTO CARTAO DE FIDELIDADE"
            End If

            If C_dblCampo(FidelidadeWEB) <> 0 Then
                txtDesconto.Text = FormataPreco(FidelidadeWEB)
            End If

            If C_dblCampo(FidelidadeWEB) <> 0 Then
                txtTotal.Text = FormataPreco((C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text)) - C_dblCampo(txtDesconto.Text))
            End If

            ' Equal amounts mean no points were redeemed. With no earlier discount, the whole
            ' amount is reported with its points. Otherwise the new part is reported separately
            ' from the earlier one.
            If C_dblCampo(Desconto) = C_dblCampo(FidelidadeWEB) Then
                ComFDLE.Msgbox1("Nenhum desconto foi obtido !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            ElseIf C_dblCampo(Desconto) = 0 Then
                ComFDLE.Msgbox1("O desconto obtido foi de R$ " & txtDesconto.Text & " (" & clFldUsado & " ponto(s))", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            Else
                ComFDLE.Msgbox1("O desconto obtido foi de R$ " & FormataPreco(C_dblCampo(txtDesconto.Text) - C_dblCampo(Desconto)) & " (" & clFldUsado & " pontos) + " & FormataPreco(Desconto) & " que já havia !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            End If

            ' Reached only when no exception occurred, even if nothing was redeemed.
            CalculaPontoDesconto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The touch operation button opens the same function menu as PbMenuFuncao.
    ''' </summary>
    Private Sub pbMenuOperacaoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtOperacaoTouch.Click
        Try

            Call Click_Funcao()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFuncao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFuncao.Click
        Try

            Call Click_Funcao()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' TelaEscolheFuncao lets the user pick a function and leaves its code in nFuncaoSelecionada.
    ''' Returning False ends without action.
    ''' </summary>
    Private Sub Click_Funcao()

        Try

            If Not TelaEscolheFuncao(UsarCLS.FrmVenda, True) Then Exit Sub

            Select Case UsarCLS.C_dblCampo(nFuncaoSelecionada)

                Case 0 'Calculadora
                    Call Click_Calculadora()

                Case 1 'Cpf/CNPJ
                    Call Click_CPF_CNPJ()

                Case 3 'Desconto
                    Call Click_Desconto()

                Case 4 'Acrescimo
                    Call Click_Valete()

                Case 5 'Fidelidade
                    Call Click_Fidelidade()

                Case 6 'TEF_Padrao
                    Call Click_TEF_Padrao()

                Case 7 'TEF_Hiper
                    Call Click_TEF_Hiper()

                Case 8 'Fidelidade_Web
                    Call Click_Fidelidade_Web()

                Case 9 'Divide_Cupom_Fiscal
                    Call Click_Divide_Cupom_Fiscal()

                ' Code 2 has no case, so it lands here together with any other unlisted code.
                Case Else
                    MsgBox("Função inválida !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Sub

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The form can only close while AllowClose is True. Every other close request is cancelled.
    ''' </summary>
    Private Sub FRM_Pagamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDesconto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesconto.TextChanged
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal.TextChanged
        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When the sale type equals "mesa" in any letter case, the table check runs. Any other type
    ''' goes through the card check. Either check failing returns False, and an exception shows its
    ''' message and returns the default False.
    ''' </summary>
    Private Function NumeroConfere() As Boolean
        Try
            Dim retconf As Boolean

            If LCase(UsarCLS.FrmVenda) = "mesa" Then
                retconf = UsarCLS.ConferenciaF1Mesa(UsarCLS.ConexaoDados, "CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", arzNumero, UsarCLS.FrmVenda, UsarCLS.TerminalNumero, ECF_OK, UsarCLS.Config_Perifericos_Modelo_ECF)
                If Not retconf Then
                    Return False
                End If
            Else
                If Not UsarCLS.ConferenciaF1Cartao(UsarCLS.ConexaoDados, "CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", arzNumero, ValorComplementoConsumo, ECF_OK, UsarCLS.Config_Perifericos_Modelo_ECF) Then
                    Return False
                End If

            End If
            ' When TextoCaixaECF is empty, nothing is printed and the result is True. When it has
            ' text, it is printed as a management report titled "CONFER. DE MESA".
            If UsarCLS.TextoCaixaECF <> "" Then
                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "CONFER. DE MESA", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then
                    FrmEvento()
                    ' A successful print sets ECF_OK to True, and a failed one sets it to False
                    ' and returns False.
                    ECF_OK = True
                Else
                    MsgBox("Ocorreu um erro ao imprimir a conferência no ECF !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ECF")
                    ECF_OK = False
                    Return False
                End If
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when the primary screen is at most 850 by 650, which covers 800x600. Both limits must
    ''' hold, so 1366x600 gives False. An exception returns the default False.
    ''' </summary>
    Private Function FrmSize() As Boolean
        Dim LarguraTela, AlturaTela As Integer
        Try
            'Obtem o tamanho da tela
            LarguraTela = Screen.PrimaryScreen.Bounds.Width
            AlturaTela = Screen.PrimaryScreen.Bounds.Height

            'Testando se é 800x600
            If LarguraTela <= 850 And AlturaTela <= 650 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        End Try
    End Function

End Class
