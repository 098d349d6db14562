' Sales-screen helpers: they add item and separator rows to an order ListView, work out a table's
' subtotal, service, discount, delivery fee and total from [Movimentação], open the observation
' dialog, reopen a closed account and compute a consumption complement. They share settings
' through UsarCLS and shared accumulators such as ArmazenaSubtotalFuncao, which
' PropertyCalculaNumero resets through ZeraTotalFuncao before summing. Each function returns a
' Boolean that becomes True only after its main work is done. Exceptions are shown or logged
' instead of rethrown. ObterDiferencaConsumo reads ListView cells by fixed position, so it depends
' on the column order of the list it is given.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid
Imports ClassesMisterChefNet
Imports System.Drawing.Printing
Imports TorneVan
Imports System.Data.SqlClient

Partial Module FuncoesDados

    ''' <summary>
    ''' Builds one row with a fixed cell order: name in upper case, formatted quantity, line total,
    ''' Contador, ContadorECF, fraction flag, code, raw quantity, formatted unit price, unit and add
    ''' flag. The flags are stored as "1"/"0" text. For example, Qtde "2" and Preco "5" put
    ''' FormataPreco("10") in the line-total cell. Controle is Object, so with Option Strict Off the
    ''' Items and EnsureVisible calls are resolved at run time.
    ''' </summary>
    Public Function TouchListaADD(ByVal Controle As Object, ByVal Produto As String, ByVal Qtde As String, ByVal Preco As String, ByVal Contador As String, ByVal ImgIndex As Integer, ByVal ContadorECF As String, ByVal Fração As Boolean, ByVal CodigoProduto As String, ByVal Unidade As String, ByVal arzADD As Boolean, ByVal arzFinalizado As Boolean) As Boolean

        TouchListaADD = False

        Try

            ' Counter ("Balcão") sales always use image 0 and unfinished items elsewhere use image
            ' 2. Finished items outside counter mode keep the caller's index.
            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                ImgIndex = 0
            ElseIf Not arzFinalizado Then
                ImgIndex = 2
            End If

            Dim Vetor As New ListViewItem(Produto.ToUpper, ImgIndex)
            Vetor.SubItems.Add(UsarCLS.FormataQTDE(Qtde))
            Vetor.SubItems.Add(FormataPreco(CStr(CDbl(Qtde) * CDbl(Preco))))
            Vetor.SubItems.Add(Contador)
            Vetor.SubItems.Add(ContadorECF)
            If Fração = True Then
                Vetor.SubItems.Add("1")
            Else
                Vetor.SubItems.Add("0")
            End If
            Vetor.SubItems.Add(CodigoProduto)
            Vetor.SubItems.Add(Qtde)
            Vetor.SubItems.Add(FormataPreco(Preco))
            Vetor.SubItems.Add(Unidade)
            If arzADD = True Then
                Vetor.SubItems.Add("1")
            Else
                Vetor.SubItems.Add("0")
            End If
            ' Same test as the image choice, so unfinished items outside counter mode show both
            ' image 2 and red text.
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 And arzFinalizado = False Then
                Vetor.ForeColor = Color.Red
            Else
                Vetor.ForeColor = Color.Navy
            End If
            Controle.Items.Add(Vetor)
            ' Scrolls to the new last row and selects it, so the latest item stays visible and
            ' highlighted.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True

            TouchListaADD = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Adds a dash-only separator row. The touch layout has 8 cells with the wide dash first, and
    ''' the other layout has 10 cells with the wide dash in the second cell, so each matches its own
    ''' column arrangement.
    ''' </summary>
    Public Function EspacoListaADD(ByVal Controle As ListView, ByVal ImgIndex As Integer) As Boolean

        EspacoListaADD = False

        Try

            If UsarCLS.UsandoTouch = True Then

                Dim Vetor As New ListViewItem("--------------------", ImgIndex)
                Vetor.SubItems.Add("-------")
                Vetor.SubItems.Add("----")
                Vetor.SubItems.Add("----")
                Vetor.SubItems.Add("----------")
                Vetor.SubItems.Add("--------------")
                Vetor.SubItems.Add("--")
                Vetor.SubItems.Add("--------")
                Controle.Items.Add(Vetor)
                Controle.EnsureVisible(Controle.Items.Count - 1)

            Else

                Dim Vetor As New ListViewItem("-------", ImgIndex)
                Vetor.SubItems.Add("--------------------")
                Vetor.SubItems.Add("----")
                Vetor.SubItems.Add("----")
                Vetor.SubItems.Add("----------")
                Vetor.SubItems.Add("--------------")
                Vetor.SubItems.Add("--")
                Vetor.SubItems.Add("--------")
                Vetor.SubItems.Add("-----")
                Vetor.SubItems.Add("---------------")
                Controle.Items.Add(Vetor)
                Controle.EnsureVisible(Controle.Items.Count - 1)

            End If

            EspacoListaADD = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Recomputes all totals for one table in order: subtotal, then service (Mesa/Cartão only),
    ''' then discount through a stored procedure, then delivery fee, then it writes the textboxes
    ''' and the total. A database failure in any stage exits early with False and leaves the
    ''' textboxes as they were.
    ''' </summary>
    Public Function PropertyCalculaNumero(ByVal Mesa As String, ByVal txtSubtotal As Object, ByVal txtServico As Object, ByVal txtDesconto As Object, ByVal txtTotal As Object, ByVal ContadorInteiros As Object, ByVal OperacaoFRM As String, ByVal txtEntrega As Object, ByVal TxEntrega As String) As Boolean

        PropertyCalculaNumero = False

        Try

            Dim cnnDados As SqlConnection
            Dim strSQLDados As String
            Dim cmdDados As SqlCommand
            Dim drDados As SqlDataReader

            ZeraTotalFuncao()

            Dim SemServico As Boolean = False

            Dim CobrarServico As Boolean

            Dim UsarContadorFração As Boolean

            Dim ContadorAtual As String

            '***SUBTOTAL***
            UsarContadorFração = UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior

            ' Holds the counter of the last fraction group already charged, so each group is
            ' charged once.
            ContadorAtual = CStr(0)

            Try

                cnnDados = New SqlConnection(UsarCLS.ConexaoDados)

                strSQLDados = "SELECT Quantidade, Preço, [Contador Inteiros], [1/3] FROM [Movimentação] WHERE Mesa = @Mesa ORDER BY [Contador Inteiros]"
                cmdDados = New SqlCommand(strSQLDados, cnnDados)
                cmdDados.Parameters.AddWithValue("@Mesa", Mesa)
                cnnDados.Open()

                drDados = cmdDados.ExecuteReader

                ' With fraction pricing on, rows with the 1/3 flag add the full Preço once per
                ' Contador Inteiros group instead of Quantidade × Preço. For example, (0.5, 40,
                ' group 5, 1/3), (0.5, 40, group 5, 1/3) and (1, 10, group 7, not 1/3) give 40 +
                ' 10 = 50. The ORDER BY keeps rows of a group next to each other. Rows with a null
                ' quantity or price are skipped.
                While drDados.Read
                    'SE A QUANTIDADE E O PREÇO NÃO FOREM NULOS
                    If Not IsDBNull(drDados("Quantidade")) And Not IsDBNull(drDados("Preço")) Then
                        'SE O SISTEMA ESTIVER CONTANDO 1 FRAÇÃO = O PREÇO DO PRODUTO QUE CUSTA MAIS
                        If UsarContadorFração = False Then
                            ' Each line amount is rounded through FormataPreco and parsed back
                            ' before it is added, so the sum matches the displayed line values.
                            ArmazenaSubtotalFuncao = ArmazenaSubtotalFuncao + CDbl(FormataPreco(CDbl(drDados("Quantidade")) * CDbl(drDados("Preço"))))
                            'SE O SISTEMA NÃO ESTÁ CONTANDO 1 FRAÇÃO AS FRAÇÕES SÃO SOMADAS PRO PREÇO FICAR LEGAL
                        Else
                            If IsDBNull(drDados("Contador Inteiros")) Or IsDBNull(drDados("1/3")) Then
                                ArmazenaSubtotalFuncao = ArmazenaSubtotalFuncao + CDbl(FormataPreco(CDbl(drDados("Quantidade")) * CDbl(drDados("Preço"))))
                            Else
                                If CBool(drDados("1/3")) = False Then
                                    ArmazenaSubtotalFuncao = ArmazenaSubtotalFuncao + CDbl(FormataPreco(CDbl(drDados("Quantidade")) * CDbl(drDados("Preço"))))
                                Else
                                    If CDbl(drDados("Contador Inteiros")) <> CDbl(ContadorAtual) Then
                                        ArmazenaSubtotalFuncao = ArmazenaSubtotalFuncao + CDbl(drDados("Preço"))
                                    End If
                                    ContadorAtual = CStr(drDados("Contador Inteiros"))
                                End If
                            End If
                        End If
                    End If
                End While

                drDados.Close()

            Catch ex As Exception

                MsgBox(ex.Message)
                ' Exit Function returns False with no totals shown. Finally still closes the
                ' connection.
                Exit Function

            Finally

                cnnDados.Close()

            End Try

            'se cobrar o serviço for desativado neste parâmetro este if não será executado, mantendo o valor zerado
            '***SERVIÇO***
            CobrarServico = UsarCLS.Config_Vendas_Cobrar_Servico

            'saber se tem ou não o serviço pra cobrar
            ContadorAtual = CStr(0)
            ' Service applies only to Mesa and Cartão sales when the setting is on. It repeats the
            ' subtotal logic but keeps only rows flagged [Cobrar Serviço] = 1.
            If (OperacaoFRM = "Mesa" Or OperacaoFRM = "Cartão") And CobrarServico = True Then

                Try

                    cnnDados = New SqlConnection(UsarCLS.ConexaoDados)

                    strSQLDados = "SELECT Quantidade, Preço, [Contador Inteiros], [1/3] FROM [Movimentação] WHERE Mesa = @Mesa AND [Cobrar Serviço] = 1 ORDER BY [Contador Inteiros]"
                    'OBS: SQL BIT TRUE = 1, FALSE = 0
                    cmdDados = New SqlCommand(strSQLDados, cnnDados)
                    cmdDados.Parameters.AddWithValue("@Mesa", Mesa)
                    cnnDados.Open()

                    drDados = cmdDados.ExecuteReader

                    While drDados.Read
                        'SE A QUANTIDADE E O PREÇO NÃO FOREM NULOS
                        If Not IsDBNull(drDados("Quantidade")) And Not IsDBNull(drDados("Preço")) Then
                            'SE O SISTEMA ESTIVER CONTANDO 1 FRAÇÃO = O PREÇO DO PRODUTO QUE CUSTA MAIS
                            If UsarContadorFração = False Then
                                ArmazenaServicoFuncao = ArmazenaServicoFuncao + CDbl(FormataPreco(CDbl(drDados("Quantidade")) * CDbl(drDados("Preço"))))
                                'SE O SISTEMA NÃO ESTÁ CONTANDO 1 FRAÇÃO AS FRAÇÕES SÃO SOMADAS PRO PREÇO FICAR LEGAL
                            Else
                                If IsDBNull(drDados("Contador Inteiros")) Or IsDBNull(drDados("1/3")) Then
                                    ArmazenaServicoFuncao = ArmazenaServicoFuncao + CDbl(FormataPreco(CDbl(drDados("Quantidade")) * CDbl(drDados("Preço"))))
                                Else
                                    If CBool(drDados("1/3")) = False Then
                                        ArmazenaServicoFuncao = ArmazenaServicoFuncao + CDbl(FormataPreco(CDbl(drDados("Quantidade")) * CDbl(drDados("Preço"))))
                                    Else
                                        If CDbl(drDados("Contador Inteiros")) <> CDbl(ContadorAtual) Then
                                            ArmazenaServicoFuncao = ArmazenaServicoFuncao + CDbl(drDados("Preço"))
                                        End If
                                        ContadorAtual = CStr(drDados("Contador Inteiros"))
                                    End If
                                End If
                            End If
                        End If
                    End While

                    drDados.Close()

                    ' Turns the service base into the charge by multiplying. For example, a base
                    ' of 50 with a factor of 0.1 gives 5.
                    ArmazenaServicoFuncao = CDbl(ArmazenaServicoFuncao) * CDbl(UsarCLS.Config_Vendas_Valor_Servico)

                Catch ex As Exception

                    MsgBox(ex.Message)
                    Exit Function

                Finally

                    cnnDados.Close()

                End Try

            End If

            'AQUI FAZ O IF E CALCULA OS DESCONTOS
            If OperacaoFRM = "Mesa" Or OperacaoFRM = "Cartão" Or OperacaoFRM = "Entrega" Then
                ' Vendas_Calcula_Desconto returns the discount in Retorno1 and a no-service flag
                ' in Retorno2. The table value is formatted by Formata_Numerico_Dados and joined
                ' into the command text. If the lookup fails, the function returns False.
                If UsarCLS.ProcuraCampoBD("Valor Desconto", "Sem Serviço", UsarCLS.ConexaoDados, "Execute Vendas_Calcula_Desconto " & Formata_Numerico_Dados(Mesa), False) = True Then
                    ArmazenaDescontoFuncao = UsarCLS.Retorno1
                    SemServico = CBoolMister(UsarCLS.Retorno2)
                Else
                    PropertyCalculaNumero = False
                    Exit Function
                End If
            End If

            'SABER SE É POR PORCENTAGEM OU QUANTIDADE
            If OperacaoFRM = "Entrega" Then

                ' Percentage mode: a fee of 10 on a subtotal of 50 gives 5. Quantity mode: a fee
                ' of 2 times Config_Entrega_Taxa of 3 gives 6. Percentage wins if both flags are
                ' set, and with neither flag the value passed in is used. TxEntrega is ByVal, so
                ' the caller's value does not change.
                If UsarCLS.Config_Entrega_Taxa_Porcentagem Then
                    TxEntrega = CDbl(TxEntrega) / 100 * CDbl(ArmazenaSubtotalFuncao)
                ElseIf UsarCLS.Config_Entrega_Taxa_Quantidade Then
                    TxEntrega = CDbl(TxEntrega) * CDbl(UsarCLS.Config_Entrega_Taxa)
                End If

            End If

            txtSubtotal.Text = FormataPreco(ArmazenaSubtotalFuncao)
            txtDesconto.Text = FormataPreco(ArmazenaDescontoFuncao)
            txtEntrega.Text = FormataPreco(TxEntrega)
            ContadorInteiros.Text = NumeroContadorGlobal
            ' The no-service flag only zeroes the displayed service. ArmazenaServicoFuncao keeps
            ' its computed value.
            If SemServico = True Then
                txtServico.Text = FormataPreco(0)
            Else
                txtServico.Text = FormataPreco(ArmazenaServicoFuncao)
            End If

            ' The total is rebuilt from the formatted textbox texts so that it equals the
            ' displayed rounded parts. For example, 50 + 5 + 0 − 2 = 53.
            ArmazenaTotalFuncao = CDbl(txtSubtotal.Text) + CDbl(txtServico.Text) + CDbl(txtEntrega.Text) - CDbl(txtDesconto.Text)
            txtTotal.Text = FormataPreco(ArmazenaTotalFuncao)

            PropertyCalculaNumero = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Shows the observation dialog modally, prefilled with ObInicio. After it closes, the result
    ''' is read from UsarCLS.arzExpliquePadrao, and any non-empty value counts as success.
    ''' </summary>
    Public Function TelaExpliquePadrao(ByVal TelaTP As String, ByVal Subgrupo As String, ByVal ObInicio As String) As Boolean

        TelaExpliquePadrao = False

        Try

            Dim FrmObs As New FRM_Observacao_Produto

            FrmObs.txtObservacao.Text = ObInicio

            FrmObs.TipoTela = TelaTP
            FrmObs.Subgrupo = Subgrupo
            FrmObs.ShowDialog()
            If UsarCLS.arzExpliquePadrao <> "" Then
                TelaExpliquePadrao = True
            Else
                TelaExpliquePadrao = False
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Reopens a closed account in order: authorisation, then handling of a pending coupon split,
    ''' then NumeroCancelaConta.
    ''' </summary>
    Public Function ContaFechadaReabre(ByVal Mesa As String) As Boolean

        ContaFechadaReabre = False

        Try

            ' With no password required, the current user is recorded as the provisional user for
            ' the reopening. Otherwise a refused password returns False at once.
            If UsarCLS.Config_Conta_Senha_Para_Reabertura = False Then
                UsarCLS.ConfigUsuarioNomeProvisorio = UsarCLS.ConfigUsuarioNome
            Else
                If TelaPassword(False, "REABERTURA DE CONTA", "Visualizar", True) = False Then
                    Return False
                End If
            End If

            Dim DivisaoPendente As String = ""

            Using cnnDivide As New SqlConnection(UsarCLS.ConexaoDados)
                ' Only the presence of a row matters: any non-null Mesa value in [DIVIDE CUPOM]
                ' marks a split that is not finished.
                Using cmdDivide As New SqlCommand("SELECT Mesa FROM [DIVIDE CUPOM] WHERE MESA = @Mesa", cnnDivide)
                    cmdDivide.Parameters.AddWithValue("@Mesa", Mesa)
                    cnnDivide.Open()
                    Dim ResultadoDivide As Object = cmdDivide.ExecuteScalar()
                    If ResultadoDivide IsNot Nothing AndAlso Not IsDBNull(ResultadoDivide) Then
                        DivisaoPendente = CStr(ResultadoDivide)
                    End If
                End Using
            End Using

            If DivisaoPendente <> "" Then
                ' A return of 7 from MontaMsgBox aborts without reopening. Otherwise the split is
                ' cancelled first, and a failed cancel also aborts.
                If MontaMsgBox("Essa conta possui uma divisão de cupons não finalizada, continuar ?", 5, UsarCLS.paf_nome) = 7 Then
                    Return False
                End If
                If UsarCLS.CancelaDivideCupomGeral(UsarCLS.ConexaoDados, Mesa) = False Then Return False

            End If

            ' Does the reopening with the local and main connections, the reason text and the
            ' provisional user. Its Boolean result becomes the function's result.
            If UsarCLS.NumeroCancelaConta(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, Mesa, "REABERTURA DE CONTA", UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, Now(), UsarCLS.ConfigDataCaixa, True, UsarCLS.CaixaNumero, UsarCLS.FrmVenda, True) = True Then
                ContaFechadaReabre = True
            Else
                ContaFechadaReabre = False
            End If


        Catch ex As Exception

            ' Errors are both shown and written to the error log, and the function returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Computes ValorComplementoConsumo, the extra amount owed when consumption falls short. The
    ''' name is added to the UsarCLS.RotinaErro trail, and both accumulators are reset before any
    ''' early return.
    ''' </summary>
    Public Function ObterDiferencaConsumo(ByVal Controle As ListView, ByVal ValorServico As String) As Boolean

        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_" & "ObterDiferencaConsumo"

        ObterDiferencaConsumo = False

        Try

            ValorComplementoConsumo = 0

            UsarCLS.ValorConsumoTotal = 0
            Dim StrSubTotal, StrDifConsumo As String
            Dim Cont As Integer

            'Se não for a consumação em cartão ou mesa não mostra a tela
            If (UsarCLS.Config_Cartao_Cobrar_Consumacao = False) Or (UCase(UsarCLS.FrmVenda) = UCase("Mesa")) Then
                ' Returns True with a complement of zero when consumption charging is off or the
                ' sale is a table ("Mesa", any case). It does the same during the happy-hour
                ' window, which includes both end times.
                Return True
            End If

            'se hora atual, for maior ou igual ao início da promoção e menor ou igual ao fim da promoção, não preço cheio
            If TimeValue(Now()) >= TimeValue(UsarCLS.Config_Happy_Hour_Hora_Inicio) And TimeValue(Now()) <= TimeValue(UsarCLS.Config_Happy_Hour_Hora_Fim) Then
                Return True
            End If

            'Se consumo individual por cartão está ativo
            If UsarCLS.Config_Cartao_Consumacao_Individual_Por_Cartao Then
                'conta os itens para ver se não foram adicionados
                For Cont = 0 To Controle.Items.Count - 1
                    ' Only rows whose cell 8 is empty count. Cell 4 goes into the consumption
                    ' total. When cell 4 is greater than cell 5, cell 6 is added to the
                    ' complement.
                    If Controle.Items.Item(Cont).SubItems(8).Text.ToString = "" Then
                        UsarCLS.ValorConsumoTotal = UsarCLS.ValorConsumoTotal + CDbl2(Controle.Items.Item(Cont).SubItems(4).Text.ToString)
                        'se o preço cheio for maior que o promocional
                        If CDbl2(Controle.Items.Item(Cont).SubItems(4).Text.ToString) > CDbl2(Controle.Items.Item(Cont).SubItems(5).Text.ToString) Then
                            'Multiplica a diferença pela quantidade e soma na variável
                            ValorComplementoConsumo += CDbl2(Controle.Items.Item(Cont).SubItems(6).Text.ToString)
                        End If

                    End If
                Next
            Else 'Se não pagará apenas quando consumo total for maior que total da venda
                'conta os itens para ver se não foram adicionados
                For Cont = 0 To Controle.Items.Count - 1
                    ' StrSubTotal and StrDifConsumo are Strings but add numerically through
                    ' implicit conversion, starting from Nothing as zero. Cell 4 is summed only
                    ' for rows with an empty cell 8, while cell 5 is summed for every row. For
                    ' example, (30, 20, empty) and (10, 10, filled) give 30 − 30 = 0.
                    If Controle.Items.Item(Cont).SubItems(8).Text.ToString = "" Then
                        UsarCLS.ValorConsumoTotal = UsarCLS.ValorConsumoTotal + CDbl2(Controle.Items.Item(Cont).SubItems(4).Text.ToString)
                        StrSubTotal = StrSubTotal + CDbl2(Controle.Items.Item(Cont).SubItems(4).Text.ToString)
                    End If
                    StrDifConsumo = StrDifConsumo + CDbl2(Controle.Items.Item(Cont).SubItems(5).Text.ToString)
                Next

                'Multiplica a diferença pela quantidade e soma na variável
                ValorComplementoConsumo = CDbl2(StrSubTotal) - CDbl2(StrDifConsumo)
            End If
            ' Service is taken off only when a complement exists. The clamp below then stops it
            ' going negative, so a complement of 8 with service 10 becomes 0.
            If ValorComplementoConsumo > 0 Then
                If UsarCLS.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao Then
                    ValorComplementoConsumo = ValorComplementoConsumo - CDbl2(ValorServico)
                End If
            End If
            If ValorComplementoConsumo < 0 Then
                ValorComplementoConsumo = 0

            End If

            'Se o consumo total for menor que o valor total o valor complementar
            'será igual a diferença
            'Senão será zero

            ObterDiferencaConsumo = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally


        End Try

    End Function

End Module
