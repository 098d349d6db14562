' Cancels a sale coupon that has already been received, and prints cancellations at the production
' points. CuponsRecebidoDelete reads the coupon's summary and item rows first. It then writes
' cancellation records for the account and for each item, and only after that runs the deletion
' routines for receipts, the client's current account and paid cards. These routines are mostly
' stored procedures whose text is built here from formatted literals. Lookups return their values
' through shared instance fields, including the Retorno fields declared here, so a value must be
' read right after the call that filled it. The two print methods split a coupon's products by
' print location and send each group to GerarCancelamentoProducaoConta.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports System.Math
Imports System.Management
Imports Bematech.Acesso
Imports System.Windows.Forms
Imports Util.Conversoes
Imports Util.FormatarString
Imports Util.TratarString
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Script.Serialization
Imports Bematech.TerminalService
Imports Util.Criptografia
Imports Util.Letters
Imports Util.Enumeradores
Imports Util.Utilitarios
Imports Util.Numero

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' Public instance fields that are read straight after a lookup such as CampoOptional. Because
    ''' every call on the same instance writes to them, another lookup made before they are copied
    ''' out replaces their values.
    ''' </summary>
    Public Retorno9 As String
    Public Retorno10 As String
    Public Retorno11 As String
    Public Retorno12 As String

    ''' <summary>
    ''' Returns True only when every step succeeds. Any failing step jumps to saida with False, and
    ''' the steps after it are skipped. An exception raised outside the COO branch shows a message
    ''' box and leaves the result False. Steps that already ran are not rolled back.
    ''' </summary>
    Public Function CuponsRecebidoDelete(ConnL As String,
                                 ConnR As String,
                                 Cupom As String,
                                 Explique As String,
                                 Operador As String,
                                 DayHour As String,
                                 DataCaixa As String,
                                 Loja As String,
                                 Caixa As String,
                                 TableRecebinento As String,
                                 TableProduto As String,
                                 CampoLocal As Boolean,
                                 CaixaQueCancelou As String,
                                 Automatico As Boolean,
                                 Optional pCOO As String = "",
                                 Optional guidVendaGravar As String = Nothing,
                                 Optional guidNFe As String = Nothing,
                                 Optional chaveCFe As String = "",
                                 Optional VendaSAT As Boolean = False,
                                 Optional chaveCFeCancelamento As String = "") As Boolean
        Dim Localizacao, mesa, Periodo, SomaValorTotal, Produto, Valor As String
        Dim NumPessoas, Colocacao As String
        Dim Nome, Quantidade, CodigoCliente, CodigoLojaCliente As String
        Dim Setor, nome_balcao, numeroSerieECF As String
        ' This is the single result flag. Each failure path sets it to False before jumping to
        ' saida.
        Dim retorno As Boolean = False
        Dim Operador_Aviso As String
        Dim dsProduto As System.Data.DataSet
        Dim Codigo As String
        Dim ControleEstoque As Boolean
        Dim i As Integer

        Try
            Dim _sql As String
            Dim _CancelarCliente As String
            Dim _Item_Cancelado As String = ""
            Dim DescontoSocioTorcedor As Boolean = False

            Dim Valor_Reservado_Produto As String
            Dim CPF_CUPOM As String
            Dim Observacao As String

            ' SE FOR EXCLUIDO UM CUPOM CONSIDERADO NO ORIGEM SEM PRODUTO, POR FALHA EMITINDO AO COZINHA
            If Cupom = "0" And pCOO <> "" Then
                ' This branch handles coupon number "0" that has a COO. It deletes by COO from
                ' both tables and skips the cancellation records entirely.
                Dim tpConta As Boolean

                Try
                    ' When the tables are local, this flag passed to QueryExecuteBD is always
                    ' False. Otherwise it follows Config.TemWEB. The same rule appears as tpConta
                    ' and _Banco in the helper methods below.
                    tpConta = IIf(CampoLocal = False, Config.TemWEB, False)

                    ' Both tables are filtered only by COO. No box, date or store filter is
                    ' applied in this branch.
                    _sql = " DELETE FROM [" & TableRecebinento & "] WHERE COO = " & crtNumero(pCOO)

                    If DBUtil.QueryExecuteBD(ConnL, _sql, tpConta, True, False) Then
                        retorno = True
                    Else
                        GoTo saida
                    End If

                    _sql = " DELETE FROM [" & TableProduto & "] WHERE COO = " & crtNumero(pCOO)

                    If DBUtil.QueryExecuteBD(ConnL, _sql, tpConta, True, False) Then
                        retorno = True
                    Else
                        GoTo saida
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message)
                    cErro.GravaLogErro(ex, Me, "", False)
                End Try

                ' The branch always ends here, so the rest of the method never runs for a COO-only
                ' deletion.
                GoTo saida

            End If


            '--------------------------------------------------------------------------------
            ' Inseri em Contas Canceladas
            _sql = "SELECT "
            ' The summary query produces one row per coupon group. Its column names are passed by
            ' name to CampoOptional below.
            _sql += "    C.[Nº Cupom], "
            _sql += "    C.[Mesa], "
            _sql += "    C.[Período], "
            _sql += "    C.[Código Cliente], "
            _sql += "    C.[Loja Cliente], "
            ' Total adds the item sum to any Saida amounts in the signed current-account table on
            ' the configured server and database. COALESCE turns "no such rows" into 0. For
            ' example, items of 30 and 20 plus a signed-account Saida of 15 give a Total of 65.
            _sql += "    SUM([Valor Total]) + COALESCE((SELECT SUM([Saida]) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Conta Corrente Assinada] WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Cupom] = C.[Nº Cupom]), 0) As Total, "
            ' The people count is summed over every row with the same box date and coupon number.
            ' The outer box and store filters do not limit this subquery.
            _sql += "    (SELECT SUM([Número Pessoas]) FROM [" & TableRecebinento & "] WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Cupom] = C.[Nº Cupom]) As [Numero Pessoas], "
            _sql += "    C.[COO], "
            _sql += "    C.[Ordem Nota Fiscal], "
            _sql += "    C.[Setor], "
            _sql += "    C.[nome_cliente_balcao], "
            _sql += "    C.[NumeroSerieECF], "
            _sql += "    C.[GuidVenda] "
            _sql += "FROM "
            _sql += "    [" & TableRecebinento & "] C WHERE [Nº Cupom] = " & crtNumero(Cupom) & Space(1)

            ' For local tables the coupon number alone identifies the rows. Remote tables also
            ' need box number, box date and store, because coupon numbers are only unique within
            ' those.
            If CampoLocal = True Then
                _sql += Nothing
            Else
                _sql += "AND [Nº Caixa] = " & crtNumero(Caixa) & Space(1)
                _sql += "AND [Data Caixa] = " & crtData(DataCaixa) & Space(1)
                _sql += "AND [Loja] = " & crtNumero(Loja) & Space(1)
            End If

            _sql += "GROUP BY "
            _sql += "    C.[Nº Cupom], "
            _sql += "    C.[Mesa], "
            _sql += "    C.[Período], "
            _sql += "    C.[Data Caixa], "
            _sql += "    C.[Código Cliente], "
            _sql += "    C.[Loja Cliente], "
            _sql += "    C.[COO], "
            _sql += "    C.[Ordem Nota Fiscal], "
            _sql += "    C.[Setor], "
            _sql += "    C.[nome_cliente_balcao], "
            _sql += "    C.[NumeroSerieECF], "
            _sql += "    C.[GuidVenda] "

            ' If the lookup finds no row or fails, the method stops before writing any
            ' cancellation record.
            If CampoOptional(ConnL, _sql, False, True, "Mesa", "Período", "Numero Pessoas", "Total", "Código Cliente", "COO", "Setor", "Loja Cliente", "nome_cliente_balcao", "NumeroSerieECF", "GuidVenda", "Ordem Nota Fiscal") = False Then
                retorno = False
                GoTo saida
            End If

            ' The values are copied out of the shared Retorno fields immediately, before any other
            ' call can overwrite them.
            mesa = Retorno1
            Periodo = Retorno2
            NumPessoas = Retorno3
            SomaValorTotal = Retorno4
            Produto = Retorno5
            ' The client code falls back to Retorno12 when Retorno6 is empty.
            CodigoCliente = IIf(Retorno6 <> "", Retorno6, Retorno12)
            CodigoLojaCliente = Retorno7
            Setor = Retorno8
            nome_balcao = Retorno9
            numeroSerieECF = Retorno10

            ' Retorno11 is used only when the caller passed Nothing. An empty string from the
            ' caller is kept as it is.
            If guidVendaGravar Is Nothing Then guidVendaGravar = Retorno11

            '--------------------------------------------------------------------------------
            If ContaInserirCancelamento(ConnL, Cupom, mesa, Operador, Periodo, CPF_CUPOM, Explique, NumPessoas,
                                        SomaValorTotal, Produto, Loja, Valor_Reservado_Produto,
                                        DayHour, DataCaixa, CampoLocal, CaixaQueCancelou, "", Automatico, CodigoCliente,
                                        CodigoLojaCliente, Setor, nome_balcao, guidVendaGravar, numeroSerieECF, guidNFe, chaveCFe, VendaSAT, chaveCFeCancelamento) = False Then
                ' The account cancellation record must be written before the item loop. If it
                ' fails, no item cancellations are written and nothing is deleted.
                retorno = False
                GoTo saida
            End If
            '--------------------------------------------------------------------------------
            dsProduto = New DataSet

            ' The item rows are read again with the same filter as the summary. They are ordered
            ' by Contador Inteiros so the cancellations are written in the original item order.
            _sql = "SELECT "
            _sql += "    * FROM [" & TableProduto & "] "
            _sql += "WHERE "
            _sql += "    [Nº Cupom] = " & crtNumero(Cupom) & Space(1)
            If CampoLocal = True Then
                _sql += Nothing
            Else
                _sql += "AND [Nº Caixa] = " & crtNumero(Caixa) & Space(1)
                _sql += "AND [Data Caixa] = " & crtData(DataCaixa) & Space(1)
                _sql += "AND [Loja] = " & crtNumero(Loja) & Space(1)
            End If
            _sql += "ORDER BY "
            _sql += "    [Contador Inteiros]"

            ' These rows are read before DeletaRecebimentos and the other deletion routines run.
            dsProduto = RetornaDataSet(ConnL, _sql, Config.TemWEB, True)

            '--------------------------------------------------------------------------------
            ControleEstoque = False
            ' An empty table means no item cancellations are written, and the method goes straight
            ' on to the deletion steps.
            For i = 0 To dsProduto.Tables(0).Rows.Count - 1
                ' Every column is copied only when it is not DBNull. A null cell therefore keeps
                ' the value from the previous row, or Nothing on the first row.
                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Garçom")) Then
                    Localizacao = Convert.ToString(dsProduto.Tables(0).Rows(i)("Garçom"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Código Produto")) Then
                    Codigo = Convert.ToString(dsProduto.Tables(0).Rows(i)("Código Produto"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Nome Produto")) Then
                    Nome = Convert.ToString(dsProduto.Tables(0).Rows(i)("Nome Produto"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Quantidade")) Then
                    Quantidade = Convert.ToString(dsProduto.Tables(0).Rows(i)("Quantidade"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Preço")) Then
                    Valor = Convert.ToString(dsProduto.Tables(0).Rows(i)("Preço"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Local Impressão")) Then
                    Colocacao = Convert.ToString(dsProduto.Tables(0).Rows(i)("Local Impressão"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Observação")) Then
                    Observacao = Convert.ToString(dsProduto.Tables(0).Rows(i)("Observação"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Período")) Then
                    Periodo = Convert.ToString(dsProduto.Tables(0).Rows(i)("Período"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Data/Hora Venda")) Then
                    Operador_Aviso = Convert.ToString(dsProduto.Tables(0).Rows(i)("Data/Hora Venda"))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Contador Inteiros")) Then
                    _Item_Cancelado = Convert.ToString(dsProduto.Tables(0).Rows(i)("Contador Inteiros"))
                End If


                ' Once any row sets this flag to True, it stays True for the later rows unless a
                ' later row holds an explicit False.
                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("descontoSocioTorcedor")) Then
                    DescontoSocioTorcedor = CBool(Convert.ToString(dsProduto.Tables(0).Rows(i)("descontoSocioTorcedor")))
                End If

                If Not IsDBNull(dsProduto.Tables(0).Rows(i)("Baixa de Estoque")) Then
                    ControleEstoque = Convert.ToBoolean(dsProduto.Tables(0).Rows(i)("Baixa de Estoque"))
                End If

                If ProdutoInserirCancelamento(ConnL, mesa, Localizacao, Codigo, Nome, Quantidade, Valor, Operador_Aviso,
                                 _CancelarCliente, "CONTA RECEBIDA", 0, Colocacao, Observacao,
                                 Periodo, Operador, Explique, Loja, Valor_Reservado_Produto,
                                 DayHour, DataCaixa, Cupom, CampoLocal,
                                 _Item_Cancelado, DescontoSocioTorcedor, guidVendaGravar, Nothing, "", "") = False Then
                    ' If one item fails, the items already inserted remain. The deletion steps
                    ' that follow are not run.
                    retorno = False
                    GoTo saida
                End If
            Next
            '--------------------------------------------------------------------------------

            If PontoColocaCliente(ConnL, ConnR, Cupom, Caixa, DataCaixa, Loja, CampoLocal, False, Config.ServidorDados, False, True) = False Then
                ' PontoColocaCliente runs before the receipts are deleted. It receives the remote
                ' connection and the configured data server along with the coupon key.
                retorno = False
                GoTo saida
            End If

            ' Receipt deletion uses the local connection. The GUID passed here is the one resolved
            ' above, which may come from Retorno11.
            If DeletaRecebimentos(ConnL, Cupom, Caixa, DataCaixa, Loja, CampoLocal, guidVendaGravar) = False Then
                retorno = False
                GoTo saida
            End If

            ' -------------------------------------------------------------------------------
            If CampoLeINI("Live", "Sim", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                ' This runs only when the Live INI entry read from the fixed path returns "1" (its
                ' default is "0"), and only for local tables.
                If CampoLocal = True Then
                    If TableLiveInsert(ConnR, Cupom, Config.ConsultaNomePC, True, False, DataCaixa, Caixa, Loja, False, 0, True, guidVendaGravar) = False Then
                        retorno = False
                        GoTo saida
                    End If
                End If
            End If
            ' -------------------------------------------------------------------------------

            ' DELETA CONTA CORRENTE DO CLIENTE
            If ContaCorrenteDeleta(ConnR, DataCaixa, Cupom, Loja, Caixa, True, Operador, DayHour, Explique, guidVendaGravar, False) = False Then
                ' The current-account and paid-card deletions use ConnR, while the reads and
                ' inserts above use ConnL.
                retorno = False
                GoTo saida
            End If
            ' -------------------------------------------------------------------------------

            ''CARTAO PAGO
            If CartaoPagoDelete(ConnR, Cupom, Caixa, DataCaixa, Loja, CampoLocal, guidVendaGravar) = False Then
                ' Paid cards are removed last. A failure here still returns False, even though
                ' everything before it has already been applied.
                retorno = False
                GoTo saida
            End If
            ' -------------------------------------------------------------------------------

            retorno = True

        Catch ex As Exception
            ' The message box is the only handling here; the flag is still False at this point.
            MsgBox(ex.Message)
        End Try

' This is the single exit that every GoTo jumps to.
saida:
        Return retorno
    End Function

    ''' <summary>
    ''' Runs the Deleta_Cupom procedure with six positional arguments: coupon, box, box date, store,
    ''' local flag and sale GUID. crtTextoNullo is used to format the GUID argument. The result is
    ''' False when the execution fails or throws.
    ''' </summary>
    Private Function DeletaRecebimentos(StringConexao As String,
                                        Cupom As String,
                                        Caixa As String,
                                        dtCaixa As String,
                                        Loja As String,
                                        CampoLocal As Boolean,
                                        GuidVendaGravar As String) As Boolean

        ' The return value starts False, so an exception caught below yields False.
        DeletaRecebimentos = False

        Try

            Dim strTLS As String

            ' Each argument is formatted by a crt helper into SQL literal text. The argument order
            ' must match the procedure's parameter order, because the arguments are passed by
            ' position.
            strTLS = "Execute Deleta_Cupom " & crtNumero(Cupom)    'Nº Cupom
            strTLS = strTLS & "," & crtNumero(Caixa)                  'Nº Caixa
            strTLS = strTLS & "," & crtData(dtCaixa)             'Data Caixa
            strTLS = strTLS & "," & crtNumero(Loja)                  'Loja
            strTLS = strTLS & "," & crtBooleano(CampoLocal)          'Local
            strTLS = strTLS & "," & crtTextoNullo(GuidVendaGravar)             'GuidVenda

            ' Remote (non-local) tables follow Config.TemWEB; local tables always pass False.
            Dim tpConta As Boolean = If(CampoLocal = False, Config.TemWEB, False)

            If DBUtil.QueryExecuteBD(StringConexao, strTLS, tpConta, True, False) Then
                DeletaRecebimentos = True
            Else
                DeletaRecebimentos = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same coupon key as DeletaRecebimentos, but for the paid-card procedure. It uses the
    ''' Formata_* helpers and executes through DeletaRegistro instead of QueryExecuteBD.
    ''' </summary>
    Private Function CartaoPagoDelete(strConn As String, Cupom As String, Caixa As String, DataCaixa As String, Loja As String, Local As Boolean, guidVendaGravar As String) As Boolean

        Dim strTls As String
        Dim _Banco As Boolean

        CartaoPagoDelete = False

        Try

            ' The procedure name and its first argument are joined with a single space. Each later
            ' argument is prefixed with a comma.
            strTls = "Execute Deleta_Cupom_Cartao_Pago "
            strTls = strTls & Formata_Numerico_Dados(Cupom)        'Nº Cupom
            strTls = strTls & "," & Formata_Numerico_Dados(Caixa)    'Nº Caixa
            strTls = strTls & "," & Formata_Data_Dados_ST(DataCaixa)    'Data Caixa
            strTls = strTls & "," & Formata_Numerico_Dados(Loja)     'Loja
            strTls = strTls & "," & Formata_Booelano_Dados(Local)               'Local
            strTls = strTls & "," & crtTextoNullo(guidVendaGravar)             'GuidVenda

            ' The same local/remote flag rule as above, written with the branches swapped.
            _Banco = If(Local = True, False, Config.TemWEB)

            ' Errors are reported through MontaMsgErro and MontaInsertErro rather than a plain
            ' message box, and the result stays False.
            If DeletaRegistro(strConn, strTls, _Banco) = True Then
                CartaoPagoDelete = True
            Else
                CartaoPagoDelete = False
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Looks up the pending-tab record for a coupon, returns the client's credit when that record
    ''' is flagged as credit, and then deletes the record. Every statement uses Config.TemWEB, with
    ''' no local/remote switch.
    ''' </summary>
    Private Function Deleta_Pendura(strConn As String, Cupom As String, Caixa As String, DataCaixa As String, Loja As String) As Boolean
        Dim strTls As String

        Deleta_Pendura = False

        Try

            ' PEGANDO VALOR DO PENDURA
            strTls = "Execute Deleta_Cupom_Verifica_Pendura_Credito "
            ' This procedure returns the row that the four column names below are read from.
            strTls = strTls & Formata_Numerico_Dados(Cupom)        'Nº Cupom
            strTls = strTls & "," & Formata_Numerico_Dados(Caixa) 'Nº Caixa
            strTls = strTls & "," & Formata_Data_Dados_ST(DataCaixa) 'Data Caixa
            strTls = strTls & "," & Formata_Numerico_Dados(Loja) 'Loja
            ' ----------------------------------------------------------------------------

            If ProcuraCampoBD5("Nº Cupom",
                               "Crédito",
                               "Código Cliente",
                               "Valor",
                               "", strConn, strTls, False) = False Then

                ' If the lookup fails, the method returns False before deleting anything.
                Deleta_Pendura = False
                Exit Function

            Else
                ' Retorno2, Retorno3 and Retorno4 are used as the credit flag, client code and
                ' value: the second to fourth names passed to ProcuraCampoBD5.
                If CBoolMister(Retorno2) Then

                    '-----------------------------------------------------------------------------
                    'DEVOLVE CREDITO DO CLIENTE DO PENDURA

                    strTls = ""
                    ' The client's credit is restored with the looked-up amount for this store,
                    ' and only when the credit flag is true.
                    strTls = strTls & "Execute Deleta_Cupom_Devolve_Credito_Cliente "
                    strTls = strTls & Formata_Numerico_Dados(Retorno3)  'Código Cliente
                    strTls = strTls & "," & Formata_Numerico_Dados(Loja)          'Loja
                    strTls = strTls & "," & Formata_Numerico_Dados(Retorno4)    'Valor
                    '-----------------------------------------------------------------------------

                    If InserirAtualizaRegistro(strConn, strTls, Config.TemWEB) = False Then
                        ' A failed credit return ends the method without deleting the pending
                        ' record, so the record and the credit stay consistent.
                        Deleta_Pendura = False
                        Exit Function
                    End If

                End If
            End If

            ' DELETA PENDURA
            strTls = "Execute Deleta_Cupom_Pendura "
            strTls = strTls & Formata_Numerico_Dados(Cupom)        'Nº Cupom
            strTls = strTls & "," & Formata_Numerico_Dados(Caixa) 'Nº Caixa
            strTls = strTls & "," & Formata_Data_Dados_ST(DataCaixa) 'Data Caixa
            strTls = strTls & "," & Formata_Numerico_Dados(Loja) 'Loja

            ' The delete runs both when no credit was involved and after a successful credit
            ' return.
            If DeletaRegistro(strConn, strTls, Config.TemWEB) = True Then
                Deleta_Pendura = True
            Else
                Deleta_Pendura = False
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Asks whether to print, then prints one cancellation per print location for the table's
    ''' products and marks the related monitor rows as cancelled. It returns True whenever no
    ''' exception occurs, including when the user answers No or no products are found.
    ''' </summary>
    Public Function CancelamentoProducaoContaImprime(Conn As String,
                                                     PTProducao As String,
                                                     ArquivoINI As String,
                                                     Mesa As String,
                                                     Operador As String,
                                                     dtHora As String,
                                                     OpTela As String,
                                                     Motivo As String,
                                                     CEEntrega As Boolean,
                                                     CupomCE As String) As Boolean

        ' The result starts False, so it becomes True only when the code reaches the end without
        ' an exception.
        CancelamentoProducaoContaImprime = False

        Dim PontoProducaoCol As DataSet
        Dim PontosProducao As String()
        Dim PontoProducao As String
        Dim sql As String

        Try

            ' Answering No skips both the printing and the monitor update, but the method still
            ' returns True.
            If MsgBox("Imprimir o cancelamento do produto no ponto de produção ?", vbQuestion + vbYesNo, Config.paf_nome) = vbYes Then

                ' The products are selected by table number through a stored procedure. The
                ' connection flag here is fixed at False.
                PontoProducaoCol = RetornaDataSet(Conn, "EXEC Seleciona_Produtos_Cancelamento_Conta " & banco(Mesa, False), False, True)

                If PontoProducaoCol.Tables(0).Rows.Count > 0 Then

                    ' The rows are reduced to distinct print locations. For example, rows at
                    ' Cozinha, Bar and Cozinha give two locations and therefore two print calls.
                    PontosProducao = (From s As DataRow In PontoProducaoCol.Tables(0).Rows Select LocalImpressao = s("Local Impressão").ToString()).Distinct().ToArray()

                    ' Each call receives only the rows for its location. Single quotes are doubled
                    ' so the DataTable.Select filter stays valid when a location name contains an
                    ' apostrophe.
                    For Each PontoProducao In PontosProducao
                        GerarCancelamentoProducaoConta(
                            Conn,
                            PontoProducao,
                            ArquivoINI,
                            Mesa,
                            Operador,
                            dtHora,
                            OpTela,
                            Motivo,
                            CEEntrega,
                            CupomCE,
                            PontoProducaoCol.Tables(0).[Select]("[Local Impressão] = '" & PontoProducao.Replace("'", "''") & "'")
                        )
                    Next PontoProducao

                    'MUDA O STATUS DO PEDIDO COMO CANCELADO NO KDS
                    sql = String.Empty

                    ' Only the first row's GuidVenda is used. Monitor rows with Apagado = 1 for
                    ' that sale get ItemCancelado = 1 and Apagado = 0.
                    sql = String.Format("UPDATE [Monitor] SET ItemCancelado = 1, Apagado = 0 WHERE GuidVendaGravar = {0} AND Apagado = 1 ", crtTexto(PontoProducaoCol.Tables(0).Rows(0)("GuidVenda").ToString()))

                    ' The update goes through Config.ConexaoDados, not through Conn. A failure
                    ' only shows a message and does not change the return value.
                    If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False) Then
                        MsgBox("Erro ao tentar imprimir no Monitor KDS " & vbCr & MENSAGEM_ERRO, vbCritical, Config.paf_nome)
                    End If
                End If
            End If
            ' This line is reached after printing, after a No answer and after an empty result
            ' alike.
            CancelamentoProducaoContaImprime = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Works like the method above but for the delivery centre. There is no confirmation prompt,
    ''' products are selected by CupomCE instead of the table, and there is no monitor update.
    ''' </summary>
    Public Function CancelamentoProducaoContaImprimeCentralEntrega(Conn As String,
                                                                   PTProducao As String,
                                                                   ArquivoINI As String,
                                                                   Mesa As String,
                                                                   Operador As String,
                                                                   dtHora As String,
                                                                   OpTela As String,
                                                                   Motivo As String,
                                                                   CupomCE As String) As Boolean

        Dim PontoProducaoCol As DataSet
        Dim PontosProducao As String()
        Dim PontoProducao As String

        Try

            ' The delivery-centre procedure is keyed by the coupon, not by the table number.
            PontoProducaoCol = RetornaDataSet(Conn, "EXEC Seleciona_Produtos_Cancelamento_Conta_Central_Entrega " & banco(CupomCE, False), False, True)

            If PontoProducaoCol.Tables(0).Rows.Count > 0 Then

                ' The products are grouped by distinct print location in the same way as the table
                ' version.
                PontosProducao = (From s As DataRow In PontoProducaoCol.Tables(0).Rows Select LocalImpressao = s("Local Impressão").ToString()).Distinct().ToArray()

                ' The result of each print call is ignored, so a failed print does not change the
                ' return value.
                For Each PontoProducao In PontosProducao
                    GerarCancelamentoProducaoConta(
                        Conn,
                        PontoProducao,
                        ArquivoINI,
                        Mesa,
                        Operador,
                        dtHora,
                        OpTela,
                        Motivo,
                        False, 'se for central de entrega Não marca o motoboy como bloqueado
                        CupomCE,
                        PontoProducaoCol.Tables(0).[Select]("[Local Impressão] = '" & PontoProducao.Replace("'", "''") & "'")
                    )
                Next PontoProducao
            End If
            ' An empty result also returns True. Only an exception returns False.
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

End Class
End Namespace
