' Records till receipts and cash-register entries by building SQL Server stored-procedure calls as
' concatenated text and running them through the class's shared helpers. RecebimentoInsert posts a
' receipt and, when financial control is enabled, chains into calendar, payable and payment
' routines for cash and cash withdrawals. The Livro Caixa routines insert, update and soft-delete
' cash-book rows, and each of them follows its write with FinanceiroAlteraSaldo so the account
' balance moves by the row's net effect. Lookup helpers pass results back through the shared
' Retorno1–Retorno5 values, so each read of those values depends on the call just before it.
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports System.Security
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports ICSharpCode.SharpZipLib.Zip
Imports DevExpress.XtraEditors
Imports EmissorEletronico
Imports System.Drawing.Bitmap
Imports Microsoft.Win32
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ECF.Bematech
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Transactions
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ' Recebimentos
    Public Function RecebimentoInsert(ByVal Conexao As String, ByVal Loja As String, ByVal dtCaixa As String, ByVal Caixa As String,
                                      ByVal Fechamento As String, ByVal Operador As String, ByVal TipoPagamento As String, ByVal Lote As String,
                                      ByVal Valor As String, ByVal ContaDeposito As String, ByVal dtVencimento As String,
                                      ByVal Cartao As Boolean, ByVal Ticket As Boolean, ByVal Periodo As String, ByVal Plano1 As String,
                                      ByVal Plano2 As String, ByVal Controle As String, ByVal Credor As String, ByVal WEB As Boolean,
                                      ByVal conn As claConnection, ByVal NumeroDocumentoDebitoAutomatico As Integer) As Boolean

        Dim Comando As String
        Dim Taxa As String
        Dim numero_controle_insert As String
        Dim pERCENTUAL As String
        ' The Catch block has no Return, so after an exception the caller gets this initial False
        ' once the message box has been shown.
        RecebimentoInsert = False

        Try
            ' Arguments are appended in a fixed order that has to match the stored procedure's
            ' parameter list, because each value is passed by position and not by name.
            Comando = "Execute Conciliacao_Inserir_Recebimentos "

            Comando &= crtNumero(Loja)
            Comando &= "," & crtData(dtCaixa)
            Comando &= "," & crtNumero(Caixa)
            Comando &= "," & crtNumero(Fechamento)
            Comando &= "," & crtTexto(Operador)
            Comando &= "," & crtTexto(TipoPagamento)
            Comando &= "," & crtTexto(Lote)
            Comando &= "," & crtNumero(Valor)
            Comando &= "," & crtNumeroNullo(ContaDeposito)
            ' Due dates for cheques, cards and tickets go through ValidaFimSemana first; other
            ' payment types keep the date exactly as it was given. Only this test upper-cases
            ' TipoPagamento; the tests further down compare it exactly as written.
            If UCase(TipoPagamento) = "CHEQUE" Or Cartao = True Or Ticket = True Then
                Comando &= "," & crtData(ValidaFimSemana(dtVencimento))
            Else
                Comando &= "," & crtData(dtVencimento)
            End If
            ' When the payment is neither card nor ticket, the full value is sent as the net
            ' amount together with a 0 percentage. Cards and tickets get a rate deducted instead.
            If Cartao = False And Ticket = False Then
                Comando &= "," & crtNumero(Valor)
                Comando &= "," & crtNumero(0)
            Else
                ' If VencimentoRetornoData returns False, the rate falls back to 0 and the net
                ' amount equals Valor. If it returns True, the rate is read from Retorno2, which
                ' that call is relied on to fill.
                If VencimentoRetornoData(Conexao, TipoPagamento, Cartao, Loja, WEB) = False Then
                    pERCENTUAL = 0
                Else
                    pERCENTUAL = Retorno2
                End If
                ' The net amount is the value minus its percentage. For example, Valor 100 with a
                ' 3 percent rate gives 100 - 100*3/100 = 97, which is sent formatted, followed by
                ' the 3 itself.
                Taxa = CDbl2(Valor) - CDbl2(CDbl2(Valor) * CDbl2(pERCENTUAL) / 100)
                Comando &= "," & crtNumero(FormataPreco(Taxa))
                Comando &= "," & crtNumero(pERCENTUAL)
            End If
            ' This flag is True only for these five literal type names, matched case-sensitively.
            ' Every other type, including cards and tickets, sends False.
            If TipoPagamento = "DINHEIRO" Or TipoPagamento = "ASSINADA" Or TipoPagamento = "CORTESIA" Or TipoPagamento = "CONTRA VALE" Or TipoPagamento = "SANGRIA DINHEIRO" Then
                Comando &= "," & crtBooleano(True)
            Else
                Comando &= "," & crtBooleano(False)
            End If
            Comando &= "," & crtBooleano(Cartao)
            Comando &= "," & crtBooleano(Ticket)
            ' dtCaixa is sent a second time, here formatted as a date-time instead of a plain
            ' date.
            Comando &= "," & crtdtHora(dtCaixa)
            Comando &= "," & crtNumero(Periodo)
            Comando &= "," & crtTexto(Plano1)
            Comando &= "," & crtTexto(Plano2)
            Comando &= "," & crtNumero(Controle)
            Comando &= "," & crtNumero(NumeroDocumentoDebitoAutomatico)

            ' When a claConnection is given, the command runs on it, presumably inside that
            ' connection's own unit of work. Otherwise the command runs as a standalone insert
            ' over the Conexao string. In both cases a failure returns False before any financial
            ' posting happens.
            If conn IsNot Nothing Then
                If conn.ExecutaComando(Comando) = False Then
                    Return False
                Else
                    Comando = Nullo
                End If
            Else
                If InserirAtualizaRegistro(Conexao, Comando, WEB) Then
                    Comando = Nullo
                Else
                    Return False
                End If
            End If

            ' Financeiro
            If Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro Then
                ' The financial postings below happen only when controle financeiro is enabled in
                ' the configuration, and only for DINHEIRO and SANGRIA DINHEIRO. Every other
                ' payment type returns True straight after the receipt insert.
                Comando = Nullo
                If TipoPagamento = "DINHEIRO" Then
                    ' Looks up the control number of the cash receipt just inserted for this
                    ' store, day, till and closing. The next call reads it from Retorno1.
                    Comando = "Execute Recebimento_Procura_Controle "
                    Comando &= crtNumero(Loja)
                    Comando &= "," & crtData(dtCaixa)
                    Comando &= "," & crtNumero(Caixa)
                    Comando &= "," & crtNumero(Fechamento)
                    Comando &= "," & crtTexto(TipoPagamento)
                    Comando &= "," & crtBooleano(True)

                    If ProcuraCampos1("N Controle", Conexao, Comando, WEB) = False Then
                        Return False
                    Else
                        ' The calendar entry's description is built from the till date, closing
                        ' and till. For example, till 2 at closing 5 gives "MOVIMENTO DO DIA
                        ' <short date> - FECHAMENTO 5 - CAIXA 2".
                        If CalendarioInsertFinanceiro(Conexao, ContaDeposito, Loja, dtCaixa, Valor, Nullo, Operador, Valor, Retorno1, TipoPagamento, Fechamento, Caixa,
                                                      Plano1, Plano2, 0, "MOVIMENTO DO DIA " & CDate(dtCaixa).ToShortDateString & " - FECHAMENTO " & Fechamento & " - CAIXA " & Caixa,
                                                      Now, dtCaixa, Credor, False) = False Then
                            Return False
                        End If
                    End If
                End If

                If TipoPagamento = "SANGRIA DINHEIRO" Then
                    ' A cash withdrawal is first booked as a payable. That call must come first,
                    ' because its Retorno1 supplies the control number that the calendar entry and
                    ' the payment below both use.
                    If ContaPagarInsert(Conexao, Operador, Now, dtVencimento, Credor, Valor, Nullo, Nullo, False, Nullo, Plano1, Plano2,
                                        "SANGRIA DO DIA " & CDate(dtCaixa).ToShortDateString, Loja, False, 0, WEB, False,
                                        Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, "", Nothing, False) Then
                        numero_controle_insert = Retorno1
                    Else
                        Return False
                    End If

                    If CalendarioInsertFinanceiro(Conexao, ContaDeposito, Loja, dtCaixa, Valor, Nullo, Operador, Valor, 0, TipoPagamento, Fechamento, Caixa, Plano1, Plano2,
                                                  numero_controle_insert, "SANGRIA DO DIA " & CDate(dtCaixa).ToShortDateString, Now, dtCaixa, Credor, False) = False Then
                        Return False
                    End If

                    ' Settles the payable just created for the full value, dated now and charged
                    ' to ContaDeposito. A withdrawal therefore ends up recorded as already paid.
                    If PagamentoContaPagar(Conexao, numero_controle_insert, Loja, True, Now, Valor, Operador, "SANGRIA DO DIA " & CDate(dtCaixa).ToShortDateString, ContaDeposito, "", Now, False) = False Then
                        Return False
                    End If
                End If

            End If

            ' Nothing here rolls back earlier steps: if a later financial step fails, the receipt
            ' and any postings already written stay in place.
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    '******************************Diferencas Caixa******************************************

    Public Function DiferencasCaixaInserir(ByVal strConn As String, ByVal DataCaixa As String, ByVal NºCaixa As String, ByVal Loja As String, ByVal NºFechamento As String,
                                           ByVal Operador As String, ByVal TipoPagamento As String, ByVal Diferenca As String, ByVal Periodo As String) As Boolean
        ' Inserts one till difference for a payment type through Diferencas_Caixa_Inserir. It
        ' returns True only when the insert succeeds.
        Dim strSQL As String

        DiferencasCaixaInserir = False


        Try
            strSQL = "Execute Diferencas_Caixa_Inserir "
            strSQL &= Formata_Data_Dados_ST(DataCaixa)
            strSQL &= "," & Formata_Numerico_Dados(NºCaixa)
            strSQL &= "," & Formata_Numerico_Dados(Loja)
            strSQL &= "," & Formata_Numerico_Dados(NºFechamento)
            strSQL &= "," & Formata_Texto_Dados(Operador)
            strSQL &= "," & Formata_Texto_Dados(TipoPagamento)
            strSQL &= "," & Formata_Numerico_Dados(Diferenca)
            strSQL &= "," & Formata_Numerico_Dados(Periodo)

            If InserirAtualizaRegistro(strConn, strSQL, Config.TemWEB) = False Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            ' On an exception, the message is both shown and logged, and the function returns its
            ' initial False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#Region "Livro Caixa"

    ''' <summary>
    ''' Inserts one cash-book row whose previous balance is taken from the current account balance
    ''' or from the latest earlier row. It then adds Entrada minus Saida to the account balance and
    ''' checks that the new row can be found again by its GUID.
    ''' </summary>
    Public Function LivroCaixaInserir(ByVal Conn As String, ByVal dtAlerta As Boolean,
                                 ByVal Controle As String, ByVal dtLancamento As String,
                                 ByVal dtEmissao As String, ByVal Entrada As String,
                                 ByVal Saida As String, ByVal Saldo As String,
                                 ByVal Banco As String, ByVal Cheque As String,
                                 ByVal Documento As String, ByVal Extorno As Boolean,
                                 ByVal Operador As String, ByVal CodigoConta As String,
                                 ByVal Historico1 As String, ByVal Historico2 As String,
                                 ByVal Historico3 As String, ByVal NumeroDocumento As String,
                                 ByVal CodigoContabil As String, ByVal DescricaoContabil As String,
                                 ByVal Loja As String, ByVal PlanoContas1 As String,
                                 ByVal PlanoContas2 As String, ByVal CodigoBarras As String,
                                 ByVal Compensado As Boolean, ByVal ValorOriginal As String,
                                 ByVal Fornecedor As String, ByVal Transfere As Boolean,
                                 ByVal nControle As String, ByVal nControleRecebimento As String,
                                 ByVal Automatico As Boolean, ByVal Multiplo As Boolean,
                                 ByVal dtEmissaoNovo As String, Optional Recebimento As Boolean = False) As Boolean

        Dim strSQL As String, dtSaldo As String
        Dim nSaldo As Decimal
        Dim NGuid, sql As String

        LivroCaixaInserir = False

        Try
            ' The launch date is formatted once here and reused as an SQL literal, both in the
            ' balance query and in the insert.
            dtLancamento = Formata_DataHora_Dados_ST(dtLancamento)

            ' When dtAlerta is set, LivroCaixaDataMaxima can veto the launch date for this account
            ' and store, and a veto aborts the whole insert.
            If dtAlerta Then
                If LivroCaixaDataMaxima(Formata_DataHora_Dados_ST(dtLancamento), CodigoConta, Loja, "") = False Then
                    Return False
                End If
            End If

            ' Receipts take the balance from FinanceiroProcuraSaldo on the configured data
            ' connection. Other entries query the cash book itself over Conn. In both cases the
            ' result is expected in Retorno1.
            If Recebimento Then

                If FinanceiroProcuraSaldo(Configuracoes.Config.ConexaoDados, CodigoConta, Loja, Config.TemWEB) = False Then

                    Return False
                End If

            Else
                ' The running balance after the most recent non-deleted row dated strictly before
                ' this launch is computed as its Entrada + Saldo - Saida. For example, a prior row
                ' with Saldo 500, Entrada 100 and Saida 30 yields 570.
                dtSaldo = String.Format("SELECT TOP 1([Entrada]+ [Saldo] - [Saida] ) Saldo FROM [Livro Caixa] where [Código Conta]  = {1} AND  [Loja]  = {2} AND [Deletado] = 0 AND [Data Lançamento] < {3} ORDER BY  [Data Lançamento] DESC",
                                        Formata_Numerico_Dados(Controle), Formata_Numerico_Dados(CodigoConta), Formata_Numerico_Dados(Loja), dtLancamento)


                If ProcuraCampoBD1("Saldo", Conn, dtSaldo, False, True) = False Then
                    Return False
                End If

            End If

            ' An empty result, as on an account with no earlier row, makes the stored previous
            ' balance "0,00", written with a decimal comma.
            If Retorno1 <> "" Then
                Saldo = Retorno1
            Else
                Saldo = "0,00"
            End If

            ' A fresh GUID is stored with the row so that the row can be located after the insert,
            ' since the procedure call returns nothing here.
            NGuid = System.Guid.NewGuid.ToString

            strSQL = "Execute Livro_Caixa_Inserir "

            ' Controle is passed as given. The actual key of the new row is obtained afterwards
            ' through the GUID lookup.
            strSQL &= Formata_Numerico_Dados(Controle)
            strSQL &= "," & dtLancamento
            strSQL &= "," & Formata_DataHora_Dados_ST(dtEmissao)
            strSQL &= "," & Formata_Numerico_Dados(Entrada)
            strSQL &= "," & Formata_Numerico_Dados(Saida)
            strSQL &= "," & Formata_Numerico_Dados(Saldo)
            strSQL &= "," & Formata_Texto_Dados(Banco)
            strSQL &= "," & Formata_Texto_Dados(Cheque)
            strSQL &= "," & Formata_Texto_Dados(Documento)
            strSQL &= "," & Formata_Booelano_Dados(Extorno)
            strSQL &= "," & Formata_Texto_Dados(Operador)
            strSQL &= "," & Formata_Numerico_Dados(CodigoConta)
            strSQL &= "," & Formata_Texto_Dados(Historico1)
            strSQL &= "," & Formata_Texto_Dados(Historico2)
            strSQL &= "," & Formata_Texto_Dados(Historico3)
            strSQL &= "," & Formata_Texto_Dados(NumeroDocumento)
            strSQL &= "," & Formata_Numerico_Dados(CodigoContabil)
            strSQL &= "," & Formata_Texto_Dados(DescricaoContabil)
            strSQL &= "," & Formata_Numerico_Dados(Loja)
            strSQL &= "," & Formata_Texto_Dados(PlanoContas1)
            strSQL &= "," & Formata_Texto_Dados(PlanoContas2)
            strSQL &= "," & Formata_Texto_Dados(CodigoBarras)
            strSQL &= "," & Formata_Booelano_Dados(Compensado)
            strSQL &= "," & Formata_Numerico_Dados(ValorOriginal)
            strSQL &= "," & Formata_Texto_Dados(Fornecedor)
            strSQL &= "," & Formata_Booelano_Dados(Transfere)
            strSQL &= "," & Formata_Numerico_Nulo_Dados(nControle)
            strSQL &= "," & Formata_Numerico_Nulo_Dados(nControleRecebimento)
            strSQL &= "," & Formata_Booelano_Dados(Automatico)
            strSQL &= "," & Formata_Booelano_Dados(Multiplo)
            strSQL &= "," & Formata_Texto_Dados(NGuid)
            strSQL &= "," & Formata_Data_Dados_ST(Now)
            strSQL &= "," & Formata_Data_Dados_ST(dtEmissaoNovo)

            If InserirAtualizaRegistro(Conn, strSQL, Config.TemWEB) = False Then
                Return False
            Else
                ' The balance changes by the row's net movement. For example, Entrada 200 and
                ' Saida 50 add 150. Convert.ToDecimal parses these strings with the current
                ' culture.
                nSaldo = System.Convert.ToDecimal(Entrada) - System.Convert.ToDecimal(Saida)
                ' Any single quotes added by the SQL date formatting are stripped before the date
                ' is passed to FinanceiroAlteraSaldo. A failure at this point leaves the row
                ' already inserted.
                If FinanceiroAlteraSaldo(Conn, Controle, CodigoConta, Loja, nSaldo, dtLancamento.Replace("'", "")) = False Then
                    Return False
                End If

                ' If the GUID lookup fails, it only shows a warning and True is still returned. On
                ' success, the row's Controle is left in the shared return values by
                ' ProcuraCampos1.
                sql = "SELECT Controle FROM [Livro Caixa] WHERE GUID = '" & NGuid & "' AND Loja = " & Formata_Numerico_Dados(Loja)
                If ProcuraCampos1("Controle", Conn, sql, Config.TemWEB) = False Then
                    MontaMsgBox("Registro nao encontrado pelo numero de GUID !", 2, Config.paf_nome)
                End If

                Return True
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Updates a cash-book row and then shifts the account balance by an amount derived from the
    ''' stored and the new values. Automatic rows linked to a payable or a receivable are refused
    ''' when VerificaAuto is set.
    ''' </summary>
    Public Function LivroCaixaUpdate(ByVal strConn As String, ByVal Controle As String,
                                      ByVal CodigoConta As String, ByVal Loja As String,
                                      ByVal DataEmissao As String, ByVal Entrada As String,
                                      ByVal Saida As String, ByVal Banco As String,
                                      ByVal Cheque As String, ByVal Documento As String,
                                      ByVal Extorno As Boolean, ByVal Operador As String,
                                      ByVal Historico1 As String, ByVal Historico2 As String,
                                      ByVal Historico3 As String, ByVal NumeroDocumento As String,
                                      ByVal CodigoContabil As String, ByVal DescricaoContabil As String,
                                      ByVal PlanoContas1 As String, ByVal PlanoContas2 As String,
                                      ByVal CodigoBarras As String, ByVal Compensado As Boolean,
                                      ByVal ValorOriginal As String, ByVal Fornecedor As String,
                                      ByVal VerificaAuto As Boolean, ByVal dtEmissaoNova As String) As Boolean


        Dim strSQL As String, ValorEntrada As String
        Dim ValorSQL As String, Saida2 As String, Entrada2 As String

        LivroCaixaUpdate = False

        Try

            '1-verifica se o registro do livro de caixa é automático
            '0 permite alteração 
            '1 não permite alteração
            ValorSQL = "Execute Livro_Caixa_Verifica_Automatico " & Formata_Numerico_Dados(Controle) & "," & Formata_Numerico_Dados(CodigoConta) & "," & Formata_Numerico_Dados(Loja)

            ' A single lookup fills Retorno1 with the automatic flag, Retorno2 with the payable
            ' control, Retorno3 with the receivable control, and Retorno4 and Retorno5 with the
            ' stored Entrada and Saida. The order of the field names sets which Retorno gets which
            ' value.
            If ProcuraCampoBD5("Automático", "N Controle", "N Controle Recebimento", "Entrada", "Saida", strConn, ValorSQL, Config.TemWEB) = False Then
                Return False
            Else
                ' The refusal applies only when the row is automatic and the caller asked for the
                ' check. Non-automatic rows, or calls with VerificaAuto False, go on to the
                ' update.
                If Retorno1 = True And VerificaAuto = True Then
                    If CDbl2(Retorno2) > 0 Then
                        MontaMsgBox("Este registro foi gerado por uma conta a pagar, não é possível alterá-lo!", 2, Config.paf_nome)
                        ' Exit Function leaves the function with the initial False, so the caller
                        ' sees a refused edit as a failure after the message.
                        Exit Function
                    End If
                    If CDbl2(Retorno3) > 0 Then
                        MontaMsgBox("Este registro foi gerado por uma conta a receber, não é possível alterá-lo!", 2, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            '2-pesquisa o valor a ser atualizado
            Saida2 = Retorno4
            ' Saida2 is taken from Retorno4 and Entrada2 from Retorno5, following the field order
            ' of the lookup above. They must be read before any other helper overwrites the shared
            ' values.
            Entrada2 = Retorno5

            ' The delta depends on which side the stored row used. With stored Saida 50 and new
            ' Entrada 80, the delta is 30. With stored Saida 50 and new Saida 70, it is -120. With
            ' stored Entrada 100 and new Saida 40, it is 60. With stored Entrada 100 and new
            ' Entrada 150, it is 250.
            If CDbl2(Saida2) > 0 Then
                If CDbl2(Entrada) > 0 Then
                    ValorEntrada = CDbl2(Entrada) - CDbl2(Saida2)
                Else
                    ValorEntrada = -(CDbl2(Saida) + CDbl2(Saida2))
                End If
            Else
                If CDbl2(Saida) > 0 Then
                    ValorEntrada = CDbl2(Entrada2) - CDbl2(Saida)
                Else
                    ValorEntrada = CDbl2(Entrada) + CDbl2(Entrada2)
                End If
            End If


            '3-atualiza o valor  
            strSQL = "Execute Livro_Caixa_Update "
            ' The row is identified by Controle, CodigoConta and Loja. The launch date and the
            ' linked control numbers are not sent, so they keep their stored values.
            strSQL &= Formata_Numerico_Dados(Controle)
            strSQL &= "," & Formata_Numerico_Dados(CodigoConta)
            strSQL &= "," & Formata_Numerico_Dados(Loja)
            strSQL &= "," & Formata_Data_Dados_ST(DataEmissao)
            strSQL &= "," & Formata_Numerico_Dados(Entrada)
            strSQL &= "," & Formata_Numerico_Dados(Saida)
            strSQL &= "," & Formata_Texto_Dados(Banco)
            strSQL &= "," & Formata_Texto_Dados(Cheque)
            strSQL &= "," & Formata_Texto_Dados(Documento)
            strSQL &= "," & Formata_Booelano_Dados(Extorno)
            strSQL &= "," & Formata_Texto_Dados(Operador)
            strSQL &= "," & Formata_Texto_Dados(Historico1)
            strSQL &= "," & Formata_Texto_Dados(Historico2)
            strSQL &= "," & Formata_Texto_Dados(Historico3)
            strSQL &= "," & Formata_Texto_Dados(NumeroDocumento)
            strSQL &= "," & Formata_Numerico_Dados(CodigoContabil)
            strSQL &= "," & Formata_Texto_Dados(DescricaoContabil)
            strSQL &= "," & Formata_Texto_Dados(PlanoContas1)
            strSQL &= "," & Formata_Texto_Dados(PlanoContas2)
            strSQL &= "," & Formata_Texto_Dados(CodigoBarras)
            strSQL &= "," & Formata_Booelano_Dados(Compensado)
            strSQL &= "," & Formata_Numerico_Dados(ValorOriginal)
            strSQL &= "," & Formata_Texto_Dados(Fornecedor)
            ' The current time is sent as a date-time, while the two emission dates are sent as
            ' plain dates.
            strSQL &= "," & Formata_DataHora_Dados_ST(Now)
            strSQL &= "," & Formata_Data_Dados_ST(dtEmissaoNova)

            If InserirAtualizaRegistro(strConn, strSQL, Config.TemWEB) = False Then
                Return False
            End If

            ' An empty date is passed to FinanceiroAlteraSaldo, unlike in insert and delete, which
            ' pass the row's launch date.
            If FinanceiroAlteraSaldo(strConn, Controle, CodigoConta, Loja, ValorEntrada, "") = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Marks a cash-book row as deleted through Livro_Caixa_Deleta_Registro and then reverses its
    ''' effect on the account balance. CancelaRecebimento is not read in this method.
    ''' </summary>
    Public Function LivroCaixaDelete(ByVal StrConn As String, ByVal Controle As String,
                                      ByVal CodigoConta As String, ByVal Loja As String,
                                      ByVal Deletado As Boolean, ByVal OperadorDel As String,
                                      ByVal DataDel As String, ByVal MotivoDel As String, Optional ByVal CancelaRecebimento As Boolean = False) As Boolean

        Dim Entrada As String, Saida As String
        Dim strSQL As String
        Dim ValorEntrada As String

        LivroCaixaDelete = False

        Try

            strSQL = ""
            strSQL &= "Execute Livro_Caixa_Seleciona_Registro "
            strSQL &= Formata_Numerico_Dados(Controle)
            strSQL &= "," & Formata_Numerico_Dados(CodigoConta)
            strSQL &= "," & Formata_Numerico_Dados(Loja)

            ' Retorno1 holds Entrada, Retorno2 Saida and Retorno3 Data Lançamento. The last three
            ' field names are empty, so only three values are fetched.
            If ProcuraCampoBD5("Entrada", "Saida", "Data Lançamento", "", "", StrConn, strSQL, Config.TemWEB) = False Then
                Return False
            Else
                Entrada = Retorno1
                Saida = Retorno2
            End If


            ' This is the reverse of the insert's Entrada - Saida. For example, a row with Entrada
            ' 100 and Saida 0 gives -100, taking back what it had added.
            ValorEntrada = CDbl2(Saida) - CDbl2(Entrada)


            strSQL = ""
            strSQL &= "Execute Livro_Caixa_Deleta_Registro "
            strSQL &= Formata_Numerico_Dados(Controle)
            strSQL &= "," & Formata_Numerico_Dados(CodigoConta)
            strSQL &= "," & Formata_Numerico_Dados(Loja)
            strSQL &= "," & Formata_Booelano_Dados(Deletado)
            strSQL &= "," & Formata_Texto_Dados(OperadorDel)
            strSQL &= "," & Formata_DataHora_Dados_ST(DataDel)
            strSQL &= "," & Formata_Texto_Dados(MotivoDel)

            If DeletaRegistro(StrConn, strSQL, Config.TemWEB) = False Then
                Return False
            End If

            ' The row's launch date, read earlier into Retorno3, is passed as the balance date. It
            ' is still in Retorno3 only if DeletaRegistro left that value untouched.
            If FinanceiroAlteraSaldo(StrConn, Controle, CodigoConta, Loja, ValorEntrada, Retorno3) = False Then
                Return False
            End If


            ' If the balance adjustment fails, the row stays marked as deleted and the function
            ' returns False.
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

End Class
End Namespace
