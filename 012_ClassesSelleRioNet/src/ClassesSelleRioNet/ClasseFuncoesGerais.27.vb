' Handles delivery-order bookkeeping: it moves delivery coupons from one table number to another,
' cancels or reassigns an origin table's account when an order is checked, rebuilds a table's
' items from a stored coupon, and inserts a customer record. Every method builds a T-SQL command
' by string concatenation, using the Converters helpers to format each argument, then runs it
' through DBUtil, RetornaDataSet, CampoOptional or InserirAtualizaRegistro. CupomDeliveryUpdate is
' the shared step: ChecaStatusEntrega and EntregaVerificaF8 call it for each coupon they move.
' Most methods start their result as False, so an exception caught inside them also yields False.
Imports ClassesSelleRioNet
Imports System.Web
Imports System.Web.Services
Imports System.IO.Ports
Imports System.Data.Odbc
Imports System.Security.Cryptography
Imports System.String
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Extensions
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "FUNÇÕES CLIENTES"

    ''' <summary>
    ''' Moves one coupon to another table by running the Entrega_Muda_Mesa procedure with the coupon
    ''' and table number, in that order. The result is whatever QueryExecuteBD reports. For example,
    ''' if C_numCampo formats the inputs as 15 and 300, the command text is "Execute
    ''' Entrega_Muda_Mesa 15,300".
    ''' </summary>
    Public Function CupomDeliveryUpdate(ByVal StringConnR As String, ByVal Cupom As String, ByVal NumeroMesa As String, Optional ByVal TemWEB As Boolean = False) As Boolean
        ' Setting False first means the exception path below also returns False, because the Catch
        ' block never assigns the result.
        CupomDeliveryUpdate = False
        Try
            Dim sStr As String = "Execute Entrega_Muda_Mesa "
            sStr = sStr & Converters.C_numCampo(Cupom, False)
            sStr = sStr & "," & Converters.C_numCampo(NumeroMesa, False)
            If DBUtil.QueryExecuteBD(StringConnR, sStr, TemWEB, True, False) Then
                CupomDeliveryUpdate = True
            Else
                CupomDeliveryUpdate = False
            End If
        Catch ex As Exception
            ' The error is shown in a message box rather than rethrown, so callers see only a
            ' False result.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs ChecaContaFechada for the origin number and moves the coupon of each returned row to
    ''' the destination. It has no Try block, so a query exception reaches the caller. The method
    ''' also reads Tables(0) without a check, so the dataset must contain at least one table.
    ''' </summary>
    Public Function ChecaStatusEntrega(ByVal StringConexao As String, ByVal NumeroOrigem As String, ByVal NumeroDestino As String) As Boolean
        Dim Dados As DataSet = RetornaDataSet(StringConexao, "Execute ChecaContaFechada " & Converters.C_numCampo(NumeroOrigem, False), False, True)

        ' With no rows the result is never assigned, so the function returns the Boolean default,
        ' False.
        If Dados.Tables(0).Rows.Count > 0 Then
            For x As Integer = 0 To Dados.Tables(0).Rows.Count - 1
                If CupomDeliveryUpdate(StringConexao, Dados.Tables(0).Rows(x).Item("Cupom").ToString(), NumeroDestino, False) Then
                    ' A later failure never resets the result to False, so one successful move is
                    ' enough. For example, with three rows where only the second move fails, the
                    ' function still returns True.
                    ChecaStatusEntrega = True
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Decides what to do when a delivery order is checked. For an existing order (PedidoNovo
    ''' False), Entrega_F8 is queried for the coupon. A non-zero value moves just that coupon. A
    ''' zero value either cancels the origin account or moves every coupon from ChecaContaFechada,
    ''' depending on an ini flag. For a new order, the rows of the origin table are moved directly
    ''' with two UPDATE statements.
    ''' </summary>
    Public Function EntregaVerificaF8(ByVal StringConexao As String, ByVal Cupom As String, ByVal NumeroOrigem As String, ByVal NumeroDestino As String, ByVal Operador As String, ByVal NumeroCaixa As String, ByVal StringConexaoL As String, ByVal PedidoNovo As Boolean) As Boolean
        EntregaVerificaF8 = False
        Try
            If PedidoNovo = False Then
                ' CampoOptional runs the query and asks for the "Produto" column; the long run of
                ' empty strings fills its remaining arguments. On success the value is read back
                ' from Retorno1, so the read below depends on this call having just run.
                If CampoOptional(StringConexao, "Execute Entrega_F8 " & Converters.C_numCampo(Cupom, False), False, True, "Produto",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "") Then
                    ' CDbl2 turns the returned text into a number. Any non-zero value means only
                    ' this coupon is moved, and the result of that move becomes the method's
                    ' result.
                    If Converters.CDbl2(Retorno1) <> 0 Then
                        If CupomDeliveryUpdate(StringConexao, Cupom, NumeroDestino, False) Then
                            EntregaVerificaF8 = True
                            Exit Function
                        Else
                            EntregaVerificaF8 = False
                            Exit Function
                        End If
                    Else

                        ' Only the exact text "1" from the GERAL section of this ini file enables
                        ' the account check. Any other value goes straight to the full
                        ' cancellation in the Else branch.
                        If Configuracoes.Config.LeDadoArquivoIni("GERAL", "UsarChecagemCancelamentoEntrega", "1", "C:\ms\sellerionet\sellerionet.ini") = "1" Then

                            ' Same lookup as ChecaStatusEntrega, but here the row count also
                            ' chooses between cancelling and moving.
                            Dim Dados As DataSet = RetornaDataSet(StringConexao, "Execute ChecaContaFechada " & Converters.C_numCampo(NumeroOrigem, False), False, True)

                            ' No rows for the origin number means the whole origin account is
                            ' cancelled instead of being moved.
                            If Dados.Tables(0).Rows.Count = 0 Then
                                ' The cancel call receives a fixed reason text, the operator,
                                ' ConfigLoja, the current time as a string, the cash-register date
                                ' from configuration, the register number, the label "Entrega" and
                                ' the coupon. Its Boolean result is returned unchanged.
                                If Me.NumeroCancelaConta(StringConexaoL, StringConexao, NumeroOrigem, "CANCELAMENTO F8 ENTREGAS (COMPLETO)", Operador, ConfigLoja, CStr(Now()), Configuracoes.Config.ConfigDataCaixa, False, NumeroCaixa, "Entrega", True, Nothing, String.Empty, Cupom) Then
                                    EntregaVerificaF8 = True
                                    Exit Function
                                Else
                                    EntregaVerificaF8 = False
                                    Exit Function
                                End If
                            Else
                                ' Coupons are moved one at a time, and the loop stops at the first
                                ' failure. Coupons moved before that failure stay on the
                                ' destination table while the method returns False.
                                For x = 0 To Dados.Tables(0).Rows.Count - 1
                                    If CupomDeliveryUpdate(StringConexao, Dados.Tables(0).Rows(x).Item("Cupom").ToString(), NumeroDestino, False) = False Then
                                        EntregaVerificaF8 = False
                                        Exit Function
                                    End If
                                Next
                                ' Reached only when every returned coupon moved successfully.
                                EntregaVerificaF8 = True
                                Exit Function
                            End If
                        Else
                            ' With the check disabled, the origin account is cancelled without
                            ' first querying ChecaContaFechada.
                            If Me.NumeroCancelaConta(StringConexaoL, StringConexao, NumeroOrigem, "CANCELAMENTO F8 ENTREGAS (COMPLETO)", Operador, ConfigLoja, CStr(Now()), Configuracoes.Config.ConfigDataCaixa, False, NumeroCaixa, "Entrega", True, Nothing, String.Empty, Cupom) Then
                                EntregaVerificaF8 = True
                                Exit Function
                            Else
                                EntregaVerificaF8 = False
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    ' A failed Entrega_F8 lookup returns False and touches no data.
                    EntregaVerificaF8 = False
                    Exit Function
                End If
            Else 'Pedido novo
                ' Counts the rows of the origin table in Movimentação that have Encerrado set to
                ' 1. The count comes back through Retorno1 as the "Produto" column.
                If CampoOptional(StringConexao, "SELECT COUNT(*) as [Produto] FROM [Movimentação] WHERE [Mesa] = " & Converters.C_numCampo(NumeroOrigem, False) & " AND [Encerrado] = 1", False, True, "Produto",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "", "",
                                 "", "", "", "", "", "", "", "", "") Then
                    ' A count of zero means there is nothing to move, and the method reports
                    ' success without running either UPDATE.
                    If Converters.CDbl2(Retorno1) = 0 Then
                        EntregaVerificaF8 = True
                        Exit Function
                    End If

                    ' Movimentação is updated first. If this statement fails, Vendas Especiais is
                    ' left untouched.
                    If DBUtil.QueryExecuteBD(StringConexao, "UPDATE [Movimentação] SET [Mesa] = " & Converters.C_numCampo(NumeroDestino, False) & " WHERE [Mesa] = " & Converters.C_numCampo(NumeroOrigem, False), False, True, False) = False Then
                        EntregaVerificaF8 = False
                        Exit Function
                    End If

                    ' This is a separate statement from the one above. If it fails, the
                    ' Movimentação rows have already been moved to the destination, and the method
                    ' returns False.
                    If DBUtil.QueryExecuteBD(StringConexao, "UPDATE [Vendas Especiais] SET [Mesa] = " & Converters.C_numCampo(NumeroDestino, False) & " WHERE [Mesa] = " & Converters.C_numCampo(NumeroOrigem, False), False, True, False) Then
                        EntregaVerificaF8 = True
                        Exit Function
                    Else
                        EntregaVerificaF8 = False
                        Exit Function
                    End If
                Else
                    EntregaVerificaF8 = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' As in CupomDeliveryUpdate, the exception is shown in a message box and the result
            ' stays False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads a coupon's item rows through Connl and writes each one back as an open-table sale on
    ''' Mesa through Conn. Each row goes through VendeProdutoMovimento and then Pdv.EncerrarPedido.
    ''' Processing stops at the first failure, and rows already written are not removed. A coupon
    ''' with no rows returns True without writing anything.
    ''' </summary>
    Public Function CupomRestauraMesa(ByVal Conn As String, ByVal Connl As String, ByVal Cupom As String, ByVal Mesa As String, ByVal DtMovimentoECF As String, ByVal Capturado As Boolean, ByVal ConfiguracaoHappy As Boolean, ByVal ConfigDezPorCentro As Boolean) As Boolean
        CupomRestauraMesa = False
        Try
            Dim ConfigMesa As Boolean

            ' The coupon number is formatted with Formata_Numerico_Dados, not C_numCampo as in the
            ' delivery methods. The read uses the TemWEB setting from configuration rather than a
            ' parameter.
            Dim _RetornoTable As DataSet = RetornaDataSet(Connl, "Execute Restaura_Cupom_Seleciona_Produto " & Converters.Formata_Numerico_Dados(Cupom), Configuracoes.Config.TemWEB, True)
            For i = 0 To _RetornoTable.Tables(0).Rows.Count - 1
                Dim Garcom As String
                Dim Produto As String
                Dim Quantidade As String
                Dim Preco As String
                Dim Observacao As String
                Dim Periodo As String
                Dim Telefone As String
                Dim NomeCliente As String
                Dim Operador As String
                Dim Terminal As String
                Dim ContInteiros As String
                Dim Promotor As String
                Dim CodigoCliente As String
                ' Being a Boolean, this local cannot hold Nothing. Assigning Nothing to it below
                ' gives False, so a DBNull stock flag means no stock write-off.
                Dim BaixaEstoque As Boolean
                Dim Loja As String
                Dim LojaCliente As String

                ' Each column follows the same pattern: DBNull becomes Nothing, and any other
                ' value becomes a string through CStr. The column names, including accented ones,
                ' must match what Restaura_Cupom_Seleciona_Produto returns, or Item throws and the
                ' Catch block returns False.
                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Garçom")) = True Then
                    Garcom = Nothing
                Else
                    Garcom = CStr(_RetornoTable.Tables(0).Rows(i).Item("Garçom"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Código Produto")) = True Then
                    Produto = Nothing
                Else
                    Produto = CStr(_RetornoTable.Tables(0).Rows(i).Item("Código Produto"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Quantidade")) = True Then
                    Quantidade = Nothing
                Else
                    Quantidade = CStr(_RetornoTable.Tables(0).Rows(i).Item("Quantidade"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Preço")) = True Then
                    Preco = Nothing
                Else
                    Preco = CStr(_RetornoTable.Tables(0).Rows(i).Item("Preço"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Observação")) = True Then
                    Observacao = Nothing
                Else
                    Observacao = CStr(_RetornoTable.Tables(0).Rows(i).Item("Observação"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Período")) = True Then
                    Periodo = Nothing
                Else
                    Periodo = CStr(_RetornoTable.Tables(0).Rows(i).Item("Período"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Telefone")) = True Then
                    Telefone = Nothing
                Else
                    Telefone = CStr(_RetornoTable.Tables(0).Rows(i).Item("Telefone"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Nome Cliente")) = True Then
                    NomeCliente = Nothing
                Else
                    NomeCliente = CStr(_RetornoTable.Tables(0).Rows(i).Item("Nome Cliente"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Operador")) = True Then
                    Operador = Nothing
                Else
                    Operador = CStr(_RetornoTable.Tables(0).Rows(i).Item("Operador"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Nº Terminal")) = True Then
                    Terminal = Nothing
                Else
                    Terminal = CStr(_RetornoTable.Tables(0).Rows(i).Item("Nº Terminal"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Contador Inteiros")) = True Then
                    ContInteiros = Nothing
                Else
                    ContInteiros = CStr(_RetornoTable.Tables(0).Rows(i).Item("Contador Inteiros"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Promotor")) = True Then
                    Promotor = Nothing
                Else
                    Promotor = CStr(_RetornoTable.Tables(0).Rows(i).Item("Promotor"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Código Cliente")) = True Then
                    CodigoCliente = Nothing
                Else
                    CodigoCliente = CStr(_RetornoTable.Tables(0).Rows(i).Item("Código Cliente"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Baixa de Estoque")) = True Then
                    BaixaEstoque = Nothing
                Else
                    BaixaEstoque = CBool(_RetornoTable.Tables(0).Rows(i).Item("Baixa de Estoque"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Loja")) = True Then
                    Loja = Nothing
                Else
                    Loja = CStr(_RetornoTable.Tables(0).Rows(i).Item("Loja"))
                End If

                If IsDBNull(_RetornoTable.Tables(0).Rows(i).Item("Loja Cliente")) = True Then
                    LojaCliente = Nothing
                Else
                    LojaCliente = CStr(_RetornoTable.Tables(0).Rows(i).Item("Loja Cliente"))
                End If

                ' UsandoECF is read again for every row and passed to the sale call below.
                ConfigMesa = UsandoECF

                ' Each item is recorded with the status text "MESA ABERTA" and the values read
                ' from the row. The ECF date, Capturado, ConfiguracaoHappy and ConfigDezPorCentro
                ' come from this method's parameters, and most other arguments are fixed values. A
                ' False result ends the method with False.
                If VendeProdutoMovimento(Conn, False, Mesa, Garcom, Produto, Quantidade, Preco, Nothing, "MESA ABERTA", Observacao, Periodo, Nothing, Telefone, NomeCliente, Nothing, Operador, Terminal, False, ContInteiros, Nothing, Promotor, Nothing, False, Nothing, CodigoCliente, Nothing, Nothing, Nothing, False, Nothing, BaixaEstoque, Nothing, Loja, False, LojaCliente, ConfigMesa, False, DtMovimentoECF, Capturado, ConfiguracaoHappy, ConfigDezPorCentro, False, 0, False, "", "", Nothing, Nothing, 0, Nothing, Nothing, Nothing, 0D, 0D, 0, False, False, False, Nothing) = False Then
                    CupomRestauraMesa = False
                    Exit Function
                End If

                ' Called once per item, right after that item is written, using the table and the
                ' terminal taken from the same row.
                If Pdv.Pdv.EncerrarPedido(Conn, Mesa, Terminal) = False Then
                    CupomRestauraMesa = False
                    Exit Function
                End If

            Next

            ' Reached only after every row has been written and closed.
            CupomRestauraMesa = True
        Catch ex As Exception
            ' Errors are both displayed and recorded through the class's error helpers, and the
            ' result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a customer by calling Clientes_Inserir_Registro with positional arguments. The
    ''' concatenation order below must match the procedure's parameter order, since nothing names
    ''' the parameters. Text goes through Formata_Texto_Dados, flags through Formata_Booelano_Dados,
    ''' and amounts through Formata_Numerico_Dados. Optional numbers go through
    ''' Formata_Numerico_Nulo_Dados. The result is what InserirAtualizaRegistro reports, or False
    ''' after a logged exception.
    ''' </summary>
    Public Overloads Function ClienteInsert(ByVal strConn As String, ByVal TemWEB As Boolean, ByVal Nome As String, ByVal Operador As String, ByVal Endereco As String, ByVal Bairro As String, ByVal Cidade As String, ByVal Estado As String, ByVal CEP As String, ByVal DDD As String, ByVal Telefone As String, ByVal Fax As String, ByVal Email As String, ByVal RG As String, ByVal CPF As String, ByVal CartaoCredito As String, ByVal NoCartaoCredito As String, ByVal ChequeSemFundo As Boolean, ByVal DataNascimento As String, ByVal TipoCliente As String, ByVal MalaDireta As Boolean, ByVal Observacao As String, ByVal Fidelidade As Boolean, ByVal Homem As Boolean, ByVal NaoAceitarPendura As Boolean, ByVal TaxaEntrega As String, ByVal WWW As String, ByVal Desconto As String, ByVal LimitePendura As String, ByVal Loja As String, ByVal CNPJ As String, ByVal IE As String, ByVal GUID As String, ByVal CodigoExterno As String, ByVal Obs_Bloqueio As String, ByVal Especial As Boolean, ByVal TextoSugestao As String, ByVal CodSegurancaCartao As String, ByVal ValidadeCartao As String, ByVal Midia As String, ByVal Moradia As String, ByVal ContadorCEP As String, ByVal Atualizado As Boolean, ByVal Novo As Boolean, ByVal CNPJEmpresa As String, ByVal Empresa As String, ByVal CodigoSetorEmpresa As String, ByVal SetorEmpresa As String, ByVal CodigoTipoFuncionaro As String, ByVal TipoFuncionario As String, ByVal Codigo As String, ByVal Cracha As String, ByVal Numero As Integer, ByVal Complemento As String, ByVal IBGE_Municipio As Integer, ByVal IBGE_UF As Integer, ByVal CodigoRegiao As Integer, ByVal ContatoComercial As String, ByVal DDDCelular As String, ByVal TelefoneCelular As String, ByVal DDDFax As String, ByVal DDDComercial As String, ByVal TelefoneComercial As String, ByVal EmailAlternativo As String, ByVal TipoPessoa As Integer, ByVal CPFNota As Integer, ByVal FidelidadeWeb As Boolean, ByVal CpfNoCupomFiscalFidelidade As Boolean, ByVal nomeTimeFutebol As String) As Boolean
        ClienteInsert = False

        Try
            Dim sStr As String = "Execute Clientes_Inserir_Registro "
            sStr = sStr & Converters.Formata_Texto_Dados(Nome)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Operador)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Endereco)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Bairro)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Cidade)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Estado)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CEP)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(DDD)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Telefone)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Fax)
            ' The e-mail uses the lowercase formatting variant, unlike the other text fields.
            sStr = sStr & "," & Converters.Formata_Texto_Dados_Minusculo(Email)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(RG)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CPF)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CartaoCredito)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(NoCartaoCredito)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(ChequeSemFundo)
            ' The birth date goes through the date formatter, not the text formatter.
            sStr = sStr & "," & Converters.Formata_Data_Dados_ST(DataNascimento)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(TipoCliente)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(MalaDireta)
            ' Trim is called directly on Observacao. A Nothing value therefore throws, and the
            ' Catch block logs the error and returns False.
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Observacao.Trim)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(Fidelidade)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(Homem)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(NaoAceitarPendura)
            sStr = sStr & "," & Converters.Formata_Numerico_Dados(TaxaEntrega)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(WWW)
            sStr = sStr & "," & Converters.Formata_Numerico_Dados(Desconto)
            sStr = sStr & "," & Converters.Formata_Numerico_Dados(LimitePendura)
            sStr = sStr & "," & Converters.Formata_Numerico_Dados(Loja)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CNPJ)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(IE)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(GUID)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CodigoExterno)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Obs_Bloqueio)
            ' This position always receives False, whatever the caller passes.
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(False)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(Especial)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(TextoSugestao)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CodSegurancaCartao)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(ValidadeCartao)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Midia)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Moradia)
            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(ContadorCEP)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(Atualizado)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(Novo)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(CNPJEmpresa)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Empresa)
            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CodigoSetorEmpresa)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(SetorEmpresa)
            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CodigoTipoFuncionaro)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(TipoFuncionario)

            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(Codigo)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Cracha)

            ' A zero municipality code is looked up from the state and city. For example,
            ' IBGE_Municipio = 0 with Estado "SP" sends whatever CodigoIBGE_Municipio returns for
            ' that pair, while 3550308 is sent as given.
            If IBGE_Municipio = 0 Then
                sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CodigoIBGE_Municipio(Estado, Cidade))
            Else
                sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CStr(IBGE_Municipio))
            End If

            ' A zero state code is looked up from Estado alone, in the same way as the
            ' municipality code.
            If IBGE_UF = 0 Then
                sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CodigoIBGE_UF(Estado))
            Else
                sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CStr(IBGE_UF))
            End If

            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CStr(Numero))
            sStr = sStr & "," & Converters.Formata_Texto_Dados(Complemento)
            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CStr(CodigoRegiao))
            sStr = sStr & "," & Converters.Formata_Texto_Dados(ContatoComercial)
            ' The order here is DDDCelular, DDDFax, DDDComercial, TelefoneComercial,
            ' EmailAlternativo. TelefoneCelular comes later, after the person-type value, so the
            ' order cannot be made to follow the parameter list.
            sStr = sStr & "," & Converters.Formata_Texto_Dados(DDDCelular)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(DDDFax)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(DDDComercial)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(TelefoneComercial)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(EmailAlternativo)
            ' This value is derived from CPF, not taken from a parameter. An empty,
            ' whitespace-only or Nothing CPF sends 1, and any other CPF sends 0.
            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CStr(IIf(String.IsNullOrWhiteSpace(CPF), "1", "0")))
            sStr = sStr & "," & Converters.Formata_Texto_Dados(TelefoneCelular)
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(FidelidadeWeb)
            ' -1 is mapped to 0 and other values pass through. For example, -1 sends 0 and 2 sends
            ' 2.
            sStr = sStr & "," & Converters.Formata_Numerico_Nulo_Dados(CStr(IIf(CPFNota = -1, 0, CPFNota)))
            sStr = sStr & "," & Converters.Formata_Booelano_Dados(CpfNoCupomFiscalFidelidade)
            sStr = sStr & "," & Converters.Formata_Texto_Dados(nomeTimeFutebol)

            ' Success depends only on InserirAtualizaRegistro running the command with the given
            ' TemWEB setting.
            If InserirAtualizaRegistro(strConn, sStr, TemWEB) Then
                ClienteInsert = True
            Else
                ClienteInsert = False
                Exit Function
            End If
        Catch ex As Exception
            ' The error is written to the log with the class name, and the result stays False.
            cErro.GravaLogErro(ex, "classeFuncoesGerais", "", True)
        End Try
    End Function

#End Region
End Class
End Namespace
