' Takes sold quantities out of stock for products that may be simple or made of other products.
' VerificaBaixaEstoque and VerificaVendaComposicao read the product's stock row through
' RetornaDados, which leaves the result in the shared Retorno array. They then either deduct the
' product itself or expand its composition through Estoque_Seleciona_Compos_Produto, multiplying
' quantities for each component. BaixaEstoqueProduto performs each single deduction, writes the
' movement history and updates the inventory sheet. SelectProdutosParaBaixarEstoqueCompo runs
' VerificaVendaComposicao over a grouped list of composite sales. Every RetornaDados call
' overwrites Retorno, so its values must be read before the next lookup.
Imports System.Drawing.Imaging
Imports ClassesMisterChefNet
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.Booleano
Imports Util.Arquivos
Imports VendasMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.Sintegra
Imports ClasseSegurancaMisterChef
Imports System.Security.Cryptography
Imports Bematech.TerminalService
Imports System.Transactions
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Decides how a sold quantity leaves stock. Returns True when there is nothing to deduct or
    ''' every deduction succeeds, and False on insufficient stock, a failed lookup or deduction, or
    ''' a handled exception. With tratarErro False, exceptions and the insufficient-stock case are
    ''' thrown to the caller instead.
    ''' </summary>
    Public Function VerificaBaixaEstoque(ByVal strConn As String, ByVal Verificar As Boolean, ByVal ProdutoNivel_1 As String, _
                                         ByVal QtdeNivel_1 As String, ByVal Terminal As String, ByVal LocalProducao As String, _
                                         ByVal Loja As String, ByVal VeioProducao As Boolean, TemWEB As Boolean, DataCaixa As String, _
                                         Optional ByVal InteracaoUsuario As Boolean = True, Optional ByVal baixaEstoque As Boolean = False, _
                                         Optional ByVal EstoqueOnline As Boolean = False, _
                                         Optional Composicao As Boolean = False, Optional origemTelaProducao As Boolean = False, _
                                         Optional tratarErro As Boolean = True) As Boolean
        Dim dtsSel2 As DataSet = Nothing, dtsSel As DataSet = Nothing
        Dim Estoque_Online As Boolean = False
        VerificaBaixaEstoque = False
        Try
            ' A failed lookup exits with False. After this call the Retorno positions are: 1 stock
            ' quantity, 2 composite flag, 3 processed flag, 4 online-stock flag, 5 product code.
            If Not RetornaDados("[Quantidade Estoque],[Produto Composto],[Processado],[Estoque OnLine],[Código Produto]", _
                                 "[Estoque]", Loja, ProdutoNivel_1, strConn, TemWEB) Then Exit Function
            ' No stock row for this product and store means there is nothing to deduct, so the
            ' sale is accepted.
            If Retorno Is Nothing Then
                Return True
            End If
            Dim qtdeEstoque As String = String.Empty
            If Not baixaEstoque Then
                qtdeEstoque = Retorno(1)
                Estoque_Online = CBool(Retorno(4))
            Else
                ' With baixaEstoque the composite and processed flags are cleared and online is
                ' forced on. This sends the product to the direct-deduction branch below and
                ' enables the online reversal check.
                qtdeEstoque = Retorno(1)
                Estoque_Online = True
                Retorno(2) = CStr(False)
                Retorno(3) = CStr(False)
            End If

            ' A product coming from production that is already processed skips direct deduction
            ' and falls through to component expansion.
            If VeioProducao And CBool(Retorno(3)) Then
            Else
                ' Direct deduction applies to every case except a composite product that is not
                ' yet processed. For example, composite=True with processed=False goes to the
                ' component loop, while a simple product or a processed composite is deducted
                ' here.
                If Not (CBool(Retorno(2)) And Not CBool(Retorno(3))) Then
                    If Verificar Then
                        ' The stock check runs only when Verificar is set. Selling 5 with 3 in
                        ' stock fails; selling 3 with 3 in stock passes.
                        If Converters.C_decCampo(QtdeNivel_1) > Converters.C_decCampo(qtdeEstoque) Then
                            If InteracaoUsuario Then MontaMsgBox("Quantidade indisponível em estoque para realizar essa venda!", 2, paf_nome)
                            If Not tratarErro Then Throw New Exception("Quantidade indisponível em estoque para realizar essa venda!")
                            Return False
                        End If
                    End If

                    If Not BaixaEstoqueProduto(strConn, ProdutoNivel_1, QtdeNivel_1, Terminal, LocalProducao, Loja, DataCaixa, TemWEB, origemTelaProducao:=origemTelaProducao) Then Return False
                    ' When online stock and Composicao are both set and the configuration allows
                    ' it, the same product is moved again with the quantity negated. For a sale of
                    ' 3, the second call receives -3.
                    If Estoque_Online And Composicao Then
                        If Config_Vendas_Baixar_Estoque_OnLine Then
                            If Not BaixaEstoqueProduto(strConn, ProdutoNivel_1, C_decCampo(QtdeNivel_1) * -1, Terminal, LocalProducao, Loja, DataCaixa, TemWEB, origemTelaProducao:=origemTelaProducao) Then Return False

                        End If

                    End If

                    Return True
                End If
            End If

            ' For NFe sales the composition is always selected with the online flag off.
            If FrmVenda = "NFe" Then
                Estoque_Online = False
            End If

            Dim StrEstoque As String = "Execute Estoque_Seleciona_Compos_Produto " & Formata_Numerico_Dados(ProdutoNivel_1) & "," & Formata_Numerico_Dados(Loja) & "," & banco(Estoque_Online)
            dtsSel = RetornaDataSet(strConn, StrEstoque, TemWEB, True)
            For f As Int16 = 0 To dtsSel.Tables(0).Rows.Count - 1
                Dim ProdutoComposicao As String = CStr(dtsSel.Tables(0).Rows(f).Item("Código Composição"))

                ' A component's quantity is its recipe quantity times the sold quantity: 0.2 per
                ' unit with 3 sold gives 0.6.
                Dim QtdeComposicao As String = (Convert.ToDecimal(dtsSel.Tables(0).Rows(f).Item("Quantidade")) * Convert.ToDecimal(QtdeNivel_1)).ToString
                ' Component deductions do not pass origemTelaProducao, so their history is
                ' recorded as a sale.
                If Not BaixaEstoqueProduto(strConn, ProdutoComposicao, QtdeComposicao, Terminal, LocalProducao, Loja, DataCaixa, TemWEB) Then Return False
            Next

            If dtsSel IsNot Nothing Then
                dtsSel.Dispose()
            End If
            If dtsSel2 IsNot Nothing Then
                dtsSel2.Dispose()
            End If

            Return True
        Catch ex As Exception
            ' When the error is handled here, the keyboard is unlocked and the error logged, and
            ' the function returns its default False.
            If tratarErro Then
                KeyBloqueado(False)
                cErro.GravaLogErro(ex, Me, "", InteracaoUsuario)
            Else
                Throw ex
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reads the first matching row for a product in a store into Retorno, starting at index 1.
    ''' Returns True whenever the query ran, even if no row matched.
    ''' </summary>
    Public Function RetornaDados(ByVal CamposSelect As String, ByVal TabelaFrom As String, ByVal CodigoLoja As String, ByVal CodigoProduto As String, _
                               ByVal Conexao As String, ByVal TemWEB As Boolean) As Boolean
        Dim Sql As String
        Dim dts As DataSet = Nothing
        Try
            ' Retorno is cleared first so callers can tell "no row" (Nothing) apart from a found
            ' row.
            Retorno = Nothing
            Sql = "Select " & CamposSelect & " From " & TabelaFrom & " Where [Código Produto] = " & _
                  Formata_Numerico_Dados(CodigoProduto) & " AND [Loja] = " & Formata_Numerico_Dados(CodigoLoja)
            If Not RetornaConsulta(dts, Conexao, Sql, TemWEB, True) Then Return False
            If dts.Tables(0).Rows.Count > 0 Then
                ' Redimensioning to the column count gives indexes 0..n. Slot 0 stays empty,
                ' columns map to 1..n, and DBNull columns are left as Nothing.
                ReDim Retorno(dts.Tables(0).Columns.Count)
                For i As Integer = 0 To dts.Tables(0).Columns.Count - 1
                    If Not IsDBNull(dts.Tables(0).Rows(0).ItemArray(i)) Then Retorno(i + 1) = CStr(dts.Tables(0).Rows(0).ItemArray(i))
                Next
            End If
            dts.Dispose()
            Return True
        Catch ex As Exception
            ' On any exception the message is shown and the function returns its default False.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Free-form variant in which the table and the filter are optional, so empty TabelaFrom and
    ''' CamposWhere produce a bare "SELECT fields". The result layout and return rules match the
    ''' product/store overload, except that errors do not unlock the keyboard.
    ''' </summary>
    Public Function RetornaDados(ByVal CamposSelect As String, ByVal TabelaFrom As String, ByVal CamposWhere As String, ByVal Conexao As String, ByVal TemWEB As Boolean) As Boolean
        Dim Sql As String
        Dim dts As DataSet = Nothing
        Try
            Retorno = Nothing
            Sql = "SELECT " & CamposSelect
            If TabelaFrom <> "" Then Sql = Sql & " FROM " & TabelaFrom
            If CamposWhere <> "" Then Sql = Sql & " WHERE " & CamposWhere
            If Not RetornaConsulta(dts, Conexao, Sql, TemWEB, True) Then Return False
            If dts.Tables(0).Rows.Count > 0 Then
                ReDim Retorno(dts.Tables(0).Columns.Count)
                For i As Integer = 0 To dts.Tables(0).Columns.Count - 1
                    If Not IsDBNull(dts.Tables(0).Rows(0).ItemArray(i)) Then Retorno(i + 1) = CStr(dts.Tables(0).Rows(0).ItemArray(i))
                Next
            End If
            dts.Dispose()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deducts one product quantity from either an auxiliary stock or the main stock and records
    ''' the movement. Returns False if a lookup or the deduction fails or an exception occurs.
    ''' </summary>
    Public Function BaixaEstoqueProduto(ByVal strConn As String, ByVal Produto As String, ByVal Quantidade As String, _
                                        ByVal Terminal As String, ByVal LocalProducao As String, ByVal Loja As String, ByVal DataCaixa As String, _
                                        ByVal TemWEB As Boolean, Optional ByVal TipoEmissao As String = "", Optional ByVal MovimentaEstoque As String = "0", Optional origemTelaProducao As Boolean = False) As Boolean
        Try
            BaixaEstoqueProduto = False
            Dim Auxiliar As String = "", QuantidadeAuxiliar As String = "", estoque_aux As Boolean
            ' Without a terminal no auxiliary stock is looked up, so the main stock is used.
            If Terminal <> "" Then
                ' ProcuraCampoBD1 leaves the value it finds in Retorno1. The auxiliary stock is
                ' selected by terminal, production location and store.
                If Not ProcuraCampoBD1("Código Estoque", strConn, "Execute Estoque_Verifica_Auxiliar " & Formata_Numerico_Dados(Terminal) & "," & Formata_Texto_Dados(LocalProducao) & "," & _
                  Formata_Numerico_Dados(Loja), TemWEB, True) Then Exit Function
                Auxiliar = Retorno1
            End If
            If Auxiliar <> "" Then
                If Not ProcuraCampoBD1("Quantidade Estoque", strConn, "Execute Estoque_Verifica_Auxiliar_Produto " & Formata_Numerico_Dados(Produto) & "," & Formata_Texto_Dados(Auxiliar) & "," & _
                    Formata_Numerico_Dados(Loja), TemWEB, True) Then Exit Function
                QuantidadeAuxiliar = Retorno1
            End If
            Dim r_estoque As String = ""
            estoque_aux = False

            ' The main stock is used when there is no auxiliary stock or the product has no
            ' quantity record in it.
            If QuantidadeAuxiliar = "" Then
                ' The current quantity is read before the deduction so the history keeps the
                ' balance as it was before this movement.
                r_estoque = GetQuantidadeAtualEstoque(strConn, Produto, Loja, False, "")
                estoque_aux = False
                If Not InserirAtualizaRegistro(strConn, "Execute Estoque_Baixa_Estoque " & Formata_Numerico_Dados(Produto) & "," & Formata_Numerico_Dados(Quantidade) & "," & _
  Formata_Numerico_Dados(Loja), TemWEB) Then Exit Function
            Else
                r_estoque = GetQuantidadeAtualEstoque(strConn, Produto, Loja, True, Auxiliar)
                estoque_aux = True
                If Not InserirAtualizaRegistro(strConn, "Execute Estoque_Baixa_Estoque_Auxiliar " & Formata_Numerico_Dados(Produto) & "," & Formata_Numerico_Dados(Quantidade) & _
                "," & Formata_Numerico_Dados(Auxiliar) & "," & Formata_Numerico_Dados(Loja), TemWEB) Then Exit Function
            End If
            Dim Observacao As String = "VENDA"
            If origemTelaProducao Then Observacao = "PERDA PRODUCAO"
            ' Every movement is written as an exit; the observation is what separates production
            ' losses from sales.
            GravarHistoricoMovimentacaoEstoque(strConn, Produto, r_estoque, Quantidade, "SAIDA", Observacao, Loja, estoque_aux, Auxiliar)

            ' A failed inventory-sheet update only warns the user. The deduction already made
            ' stands, and True is still returned.
            If Not Folha_Inventario_Update_Venda(Produto, Quantidade, DataCaixa, Loja, True, "", "", "", "") Then
                KeyBloqueado(False)
                MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, paf_nome)
            End If
            Return True
        Catch ex As Exception
            KeyBloqueado(False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Streams grouped composite sales from Seleciona_Produtos_Compostos_Agrupados on its own
    ''' connection. Each row's product, quantity, period and cash date go to
    ''' VerificaVendaComposicao. Returns False at the first failure and True once every row is
    ''' processed.
    ''' </summary>
    Public Function SelectProdutosParaBaixarEstoqueCompo(ByVal strConn As String, strConnServer As String, _
                                                         ByVal Loja As String, ByVal TemWEB As Boolean, Optional EstoqueOnline As Boolean = False, _
                                                         Optional ByVal tratarErro As Boolean = True) As Boolean
        SelectProdutosParaBaixarEstoqueCompo = False
        Dim cnNew As SqlConnection = Nothing, cmdNew As SqlCommand, Rst As SqlDataReader = Nothing
        Try

            Dim sql As String
            cnNew = New SqlConnection(strConn)
            cnNew.Open()
            sql = "Execute Seleciona_Produtos_Compostos_Agrupados"

            cmdNew = New SqlCommand(sql, cnNew)
            Rst = cmdNew.ExecuteReader
            While Rst.Read
                ' Each row is passed as a sale (TbProduto False), with an empty counter and no
                ' sale GUID.
                If Not VerificaVendaComposicao(strConn, strConnServer, CStr(Rst("Código Produto")), CStr(Rst("Quantidade")), _
                                               "", CStr(Rst("Período")), CStr(Rst("Data Caixa")), Loja, False, TemWEB, EstoqueOnline, Nothing) Then
                    Rst.Close()
                    cnNew.Close()
                    Exit Function
                End If
            End While
            Rst.Close()
            cnNew.Close()

            Return True
        Catch ex As Exception
            If Rst IsNot Nothing Then Rst.Close()
            If cnNew IsNot Nothing Then cnNew.Close()
            ' The reader and connection are closed first; then, depending on tratarErro, the error
            ' is either shown (returning False) or rethrown.
            If tratarErro Then MsgBox(ex.Message) Else Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Expands a sold composite product into its components, up to two levels deep, and sells each
    ''' component through VendeComposicao. Returns True when there is nothing to expand or every
    ''' component succeeds.
    ''' </summary>
    Public Function VerificaVendaComposicao(ByVal strConn As String, ByVal strConnServer As String, ByVal ProdutoNivel_1 As String, _
                                            ByVal QtdeNivel_1 As String, ByVal ContadorInteiros As String, _
                                            ByVal Periodo As String, ByVal DataCaixa As String, ByVal Loja As String, ByVal TbProduto As Boolean, _
                                            ByVal TemWEB As Boolean, Optional EstoqueOnline As Boolean = True, Optional GuidVendaGravar As String = Nothing) As Boolean

        Dim dtsSel2 As DataSet = Nothing, dtsSel As DataSet = Nothing
        VerificaVendaComposicao = False
        Try

            If Not RetornaDados("[Quantidade Estoque],[Produto Composto],[Processado],[Estoque OnLine],[Código Produto]", _
                                "[Estoque]", Loja, ProdutoNivel_1, strConn, TemWEB) Then Exit Function
            If Retorno Is Nothing Then
                Return True
            End If
            Dim qtdeEstoque As String = Retorno(1)
            Dim Estoque_Online As Boolean = CBool(Retorno(4))

            ' With TbProduto the composite/processed test is bypassed and the composition is
            ' always read. Otherwise only an unprocessed composite is expanded, and anything else
            ' returns True.
            If TbProduto Then
            Else
                If Not (CBool(Retorno(2)) And Not CBool(Retorno(3))) Then
                    Return True
                End If
            End If

            Dim StrEstoque As String = "Execute Estoque_Seleciona_Compos_Produto " & Formata_Numerico_Dados(ProdutoNivel_1) & "," & Formata_Numerico_Dados(Loja) & "," & banco(Estoque_Online)
            ' The composition is read from the server connection, while stock rows are read from
            ' the local connection.
            dtsSel = RetornaDataSet(strConnServer, StrEstoque, TemWEB, True)
            For f As Int16 = 0 To dtsSel.Tables(0).Rows.Count - 1
                If Not IsDBNull(dtsSel.Tables(0).Rows(f).Item("Código Composição")) Then
                    Dim CodigoComposicao As String = CStr(dtsSel.Tables(0).Rows(f).Item("Código Composição"))
                    Dim QtdeComposicao As String = CStr(dtsSel.Tables(0).Rows(f).Item("Quantidade"))

                    If Not RetornaDados("[Quantidade Estoque],[Produto Composto],[Processado],[Estoque OnLine],[Código Produto]", _
                                        "[Estoque]", Loja, CodigoComposicao, strConn, TemWEB) Then Exit Function
                    ' If a component has no stock row, it is skipped and the loop moves on to the
                    ' remaining components.
                    If Retorno Is Nothing Then
                        Continue For
                    End If

                    Dim qtdeEstoque_1 As String = Retorno(1)
                    Dim Estoque_Online_1 As Boolean = CBool(Retorno(4))

                    ' A component that is itself an unprocessed composite is expanded one more
                    ' level. Components at that second level are sold as they are, without
                    ' checking whether they are composite.
                    If CBool(Retorno(2)) And Not CBool(Retorno(3)) Then
                        ' Unlike the first-level query, this one passes no online flag.
                        StrEstoque = "Execute Estoque_Seleciona_Compos_Produto " & Formata_Numerico_Dados(CodigoComposicao) & "," & Formata_Numerico_Dados(Loja)
                        dtsSel2 = RetornaDataSet(strConnServer, StrEstoque, TemWEB, True)
                        For f2 As Int16 = 0 To dtsSel2.Tables(0).Rows.Count - 1
                            If Not IsDBNull(dtsSel2.Tables(0).Rows(f2).Item("Código Composição")) Then

                                Dim CodigoComposicao_2 As String = CStr(dtsSel2.Tables(0).Rows(f2).Item("Código Composição"))
                                Dim QtdeComposicao_2 As String = CStr(dtsSel2.Tables(0).Rows(f2).Item("Quantidade"))

                                If Not RetornaDados("[Quantidade Estoque],[Produto Composto],[Processado],[Estoque OnLine],[Código Produto]", _
                                                    "[Estoque]", Loja, CodigoComposicao_2, strConn, TemWEB) Then Exit Function
                                If Retorno Is Nothing Then
                                    Continue For
                                End If

                                Dim qtdeEstoque_2 As String = Retorno(1)
                                Dim Estoque_Online_2 As Boolean = CBool(Retorno(4))

                                ' Quantities multiply down the levels: 2 sold, 0.5 of the
                                ' component per unit and 0.25 of the sub-component per component
                                ' give 0.25.
                                Dim TotalMultiplicado As String = CStr(CDbl2(QtdeNivel_1) * CDbl2(QtdeComposicao) * CDbl2(QtdeComposicao_2))
                                If Not VendeComposicao(strConn, strConnServer, CodigoComposicao_2, TotalMultiplicado, _
                                                       ContadorInteiros, Periodo, DataCaixa, Loja, _
                                                       TbProduto, TemWEB, GuidVendaGravar) Then Exit Function
                            End If
                        Next
                    Else
                        ' A simple or processed component is sold directly: 2 sold times 1.5 per
                        ' unit gives 3.
                        Dim TotalMultiplicado As String = CStr(CDbl2(QtdeNivel_1) * CDbl2(QtdeComposicao))
                        If Not VendeComposicao(strConn, strConnServer, CodigoComposicao, TotalMultiplicado, _
                                                       ContadorInteiros, Periodo, DataCaixa, Loja, _
                                                       TbProduto, TemWEB, GuidVendaGravar) Then Exit Function
                    End If

                End If
            Next

            ' Errors while disposing are swallowed so that cleanup cannot turn a completed
            ' expansion into a failure.
            Try
                If dtsSel IsNot Nothing Then
                    dtsSel.Dispose()
                End If

            Catch ex As Exception

            End Try

            Try
                If dtsSel2 IsNot Nothing Then
                    dtsSel2.Dispose()
                End If
            Catch ex As Exception

            End Try

            Return True
        Catch ex As Exception
            ' The error is logged without user interaction, then shown and recorded, and the
            ' function returns its default False.
            cErro.GravaLogErro(ex, Me, "", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function

End Class
End Namespace
