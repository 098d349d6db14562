' Loads the product lines of one order, identified by itemNumero, into a ListView by running the
' stored procedure MovimentaçãoSelecionaProdutoLista up to twice: first with flag 1, then with
' flag 0 when CarregaNaoEncerrado is True. Each result row is copied into the module-level Funcao*
' fields and NumeroContadorGlobal. Those values go to ProdutoListaADD, and the returned items are
' added to the control in one batch per query. EspacoListaADD inserts a spacer after the first
' batch. The function returns True only when every query and step succeeds.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Holds the "Contador Inteiros" value of the row being loaded and is passed to each
    ''' ProdutoListaADD call. It is reset to 0 (stored as "0") at the start of every load. A row
    ''' with a null counter reuses the previous row's value.
    ''' </summary>
    Public NumeroContadorGlobal As String

    ''' <summary>
    ''' Clears and refills Controle. ExibeHora is passed through to every item. CarregaNaoEncerrado
    ''' decides whether the flag-0 query is run and appended after the spacer.
    ''' </summary>
    Public Function ProdutoCarregaNumero(ByVal Controle As ListView, ByVal itemNumero As String, Optional ByVal ExibeHora As Boolean = False, Optional ByVal CarregaNaoEncerrado As Boolean = True) As Boolean
        Dim ComTabela As DataSet
        Dim comExecuta As Boolean
        Try
            Dim lista As New List(Of ListViewItem)
            Dim cnt As Integer
            Dim comCONSULTAt As String
            Dim FuncaoSubGrupo As String

            ' Lets the UI process pending messages before the blocking database call.
            Application.DoEvents()
            Dim cobrarFracaoPrecoMaior As Boolean = Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior


            ' Resets the shared counter so a value from an earlier load cannot reach the first
            ' row.
            NumeroContadorGlobal = 0


            ProdutoClearModulo()

            Controle.Items.Clear()

            ' The procedure arguments are, in order: the order number, the flag 1, and
            ' ClasseFuncoesGerais.ConfigLoja. The second query repeats this with flag 0.
            comCONSULTAt = "Execute MovimentaçãoSelecionaProdutoLista "
            comCONSULTAt += C_numCampo(itemNumero, False)
            comCONSULTAt += "," + C_numCampo(1, False)
            comCONSULTAt += "," + C_numCampo(ClasseFuncoesGerais.ConfigLoja, False)


            cnt = 0

            ' On query failure the list has already been cleared, so the control is left empty and
            ' False is returned.
            If Not ComCLS.RetornaConsulta(ComTabela, Config.ConexaoDados, comCONSULTAt, False, True) Then Return False

            For cnt = 0 To ComTabela.Tables(0).Rows.Count - 1
                ' Image index defaults to 1 for every row of the first batch and becomes 0 for
                ' printed rows. All rows of the second batch use 2.
                FuncaoImgIndex = 1

                FuncaoSubGrupo = ComTabela.Tables(0).Rows(cnt)("Subgrupo").ToString

                ' Runs on each row before any of its values are copied into the fields.
                ComCLS.CalculaProdutoPromocional(ComTabela.Tables(0).Rows(cnt), "FuncoesDados")

                ' Fields are overwritten only when the column is not null. A null leaves the
                ' previous row's value in place, so values can carry over between rows.
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Código Produto")) Then FuncaoCodigo = ComTabela.Tables(0).Rows(cnt)("Código Produto")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Nome Produto")) Then FuncaoProduto = ComTabela.Tables(0).Rows(cnt)("Nome Produto")

                ' The form name is upper-cased and Ã is replaced by A, so "Mesa", "Cartão" and
                ' "Cartao" all match here. The note is added only when comTempECF is set.
                If (UCase(ComCLS.FrmVenda) = "MESA") Or (Replace(UCase(ComCLS.FrmVenda), "Ã", "A") = "CARTAO") Then
                    If ComCLS.comTempECF Then
                        If (Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Mesa Antes Tranferencia"))) Then
                            If CDbl2(ComTabela.Tables(0).Rows(cnt)("Mesa")) <> CDbl2(ComTabela.Tables(0).Rows(cnt)("Mesa Antes Tranferencia")) Then
                                ' The name is cut to 23 characters before the note is added. For
                                ' example, with FrmVenda "Mesa" and a previous table of 12, the
                                ' name becomes its first 23 characters plus " - transf. da mesa
                                ' 12", lower-case because of LCase.
                                FuncaoProduto = Mid(FuncaoProduto, 1, 23) + " - transf. da " + LCase(ComCLS.TextoPrimeiraUPPER(Replace(UCase(ComCLS.FrmVenda), "Ã", "A"))) + Space(1) & ComTabela.Tables(0).Rows(cnt)("Mesa Antes Tranferencia")
                            End If
                        End If
                    End If
                End If

                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Quantidade")) Then FuncaoQuantidade = ComTabela.Tables(0).Rows(cnt)("Quantidade")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Preço")) Then FuncaoPreco = ComTabela.Tables(0).Rows(cnt)("Preço")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Data/Hora")) Then FuncaoDataHora = ComTabela.Tables(0).Rows(cnt)("Data/Hora")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Contador Inteiros")) Then NumeroContadorGlobal = ComTabela.Tables(0).Rows(cnt)("Contador Inteiros")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Nome Funcionário")) Then FuncaoFuncionario = ComTabela.Tables(0).Rows(cnt)("Nome Funcionário")
                ' Unlike most fields, a null promoter is reset to "" so the terminal logic below
                ' starts clean.
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Promotor")) Then FuncaoPromoto = ComTabela.Tables(0).Rows(cnt)("Promotor") Else FuncaoPromoto = ""
                ' Builds "promoter/terminal" or just "terminal", with "/comanda" added only when
                ' Config_Cartao_Entregar_NaMesa is on and Comanda is not null. For example,
                ' promoter "P1", terminal 3 and comanda 45 give "P1/3/45".
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Terminal")) Then
                    If FuncaoPromoto <> "" Then
                        FuncaoPromoto += "/" & ComTabela.Tables(0).Rows(cnt)("Terminal")
                        If Config.Config_Cartao_Entregar_NaMesa And (Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Comanda"))) Then
                            FuncaoPromoto += "/" & ComTabela.Tables(0).Rows(cnt)("Comanda")
                        End If
                    Else
                        FuncaoPromoto = ComTabela.Tables(0).Rows(cnt)("Terminal")
                        If Config.Config_Cartao_Entregar_NaMesa And (Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Comanda"))) Then
                            FuncaoPromoto += "/" & ComTabela.Tables(0).Rows(cnt)("Comanda")
                        End If
                    End If

                End If
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Impresso")) Then
                    If ComTabela.Tables(0).Rows(cnt)("Impresso") = True Then FuncaoImgIndex = 0
                End If
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Observação")) Then FuncaoObservacao = ComTabela.Tables(0).Rows(cnt)("Observação") Else FuncaoObservacao = ""
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("1/3")) Then FuncaoFracao = ComTabela.Tables(0).Rows(cnt)("1/3")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Texto Botão Touch")) Then FuncaoBtTouch = ComTabela.Tables(0).Rows(cnt)("Texto Botão Touch")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Unidade")) Then FuncaoUnidade = ComTabela.Tables(0).Rows(cnt)("Unidade")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Adicional")) Then FuncaoAdd = ComTabela.Tables(0).Rows(cnt)("Adicional")
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Adicional Minimo")) Then FuncaoAddMin = ComTabela.Tables(0).Rows(cnt)("Adicional Minimo")

                ' When the config option is on, the item is a fraction, the touch UI is active,
                ' and the form name contains "Cartão" or "Mesa", the price is replaced by "Preço
                ' Original".
                If cobrarFracaoPrecoMaior And FuncaoFracao And ComCLS.UsandoTouch And ((InStr(ComCLS.FrmVenda, "Cartão") <> 0) Or (InStr(ComCLS.FrmVenda, "Mesa") <> 0)) Then
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Preço Original")) Then FuncaoPreco = ComTabela.Tables(0).Rows(cnt)("Preço Original")
                End If

                ' Declared inside the loop, so it restarts at 0 for every row. It is filled only
                ' when VerificarSocioTorcedor returns True and the column is not null.
                Dim descontoSt As Decimal = 0

                If ComCLS.VerificarSocioTorcedor() Then
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("descontoSocioTorcedor")) Then
                        descontoSt = CDec(ComTabela.Tables(0).Rows(cnt)("descontoSocioTorcedor"))
                    End If
                End If
                If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Valor Desconto")) Then FuncaoValorDesconto = ComTabela.Tables(0).Rows(cnt)("Valor Desconto")

                ' The twelfth argument is 0 here and 1 in the second batch, and the image index
                ' varies per row. These are the only values that tell the two batches apart in the
                ' call.
                lista.Add(ProdutoListaADD(FuncaoCodigo, FuncaoProduto, FuncaoQuantidade, FuncaoPreco, FuncaoFuncionario, NumeroContadorGlobal, FuncaoDataHora, FuncaoPromoto, FuncaoObservacao, FuncaoImgIndex, ExibeHora, 0, FuncaoBtTouch, FuncaoFracao, FuncaoUnidade, FuncaoAdd, FuncaoAddMin, "", False, descontoSt, FuncaoSubGrupo, FuncaoValorDesconto, itemNumero))
            Next

            ' Adds all items at once instead of one Items.Add per row.
            Controle.Items.AddRange(lista.ToArray)

            ' With the touch UI the spacer is added only when the first query returned rows.
            ' Otherwise it is always added. If EspacoListaADD fails, the function returns False.
            If ComCLS.UsandoTouch Then

                If ComTabela.Tables(0).Rows.Count <> 0 Then If Not EspacoListaADD(Controle, 10) Then Return False

            Else
                If Not EspacoListaADD(Controle, 10) Then Return False

            End If

            If CarregaNaoEncerrado Then
                ' A new list keeps the first batch's items from being added a second time.
                lista = New List(Of ListViewItem)
                ' Releases the first result before ComTabela is reused for the flag-0 query.
                If Not ComCLS.ZeraConsulta(ComTabela) Then Return False

                comCONSULTAt = "Execute MovimentaçãoSelecionaProdutoLista "
                comCONSULTAt += C_numCampo(itemNumero, False)

                comCONSULTAt += "," + C_numCampo(0, False)
                comCONSULTAt += "," + C_numCampo(ClasseFuncoesGerais.ConfigLoja, False)

                If Not ComCLS.RetornaConsulta(ComTabela, Config.ConexaoDados, comCONSULTAt, False, True) Then Return False

                ' This loop is a reduced copy of the first. It has no promotional calculation, no
                ' transfer note, no terminal or comanda suffix and no Impresso check, and it uses
                ' a fixed image index of 2.
                For cnt = 0 To ComTabela.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Código Produto")) Then
                        FuncaoCodigo = ComTabela.Tables(0).Rows(cnt)("Código Produto")
                    End If
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Nome Produto")) Then FuncaoProduto = ComTabela.Tables(0).Rows(cnt)("Nome Produto")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Quantidade")) Then FuncaoQuantidade = ComTabela.Tables(0).Rows(cnt)("Quantidade")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Preço")) Then FuncaoPreco = ComTabela.Tables(0).Rows(cnt)("Preço")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Data/Hora")) Then FuncaoDataHora = ComTabela.Tables(0).Rows(cnt)("Data/Hora")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Contador Inteiros")) Then NumeroContadorGlobal = ComTabela.Tables(0).Rows(cnt)("Contador Inteiros")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Nome Funcionário")) Then FuncaoFuncionario = ComTabela.Tables(0).Rows(cnt)("Nome Funcionário")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Promotor")) Then FuncaoPromoto = ComTabela.Tables(0).Rows(cnt)("Promotor") Else FuncaoPromoto = ""
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Observação")) Then FuncaoObservacao = ComTabela.Tables(0).Rows(cnt)("Observação") Else FuncaoObservacao = ""
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("1/3")) Then FuncaoFracao = ComTabela.Tables(0).Rows(cnt)("1/3")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Texto Botão Touch")) Then FuncaoBtTouch = ComTabela.Tables(0).Rows(cnt)("Texto Botão Touch")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Unidade")) Then FuncaoUnidade = ComTabela.Tables(0).Rows(cnt)("Unidade")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Adicional")) Then FuncaoAdd = ComTabela.Tables(0).Rows(cnt)("Adicional")
                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Adicional Minimo")) Then FuncaoAddMin = ComTabela.Tables(0).Rows(cnt)("Adicional Minimo")

                    ' ToString turns a null subgroup into an empty string instead of failing.
                    Dim subgrupoItemCardapio As String = ComTabela.Tables(0).Rows(cnt)("Subgrupo").ToString

                    If cobrarFracaoPrecoMaior And FuncaoFracao And ComCLS.UsandoTouch And ((InStr(ComCLS.FrmVenda, "Cartão") <> 0) Or (InStr(ComCLS.FrmVenda, "Mesa") <> 0)) Then
                        If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Preço Original")) Then FuncaoPreco = ComTabela.Tables(0).Rows(cnt)("Preço Original")
                    End If

                    Dim descontoSt As Decimal = 0

                    If ComCLS.VerificarSocioTorcedor() Then
                        If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("descontoSocioTorcedor")) Then
                            descontoSt = CDec(ComTabela.Tables(0).Rows(cnt)("descontoSocioTorcedor"))
                        End If
                    End If

                    If Not IsDBNull(ComTabela.Tables(0).Rows(cnt)("Valor Desconto")) Then FuncaoValorDesconto = ComTabela.Tables(0).Rows(cnt)("Valor Desconto")

                    ' Image index 2 and the twelfth argument 1 mark these rows as coming from the
                    ' second query.
                    lista.Add(ProdutoListaADD(FuncaoCodigo, FuncaoProduto, FuncaoQuantidade, FuncaoPreco, FuncaoFuncionario, NumeroContadorGlobal, FuncaoDataHora, FuncaoPromoto, FuncaoObservacao, 2, ExibeHora, 1, FuncaoBtTouch, FuncaoFracao, FuncaoUnidade, FuncaoAdd, FuncaoAddMin, "", False, descontoSt, subgrupoItemCardapio, FuncaoValorDesconto, itemNumero))
                Next
                Controle.Items.AddRange(lista.ToArray)
            End If

            ' Scrolls to and selects the last line so the newest item is visible. The check avoids
            ' indexing an empty list.
            If Controle.Items.Count > 0 Then
                Controle.EnsureVisible(Controle.Items.Count - 1)
                Controle.Items.Item(Controle.Items.Count - 1).Selected = True
            End If

            ' A failure here still returns False even though the items are already displayed.
            If Not ComCLS.ZeraConsulta(ComTabela) Then Return False

            ' This is the only place comExecuta becomes True, so any early return or exception
            ' yields False.
            comExecuta = True
        Catch ex As Exception
            ' On any exception KeyBloqueado(False) is called and the exception message is shown.
            ' The function then returns False.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
        Return comExecuta
    End Function
End Module
