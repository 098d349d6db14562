' Builds sector sales and average-ticket totals from the local sales tables. It also composes two
' fixed-width 40-column printouts: an open-movement summary and a per-table check receipt.
' TotalizadorVendasSetor fills the shared Retorno1 and Retorno2 fields. ValorTicketMedioSetor
' clears those fields and reads its two result columns through ProcuraCampoBD. The report methods
' load the print header and fonts for a production point from an INI file, read rows from stored
' procedures and append advance, cut and end markers. They then either pass the text to
' ExpandidoECF, storing it in TextoCaixaECF, or write it as a spool file. Every method returns
' False after logging any exception.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "TOTALIZADORES FIXOS DE IMPRESSAO"


    ''' <summary>
    ''' Holds the text of the last report routed to the fiscal printer. EmiteMovimentoAbertoMC
    ''' clears it on entry. ConferenciaF1Mesa only assigns it on the ECF path, so after a spool-file
    ''' print it keeps whatever an earlier call left.
    ''' </summary>
    Public TextoCaixaECF As String

#End Region

#Region "NOVOS METODOS 02-07-2014"

    ''' <summary>
    ''' Counts the coupons of one sector and sums their value, including signed-account charges. The
    ''' count goes to Retorno1 and the sum to Retorno2.
    ''' </summary>
    Function TotalizadorVendasSetor(ByVal strConn As String, ByVal Setor As String) As Boolean

        ' Stays False only when the Catch runs, since every other path ends in Return True.
        TotalizadorVendasSetor = False

        Try

            ' Zeroed first so figures from a previous call never leak into this one, for example
            ' when the query returns no rows.
            Retorno1 = 0
            Retorno2 = 0

            ' Doubling apostrophes keeps a sector name such as O'Hara inside the SQL literal
            ' instead of ending it.
            Setor = Replace(Setor, "'", "''")

            Dim objDataSet As New DataSet

            Dim strComando As String


            ' Each group's value is its summed Valor Total plus the Saida of Conta Corrente
            ' Assinada rows that share the same coupon, register and movement keys. Example: items
            ' of 40 and 10 plus a signed charge of 15 give 65. ISNULL makes a group with no signed
            ' charge add 0.
            strComando = "SELECT DISTINCT([Nº Cupom]) AS Cupom, SUM([Valor Total]) + "
            strComando = strComando & "ISNULL((SELECT SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Nº Cupom] = C.[Nº Cupom] AND [Nº Caixa] = C.[Nº Caixa] AND [Gravar em Moviment] = C.[Gravar em Moviment]), 0) AS Valor "
            ' Sangria, repique and pending-credit rows are excluded. Grouping on register and
            ' movement as well as coupon means one coupon number used in two registers yields two
            ' rows and is counted twice.
            strComando = strComando & "FROM [Caixa Local] C WHERE Sangria = 0 AND Repique = 0 AND [Crédito Pendura]= 0 AND Setor = '" & Setor & "' GROUP BY [Nº Cupom], [Nº Caixa], [Gravar em Moviment]"

            ' Writes the generated SQL text to a fixed path on every call.
            Util.FileIO.Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", strComando)

            objDataSet = RetornaDataSet(strConn, strComando, False, True)

            Dim indice As Integer

            ' Example: rows valued 65 and 30 leave Retorno1 = 2 and Retorno2 = 95. An empty result
            ' leaves both at 0 and still returns True.
            For indice = 0 To objDataSet.Tables(0).Rows.Count - 1
                ' A row with a null coupon or a null value is neither counted nor summed. The
                ' plain And evaluates both tests, which is harmless here.
                If Not IsDBNull(objDataSet.Tables(0).Rows(indice).Item("Cupom")) And
                   Not IsDBNull(objDataSet.Tables(0).Rows(indice).Item("Valor")) Then
                    Retorno1 = CDbl2(Retorno1) + 1
                    Retorno2 = CDbl2(Retorno2) + CDbl2(objDataSet.Tables(0).Rows(indice).Item("Valor"))
                End If
            Next indice

            Return True

        Catch ex As Exception

            ' The error is shown and also recorded through MontaInsertErro. The function value is
            ' still False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Computes people served and the average ticket, optionally per sector. SetorC filters Caixa
    ''' Local and SetorP filters Produto Local. An empty SetorC selects the all-sectors queries,
    ''' whatever SetorP holds.
    ''' </summary>
    Function ValorTicketMedioSetor(ByVal strConn As String, ByVal SetorC As String, ByVal SetorP As String) As Boolean

        ValorTicketMedioSetor = False

        Try

            Retorno1 = 0
            Retorno2 = 0

            SetorC = Replace(SetorC, "'", "''")
            SetorP = Replace(SetorP, "'", "''")

            Dim strComando As String

            ' Without the per-product flag, people come from Número Pessoas in Caixa Local. With
            ' it, people are the summed quantities of products marked for average-ticket counting
            ' in Estoque.
            If Not Config.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                If SetorC = "" Then
                    strComando = "SELECT ISNULL((SELECT SUM([Número Pessoas]) FROM [Caixa Local] WHERE [Crédito Pendura] = 0), 0) 'Pessoas', "
                    ' Average ticket is the quantity times price of non-composite products divided
                    ' by the people count. Example: 300 over 12 people gives 25. With no Caixa
                    ' Local rows, or a zero people count, the division is NULL and ISNULL returns 0.
                    strComando = strComando & "ISNULL(SUM(R.Quantidade * R.[Preço]) / NULLIF((SELECT SUM([Número Pessoas]) FROM [Caixa Local] WHERE [Crédito Pendura] = 0), 0), 0) 'Valor TM' "
                    strComando = strComando & "FROM [Produto Local] R "
                    strComando = strComando & "WHERE R.[Composição] = 0"
                Else
                    ' Unlike the all-sectors query, this people count does not exclude
                    ' pending-credit rows.
                    strComando = "SELECT ISNULL((SELECT SUM([Número Pessoas]) FROM [Caixa Local] WHERE Setor = '" & SetorC & "'), 0) 'Pessoas', "
                    strComando = strComando & "ISNULL(SUM(R.Quantidade * R.[Preço]) / NULLIF((SELECT SUM([Número Pessoas]) FROM [Caixa Local] WHERE Setor = '" & SetorC & "'), 0), 0) 'Valor TM' "
                    strComando = strComando & "FROM [Produto Local] R "
                    strComando = strComando & "WHERE R.Setor = '" & SetorP & "' AND R.[Composição] = 0"
                End If
            ElseIf SetorC = "" Then
                ' Example: non-composite sales worth 300 and flagged product quantities of 10 give
                ' Pessoas 10 and Valor TM 30.
                strComando = "SELECT " & vbCrLf
                strComando = strComando & "  Isnull(SUM(P.[Quantidade]),0) 'Pessoas', " & vbCrLf
                ' The CASE turns a zero quantity into NULL, so the division yields NULL and the
                ' outer ISNULL reports 0 instead of raising a divide-by-zero.
                strComando = strComando & "  Isnull((Select SUM([Quantidade] * [Preço]) From [Produto Local] WHERE [Composição] = 0) / case When SUM(P.[Quantidade])=0 then null Else SUM(P.[Quantidade]) end,0) 'Valor TM' " & vbCrLf
                strComando = strComando & "FROM" & vbCrLf
                strComando = strComando & "    [Produto Local] P" & vbCrLf
                strComando = strComando & "INNER JOIN" & vbCrLf
                strComando = strComando & "    [Estoque] E" & vbCrLf
                strComando = strComando & "ON" & vbCrLf
                ' Only products with a matching Estoque row for the same store and flagged with
                ' Contabilizar_Ticket_medio feed the divisor. The numerator subquery is not
                ' joined, so unflagged products still add to the value.
                strComando = strComando & "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                strComando = strComando & "WHERE " & vbCrLf
                strComando = strComando & "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                strComando = strComando & "    P.[Composição] = 0 " & vbCrLf
            Else
                strComando = "SELECT " & vbCrLf
                strComando = strComando & "  Isnull(SUM(P.[Quantidade]),0) 'Pessoas', " & vbCrLf
                ' Here the numerator and the joined rows are both limited to SetorP. SetorC only
                ' decides that this branch runs.
                strComando = strComando & "  Isnull((Select SUM([Quantidade] * [Preço]) From [Produto Local] WHERE Setor = '" & SetorP & "' And [Composição] = 0) / case When SUM(P.[Quantidade])=0 then null Else SUM(P.[Quantidade]) end,0) 'Valor TM' " & vbCrLf
                strComando = strComando & "FROM" & vbCrLf
                strComando = strComando & "    [Produto Local] P" & vbCrLf
                strComando = strComando & "INNER JOIN" & vbCrLf
                strComando = strComando & "    [Estoque] E" & vbCrLf
                strComando = strComando & "ON" & vbCrLf
                strComando = strComando & "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                strComando = strComando & "WHERE " & vbCrLf
                strComando = strComando & "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                strComando = strComando & "    P.Setor = '" & SetorP & "' And P.[Composição] = 0 " & vbCrLf
            End If

            ' ProcuraCampoBD receives the two column names to read from the query result. A False
            ' from it ends the method with False.
            If ProcuraCampoBD("Pessoas", "Valor TM", strConn, strComando, False) = False Then
                ValorTicketMedioSetor = False
                Exit Function
            End If

            Return True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Prints a summary of the current movement, one line per table or card with its total,
    ''' followed by grand total and count. TipoTela picks the column labels.
    ''' </summary>
    Function EmiteMovimentoAbertoMC(ByVal StrConn As String, ByVal PontoProducao As String, ByVal ArquivoINI As String, ByVal TipoTela As String, ByVal ModeloECF As String) As Boolean

        EmiteMovimentoAbertoMC = False

        Dim objConexao As SqlConnection = Nothing

        ' Cleared up front so a spool-file print never leaves the text of an earlier ECF report in
        ' place.
        TextoCaixaECF = ""

        Try

            Dim CabecalhoAtual As String = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, Config.TerminalNumero)
            Dim conteudoAtual As String = ""

            CarregaFonteImpressao(StrConn, PontoProducao, ArquivoINI, Config.TerminalNumero)

            ' An empty header means the printer section of the INI could not be read.
            If CabecalhoAtual = "" Then
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")
                ' GoTo erro jumps to the label at the end of the Try. That skips Return True, runs
                ' the Finally and returns False without logging.
                GoTo erro
            End If

            conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao
            conteudoAtual = conteudoAtual & Normal & "       ** RESUMO DE MOVIMENTO **        " & PulaLinhaImpressao
            conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao
            conteudoAtual = conteudoAtual & Normal & " " & PulaLinhaImpressao

            conteudoAtual = conteudoAtual & Expandido & Format(Now, "dd/MM/yyyy HH:mm") & PulaLinhaImpressao
            conteudoAtual = conteudoAtual & Normal & " " & PulaLinhaImpressao

            ' A TipoTela other than Mesa or Cartão prints no column header or count label, but
            ' rows and total still print.
            Select Case TipoTela
                Case "Mesa"
                    conteudoAtual = conteudoAtual & Normal & "MESA                               VALOR" & PulaLinhaImpressao
                    conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao
                Case "Cartão"
                    conteudoAtual = conteudoAtual & Normal & "CARTAO                             VALOR" & PulaLinhaImpressao
                    conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao
            End Select

            'crio contandores para totalizar valor das faturas e tambem a quantidade de mesas
            Dim total As Double = 0
            Dim quantidade As Double = 0

            Dim objComando As SqlCommand
            Dim objDataReader As SqlDataReader

            'declaro a conexao
            objConexao = New SqlConnection(StrConn)

            'tento definir o comando que ira ser executado
            objComando = New SqlCommand("Execute Imprime_Resumo_Movimento", objConexao)

            'abro a conexao
            objConexao.Open()

            'executo o comando
            objDataReader = objComando.ExecuteReader()

            ' Rows come from the Imprime_Resumo_Movimento procedure.
            While objDataReader.Read()

                ' Open tables print as name 27 plus value 13 characters. Closed ones print as name
                ' 12, the 15-character FECHADO tag and value 13. Both fill the 40-column line.
                If objDataReader.Item("Situação") = "MESA ABERTA" Then
                    conteudoAtual = conteudoAtual & Normal & Formata_Texto_Fixo(objDataReader.Item("Mesa"), 27, 1) & Formata_Texto_Fixo(FormatNumber(objDataReader.Item("Total Mesa"), 2), 13, 3) & PulaLinhaImpressao
                Else
                    conteudoAtual = conteudoAtual & Normal & Formata_Texto_Fixo(objDataReader.Item("Mesa"), 12, 1) & "**FECHADO**    " & Formata_Texto_Fixo(FormatNumber(objDataReader.Item("Total Mesa"), 2), 13, 3) & PulaLinhaImpressao
                End If

                ' Closed tables are added to the total and count as well, not just open ones.
                total = total + CDbl2(objDataReader.Item("Total Mesa"))
                quantidade = quantidade + 1

            End While

            'fecho o dataReader
            objDataReader.Close()

            'fecho a conexao
            objConexao.Close()

            conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao
            ' Twenty-seven characters of label plus a 13-character value keep the total aligned
            ' with the row values above it.
            conteudoAtual = conteudoAtual & Normal & "TOTAL                      " & Formata_Texto_Fixo(FormatNumber(total, 2), 13, 3) & PulaLinhaImpressao
            conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao

            Select Case TipoTela
                Case "Mesa"
                    conteudoAtual = conteudoAtual & Normal & "MESAS                      " & Formata_Texto_Fixo(quantidade, 13, 3) & PulaLinhaImpressao
                Case "Cartão"
                    conteudoAtual = conteudoAtual & Normal & "CARTOES                    " & Formata_Texto_Fixo(quantidade, 13, 3) & PulaLinhaImpressao
            End Select

            conteudoAtual = conteudoAtual & Normal & " " & PulaLinhaImpressao

            conteudoAtual = conteudoAtual & Normal & "========================================" & PulaLinhaImpressao
            conteudoAtual = conteudoAtual & Normal & "        SISTEMA FORNECEDOR MISTERCHEF         " & PulaLinhaImpressao
            Dim txtVersao As String = "V." & Config.ConfigTextoVersao
            conteudoAtual = conteudoAtual & Normal & "===www.fornecedor.example==" & txtVersao & "===" & PulaLinhaImpressao

            ' Advance, cut and end markers are appended only outside NFCe and SAT modes.
            If Config.MODO_SISTEMA <> ModoSistema.NFCe And Config.MODO_SISTEMA <> ModoSistema.SAT Then

                ' When the fiscal printer is used with the main MisterChefNet INI, the advance
                ' marker is left out.
                If VerificaImprimirECF(False) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                    conteudoAtual = conteudoAtual & ""
                Else
                    ' 997 precedes the advance value read from the INI, which defaults to 8.
                    conteudoAtual = conteudoAtual & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao
                End If

                If VerificaImprimirECF(False) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                    conteudoAtual = conteudoAtual & ""
                Else
                    Dim Corte As String = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
                    ' Only Corte = "1" adds a cut line. Any other value, including the default
                    ' "0", skips it.
                    If Corte = "1" Then
                        ' Looks up the Corte Parcial character for the printer model, which
                        ' defaults to MECAF 402. A lookup failure aborts the print through erro.
                        If ProcuraCampos1("Corte Parcial", StrConn, "ImpressoraCaracteres " & Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) = False Then
                            MontaMsgBox("Erro ao carregar o caracter de corte.", 3, Config.paf_nome)
                            GoTo erro
                        Else
                            ' After a successful ProcuraCampos1, Retorno1 holds the looked-up cut
                            ' character.
                            Dim TextoCorte As String = Retorno1
                            conteudoAtual = conteudoAtual & "998" & TextoCorte & PulaLinhaImpressao
                        End If
                    End If
                    ' 999 is always appended last in this branch.
                    conteudoAtual = conteudoAtual & "999"
                End If

            End If

            ' The ECF path stores the formatted text in TextoCaixaECF and writes no spool file.
            If VerificaImprimirECF(True) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                TextoCaixaECF = ExpandidoECF(ModeloECF, conteudoAtual, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            Else

                Dim computador As String = Config.ConsultaNomePC()
                Dim nomeComputador As String = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC(), ArquivoINI)
                Dim numeroControleImpressao As String = ControleImpressaoRetornaNumero(computador)
                Dim destinoAtual As String

                ' If the INI's Maquina entry names this PC, the file goes to the local spool
                ' folder. Otherwise it goes to that machine's Spool share. The file name joins the
                ' PC name with a control number from ControleImpressaoRetornaNumero.
                If Trim(UCase(nomeComputador)) = Config.ConsultaNomePC() Then
                    destinoAtual = "C:\Ms\Spool\" & computador & numeroControleImpressao & ".txt"
                Else
                    destinoAtual = "\\" & nomeComputador & "\Spool\" & computador & numeroControleImpressao & ".txt"
                End If

                ' When ValidaImpressao returns False, nothing is written, yet the method still
                ' returns True.
                If ValidaImpressao(True) Then
                    If Util.FileIO.GravaArquivoTexto(destinoAtual, CabecalhoAtual & conteudoAtual) = False Then
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & nomeComputador & Chr(13) & MENSAGEM_ERRO, 3, Config.paf_nome)
                        GoTo erro
                    End If
                End If

            End If

            Return True

' Reached only by GoTo, so the function value stays False.
erro:
        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            ' Disposes the connection even when an exception or GoTo left it open.
            If objConexao IsNot Nothing Then objConexao.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Prints a check-only receipt for a table or card, listing its products with the numbers of
    ''' any grouped tables. For a non-main INI, header, cut and write failures return False
    ''' silently. With the main INI they show a message first.
    ''' </summary>
    Function ConferenciaF1Mesa(ByVal Conn As String, ByVal PTProducao As String, ByVal ArquivoINI As String, ByVal Mesa As String, ByVal OpTela As String, ByVal Terminal As String, ByVal ECF_OK As Boolean, ByVal ModeloECF As String) As Boolean

        ConferenciaF1Mesa = False

        Dim objConexao As SqlConnection = Nothing

        Try

            Dim DestinoAtual As String

            Dim Corte As String

            Dim CabecalhoAtual As String = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Terminal)

            CarregaFonteImpressao(Conn, PTProducao, ArquivoINI, Terminal)

            ' For a non-main INI this returns False without a message. The Finally still runs.
            If CabecalhoAtual = "" Then
                If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                    Return False
                Else
                    MsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PTProducao, MsgBoxStyle.Critical, "Erro de impressora")
                    GoTo erro
                End If
            End If

            Dim MesaAgrupada As String
            Dim objComando1 As SqlCommand
            Dim objDataReader1 As SqlDataReader

            'declaro a conexao
            objConexao = New SqlConnection(Conn)

            'tento definir o comando que ira ser executado
            objComando1 = New SqlCommand("Execute Vendas_Seleciona_Mesa_Agrupada " & Formata_Numerico_Dados(Mesa), objConexao)

            'abro a conexao
            objConexao.Open()

            'executo o comando
            objDataReader1 = objComando1.ExecuteReader()

            ' Starts from the requested table and appends each grouped table. Example: table 12
            ' grouped with 14 and 15 gives "12,14,15".
            MesaAgrupada = Mesa

            While objDataReader1.Read()

                MesaAgrupada += "," & objDataReader1.Item("Mesa Agrupada")

            End While

            'fecho o dataReader
            objDataReader1.Close()

            'fecho a conexao
            objConexao.Close()

            ' Any OpTela other than Mesa or MESA is labelled as a card.
            If OpTela = "Mesa" Or OpTela = "MESA" Then
                MesaAgrupada = "Mesa: " & MesaAgrupada
            Else
                MesaAgrupada = "Cartao: " & MesaAgrupada
            End If

            Dim Conteudo As String

            Conteudo = Conteudo & Normal & "========================================" & PulaLinhaImpressao

            ' Expanded characters are double width, so the title is centred in 20 columns instead
            ' of 40 unless both fonts are the same.
            If Normal = Expandido Then
                Conteudo = Conteudo & Expandido & "               CONFERENCIA              " & PulaLinhaImpressao
            Else
                Conteudo = Conteudo & Expandido & "     CONFERENCIA    " & PulaLinhaImpressao
            End If

            Conteudo = Conteudo & Normal & "========================================" & PulaLinhaImpressao
            Conteudo = Conteudo & Normal & "**** CUPOM PARA SIMPLES CONFERENCIA ****" & PulaLinhaImpressao

            ' The not-a-fiscal-document notice prints unless the receipt goes to the fiscal
            ' printer with the main INI.
            If VerificaImprimirECF(True) = False Or InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                Conteudo = Conteudo & Normal & "******** NAO E DOCUMENTO FISCAL ********" & PulaLinhaImpressao
            End If

            Conteudo = Conteudo & Normal & "========================================" & PulaLinhaImpressao

            Conteudo = Conteudo & Expandido & MesaAgrupada & PulaLinhaImpressao
            Conteudo = Conteudo & Normal & "Hora: " & Format(Now, "dd/MM/yyyy HH:mm") & PulaLinhaImpressao

            Conteudo = Conteudo & Normal & "========================================" & PulaLinhaImpressao
            Conteudo = Conteudo & Normal & "PRODUTO                             QTDE" & PulaLinhaImpressao
            Conteudo = Conteudo & Normal & "========================================" & PulaLinhaImpressao

            ' Item numbers run on across the whole products list and the fractional list below it.
            Dim Controle As Integer = 1

            ' The same SqlConnection is reopened for each procedure. Each reader and the
            ' connection are closed before the next Open.
            Dim objComando2 As SqlCommand
            Dim objDataReader2 As SqlDataReader

            'tento definir o comando que ira ser executado
            objComando2 = New SqlCommand("Execute Fechamento_Conta_Seleciona_Produtos " & Formata_Numerico_Dados(Mesa) & "," & Formata_Booelano_Dados(True), objConexao)

            'abro a conexao
            objConexao.Open()

            'executo o comando
            objDataReader2 = objComando2.ExecuteReader()

            ' Each product prints as a 5-character number, a 27-character name and an 8-character
            ' quantity, filling 40 columns.
            While objDataReader2.Read()

                Conteudo = Conteudo & Normal & Formata_Texto_Fixo(Format(Controle, "0000"), 5, 1) & Formata_Texto_Fixo(objDataReader2.Item("Nome Produto"), 27, 1) & Formata_Texto_Fixo(FormataQTDE(objDataReader2.Item("Quantidade")), 8, 3) & PulaLinhaImpressao
                Controle = Controle + 1

            End While

            'fecho o dataReader
            objDataReader2.Close()

            'fecho a conexao
            objConexao.Close()

            ' Contador holds the previous fractional row's Contador Inteiros, starting at 0.
            Dim Contador As Integer = 0

            Dim objComando3 As SqlCommand
            Dim objDataReader3 As SqlDataReader

            'tento definir o comando que ira ser executado
            objComando3 = New SqlCommand("Execute Fechamento_Conta_Seleciona_Produtos_Fracionados " & Formata_Numerico_Dados(Mesa) & "," & Formata_Booelano_Dados(True), objConexao)

            'abro a conexao
            objConexao.Open()

            'executo o comando
            objDataReader3 = objComando3.ExecuteReader()

            While objDataReader3.Read()

                ' A row with the same counter as the previous one steps the number back, so
                ' fractions of one whole item share a number. Example: counters 1, 1, 2 with
                ' Controle at 3 print 3, 3, 4.
                If Contador = objDataReader3.Item("Contador Inteiros") Then
                    Controle = Controle - 1
                End If

                Conteudo = Conteudo & Normal & Formata_Texto_Fixo(Format(Controle, "0000"), 5, 1) & Formata_Texto_Fixo(objDataReader3.Item("Nome Produto"), 27, 1) & Formata_Texto_Fixo(FormataQTDE(objDataReader3.Item("Quantidade")), 8, 3) & PulaLinhaImpressao
                Controle = Controle + 1

                Contador = objDataReader3.Item("Contador Inteiros")

            End While

            'fecho o dataReader
            objDataReader3.Close()

            'fecho a conexao
            objConexao.Close()

            Conteudo = Conteudo & Normal & "========================================" & PulaLinhaImpressao
            Conteudo = Conteudo & Normal & "        SISTEMA FORNECEDOR MISTERCHEF         " & PulaLinhaImpressao
            Conteudo = Conteudo & Normal & "===www.fornecedor.example==V." & Config.ConfigTextoVersao & "===" & PulaLinhaImpressao

            ' This method checks VerificaImprimirECF(True) for every marker, where the summary
            ' report uses False for its advance and cut checks.
            If VerificaImprimirECF(True) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                Conteudo = Conteudo & VazioTxt
            Else
                Conteudo = Conteudo & "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao
            End If

            If VerificaImprimirECF(True) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                Conteudo = Conteudo & VazioTxt
            Else
                ' The cut flag, model and destination here come from the MontaXxxArquivoImpressao
                ' helpers, not from direct INI reads.
                Corte = MontaCorteArquivoImpressao(ArquivoINI, PTProducao, Terminal)

                If Corte = "1" Then
                    ' On success, Retorno1 holds the cut character appended after 998.
                    If ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & crtTexto(MontaModeloArquivoImpressao(ArquivoINI, PTProducao, Terminal)), False) = True Then
                        Dim TextoCorte As String = Retorno1
                        Conteudo = Conteudo & "998" & TextoCorte & PulaLinhaImpressao
                    Else
                        ' A failed cut-character lookup returns False silently for a non-main INI.
                        If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                            Return False
                        Else
                            MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Critical, Config.paf_nome)
                            GoTo erro
                        End If
                    End If
                End If

            End If

            If VerificaImprimirECF(True) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                Conteudo = Conteudo & VazioTxt
            Else
                Conteudo = Conteudo & "999"
            End If

            ' The destination is computed even on the ECF path, where it goes unused.
            Dim computador As String = Config.ConsultaNomePC()
            Dim impressora As String = MontaDestinoArquivoImpressao(ArquivoINI, PTProducao, Terminal)
            Dim numeroControleImpressao As String = ControleImpressaoRetornaNumero(computador)

            ' Same local-or-share rule as the summary report. Here the machine name comes from
            ' MontaDestinoArquivoImpressao.
            If Trim(UCase(impressora)) = Config.ConsultaNomePC() Then
                DestinoAtual = "C:\Ms\Spool\" & computador & numeroControleImpressao & ".txt"
            Else
                DestinoAtual = "\\" & impressora & "\Spool\" & computador & numeroControleImpressao & ".txt"
            End If

            ' On the ECF path, TextoCaixaECF receives the text.
            If VerificaImprimirECF(True) = True And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                TextoCaixaECF = ExpandidoECF(ModeloECF, Conteudo, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            Else
                ' A False from ValidaImpressao skips writing but still reaches Return True.
                If ValidaImpressao(True) Then
                    If Util.FileIO.GravaArquivoTexto(DestinoAtual, CabecalhoAtual & Conteudo) = False Then
                        If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                            Return False
                        Else
                            MsgBox("Erro ao tentar imprimir no computador: " & impressora & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
                            GoTo erro
                        End If
                    End If
                End If
            End If

            Return True

erro:
        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            ' Disposes the connection even after an early Return False, an exception or a GoTo.
            If objConexao IsNot Nothing Then objConexao.Dispose()

        End Try

    End Function

#End Region

End Class
End Namespace
