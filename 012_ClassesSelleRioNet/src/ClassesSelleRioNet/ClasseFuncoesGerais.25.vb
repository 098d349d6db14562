' Sale, bill-cancellation, accounts-payable and cash-register routines that each build a
' stored-procedure call as one string, with values formatted by the Formata_* and crt* helpers,
' and run it through InserirAtualizaRegistro, DeletaRegistro or DBUtil.QueryExecuteBD. Each
' function reports success as a Boolean that starts False and becomes True only after its last
' database step succeeds. Exceptions are caught inside each function and reported by message box
' or by MontaMsgErro/MontaInsertErro, so callers see only False. Cancelling a bill runs through
' NumeroCancelaConta, which reads the closed bill and its subtotal, writes the cancellation
' through ContaInserirCancelamento, removes the closing, may reset the table status, and finally
' calls ZerarDescontoFidelidade. The functions share class-level and configuration state: Config
' values, the Retorno result fields, CupomAberto and the loyalty discount fields.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Runtime.InteropServices

Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Compartilhados
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.BancoDados.RetornoDadosBD
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Cadastros
Imports ClassesSelleRioNet.Entidades
Imports ClassesSelleRioNet.Integracoes
Imports ClassesSelleRioNet.Vendas

Imports Util.Conversoes

Imports ClassesSelleRioNet.BancoDados.UtilSQL
Imports RenroNex.Helpers.BancoDados.Vendas


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Copies a stock product into a composition row for the sale: it reads the product from the
    ''' server connection (strConnServer) and writes through strConn. Each gap in the product row is
    ''' filled with an empty or default value.
    ''' </summary>
    Public Function VendeComposicao(ByVal strConn As String, ByVal strConnServer As String,
                                    ByVal Produto As String, ByVal Quantidade As String,
                                    ByVal ContadorInteiros As String, ByVal Periodo As String,
                                    ByVal DataCaixa As String, ByVal Loja As String,
                                    ByVal TbProduto As Boolean, ByVal TemWEB As Boolean,
                                    ByVal GuidVendaGravar As String) As Boolean

        'declarando Variaves
        Dim Contador As Short
        '------------------------


        VendeComposicao = False
        ' Any exception is logged through MontaMsgErro and MontaInsertErro and leaves the result
        ' False. No partial insert can occur, because the single database write is the last step.
        Try
            'Buscando produto para incluir as outras informações
            Dim dsComposicao As DataSet
            ' Both the product code and the store are sent as numbers to EstoqueSelectProduto, so
            ' the lookup is per store.
            dsComposicao = RetornaDataSet(strConnServer, "Execute EstoqueSelectProduto " &
                                          Formata_Numerico_Dados(Produto) & "," & Formata_Numerico_Dados(Loja), TemWEB, True)

            ' A product with no row for this store is not an error: the function returns True and
            ' inserts nothing.
            If dsComposicao.Tables(0).Rows.Count = 0 Then
                VendeComposicao = True
                GoTo Sair_Funcao
            Else

                'Montando SQL
                Dim StrSQL As String
                ' Recebimento_Inserir_Composicoes takes its arguments by position. Adding,
                ' removing or reordering any of the appended values shifts every later one into
                ' the wrong parameter.
                StrSQL = "Execute Recebimento_Inserir_Composicoes "
                ' Contador is never assigned, so it keeps its default of zero and every column is
                ' read from the first returned row only.
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Código Produto")) Then
                    StrSQL += Formata_Numerico_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Código Produto"))
                Else
                    StrSQL += Formata_Numerico_Nulo_Dados("")
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Nome Produto")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Nome Produto"))
                Else
                    StrSQL += "," & Formata_Texto_Dados("")
                End If
                StrSQL += "," & Formata_Texto_Dados("") 'Grupo
                ' The caller's Quantidade is used instead of any quantity from the product row.
                StrSQL += "," & Formata_Numerico_Dados(Quantidade)
                'tipo do produto (ALteração)
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Unidade")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Unidade"))
                Else
                    StrSQL += "," & Formata_Texto_Dados("")
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Grupo")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Grupo"))
                Else
                    StrSQL += "," & Formata_Texto_Dados("")
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Subgrupo")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Subgrupo"))
                Else
                    StrSQL += "," & Formata_Texto_Dados("")
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Preço Venda")) Then
                    StrSQL += "," & Formata_Numerico_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Preço Venda"))
                Else
                    StrSQL += "," & Formata_Numerico_Dados("")
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Fornecedor")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Fornecedor"))
                Else
                    StrSQL += "," & Formata_Texto_Dados("")
                End If
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Codigo
                ' Periodo, Loja, ContadorInteiros, DataCaixa, TbProduto and GuidVendaGravar are
                ' the only values taken from the caller. Everything else comes from the product
                ' row or is a fixed constant.
                StrSQL += "," & Formata_Texto_Dados(Periodo)
                StrSQL += "," & Formata_Numerico_Dados(Loja)
                ' The composition row is always sent with this flag set to True, whatever the
                ' stock product holds.
                StrSQL += "," & Formata_Booelano_Dados(True) 'Fora de Linha
                StrSQL += "," & Formata_Texto_Dados("")
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Não Exibir no Cardápio")) Then
                    StrSQL += "," & Formata_Booelano_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Não Exibir no Cardápio"))
                Else
                    StrSQL += "," & Formata_Booelano_Dados(False) 'Não exibir no Cardápio
                End If
                StrSQL += "," & Formata_Booelano_Dados(False) 'Exibir no Cardapio Sob Pedido
                StrSQL += "," & Formata_Booelano_Dados(False) 'Vendido Por Kg
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Custo Por Kg
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Custo Por Kg
                ' The row is always marked as fully registered, so the procedure does not need any
                ' further data for it.
                StrSQL += "," & Formata_Booelano_Dados(True) 'Cadastro Completo?
                StrSQL += "," & Formata_Numerico_Nulo_Dados(ContadorInteiros) 'Contador Inteiro
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Local Impressão")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Local Impressão"))
                Else
                    ' A missing print location is sent through the nullable text formatter. Most
                    ' other missing text columns are sent as empty text through
                    ' Formata_Texto_Dados instead.
                    StrSQL += "," & Formata_Texto_Nulo("")
                End If
                StrSQL += "," & Formata_Booelano_Dados(False) 'Zerado
                StrSQL += "," & Formata_Texto_Dados("")
                StrSQL += "," & Formata_Data_Dados_ST(DataCaixa)
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Posicao Lista
                StrSQL += "," & Formata_Texto_Dados("") 'Posicao Lista
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Produto Composto")) Then
                    StrSQL += "," & Formata_Booelano_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Produto Composto"))
                Else
                    StrSQL += "," & Formata_Booelano_Dados(False) 'Produto Composto
                End If
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Teclado
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Posição
                StrSQL += "," & Formata_Numerico_Dados("") 'Posição
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Imposto")) Then
                    StrSQL += "," & Formata_Numerico_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Imposto")) 'Imposto
                Else
                    StrSQL += "," & Formata_Numerico_Dados("") 'Imposto
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Tributo")) Then
                    StrSQL += "," & Formata_Texto_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Tributo")) 'Tributo
                Else
                    StrSQL += "," & Formata_Texto_Nulo("") 'Tributo
                End If

                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Tipo Custo
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Preço Compra")) Then
                    StrSQL += "," & Formata_Numerico_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Preço Compra"))
                Else
                    StrSQL += "," & Formata_Numerico_Dados("") 'Preço de Compra
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Pesável")) Then
                    StrSQL += "," & Formata_Booelano_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Pesável"))
                Else
                    StrSQL += "," & Formata_Booelano_Dados(False) 'Pesável
                End If
                If Not IsDBNull(dsComposicao.Tables(0).Rows(Contador).Item("Dividido por")) Then
                    StrSQL += "," & Formata_Numerico_Dados(dsComposicao.Tables(0).Rows(Contador).Item("Dividido por")) 'Dividido por
                Else
                    ' A null divisor defaults to "1" rather than empty, so a quantity divided by
                    ' it stays unchanged.
                    StrSQL += "," & Formata_Numerico_Dados("1") 'Dividido por
                End If
                StrSQL += "," & Formata_Numerico_Nulo_Dados("") 'Tributo
                StrSQL += "," & Formata_Booelano_Dados(False) 'ICMS
                StrSQL += "," & Formata_Booelano_Dados(False) 'ISS
                StrSQL += "," & Formata_Booelano_Dados(False) 'PIS
                StrSQL += "," & Formata_Booelano_Dados(False) 'COFINS
                StrSQL += "," & Formata_Booelano_Dados(False) 'IPI
                StrSQL += "," & Formata_Booelano_Dados(False) 'II
                StrSQL += "," & Formata_Booelano_Dados(False) 'IPI Inclusso
                StrSQL += "," & Formata_Booelano_Dados(False) 'COFINS Inclusso
                ' TbProduto is the only caller-supplied Boolean in the list and fills the last
                ' flag slot before the sale Guid.
                StrSQL += "," & Formata_Booelano_Dados(TbProduto) 'PIS Inclusso
                StrSQL += "," & crtTextoNullo(GuidVendaGravar) 'Guid
                'Inserindo Produto
                If InserirAtualizaRegistro(strConn, StrSQL, TemWEB) = False Then
                    VendeComposicao = False
                    GoTo Sair_Funcao
                Else
                    VendeComposicao = True
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Sair_Funcao:
    End Function

    ''' <summary>
    ''' Marks which register number and date are in use on this local data server, and/or clears
    ''' that mark. Delete runs before Insert, so passing both replaces the existing mark. Passing
    ''' neither returns True without touching the database.
    ''' </summary>
    Public Function ColocaCaixaemUSO(ByVal Delete As Boolean, ByVal Insert As Boolean, ByVal CxNumero As String, ByVal CxData As String, ByVal arzLoja As String) As Boolean
        ColocaCaixaemUSO = False
        Dim ConnLocal As String
        ' The main data connection is preferred. When TestaConexao fails on it, the local
        ' connection is used instead, so the mark can still be written while the main server is
        ' unreachable.
        If TestaConexao(Config.ConexaoDados) = True Then
            ConnLocal = Config.ConexaoDados
        Else
            ConnLocal = Config.ConexaoDadosLocal
        End If
        Try
            If Delete = True Then
                ' The delete is keyed only by the local server name, so it clears whatever
                ' register mark that server had, whichever register number was in use.
                If DBUtil.QueryExecuteBD(ConnLocal, "Execute CaixasemUso_Delete " & crtTexto(Config.ServidorDadosLocal), False, True, False) = False Then
                    ColocaCaixaemUSO = False
                    GoTo Sair_Funcao
                End If
            End If
            If Insert = True Then
                ' A failed delete has already jumped out, so the insert never runs on top of a
                ' stale mark.
                If DBUtil.QueryExecuteBD(ConnLocal, "Execute CaixasemUso_Insert " & crtTexto(Config.ServidorDadosLocal) & "," & crtNumero(CxNumero) & "," & crtData(CxData) & "," & crtNumero(arzLoja), False, True, False) = False Then
                    ColocaCaixaemUSO = False
                    GoTo Sair_Funcao
                End If
            End If
            ColocaCaixaemUSO = True
        Catch err As Exception
            ' On an exception the user sees the message and the function returns False.
            MsgBox(err.Message)
        End Try
Sair_Funcao:
    End Function

    ''' <summary>
    ''' Checks whether a SQL Server instance on the named machine accepts a connection, using the
    ''' configured database and local credentials.
    ''' </summary>
    Public Function ConexaoRemotaPC(ByVal NomePC As String) As Boolean
        ConexaoRemotaPC = False
        Try
            ' With Pooling set to false, each call opens a real new connection instead of reusing
            ' a pooled one, so the test reflects reachability at that moment.
            Dim ConnRemota As String = "data source=" & NomePC & ";DataBase=" & Config.BancoDados & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
            Dim Con As New SqlClient.SqlConnection(ConnRemota)
            Con.Open()
            Con.Close()
            ' True is returned only when Open succeeded. Any exception falls into the empty Catch
            ' and leaves the initial False.
            Return True
        Catch err As Exception
        End Try
    End Function

    ''' <summary>
    ''' Records a payment (or its reversal, through the Pagamento flag) for one accounts-payable
    ''' entry, identified by Controle and Loja, with a single call to Contas_Pagar_Pagamento.
    ''' </summary>
    Public Function PagamentoContaPagar(ByVal strConn As String, ByVal Controle As String, ByVal Loja As String,
                                        ByVal Pagamento As Boolean, ByVal DataPgto As String, ByVal ValorPgto As String,
                                        ByVal Operador As String, ByVal Historico1 As String, ByVal ContaFinanceira As String,
                                        ByVal Cheque As String, ByVal EmissaoPgto As String, ByVal Multiplo As Boolean) As Boolean

        PagamentoContaPagar = False
        Try
            'Montando SQL
            Dim StrSQL As String
            StrSQL = "Execute Contas_Pagar_Pagamento "
            StrSQL += Formata_Numerico_Dados(Controle)
            StrSQL += "," & Formata_Numerico_Dados(Loja)
            StrSQL += "," & Formata_Booelano_Dados(Pagamento)
            StrSQL += "," & Formata_Data_Dados_ST(DataPgto)
            ' Value and financial account go through the nullable numeric formatter, so they may
            ' be empty. Controle and Loja use the non-null formatter.
            StrSQL += "," & Formata_Numerico_Nulo_Dados(ValorPgto)
            ' The recording time is taken from the local clock at call time, separate from the
            ' payment date DataPgto supplied by the caller.
            StrSQL += "," & Formata_DataHora_Dados_ST(Now) 'DataHora Pagamento
            StrSQL += "," & Formata_Texto_Dados(Operador)
            StrSQL += "," & Formata_Texto_Dados(Historico1)
            StrSQL += "," & Formata_Numerico_Nulo_Dados(ContaFinanceira)
            StrSQL += "," & Formata_Texto_Dados(Cheque)
            StrSQL += "," & Formata_Data_Dados_ST(EmissaoPgto)
            StrSQL += "," & Formata_Booelano_Dados(Multiplo)
            'Gravando Pagamento
            If InserirAtualizaRegistro(strConn, StrSQL, Config.TemWEB) = False Then
                PagamentoContaPagar = False
                GoTo Sair_Funcao
            Else
                PagamentoContaPagar = True
            End If
        Catch err As Exception
            MontaMsgErro(err.Message, True)
            MontaInsertErro(err.Message)
        End Try
Sair_Funcao:
    End Function

    Public Function Verifica_Cancela_Ultimo() As Boolean
        Verifica_Cancela_Ultimo = False
        Try
            Verifica_Cancela_Ultimo = True
        Catch err As Exception
            MontaMsgErro(err.Message, True)
            MontaInsertErro(err.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels the current closing of a table or delivery number (Mesa). It reads the latest closed
    ''' bill and its subtotal, records a cancellation, deletes the closing and, when Reabre is set,
    ''' puts the number back into an open status. The database steps run in that order, and a
    ''' failure at any step stops the later ones.
    ''' </summary>
    Public Function NumeroCancelaConta(ByVal ConnL As String, ByVal ConnR As String, ByVal Mesa As String, ByVal Motivo As String,
                                       ByVal Operador As String, ByVal Loja As String, ByVal dtHora As String, ByVal dtCaixa As String,
                                       ByVal Reabre As Boolean, ByVal CxCancelamento As String, ByVal OpTela As String,
                                       Optional arzAUTO As Boolean = True, Optional ByVal guidVendaGravar As String = Nothing, Optional NumeroSerieECF As String = "", Optional ByVal Cupom As String = "") As Boolean

        NumeroCancelaConta = False
        Dim NumeroCupom As String
        Dim Telefone As String
        Dim Pessoas As String
        Dim Periodo As String
        Dim CliLoja As String
        Dim CliCodigo As String
        Dim Valor As String

        Dim strCFe As String

        Dim CupomFiscal As String

        Dim COO As String

        Try
            CupomFiscal = NumeroSerieECF

            ' When no sale Guid is supplied, it is derived from the table number. It must parse as
            ' a Guid, because ZerarDescontoFidelidade receives Guid.Parse of it at the end.
            If IsNothing(guidVendaGravar) Then
                guidVendaGravar = GetGuidVenda(C_dblCampo(Mesa)).ToString
            End If

            ' ORDER BY [Data/Hora Fechamento] DESC makes the first returned row the most recent
            ' closing for this table, so that closing is the one read.
            If ProcuraCampoBD15("Nº Cupom", "Período", "Telefone", "Nº Pessoas", "Numero Sequencia", "Código Cliente",
                "Loja Cliente", "COO", "", "", "", "", "", "", "", ConnR, "SELECT * FROM [Contas Fechadas] WHERE [Mesa] = " & crtNumero(Mesa) & " ORDER BY [Data/Hora Fechamento] DESC", False, True) = False Then

                NumeroCancelaConta = False
                GoTo Sair_Funcao
            End If

            'Atribuindo Valor
            COO = Retorno7
            NumeroCupom = Retorno1
            Periodo = Retorno2
            Telefone = Retorno3
            Pessoas = Retorno4
            CliCodigo = Retorno5
            CliLoja = Retorno6
            strCFe = Retorno8

            ' A caller can restrict the cancellation to one coupon. For example, Cupom "120"
            ' against a latest closing with coupon "118" returns True without changing anything.
            ' An empty Cupom skips this check.
            If Cupom <> "" AndAlso Cupom <> NumeroCupom Then
                Return True
            End If

            ' The cancelled value is the table's current subtotal from Vendas_Calcula_Subtotal,
            ' read here before the closing is deleted.
            If ProcuraCampoBD1("Subtotal", ConnR, "Execute Vendas_Calcula_Subtotal " & crtNumero(Mesa), False, True) = True Then
                Valor = Retorno1
            Else
                NumeroCancelaConta = False
                GoTo Sair_Funcao
            End If


            ' The cancellation record is written only when the shared CupomAberto flag is False.
            ' The delete and status steps below run either way.
            If CupomAberto = False Then
                If ContaInserirCancelamento(ConnL, NumeroCupom, Mesa, Operador, Periodo, Telefone, Motivo, Pessoas, Valor,
                                        CliLoja, Loja, CliCodigo, dtHora, dtCaixa, True, CxCancelamento, "", arzAUTO, strCFe, OpTela, COO, "", guidVendaGravar, CupomFiscal, "", "", False, "") = False Then
                    NumeroCancelaConta = False
                    GoTo Sair_Funcao
                End If
            End If
            'Deletando Cliente da Mesa
            If DBUtil.QueryExecuteBD(ConnR, "Execute Fechamento_Conta_Delete " & crtNumero(Mesa), False, True, False) = False Then
                NumeroCancelaConta = False
                GoTo Sair_Funcao
            End If
            'Atualizando Status Cliente MesaStatus
            If Reabre = True Then
                ' Delivery numbers go back to "ENTREGA". Anything else is set to "MESA ABERTA".
                If OpTela = "Entrega" Then
                    If NumeroStatusUpdate(ConnR, Mesa, "ENTREGA", False) = False Then
                        NumeroCancelaConta = False
                        GoTo Sair_Funcao
                    End If
                Else
                    ' And does not short-circuit, so the status update always runs. Its failure
                    ' ends the function only when OpTela is "Mesa". For any other screen name, the
                    ' result is ignored and the function continues.
                    If NumeroStatusUpdate(ConnR, Mesa, "MESA ABERTA", False) = False And OpTela = "Mesa" Then
                        NumeroCancelaConta = False
                        GoTo Sair_Funcao
                    End If
                End If
            End If

            ' The loyalty reset runs last, after the database changes. If the Guid does not parse
            ' here, the exception reaches the Catch and the function returns False, with the
            ' earlier steps already applied.
            ZerarDescontoFidelidade(Guid.Parse(guidVendaGravar))

            NumeroCancelaConta = True
        Catch err As Exception
            ' Exceptions are shown to the user and the function returns False.
            MsgBox(err.Message)
        End Try
Sair_Funcao:
    End Function

    ''' <summary>
    ''' Writes one cancellation record through Contas_Inserir_Cancelamento, passing every argument
    ''' by position. The parameter order here must match the procedure's order exactly.
    ''' </summary>
    Public Function ContaInserirCancelamento(ByVal Conn As String, ByVal Cupom As String, ByVal Mesa As String, ByVal Operador As String, ByVal Periodo As String, ByVal Telefone As String,
                                             ByVal Motivo As String, ByVal Pessoas As String, ByVal Valor As String, ByVal CodigoCliente As String, ByVal Loja As String, ByVal SequenciaMesa As String,
                                             ByVal DataHora As String, ByVal DataCaixa As String, ByVal TableLocal As Boolean, ByVal Caixa As String, ByVal TpPagamento As String, ByVal Automatico As Boolean,
                                             ByVal COO As String, ByVal Setor As String, ByVal LjCliente As String, ByVal NomeClienteBalcao As String, ByVal guidVendaGravar As String, ByVal NumeroSerieECF As String,
                                             Optional ByVal guidNFe As String = Nothing, Optional ByVal chaveCFe As String = "",
                                             Optional ByVal VendaSAT As Boolean = False,
                                             Optional ByVal chaveCFeCancelamento As String = "") As Boolean


        ContaInserirCancelamento = False
        Try
            ' The sector comparison ignores case. For example, "Balcão" becomes "BALCÃO" under
            ' UCase and is then sent as "Balcao" without the accent.
            If UCase(Setor) = "BALCÃO" Then
                Setor = "Balcao"
            Else
                Setor = Setor
            End If

            'montando o SQL
            Dim SQL As String
            SQL = "Execute Contas_Inserir_Cancelamento "
            SQL += crtNumero(Cupom)
            ' Mesa, CodigoCliente, SequenciaMesa, COO and the sale Guid go through the nullable
            ' formatters. The remaining numeric values use crtNumero.
            SQL += "," & crtNumeroNullo(Mesa)
            SQL += "," & crtTexto(Operador)
            SQL += "," & crtNumero(Periodo)
            SQL += "," & crtTexto(Telefone)
            SQL += "," & crtTexto(Motivo)
            SQL += "," & crtNumero(Pessoas)
            SQL += "," & crtNumero(Valor)
            SQL += "," & crtNumeroNullo(CodigoCliente)
            SQL += "," & crtNumero(Loja)
            SQL += "," & crtNumeroNullo(SequenciaMesa)
            SQL += "," & crtdtHora(DataHora)
            SQL += "," & crtData(DataCaixa)
            SQL += "," & crtBooleano(TableLocal)
            SQL += "," & crtNumero(Caixa)
            SQL += "," & crtTexto(TpPagamento)
            SQL += "," & crtBooleano(Automatico)
            SQL += "," & crtNumeroNullo(COO)
            SQL += "," & crtTexto(Setor)
            SQL += "," & crtNumero(LjCliente)
            SQL += "," & crtTexto(NomeClienteBalcao)
            SQL += "," & crtTextoNullo(guidVendaGravar)
            SQL += "," & crtTexto(NumeroSerieECF)
            ' A null, empty or whitespace-only NFe Guid is sent as SQL null instead of text.
            If String.IsNullOrWhiteSpace(guidNFe) Then
                SQL += ",null"
            Else
                SQL += "," & crtTexto(guidNFe)
            End If

            SQL += "," & crtTexto(chaveCFe)
            SQL += "," & crtBooleano(VendaSAT)

            ' Only a null or empty cancellation key becomes NULL. A whitespace-only key is still
            ' sent as text, unlike the NFe Guid check above.
            If String.IsNullOrEmpty(chaveCFeCancelamento) Then
                SQL += ", NULL"
            Else
                SQL += "," & crtTexto(chaveCFeCancelamento)
            End If

            'executando
            If DBUtil.QueryExecuteBD(Conn, SQL, False, True, False) = True Then
                ContaInserirCancelamento = True
            Else
                ContaInserirCancelamento = False
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes one item (Contador) from a table's sale. It checks stock reversal first for
    ''' non-complement items, clears the register ticket, removes any happy-hour entry and loyalty
    ''' redemption for the item, and finally deletes the movement. Only that last delete decides the
    ''' result.
    ''' </summary>
    Public Function VendaExcluiProduto(ByVal ConnL As String, ByVal ConnR As String, ByVal arzMesa As String,
                                   ByVal Contador As String, ByVal Motivo As String, ByVal arzHist As Boolean,
                                   ByVal Operador As String, ByVal Loja As String, ByVal dtExclusao As String,
                                   ByVal dtCaixa As String, ByVal Encerrado As Integer, ByVal UF As String,
                                   ByVal TelaTP As String, Optional ByVal CEHabilitado As Boolean = False, Optional ByVal CECentral As Boolean = False,
                                   Optional ByVal EspecialDelete As Boolean = True, Optional ByVal ItemComplemento As Boolean = False,
                                   Optional ByVal GECF_Balcao As Boolean = False, Optional ByVal guidVendaGravar As String = Nothing,
                                   Optional ByVal NumeroSerieECF As String = "", Optional ByVal COO As String = "") As Boolean

        VendaExcluiProduto = False
        Try
            'Verifica a Conexão a ser usada no caso de estar off-line
            Dim Conn As String
            ' An off-line terminal works against the local connection. Otherwise the remote one is
            ' used for every delete below.
            If FTPFlexivel.ComCLS.TerminalOffLine = True Then
                Conn = ConnL
            Else
                Conn = ConnR
            End If

            Dim strTemWEB As Boolean
            strTemWEB = Config.TemWEB

            'Verificando se a central de entrega está habilitada
            If Config.Config_Entrega_Central_de_Entrega_Habilitado = True Then
                ' With the central delivery setup enabled, the web flag is forced off. This flag
                ' is used only for the stock check and the final movement delete; the happy-hour
                ' and loyalty deletes still use Config.TemWEB.
                strTemWEB = False
            End If

            ' Complement items skip the stock check entirely. Every other item runs it before
            ' anything is deleted.
            If ItemComplemento = False Then
                Call VerificarBaixaEstoque(ConnL, ConnR, arzMesa, Contador, Motivo, arzHist,
                                       Operador, Loja, dtExclusao, dtCaixa, Encerrado, UF, TelaTP,
                                       CEHabilitado, CECentral, EspecialDelete, ItemComplemento,
                                       GECF_Balcao, guidVendaGravar, strTemWEB, NumeroSerieECF, COO)
            End If

            'Excluindo Item do happy Hour
            If TicketECF_Limpa(Config.TerminalNumero) = False Then
                Return False
            End If

            Dim SQLhappy As String
            SQLhappy = "Execute ItensHappyHour_Delete "
            SQLhappy += crtNumero(arzMesa)
            SQLhappy += "," & crtNumero(Contador)
            ' The happy-hour delete result is ignored, so an item with no happy-hour entry does
            ' not stop the removal.
            DeletaRegistro(Conn, SQLhappy, Config.TemWEB)

            'Exluir Ponto caso seja resgate monetário de pontos de fidelidade
            If Not IsNothing(guidVendaGravar) And Not String.IsNullOrEmpty(Contador) Then

                Dim SQLPontosFidelidade As String = String.Format("Execute OfertaFidelidadeWebResgateDelete {0},{1},{2}",
                                                                  crtTexto(guidVendaGravar), crtNumero(Contador), C_boolCampo(False, False))
                DeletaRegistro(Conn, SQLPontosFidelidade, Config.TemWEB)

                'Exluir Ponto caso seja resgate monetário de pontos de fidelidade
                VerificaPontoFidelidade(Guid.Parse(guidVendaGravar))
            End If

            'Montando SQL
            Dim SQL As String
            SQL = "Execute Vendas_Deleta_Produto_Movimentacao "
            SQL += crtNumero(arzMesa)
            SQL += "," & crtNumero(Contador)
            ' Encerrado is sent as a number and EspecialDelete as a Boolean. Both are passed
            ' through unchanged for Vendas_Deleta_Produto_Movimentacao to act on.
            SQL += "," & crtNumero(Encerrado)
            SQL += "," & crtBooleano(EspecialDelete)

            'Deletando Produto da Mesa
            VendaExcluiProduto = DeletaRegistro(Conn, SQL, strTemWEB)

        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Function

    ''' <summary>
    ''' A cancelled bill keeps no loyalty exchange: the discount and points VerificaOfertaFidelidade
    ''' read for the sale go back to zero.
    ''' </summary>
    Public Sub ZerarDescontoFidelidade(ByVal guidVenda As Guid)
        ' Both values are class-level fields rather than data keyed by the given sale, so
        ' resetting them clears the loyalty state for whichever sale this instance is currently
        ' handling.
        DescontoTrocaFidelidade = 0
        PontosResgate = 0
    End Sub

End Class
End Namespace
