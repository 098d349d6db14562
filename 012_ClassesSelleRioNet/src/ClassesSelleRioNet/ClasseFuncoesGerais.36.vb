' Calculates how an invoice discount or a pro-rated amount is split across items, and builds
' stored-procedure calls that record delivery payments and central-delivery cancellations,
' receipts and operations. Each SQL call is built by concatenating arguments that have passed
' through the Util converters, and its success flag becomes the function's result.
' FinalizaImprimePedido holds the main flow: it decides whether to print, runs the validation and
' printing routines in a fixed order, can mark items as printed, and finally closes the order. It
' uses MxgBos for its yes/no prompt. Most methods report exceptions through MontaMsgErro and
' MontaInsertErro and then return their initial value.
Imports System
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Web
Imports System.CodeDom.Compiler
Imports ICSharpCode.SharpZipLib.Zip
Imports ClassesSelleRioNet.Pdv
Imports ClassesSelleRioNet.BancoDados.Util

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


#Region "Variaveis Private"


#End Region


    ''' <summary>
    ''' Removes the service charge from the total and gives the product a share of Total times
    ''' Desconto in proportion to ValorProd. For example, Total 100, Servico 10, Desconto 0.05 and
    ''' ValorProd 30 give newTotal 90, a discount pool of 5, a ratio of 0.3333 and a result of 1.67.
    ''' If newTotal is zero or negative, the ratio stays 0, so the result is 0.
    ''' </summary>
    Private Function RateiaDescontoNFe(ByVal Total As String, ByVal Desconto As String, ByVal ValorProd As String, ByVal Servico As String) As String

        ' The result starts as 0, so the function returns it if an exception is caught.
        RateiaDescontoNFe = 0
        Dim rateio As Double
        Try
            Dim newTotal As Decimal = Util.Numero.c_double(Total) - Util.Numero.c_double(Servico)
            Dim subDesconto As Double = Total * Util.Numero.c_double(Desconto)
            ' When the product's value equals the whole total without service, it takes the full
            ' unrounded discount.
            If (newTotal) = Util.Numero.c_double(ValorProd) Then
                RateiaDescontoNFe = subDesconto
            Else
                If newTotal > 0 Then
                    rateio = Util.Numero.c_double(ValorProd) / newTotal
                End If

                RateiaDescontoNFe = Math.Round((rateio * subDesconto), 2)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Computes Item times Rateio divided by Produto and returns Item minus that share. For
    ''' example, Item 20, Rateio 5 and Produto 100 give a share of 1 and a result of 19.
    ''' </summary>
    Private Function RateiaProdutoNFD(ByVal Produto As String, ByVal Rateio As String, ByVal Item As String) As String

        ' If the first calculation throws, the function returns this 0.
        RateiaProdutoNFD = 0
        Try
            RateiaProdutoNFD = Util.Conversoes.Converters.CDbl2(Util.Conversoes.Converters.CDbl2(Item) * Util.Conversoes.Converters.CDbl2(Rateio)) / Util.Conversoes.Converters.CDbl2(Produto)
            RateiaProdutoNFD = Util.Conversoes.Converters.CDbl2(Item) - Util.Conversoes.Converters.CDbl2(RateiaProdutoNFD)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Deleta o Pagamento do Pedido de Entrega
    ''' </summary>
    Public Function EntregaDeletePagamento(ByVal Conn As String, ByVal Pedido As String, ByVal Web As Boolean) As Boolean
        EntregaDeletePagamento = False
        Try
            ' The order number is the procedure's only argument. The function returns True only
            ' when InserirAtualizaRegistro reports success.
            Dim Sql As String = "Execute Entrega_Pagamento_Delete "
            Sql = Sql & Util.Conversoes.Converters.Formata_Numerico_Dados(Pedido)

            If InserirAtualizaRegistro(Conn, Sql, Web) = True Then
                EntregaDeletePagamento = True
            Else
                EntregaDeletePagamento = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Function EntregaInsertPagamento(ByVal Conn As String, ByVal Pedido As String, ByVal Pagamento As String, ByVal Valor As String, ByVal Codigo As String, ByVal Web As Boolean, ByVal sinalCaixaFechado As Boolean, ByVal PagamentoTef As Boolean) As Boolean
        EntregaInsertPagamento = False
        Try

            ' The arguments are appended in the order the procedure expects: order, payment type,
            ' amount, code, closed-register flag, TEF flag. Web is not part of the SQL and only
            ' goes to the executor.
            Dim Sql As String = "Execute Entrega_Pagamento_Inserir "
            Sql = Sql & Util.Conversoes.Converters.Formata_Numerico_Dados(Pedido)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Pagamento)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Valor)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Codigo)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(sinalCaixaFechado)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(PagamentoTef)
            If InserirAtualizaRegistro(Conn, Sql, Web) = True Then
                EntregaInsertPagamento = True
            Else
                EntregaInsertPagamento = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps a style code from 1 to 9 to a set of MsgBox flags, which are summed numerically, and
    ''' returns the button the user pressed as a string, such as 6 for Yes, 7 for No or 2 for
    ''' Cancel. Any other code shows no dialog and returns Nothing.
    ''' </summary>
    Public Function MxgBos(ByVal Prompt As String, ByVal StyleButton As String, ByVal Title As String) As String

        Try


            ''''''''''
            Select Case StyleButton

                Case 1
                    MxgBos = MsgBox(Prompt, vbInformation, Title)

                Case 2
                    MxgBos = MsgBox(Prompt, vbExclamation, Title)

                Case 3
                    MxgBos = MsgBox(Prompt, vbCritical, Title)

                Case 4
                    MxgBos = MsgBox(Prompt, vbYesNo + vbQuestion, Title)

                Case 5
                    MxgBos = MsgBox(Prompt, vbYesNo + vbQuestion + vbDefaultButton2, Title)

                Case 6
                    MxgBos = MsgBox(Prompt, vbOKCancel + vbAbortRetryIgnore + vbQuestion, Title)

                Case 7
                    MxgBos = MsgBox(Prompt, vbOKCancel + vbCritical + vbQuestion, Title)

                Case 8
                    MxgBos = MsgBox(Prompt, vbOKCancel + vbAbortRetryIgnore + vbQuestion + vbDefaultButton2, Title)

                Case 9
                    MxgBos = MsgBox(Prompt, vbOKCancel + vbAbortRetryIgnore + vbQuestion + vbDefaultButton3, Title)
            End Select
            ''''''''''


        Catch ex As Exception
            MsgBox("Erro: " & ex.Message())

        End Try

    End Function


    ''' <summary>
    ''' Closes an order with optional printing. Resp holds MsgBox-style codes: 6 means print, 7
    ''' means the items are later marked printed without printing, 2 means cancel. Resposta holds
    ''' the pending-print dialog's answer: Sim, Parcial or Cancelar. Any validation or print routine
    ''' that fails returns False before EncerrarPedido runs, so the order stays open. When
    ''' flgFinaliza is False, the result is True whenever no routine has failed, and the order is
    ''' not closed.
    ''' </summary>
    Public Function FinalizaImprimePedido(ByVal ConnR As String, ByVal mesa As String, ByVal pergunta As Boolean, ByVal StyleButton As Integer,
                                          ByVal CupomSenhaExpandido As Boolean, ByVal f3_NaoImprime As Boolean, ByVal arzTerminal As String, ByVal TelaTP As String,
                                          ByVal TouchScreen As Boolean, Optional ByVal arzCliente As String = "", Optional ByVal arzEndereco As String = "", Optional ByVal arzBairro As String = "",
                                          Optional ByVal arzTelefone As String = "", Optional ByVal arzObservação As String = "", Optional ByVal EntregaPrevisao As String = "", Optional ByVal RetiradaBalcao As Boolean = False,
                                          Optional ByVal PedidoNovo As Boolean = False, Optional ByVal Operador As String = "", Optional ByVal arzLoja As String = "", Optional ByVal arzRecebimento As Boolean = False,
                                          Optional ByVal imprime As Boolean = False, Optional ByVal CupomBalcao As String = "", Optional ByVal EntregarMesa As String = "", Optional ByVal CupomEntrega As String = "",
                                          Optional ByVal NomeBalcao As String = "", Optional ByVal numeroEndereco As String = "", Optional ByVal SetorSelecionado As SetorTO = Nothing, Optional ByVal flgFinaliza As Boolean = True, Optional ByVal TipoVenda As String = "") As Boolean
        ' RetornaConsulta is expected to fill this with the pending-print rows for the table.
        Dim RSql As DataSet

        FinalizaImprimePedido = False
        Try
            TextoCaixaECF = ""
            Dim Resposta As String
            Dim Resp As String = "0"

            Resposta = String.Empty


            Dim SelecaoPagamento As String = ""

            ' With imprime False, the method skips all printing and goes straight to the
            ' finalization step.
            If imprime = True Then

                If f3_NaoImprime = False Then
                    ' In Comanda mode there is no validation or prompt, and the answer is set to
                    ' Sim.
                    If Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.Comanda Then

                        ' If the print check fails, Resp becomes 7. The printing block is then
                        ' skipped, and finalization marks every item of the table as printed.
                        If ValidaImpressao(False) = True Then

                            ' These screens, or any call with pergunta False, print without
                            ' asking. The same applies to touch screens when the pending-print
                            ' setting is off.
                            If (pergunta = False) Or (InStr(TelaTP, "Contingência") <> 0) Or (InStr(TelaTP, "Balcão") <> 0) Or (InStr(TelaTP, "Balcão Touch") <> 0) Or TelaTP = "Entrega" Or (TouchScreen = True And Configuracoes.Config.Config_Vendas_ImpressaoPendente = False) Then

                                'Por hora vai imprimir, sem perguntar ************************
                                Resp = "6"
                                Resposta = "Sim"
                            Else
                                'Verifica se existe alguma impressão pendente
                                If Configuracoes.Config.Config_Vendas_ImpressaoPendente = True Then

                                    ' Convert.ToDecimal throws on a non-numeric table number. The
                                    ' catch then shows the error, and the method returns False.
                                    Dim sqlImpressoPendente As String = "EXEC Impresso_VerificaPendente " & Convert.ToDecimal(mesa)

                                    If RetornaConsulta(RSql, Configuracoes.Config.ConexaoDados, sqlImpressoPendente, False, True) Then

                                        ' Pending rows with a real print location open the choice
                                        ' dialog. Rows that are all NENHUM count as Sim. With no
                                        ' rows, Resposta stays empty and Resp stays 0, so nothing
                                        ' is printed, but the order is still closed.
                                        If RSql.Tables(0).Rows.Count > 0 And RSql.Tables(0).Select("[local impressão] <> 'NENHUM'").Count > 0 Then
                                            Dim frmImpressao As New FRM_ImprimirPedido()
                                            frmImpressao.ShowDialog()
                                            Resposta = frmImpressao.RespostaImprimir
                                        ElseIf RSql.Tables(0).Select("[local impressão] = 'NENHUM'").Count > 0 Then
                                            Resposta = "Sim"
                                        End If

                                    End If
                                Else
                                    ' The answer is a MsgBox result string, such as 6 for Yes, 7
                                    ' for No or 2 for Cancel. Only 6 leads to printing.
                                    Resp = MxgBos("Imprimir Pedido ?", StyleButton, Configuracoes.Config.paf_nome)
                                End If

                            End If

                            ' Cancelling here returns False before anything is printed or closed.
                            If (Resposta = "Cancelar") Or (Resp = 2) Then
                                FinalizaImprimePedido = False
                                Exit Function
                            End If
                        Else
                            Resp = "7"
                        End If

                    Else
                        Resposta = "Sim"
                    End If

                    If Resposta = "Sim" Or Resposta = "Parcial" Or Resp = 6 Then
                        ' For a partial print, the user picks items on FormSelecao. The answer Fim
                        ' aborts without closing the order.
                        If Resposta = "Parcial" Then

                            FormSelecao.MesaAtual = mesa
                            FormSelecao.ShowDialog()
                            SelecaoPagamento = FormSelecao.Retorno
                            If SelecaoPagamento = "Fim" Then
                                FinalizaImprimePedido = False
                                Exit Function
                            End If


                        End If

                        ' UpdateTodos is skipped only when the answer is Parcial with
                        ' pending-print enabled, or when the system is in Comanda mode.
                        If Resposta = "Sim" Or Resp = 6 Or Configuracoes.Config.Config_Vendas_ImpressaoPendente = False Then
                            If Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.Comanda Then
                                FormSelecao.MesaAtual = mesa
                                FormSelecao.UpdateTodos()
                            End If
                        End If

                        ' Manual launch sale types skip both validations. Either validation
                        ' returning False stops the method with False.
                        If (ValidaImpressao(True) = True) And TipoVenda <> "LancamentoManual" And TipoVenda <> "LancamentoManualTouch" Then

                            If ValidaImpressoBoqueta(ConnR, mesa, arzTerminal, "Rot: Bqt", TelaTP, "C:\ms\sellerionet\sellerionet.ini", arzRecebimento, CupomEntrega, SetorSelecionado, arzCliente, arzEndereco, arzBairro, arzTelefone, arzObservação, numeroEndereco, EntregaPrevisao, arzRecebimento) = False Then
                                FinalizaImprimePedido = False
                                Exit Function
                            End If

                            If ValidaImpressoBoquetaECF(ConnR, mesa, arzTerminal, "Rot: BqtF", TelaTP) = False Then
                                FinalizaImprimePedido = False
                                Exit Function
                            End If

                        End If

                        If TipoVenda <> "LancamentoManual" And TipoVenda <> "LancamentoManualTouch" Then

                            If ScreenViewImpresso(ConnR, mesa, arzTerminal, TelaTP, arzRecebimento, arzLoja, CupomBalcao, EntregarMesa, CupomEntrega, RetiradaBalcao, NomeBalcao) = False Then
                                FinalizaImprimePedido = False
                                Exit Function
                            End If

                        End If

                        If ValidaImpressao(True) = True Then

                            ' In VB, And binds tighter than Or, so this reads as four
                            ' alternatives. The first is a counter screen with one-by-one tickets
                            ' off and not a manual launch. The second is a card screen with
                            ' one-by-one tickets off. The third is Mesa or Entrega. The fourth is
                            ' any screen containing Contingência. For example, TelaTP Mesa prints
                            ' whatever the settings are.
                            If Configuracoes.Config.Config_Balcao_Imprimir_Tickets_1_a_1 = False And
                                (TelaTP = "Balcão" Or TelaTP = "Balcão Touch" Or TelaTP = "BALCAO") And TipoVenda <> "LancamentoManual" And TipoVenda <> "LancamentoManualTouch" Or
                                Configuracoes.Config.Config_Cartao_Imprimir_Tickets_1_a_1 = False And
                                (TelaTP = "Cartão" Or TelaTP = "CARTAO") Or
                                (TelaTP = "Mesa" Or TelaTP = "Entrega") Or
                                (InStr(TelaTP, "Contingência") <> 0) Or
                                (InStr(TelaTP, "Contingência Touch") <> 0) Then

                                If ImprimirPedidos(ConnR, "Rot: 1", mesa, arzTerminal, TelaTP, "C:\ms\sellerionet\sellerionet.ini", CupomSenhaExpandido, arzCliente, arzEndereco, arzBairro, arzTelefone, arzObservação, EntregaPrevisao, RetiradaBalcao, PedidoNovo, arzRecebimento, numeroEndereco) = False Then
                                    FinalizaImprimePedido = False
                                    Exit Function
                                End If

                            End If
                        End If

                    End If
                End If

                ' Runs whenever imprime is True, even if f3_NaoImprime suppressed the block above.
                ' Card screens with one-by-one tickets print through ticket1a1 and then mark one
                ' sector as printed.
                If (TelaTP = "Cartão" Or TelaTP = "CARTAO") And Configuracoes.Config.Config_Cartao_Imprimir_Tickets_1_a_1 = True Then
                    'impressão de Tickets NÃO Fiscal em um outro rotina
                    If Not ticket1a1(ConnR, mesa, arzTerminal, arzLoja, False, Operador) Then
                        FinalizaImprimePedido = False
                        Exit Function
                    End If

                    ' CAIXA is used when the table has no pending item with a print location.
                    Dim setor As String = "CAIXA"

                    ' Val turns a non-numeric table number into 0. Because of DISTINCT and ORDER
                    ' BY, the first row is the alphabetically first pending location.
                    Dim sqlSelpendente As String = "SELECT DISTINCT [Local Impressão] "
                    sqlSelpendente &= "FROM [Movimentação] WITH(NOLOCK) "
                    sqlSelpendente &= "WHERE([mesa] = " & Val(mesa) & ") "
                    sqlSelpendente &= "AND [Impresso] = 0 "
                    sqlSelpendente &= "AND [Local Impressão] <> 'NENHUM' "
                    sqlSelpendente &= "ORDER BY [Local Impressão]"

                    Dim objPendente As DataSet = RetornaDataSet(ConnR, sqlSelpendente, False, False)

                    ' The sector is read only when a row exists and its value is not DBNull.
                    If objPendente.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(objPendente.Tables(0).Rows(0)("Local Impressão")) Then
                        setor = objPendente.Tables(0).Rows(0)("Local Impressão")
                    End If

                    objPendente.Dispose()

                    AtualizaImpresso(mesa, setor)

                End If
            End If


            If flgFinaliza Then

                ' Resp 7 comes from a failed print check or from a No answer in the prompt. Either
                ' way, every item of the table is flagged as printed without printing.
                If Resp = 7 Then
                    Dim strSql3 = String.Format("UPDATE [Movimentação] SET [Impresso] = 1 WHERE [Mesa] = {0}", Val(mesa))
                    DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, strSql3, Configuracoes.Config.TemWEB, True, False)
                End If

                'Registra FIM dos Pedidos
                If Pdv.Pdv.EncerrarPedido(ConnR, mesa, arzTerminal) Then
                    FinalizaImprimePedido = True
                Else
                    FinalizaImprimePedido = False
                    Exit Function
                End If
            Else
                FinalizaImprimePedido = True
            End If

        Catch ex As Exception
            ' Only a message box is shown here, without logging, and the function keeps its False
            ' result.
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function CancelaProdutoCEInsert(ByVal Conn As String, ByVal Mesa As String, ByVal Contador As String, ByVal Motivo As String, ByVal Operador As String, ByVal Loja As String, ByVal DtHoraExclusao As String, ByVal Encerrado As Boolean, ByVal Cupom As String, ByVal Web As Boolean) As Boolean

        'Insere registro do Cancelamento do Produto que veio da Central de Entrega
        CancelaProdutoCEInsert = False
        Try
            ' The arguments are appended in the procedure's order: table, item counter, reason,
            ' operator, store, deletion date-time, closed flag, coupon. The date goes through the
            ' _ST date-time formatter.
            Dim Sql As String = "Execute Pedidos_Cancelados_Central_Entrega_Insert "
            Sql = Sql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Contador)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Motivo)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Operador)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(DtHoraExclusao)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Encerrado)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Cupom)
            If InserirAtualizaRegistro(Conn, Sql, Web) = True Then
                CancelaProdutoCEInsert = True
            Else
                CancelaProdutoCEInsert = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the central coupon number linked to this coupon in Contas Fechadas. A receipt
    ''' record is inserted only when the lookup succeeds and returns a non-empty value.
    ''' </summary>
    Public Function PedidoRecediboCEInsert(ByVal Conn As String, ByVal Cupom As String, ByVal Web As Boolean, ByVal guidVendaGravar As String) As Boolean

        PedidoRecediboCEInsert = False
        Try

            ' ProcuraCampoBD1 is expected to leave the found value in Retorno1, which is read
            ' below. Val turns a non-numeric coupon into 0.
            If ProcuraCampoBD1("Nº Cupom Central", Conn, "SELECT [Nº Cupom Central] FROM [Contas Fechadas] WHERE [Nº Cupom] = " & Val(Cupom), Web, True) = False Then
                PedidoRecediboCEInsert = False
                Exit Function
            Else
                ' An empty central number ends the function with False and inserts nothing.
                If Not Retorno1 = "" Then

                    Dim Sql As String = "Execute Pedidos_Recebidos_Central_Entrega_Insert "
                    Sql = Sql & Util.Conversoes.Converters.Formata_Numerico_Dados(Cupom)
                    Sql = Sql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Retorno1)
                    ' crtTextoNullo formats the sale GUID as the procedure's third argument.
                    Sql = Sql & "," & Util.Conversoes.Converters.crtTextoNullo(guidVendaGravar)

                    If InserirAtualizaRegistro(Conn, Sql, Web) = True Then
                        PedidoRecediboCEInsert = True
                    Else
                        PedidoRecediboCEInsert = False
                        Exit Function
                    End If

                End If

            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records one central-delivery operation as a set of flags. Unlike the other inserts, it uses
    ''' the C_numCampo and C_boolCampo converters and runs through DBUtil.QueryExecuteBD.
    ''' </summary>
    Public Function OperacaoCEInsert(ByVal StringConexao As String,
                                     ByVal NumeroCupom As String,
                                     ByVal NumeroLoja As String,
                                     ByVal SaidaEntregador As Boolean,
                                     ByVal SaidaCancelamento As Boolean,
                                     ByVal RetiradaCancelamento As Boolean,
                                     ByVal TemWEB As Boolean,
                                     ByVal BloqueiaPedido As Boolean,
                                     ByVal PedidoBloqueado As Boolean,
                                     ByVal PedidoNaoBloqueado As Boolean,
                                     ByVal PedidoExpedido As Boolean,
                                     ByVal PedidoDesbloqueia As Boolean) As Boolean

        OperacaoCEInsert = False
        Try
            Dim strSql As String

            strSql = "Execute Operacao_Central_Entrega_Insert "
            strSql &= Util.Conversoes.Converters.C_numCampo(NumeroCupom, False)
            strSql &= "," & Util.Conversoes.Converters.C_numCampo(NumeroLoja, False)
            ' The flags follow the procedure's order. In that order BloqueiaPedido follows
            ' RetiradaCancelamento, even though the signature lists it after TemWEB. TemWEB is
            ' passed only to the executor.
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(SaidaEntregador, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(SaidaCancelamento, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(RetiradaCancelamento, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(BloqueiaPedido, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(PedidoBloqueado, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(PedidoNaoBloqueado, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(PedidoExpedido, False)
            strSql &= "," & Util.Conversoes.Converters.C_boolCampo(PedidoDesbloqueia, False)

            ' The result is exactly the success flag returned by QueryExecuteBD.
            If DBUtil.QueryExecuteBD(StringConexao, strSql, TemWEB, True, False) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Exceptions are shown in a message box and the function returns False. The error is
            ' not logged.
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

End Class
End Namespace
