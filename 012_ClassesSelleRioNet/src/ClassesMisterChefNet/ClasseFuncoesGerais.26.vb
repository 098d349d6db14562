' Cancels items already sold on a table or order and supplies a few form helpers.
' VerificarBaixaEstoque reads the item rows through a stored procedure and handles each row in
' turn: it optionally writes a cancellation history record through ProdutoInserirCancelamento, may
' reverse the item on the fiscal printer and in the central kitchen, and then returns the quantity
' to stock with a movement history entry. Any failing step stops the loop and returns False. The
' other members check date or numeric ranges and warn through message boxes, look up a sale guid
' by coupon, store a coupon's COO, and cancel a received coupon by deleting its current account
' entries.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Math

Imports ElroTor.SAT.Classes.Entidades

Imports ClassesMisterChefNet

Imports ClassesMisterChefNet.Configuracoes.Config
Imports Util
Imports Util.Conversoes.Converters

Imports System.Web.Script.Serialization
Imports System.Web.Script.Services

Namespace ClassesMisterChefNet

    Partial Public Class ClasseFuncoesGerais
#Region "Funções para cancelar FAlta"

        ''' <summary>
        ''' Returns False as soon as any history, fiscal or kitchen step fails for a row. Rows
        ''' handled before that keep their history, fiscal and stock changes, because this method
        ''' does not undo them. It returns True when every row succeeds, and also when the procedure
        ''' returns no rows.
        ''' </summary>
        Public Function VerificarBaixaEstoque(ConnL As String, ConnR As String, arzMesa As String, Contador As String, Motivo As String, arzHist As Boolean, Operador As String, Loja As String, dtExclusao As String, dtCaixa As String, Encerrado As Integer, UF As String, TelaTP As String, CEHabilitado As Boolean, CECentral As Boolean, Optional EspecialDelete As Boolean = True, Optional ItemComplemento As Boolean = False, Optional GECF_Balcao As Boolean = False, Optional guidVendaGravar As String = Nothing, Optional TemWEB As Boolean = True, Optional NumeroSerieECF As String = "", Optional COO As String = "") As Boolean
            Dim Qtd As String
            Dim Comanda As String
            Dim Situacao As String
            Dim Contador_U As String
            Dim Garçom As String
            Dim DiaHora As String
            Dim Cod As String
            Dim Mercadoria As String
            Dim vr_unitario As String
            Dim Periodo As String
            Dim CentroProducao As String
            Dim ObservacaoD As String

            'Controle de E-commerce
            Dim Encerramento As Boolean
            Dim NumeroCupomECF As String
            Dim TeleEntrega As Boolean
            Dim LojaDestinoPedido As String
            Dim ContInteiro As String
            Dim ItemImpresso As String

            Dim qualConexao As String
            Dim ContadorSequencia As String

            Dim eviaParaEC As Boolean = False

            Dim mDS As DataSet

            ' Only the initial read switches to the local connection when the terminal is offline.
            ' The history insert always uses ConnL, and the fiscal, kitchen and stock calls always
            ' use ConnR.
            If FTPFlexivel.ComCLS.TerminalOffLine Then
                qualConexao = ConnL
            Else
                qualConexao = ConnR
            End If

            mDS = New DataSet

            ' Table, counter and closed flag are passed by position after crtNumero, so the
            ' procedure's parameter order must match.
            mDS = RetornaDataSet(qualConexao, "Execute Seleciona_Infos_Produto_Vendido " & Util.Conversoes.Converters.crtNumero(arzMesa) & "," & Util.Conversoes.Converters.crtNumero(Contador) & "," & Util.Conversoes.Converters.crtNumero(Encerrado), TemWEB, True)

            Dim TemSocioTorcedor As Boolean = False

            ' The row variables are declared outside the loop, so a DBNull column keeps the
            ' previous row's value instead of being cleared. A row with a null waiter, for
            ' example, is recorded with the waiter of the row before it.
            For i As Integer = 0 To mDS.Tables(0).Rows.Count - 1
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Garçom")) Then Garçom = Convert.ToString(mDS.Tables(0).Rows(i)("Garçom"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Código Produto")) Then Cod = Convert.ToString(mDS.Tables(0).Rows(i)("Código Produto"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Nome Produto")) Then Mercadoria = Convert.ToString(mDS.Tables(0).Rows(i)("Nome Produto"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Quantidade")) Then Qtd = Convert.ToString(mDS.Tables(0).Rows(i)("Quantidade"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Preço")) Then vr_unitario = Convert.ToString(mDS.Tables(0).Rows(i)("Preço"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Comanda")) Then Comanda = Convert.ToString(mDS.Tables(0).Rows(i)("Comanda"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Situação")) Then Situacao = Convert.ToString(mDS.Tables(0).Rows(i)("Situação"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Impresso")) Then ItemImpresso = Convert.ToString(mDS.Tables(0).Rows(i)("Impresso"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Local Impressão")) Then CentroProducao = Convert.ToString(mDS.Tables(0).Rows(i)("Local Impressão"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Observação")) Then ObservacaoD = Convert.ToString(mDS.Tables(0).Rows(i)("Observação"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Período")) Then Periodo = Convert.ToString(mDS.Tables(0).Rows(i)("Período"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Numero Sequencia")) Then ContadorSequencia = Convert.ToString(mDS.Tables(0).Rows(i)("Numero Sequencia"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Data/Hora")) Then DiaHora = Convert.ToString(mDS.Tables(0).Rows(i)("Data/Hora"))
                ' When both coupon columns are filled, the delivery coupon on the next line
                ' overwrites the counter coupon.
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Nº Cupom Balcão")) Then NumeroCupomECF = Convert.ToString(mDS.Tables(0).Rows(i)("Nº Cupom Balcão"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Nº Cupom Entrega")) Then NumeroCupomECF = Convert.ToString(mDS.Tables(0).Rows(i)("Nº Cupom Entrega"))
                ' The text of the bit column ("True" or "False") is converted back to Boolean by
                ' assignment.
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Encerrado")) Then Encerramento = Convert.ToString(mDS.Tables(0).Rows(i)("Encerrado"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Loja Destino Pedido")) Then LojaDestinoPedido = Convert.ToString(mDS.Tables(0).Rows(i)("Loja Destino Pedido"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Contador Inteiros")) Then ContInteiro = Convert.ToString(mDS.Tables(0).Rows(i)("Contador Inteiros"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Impresso Fiscal")) Then eviaParaEC = Convert.ToString(mDS.Tables(0).Rows(i)("Impresso Fiscal"))
                If Not IsDBNull(mDS.Tables(0).Rows(i)("Contador Unico")) Then Contador_U = Convert.ToString(mDS.Tables(0).Rows(i)("Contador Unico"))
                ' Any discount above zero marks the row as a member sale. As with the other
                ' fields, a null value leaves the previous row's flag in place.
                If Not IsDBNull(mDS.Tables(0).Rows(i)("descontoSocioTorcedor")) Then TemSocioTorcedor = Convert.ToDecimal(mDS.Tables(0).Rows(i)("descontoSocioTorcedor")) > 0
                ' History is written first, so a failed insert returns False before the fiscal and
                ' stock steps run for this row.
                If arzHist = True Then
                    If Not ProdutoInserirCancelamento(ConnL, arzMesa, Garçom, Cod, Mercadoria, Qtd, vr_unitario, DiaHora, Comanda, Situacao, ItemImpresso, CentroProducao, ObservacaoD, Periodo, Operador, Motivo, Loja, ContadorSequencia, dtExclusao, dtCaixa, NumeroCupomECF, True, ContInteiro, TemSocioTorcedor, guidVendaGravar, Nothing, NumeroSerieECF, COO) Then
                        Return False
                    End If
                End If

                ' And binds tighter than Or, so the fiscal reversal runs when any of these holds:
                ' the order is closed and the table number is above zero; TelaTP contains
                ' "Contingência" or "Balcão"; the order is closed, TelaTP is "entrega" and the
                ' item was not fiscally printed; or GECF_Balcao is set. For example, a closed
                ' order on an "Entrega" screen with eviaParaEC False qualifies, and the reversal
                ' runs with TeleEntrega True.
                If Encerramento = True And CDbl2(arzMesa) > 0 Or InStr(TelaTP, "Contingência") <> 0 Or InStr(TelaTP, "Balcão") <> 0 Or Encerramento = True And LCase(TelaTP) = "entrega" And eviaParaEC = False Or GECF_Balcao = True Then
                    If UCase(TelaTP) = "ENTREGA" Then
                        TeleEntrega = True
                    Else
                        TeleEntrega = False
                    End If

                    If Not ProdutoCancelamentoECF(ConnR, arzMesa, Cod, Mercadoria, Qtd, vr_unitario, dtExclusao, TeleEntrega, NumeroCupomECF, guidVendaGravar) Then
                        Return False
                    End If

                End If

                ' The kitchen cancellation applies only to closed delivery orders, and only when
                ' the kitchen integration is both enabled and central.
                If Encerramento = True And LCase(TelaTP) = "entrega" Then
                    If CEHabilitado And CECentral Then
                        If Not CancelaProdutoCEInsert(ConnR, arzMesa, ContInteiro, Motivo, Operador, LojaDestinoPedido, dtExclusao, True, NumeroCupomECF, False) Then
                            Return False
                        End If
                    End If
                End If

                'Baixar.
                Dim strPrevio As String = Qtd
                Qtd = Qtd.Replace(",", ".")
                Dim quantidadeAnterior As String
                ' The stock level is read before the update so that the history entry can hold the
                ' quantity before the entry.
                quantidadeAnterior = GetQuantidadeAtualEstoque(ConnR, Cod, Loja, False, "")
                ' Product, store and unique counter are concatenated without formatting, so they
                ' must already be numeric text. The positional order follows
                ' Estoque_Atualizar_Item_Estoque.
                DBUtil.QueryExecuteBD(ConnR, "Execute  Estoque_Atualizar_Item_Estoque  " & Cod & " , " & Qtd & " , " & Loja & " , " & Contador_U & ", " & Encerrado, False, True, False)
                ' The movement is logged as an entry of type cancellation, using the quantity read
                ' before the update and the unconverted amount.
                GravarHistoricoMovimentacaoEstoque(ConnR, Cod, quantidadeAnterior, strPrevio, "ENTRADA", "CANCELAMENTO", Loja, False, "")
            Next

            If Not mDS Is Nothing Then mDS.Dispose()
            VerificarBaixaEstoque = True

        End Function

        ''' <summary>
        ''' Stores the printer serial number and COO on the cancellation records identified by the
        ''' sale guid. It returns True only when InserirAtualizaRegistro succeeds. An exception is
        ''' reported through MontaMsgErro and MontaInsertErro and leaves the result False.
        ''' </summary>
        Public Function ProdutoCancelamentoAtualizarCOO(strConn As String, guidVendaGravar As String, NumeroSerieECF As String, COO As String) As Boolean
            Dim sSql As String
            ProdutoCancelamentoAtualizarCOO = False

            Try

                sSql = "Execute Pedidos_Cancelados_Update_COO "
                sSql = sSql & crtTextoNullo(guidVendaGravar)
                sSql = sSql & "," & crtTextoNullo(NumeroSerieECF)
                ' A null-aware formatter is used so that an empty COO can be passed to the
                ' procedure.
                sSql = sSql & "," & Formata_Numerico_Nulo_Dados(COO)

                If Not InserirAtualizaRegistro(strConn, sSql, False) Then
                    ProdutoCancelamentoAtualizarCOO = False
                    Exit Function
                End If

                ProdutoCancelamentoAtualizarCOO = True

            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Builds one positional call to Produtos_Inserir_Cancelamento. Each argument goes through
        ''' the formatter for its SQL type, and the "Nulo" variants allow empty values. The order of
        ''' the appends must match the procedure's parameter list. The result is False if the insert
        ''' fails or throws, and the exception is reported and logged as in
        ''' ProdutoCancelamentoAtualizarCOO.
        ''' </summary>
        Public Function ProdutoInserirCancelamento(strConn As String, Mesa As String, Garcom As String, CodigoProduto As String, NomeProduto As String, Quantidade As String,
                        Preco As String, DataHora_Pedido As String, Comanda As String, Situacao As String, Impresso As String,
                        LocalImpressao As String, Observacao As String, Periodo As String, Operador As String, Motivo As String,
                        Loja As String, SequenciaMesa As String, DataHoraExclusao As String, DataCaixa As String, Cupom As String,
                        TableLocal As Boolean, numItemCupom As Integer, eSocioTorcedor As Boolean, guidVendaGravar As String,
                        Optional guidNFe As String = Nothing, Optional NumeroSerieECF As String = "", Optional COO As String = ""
            ) As Boolean
            Dim sSql As String
            ProdutoInserirCancelamento = False

            Try

                sSql = "Execute Produtos_Inserir_Cancelamento "
                sSql = sSql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Garcom)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(CodigoProduto)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(NomeProduto)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Quantidade)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Preco)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(DataHora_Pedido)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(Comanda)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Situacao)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Impresso)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(LocalImpressao)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Observacao)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Periodo)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Operador)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Motivo)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(SequenciaMesa)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(DataHoraExclusao)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataCaixa)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(Cupom)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(TableLocal)
                ' numItemCupom arrives as an Integer, but VerificarBaixaEstoque passes the item
                ' counter text here, which relies on implicit conversion.
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(numItemCupom)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(eSocioTorcedor)
                sSql = sSql & "," & Util.Conversoes.Converters.crtTextoNullo(guidVendaGravar)

                ' A missing, empty or blank NFe guid becomes a literal SQL null rather than a
                ' quoted empty string, so " " and Nothing both store null.
                If String.IsNullOrWhiteSpace(guidNFe) Then
                    sSql = sSql & ",null"
                Else
                    sSql = sSql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(guidNFe)
                End If

                sSql = sSql & "," & Util.Conversoes.Converters.crtTextoNullo(NumeroSerieECF)
                sSql = sSql & "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(COO)

                If Not InserirAtualizaRegistro(strConn, sSql, False) Then
                    ProdutoInserirCancelamento = False
                    Exit Function
                End If

                ProdutoInserirCancelamento = True

            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
#End Region

        ''' <summary>
        ''' The checks run in order, and only the first failure is shown in a message box, titled
        ''' with paf_nome. The result is True only when both strings are dates and the start is not
        ''' after the end.
        ''' </summary>
        Public Function VerificaPeriodoValido(Data1 As String, Data2 As String) As Boolean
            VerificaPeriodoValido = False

            Try

                If Data1 = "" Then
                    MsgBox("Data inicial em branco !", vbExclamation + vbOKOnly, paf_nome)
                ElseIf Data2 = "" Then
                    MsgBox("Data final em branco !", vbExclamation + vbOKOnly, paf_nome)
                ElseIf Data1.Length < 10 Then
                    MsgBox("Data inicial inválida !", vbExclamation + vbOKOnly, paf_nome)
                ElseIf Data2.Length < 10 Then
                    MsgBox("Data final inválida !", vbExclamation + vbOKOnly, paf_nome)
                ElseIf Not IsDate(Data1) Then
                    MsgBox("Data inicial inválida !", vbExclamation + vbOKOnly, paf_nome)
                ElseIf Not IsDate(Data2) Then
                    MsgBox("Data final inválida !", vbExclamation + vbOKOnly, paf_nome)
                ElseIf DateValue(Data1) > DateValue(Data2) Then
                    MsgBox("Data inicial maior que data final !", vbExclamation + vbOKOnly, paf_nome)

                Else
                    VerificaPeriodoValido = True
                End If

            Catch ex As Exception
                ' Exceptions are shown to the user rather than rethrown, and the result stays
                ' False.
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Numeric counterpart of VerificaPeriodoValido that reports through MontaMsgBox instead of
        ''' MsgBox. For inputs "10" and "5", the comparison 10 &gt; 5 shows the "greater than"
        ''' message and returns False. Equal values pass.
        ''' </summary>
        Public Function VerificaIntervaloValido(Data1 As String, Data2 As String) As Boolean
            VerificaIntervaloValido = False

            Try

                If Data1 = "" Then
                    MontaMsgBox("Valor inicial em branco!", 2, paf_nome)
                ElseIf Data2 = "" Then
                    MontaMsgBox("Valor final em branco!", 2, paf_nome)
                ElseIf Not IsNumeric(Data1) Then
                    MontaMsgBox("Valor inicial inválido!", 2, paf_nome)
                ElseIf Not IsNumeric(Data2) Then
                    MontaMsgBox("Valor final inválido!", 2, paf_nome)
                ElseIf CDbl2(Data1) > CDbl2(Data2) Then
                    MontaMsgBox("Valor inicial maior que valor final !", 2, paf_nome)
                Else
                    VerificaIntervaloValido = True
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Returns the GuidVenda of the first local sale row that matches the coupon, cashier,
        ''' cashier date and store. It returns an empty string when nothing matches. It always
        ''' queries Configuracoes.Config.ConexaoDados rather than a passed connection.
        ''' </summary>
        Public Function VerificaExistenciaCOO(Cupom As String, Caixa As String, DataCaixa As String, Loja As String) As String
            Try
                Dim sSql As String
                Dim Dt As DataTable

                sSql = "SELECT "
                sSql += "    C.[GuidVenda] "
                sSql += "FROM "
                ' Space(1) keeps a separator before each following AND, because the clauses are
                ' concatenated.
                sSql += "    [Produto Local] C WHERE [Nº Cupom] = " & crtNumero(Cupom) & Space(1)
                sSql += "AND C.[Nº Caixa] = " & crtNumero(Caixa) & Space(1)
                sSql += "AND C.[Data Caixa] = " & crtData(DataCaixa) & Space(1)
                sSql += "AND C.[Loja] = " & crtNumero(Loja) & Space(1)

                Dt = GetDataTable(Configuracoes.Config.ConexaoDados, sSql, True)

                ' When several rows match, only the first row returned is used.
                If Dt.Rows.Count > 0 Then
                    VerificaExistenciaCOO = Dt.Rows.Item(0)("GuidVenda").ToString
                    Exit Function
                End If

                VerificaExistenciaCOO = ""

            Catch ex As Exception

            End Try
        End Function

        ''' <summary>
        ''' The result is simply the result of ContaCorrenteDeleta on ConnR for this coupon,
        ''' cashier, date and store. Two flags are passed as True.
        ''' </summary>
        Public Function CancelaCuponsRecebido(ConnL As String, ConnR As String, Cupom As String, Explique As String, Operador As String,
                                              DayHour As String, DataCaixa As String, Loja As String, Caixa As String,
                                              TableRecebinento As String, TableProduto As String, CampoLocal As Boolean,
                                              CaixaQueCancelou As String, Automatico As Boolean, Optional pCOO As String = "",
                                              Optional guidVendaGravar As String = Nothing, Optional guidNFe As String = Nothing,
                                              Optional chaveCFe As String = "", Optional VendaSAT As Boolean = False
            ) As Boolean

            If Not ContaCorrenteDeleta(ConnR, DataCaixa, Cupom, Loja, Caixa, True, Operador, DayHour, Explique, guidVendaGravar, True) Then
                CancelaCuponsRecebido = False
                Exit Function
            End If
            CancelaCuponsRecebido = True
        End Function

    End Class

End Namespace
