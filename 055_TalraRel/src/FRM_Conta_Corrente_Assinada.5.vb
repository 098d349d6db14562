' Prints a 40-column slip listing signed-account products per client for one store and date range,
' either on the fiscal printer (ECF) path or as a text file dropped into a print spool folder. The
' button handler validates the store, asks whether to include every client or only those with a
' negative balance, and for the latter builds a parenthesized list of client codes for an SQL IN
' clause. ImprimeProdutos40Col builds one union query over the main database and over each
' terminal listed in "Caixas em Uso" that passes UsarCLS.linkedValida. It then walks the sorted
' rows grouped by client, date and coupon, adding coupon subtotals and client totals. The terminal
' reader opened at the start stays open while the query is built and is closed in Finally.
Imports System.Data.SqlClient

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When cbLoja is hidden the store comes from UsarCLS.ConfigLoja and no store validation runs;
    ''' when visible the text must be filled and numeric.
    ''' </summary>
    Private Sub PbMenuProdutosTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProdutosTodos.Click

        ' Stays empty unless the negative-balance branch runs; it then holds text such as
        ' "(12,15,40)" that is pasted straight into an IN clause.
        Dim Clientes As String

        Try

            ' Emptiness is checked before numeric content, and each failure clears and focuses the
            ' combo, then exits without printing.
            If cbLoja.Visible = True And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            ElseIf cbLoja.Visible = True And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            Dim loja As String
            If cbLoja.Visible Then
                loja = cbLoja.Text
            Else
                loja = UsarCLS.ConfigLoja
            End If

            ' The default button is the second one (No), so pressing Enter selects the
            ' negative-balance option; the result is kept as text and compared numerically below.
            Dim opcao As String = CStr(MsgBox("Imprimir os produtos de todos os clientes ou apenas os que possuem saldo devedor, relacionados ao período (" & txtDataBusca1.Text & " à " & txtDataBusca2.Text & ") ?" & vbCr & vbCr & "SIM = Todos." & vbCr & "NAO = Apenas saldo devedor.", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome))

            ' Cancel stops here, before any query runs.
            If CDbl(opcao) = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            Dim rsCliente As DataSet
            ' Yes skips this block entirely, so rsCliente stays Nothing, and that Nothing is what
            ' later selects the call without a client filter.
            If opcao <> MsgBoxResult.Yes Then

                Dim S As String = "SELECT "
                S = S & vbTab & "DISTINCT(C.[Código Cliente]), "
                S = S & vbTab & "C.Loja "
                S = S & "FROM "
                S = S & vbTab & "[Conta Corrente Assinada] C "
                S = S & "WHERE "
                ' The correlated subquery sums Entrada minus Saida for each client in the same
                ' store and keeps only negative results; for example, entries of 50 and exits of
                ' 80 give -30, so that client is listed. DISTINCT keeps each code once.
                S = S & vbTab & "C.[Loja] = " & crtNumero(loja) & " AND (SELECT SUM([Entrada]) - SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Código Cliente] = C.[Código Cliente] AND Loja = C.Loja) < 0 "
                S = S & "ORDER BY "
                S = S & vbTab & "C.[Código Cliente]"

                rsCliente = New DataSet
                rsCliente = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, S, False)
                ' If nobody owes anything, a message is shown and nothing is printed.
                If rsCliente.Tables(0).Rows.Count = 0 Then
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Sub
                Else
                    ' The first code opens the parenthesis and later codes are prefixed with a
                    ' comma; codes 12, 15 and 40 give "(12,15,40)" once the closing parenthesis is
                    ' appended.
                    For cont As Integer = 0 To rsCliente.Tables(0).Rows.Count - 1
                        If SeVazio(Clientes) Then
                            Clientes = "(" & rsCliente.Tables(0).Rows(cont).Item("Código Cliente")
                        Else
                            Clientes += "," & rsCliente.Tables(0).Rows(cont).Item("Código Cliente")
                        End If
                    Next
                    Clientes = Clientes + ")"
                End If

            End If

            'CLIENTES, CUPONS
            If rsCliente IsNot Nothing Then
                ' A non-Nothing DataSet here means the debtor branch ran and found rows, so
                ' Clientes is a complete IN list; the call asks for the full report with open
                ' terminals included and no coupon list.
                If ImprimeProdutos40Col(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, True, txtDataBusca1.Text, txtDataBusca2.Text, loja, True, "", Clientes) Then
                    MsgBox("Impresso OK !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)
                End If
            Else
                ' The all-clients path passes an empty Clientes string, so no client restriction
                ' is added to the query.
                If ImprimeProdutos40Col(UsarCLS.ConexaoDadosLocal, "CAIXA", UsarCLS.arqConfig, True, txtDataBusca1.Text, txtDataBusca2.Text, loja, True, "", "") Then
                    MsgBox("Impresso OK !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)
                End If
            End If

        Catch ex As Exception
            ' Any failure in validation, the query or printing ends up as a plain message box.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the text is accepted by the ECF report or written to the spool file;
    ''' every early exit leaves False. If arzCompleto is False, only the client in txtCodigo is
    ''' printed; otherwise a non-empty Clientes list restricts the clients. A non-empty Cupons list
    ''' replaces the date filter.
    ''' </summary>
    Public Function ImprimeProdutos40Col(ByVal StringConexao As String, ByVal NomePonto As String, ByVal arqINI As String, _
                                       ByVal arzCompleto As Boolean, ByVal arzDataUmRelatorio As String, ByVal arzDataDoisRelatorio As String, _
                                        ByVal arzLoja As String, ByVal CaixaAberto As Boolean, Optional ByVal Cupons As String = "", _
                                        Optional ByVal Clientes As String = "") As Boolean

        Dim Comando, DataVendaP As String
        Dim ConexaoLocal As SqlConnection
        Dim rsVendas As DataSet
        Dim PfG, PfE, PfN, PfC As String
        Dim comandoEXT As String
        Dim CodigoCliente, NomeCliente As String

        Dim comandoECF, CaixasSQL, NumCupomV, CaixaP As String
        Dim cmdTEMP As SqlCommand
        Dim rdrTEMP As SqlDataReader

        ' Set first so that every Exit Function and caught exception reports failure.
        ImprimeProdutos40Col = False

        Try

            ' This connection uses UsarCLS.ConexaoDados, not StringConexao, and serves only to
            ' read the list of terminals; the report query itself runs later through
            ' RetornaDataSet on StringConexao.
            ConexaoLocal = New SqlConnection(UsarCLS.ConexaoDados)
            cmdTEMP = New SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", ConexaoLocal)
            ConexaoLocal.Open()

            ' The reader is consumed only inside the UNION ALL loop, and only when CaixaAberto is
            ' True.
            rdrTEMP = cmdTEMP.ExecuteReader()

            '-------------------------------------------------------------------------------------------------------------
            ' CAIXAS EM USO
            '-------------------------------------------------------------------------------------------------------------

            CaixasSQL = "SELECT " & vbCr

            ' The outer SELECT reads from the derived table TP so that one ORDER BY sorts the rows
            ' of every union branch together.
            CaixasSQL = CaixasSQL & "    TP.[Código Cliente], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Nome Cliente], " & vbCr

            ' CAMPOS IMPORTANTES
            CaixasSQL = CaixasSQL & "    TP.[Data Caixa], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Nº Cupom], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Nome Produto], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Quantidade], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Valor], " & vbCr

            CaixasSQL = CaixasSQL & "    TP.[Contador Inteiros], " & vbCr

            CaixasSQL = CaixasSQL & "    TP.[Data/Hora Venda] " & vbCr

            CaixasSQL = CaixasSQL & "FROM ( " & vbCr

            ' FIM DO SQL TEMPORARIO
            CaixasSQL = CaixasSQL & "SELECT " & vbCr
            ' DISTINCT applies to the whole selected row, so identical product lines (same coupon,
            ' product, quantity, value, counter and time) collapse into one.
            CaixasSQL = CaixasSQL & "DISTINCT(L.[Código Cliente]), " & vbCr
            CaixasSQL = CaixasSQL & "    C.[Nome Cliente], " & vbCr

            ' CAMPOS IMPORTANTES
            CaixasSQL = CaixasSQL & "    P.[Data Caixa], " & vbCr
            CaixasSQL = CaixasSQL & "    P.[Nº Cupom], " & vbCr
            CaixasSQL = CaixasSQL & "    P.[Nome Produto], " & vbCr
            CaixasSQL = CaixasSQL & "    P.[Quantidade], " & vbCr
            ' Valor is the line amount; for example, quantity 2 at price 3.50 gives 7.00.
            CaixasSQL = CaixasSQL & "    P.[Quantidade] * P.[Preço] as [Valor], " & vbCr

            CaixasSQL = CaixasSQL & "    P.[Contador Inteiros], " & vbCr

            CaixasSQL = CaixasSQL & "    P.[Data/Hora Venda] " & vbCr

            ' CAIXA MATRIZ
            CaixasSQL = CaixasSQL & "FROM " & vbCr
            ' Tables are named with four-part server.database.dbo names, so this branch reads the
            ' main database from whatever connection StringConexao opens.
            CaixasSQL = CaixasSQL & "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Conta Corrente Assinada] L " & vbCr
            CaixasSQL = CaixasSQL & "        INNER JOIN " & vbCr
            CaixasSQL = CaixasSQL & "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Produto] P ON L.[Código Cliente] = P.[Código Cliente] " & vbCr
            CaixasSQL = CaixasSQL & "        INNER JOIN " & vbCr
            CaixasSQL = CaixasSQL & "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Clientes] C ON L.[Código Cliente] = C.[Código Cliente] " & vbCr

            CaixasSQL = CaixasSQL & "WHERE " & vbCr

            ' Every branch repeats the same filters: the client's store, Pendura = 1 and
            ' Composição = 0.
            CaixasSQL = CaixasSQL & "    C.[Loja] = " & crtNumero(arzLoja) & Space(1) & vbCr
            CaixasSQL = CaixasSQL & "AND P.[Pendura] = 1 " & vbCr
            CaixasSQL = CaixasSQL & "AND P.[Composição] = 0 " & vbCr

            ' The date range applies only when no coupon list is given; with coupons, the list
            ' alone narrows the rows.
            If Cupons = "" Then
                CaixasSQL = CaixasSQL & "AND P.[Data Caixa] >= " & UsarCLS.crtData(arzDataUmRelatorio) & " AND P.[Data Caixa] <= " & UsarCLS.crtData(arzDataDoisRelatorio) & Space(1) & vbCr
            End If
            ' Client filter priority: a single client from txtCodigo when the report is not
            ' complete, else the IN list, else no client filter.
            If arzCompleto = False Then
                CaixasSQL = CaixasSQL & "AND C.[Código Cliente]=" & crtNumero(txtCodigo.Text) & Space(1) & vbCr
            ElseIf Clientes <> "" Then
                CaixasSQL = CaixasSQL & "AND C.[Código Cliente] IN " & Clientes & Space(1) & vbCr
            End If
            If Cupons <> "" Then
                CaixasSQL = CaixasSQL & "AND P.[Nº Cupom] IN " & Cupons & Space(1) & vbCr
            End If

            ' UNION ALL
            If CaixaAberto = True Then
                ' Each terminal row's first column names a linked server; valid ones add a UNION
                ' ALL branch that reads Produto Local from that server's local database, joined to
                ' the main account and client tables. UNION ALL keeps rows that repeat across
                ' branches.
                Do While rdrTEMP.Read

                    If UsarCLS.linkedValida(rdrTEMP.Item(0), StringConexao) Then

                        CaixasSQL = CaixasSQL & " UNION ALL " & vbCr
                        CaixasSQL = CaixasSQL & "SELECT " & vbCr
                        CaixasSQL = CaixasSQL & "    DISTINCT(L.[Código Cliente]), " & vbCr
                        CaixasSQL = CaixasSQL & "    C.[Nome Cliente], " & vbCr

                        ' CAMPOS IMPORTANTES
                        CaixasSQL = CaixasSQL & "    P.[Data Caixa], " & vbCr
                        CaixasSQL = CaixasSQL & "    P.[Nº Cupom], " & vbCr
                        CaixasSQL = CaixasSQL & "    P.[Nome Produto], " & vbCr
                        CaixasSQL = CaixasSQL & "    P.[Quantidade], " & vbCr
                        CaixasSQL = CaixasSQL & "    P.[Quantidade] * P.[Preço] as [Valor], " & vbCr

                        CaixasSQL = CaixasSQL & "    P.[Contador Inteiros], " & vbCr

                        CaixasSQL = CaixasSQL & "    P.[Data/Hora Venda] " & vbCr

                        CaixasSQL = CaixasSQL & "FROM " & vbCr
                        CaixasSQL = CaixasSQL & "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Conta Corrente Assinada] L " & vbCr
                        CaixasSQL = CaixasSQL & "        INNER JOIN " & vbCr

                        ' rdr.Item(0) - NOME DO PONTO, CAIXA em uso...

                        CaixasSQL += "    [" & rdrTEMP.Item(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Produto Local]" & vbTab & "P ON L.[Código Cliente]=P.[Código Cliente] " & vbCr

                        CaixasSQL = CaixasSQL & "        INNER JOIN " & vbCr
                        CaixasSQL = CaixasSQL & "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Clientes] C ON L.[Código Cliente]=C.[Código Cliente] " & vbCr

                        CaixasSQL = CaixasSQL & "WHERE " & vbCr

                        CaixasSQL = CaixasSQL & "    C.[Loja] = " & crtNumero(arzLoja) & Space(1) & vbCr
                        CaixasSQL = CaixasSQL & "AND P.[Pendura] = 1 " & vbCr
                        CaixasSQL = CaixasSQL & "AND P.[Composição] = 0 " & vbCr

                        If Cupons = "" Then
                            CaixasSQL = CaixasSQL & "AND P.[Data Caixa] >= " & UsarCLS.crtData(arzDataUmRelatorio) & " AND P.[Data Caixa] <= " & UsarCLS.crtData(arzDataDoisRelatorio) & Space(1) & vbCr
                        End If

                        If arzCompleto = False Then
                            CaixasSQL = CaixasSQL & "AND C.[Código Cliente]=" & crtNumero(txtCodigo.Text) & Space(1) & vbCr
                        ElseIf Clientes <> "" Then
                            CaixasSQL = CaixasSQL & "AND C.[Código Cliente] IN " & Clientes & Space(1) & vbCr
                        End If
                        If Cupons <> "" Then
                            CaixasSQL = CaixasSQL & "AND P.[Nº Cupom] IN " & Cupons & Space(1) & vbCr
                        End If

                    End If

                Loop
            End If

            ' Closes the derived table. Sorting by client, date and coupon makes each group
            ' contiguous, which the nested loops below depend on.
            CaixasSQL = CaixasSQL & "    ) as TP " & vbCr
            CaixasSQL = CaixasSQL & "ORDER BY " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Código Cliente], " & vbCr

            CaixasSQL = CaixasSQL & "    TP.[Data Caixa], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Nº Cupom], " & vbCr

            CaixasSQL = CaixasSQL & "    TP.[Contador Inteiros], " & vbCr
            CaixasSQL = CaixasSQL & "    TP.[Data/Hora Venda]"

            rsVendas = New DataSet

            ' With no rows, a message is shown and the result stays False.
            rsVendas = UsarCLS.RetornaDataSet(StringConexao, CaixasSQL, False)

            If rsVendas.Tables(0).Rows.Count = 0 Then

                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Function

            End If

            CaixaP = Nullo

            ' MONTA AS STRINGS DOS ARQUIVOS

            comandoEXT = UsarCLS.MontaCabecalhoArquivoImpressao(arqINI, NomePonto, UsarCLS.TerminalNumero)

            ' A failed font load aborts silently with False; an empty header means the INI section
            ' for this terminal could not be read.
            If UsarCLS.CarregaFonteImpressao(StringConexao, NomePonto, arqINI, UsarCLS.TerminalNumero) = False Then
                ImprimeProdutos40Col = False
                Exit Function
            End If

            If SeVazio(comandoEXT) Then

                MsgBox("Erro ao ler arquivo (" & arqINI & ") de impressão do ponto (" & NomePonto & ")", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function

            End If

            ' When Corte is "1" in the "IMPRESSORA <terminal>" section, the partial-cut code for
            ' the configured printer model is looked up once and kept in PfC for the per-client
            ' cut lines.
            If UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then

                If UsarCLS.ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " & crtTexto(UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqINI)), False) = False Then
                    ImprimeProdutos40Col = False
                    Exit Function
                Else
                    PfC = UsarCLS.Retorno1
                    FrmNullo()
                End If

            End If

            ' Sair marks that the last row was consumed in the innermost loop, so the outer loops
            ' stop instead of reading past the end of the table.
            Dim Sair As Boolean = False

            CaixaP = CaixaP & UsarCLS.Normal & "========================================" & vbCrLf
            CaixaP = CaixaP & UsarCLS.Normal & "        PRODUTOS CONTA ASSINADA         " & vbCrLf
            CaixaP = CaixaP & UsarCLS.Normal & "========================================" & vbCrLf
            CaixaP = CaixaP & UsarCLS.Normal & Space(1) & vbCrLf

            Dim ValorTotal As Double

            ' pro is advanced by the inner loops themselves; the For statement's own increment is
            ' offset by the pro - 1 at the end of each pass.
            For pro As Integer = 0 To rsVendas.Tables(0).Rows.Count - 1

                CodigoCliente = rsVendas.Tables(0).Rows(pro).Item("Código Cliente")
                NomeCliente = rsVendas.Tables(0).Rows(pro).Item("Nome Cliente")
                ValorTotal = 0

                CaixaP = CaixaP & UsarCLS.Normal & "Cliente: " & UsarCLS.crtTextoFixo(CodigoCliente & " - " & NomeCliente, 26, 1) & vbCrLf

                ' Client, then date within client, then coupon within date: each inner condition
                ' rechecks the outer keys, so a change in any outer key also ends the inner group.
                Do While CodigoCliente = rsVendas.Tables(0).Rows(pro).Item("Código Cliente")

                    DataVendaP = rsVendas.Tables(0).Rows(pro).Item("Data Caixa")
                    CaixaP = CaixaP & UsarCLS.Normal & "  Data: " & UsarCLS.CDate2(DataVendaP, False) & vbCrLf

                    Do While DataVendaP = rsVendas.Tables(0).Rows(pro).Item("Data Caixa") And CodigoCliente = rsVendas.Tables(0).Rows(pro).Item("Código Cliente")

                        NumCupomV = rsVendas.Tables(0).Rows(pro).Item("Nº Cupom")
                        Dim ValorParcial As Double = 0

                        CaixaP = CaixaP & UsarCLS.Normal & "    Nº Cupom: " & UsarCLS.CDbl2(NumCupomV) & vbCrLf
                        CaixaP = CaixaP & UsarCLS.Normal & "      Descricao         QTDE    Valor   " & vbCrLf
                        CaixaP = CaixaP & UsarCLS.Normal & "      ================  ======  ========" & vbCrLf

                        ' PRODUTOS
                        Do While NumCupomV = rsVendas.Tables(0).Rows(pro).Item("Nº Cupom") And DataVendaP = rsVendas.Tables(0).Rows(pro).Item("Data Caixa") _
                                    And CodigoCliente = rsVendas.Tables(0).Rows(pro).Item("Código Cliente")

                            PfG = rsVendas.Tables(0).Rows(pro).Item("Nome Produto")
                            PfE = rsVendas.Tables(0).Rows(pro).Item("Quantidade")
                            PfN = rsVendas.Tables(0).Rows(pro).Item("Valor")

                            ' The same line amount feeds both the coupon subtotal and the client
                            ' total.
                            ValorParcial = ValorParcial + CDbl2(PfN)
                            ValorTotal = ValorTotal + CDbl2(PfN)

                            ' Column widths 6 + 16 + 2 + 6 + 2 + 8 add up to the 40-column paper
                            ' width used throughout.
                            CaixaP = CaixaP & UsarCLS.Normal & "      " & UsarCLS.crtTextoFixo(PfG, 16, 1) & "  " & UsarCLS.crtTextoFixo(PfE, 6, 1) & "  " & UsarCLS.crtTextoFixo(UsarCLS.FormataPreco(PfN), 8, 3) & vbCrLf

                            ' VERIFICA SE E O ULTIMO PRODUTO DA TABELA
                            If pro = rsVendas.Tables(0).Rows.Count - 1 Then
                                ' On the last row the loop stops here, because advancing pro would
                                ' index past the table.
                                Sair = True
                                Exit Do
                            End If

                            ' Moves to the next row; the loop conditions then decide whether it
                            ' still belongs to the same coupon, date and client.
                            pro = pro + 1
                        Loop

                        ' IMPRIME O VALOR PARCIAL
                        CaixaP = CaixaP & UsarCLS.Normal & UsarCLS.crtTextoFixo("----------", 40, 3) & vbCrLf
                        ' The subtotal is printed after each coupon, even when that coupon ended
                        ' the table.
                        CaixaP = CaixaP & UsarCLS.Normal & UsarCLS.crtTextoFixo(UsarCLS.FormataPreco(ValorParcial), 40, 3) & vbCrLf

                        If Sair = True Then
                            Exit Do
                        End If

                    Loop

                    If Sair = True Then
                        Exit Do
                    End If

                Loop

                ' IMPRIME O VALOR TOTAL
                CaixaP = CaixaP & UsarCLS.Normal & UsarCLS.crtTextoFixo("---------------", 40, 3) & vbCrLf
                ' The client total is printed after all of that client's dates and coupons.
                CaixaP = CaixaP & UsarCLS.Normal & UsarCLS.crtTextoFixo(UsarCLS.FormataPreco(ValorTotal), 40, 3) & vbCrLf

                CaixaP = CaixaP & UsarCLS.Normal & Space(1) & vbCrLf

                ' IMPRIME O CORTE E REPETE O LOOP
                If UsarCLS.VerificaImprimirECF() = False Then

                    If UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then
                        CaixaP = CaixaP & "998" & PfC & vbCrLf
                    End If

                End If

                CaixaP = CaixaP & UsarCLS.Normal & Space(1) & vbCrLf
                If Sair = False Then
                    ' The row that broke the loops belongs to the next client; stepping back lets
                    ' the For increment land on it. With rows A and B for client 1 and C for
                    ' client 2, pro reaches 2 at C, drops to 1, and the For moves it back to 2.
                    pro = pro - 1
                End If

            Next

            CaixaP = CaixaP & UsarCLS.Normal & Space(1) & vbCrLf

            CaixaP = CaixaP & UsarCLS.Normal & "========================================" & vbCrLf
            CaixaP = CaixaP & UsarCLS.Normal & "        SISTEMA MISTER CHEF.net         " & vbCrLf
            ' The footer carries the configured version and release numbers.
            CaixaP = CaixaP & UsarCLS.Normal & "=============================v." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & "====" & vbCrLf

            If UsarCLS.VerificaImprimirECF() = False Then

                ' The trailer holds control lines: "997" with the feed count from the INI (default
                ' 8), an optional "998" with the cut code, and a closing "999".
                comandoECF = comandoECF & "997" & UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Avanco", "8", arqINI) & vbCrLf

                If UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Corte", "0", arqINI) = "1" Then

                    ' PEGA O CODIGO DE CORTE
                    If UsarCLS.ProcuraCampos1("Corte Parcial", StringConexao, "ImpressoraCaracteres " & crtTexto(UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Modelo", "MECAF 402", arqINI)), False) = False Then
                        ImprimeProdutos40Col = False
                        Exit Function
                    Else
                        PfC = UsarCLS.Retorno1
                        comandoECF = comandoECF & "998" & PfC & vbCrLf
                    End If

                End If

                comandoECF = comandoECF & "999"

            Else

                ' On the ECF path, the body, preceded by a blank line, goes through ExpandidoECF
                ' into UsarCLS.TextoCaixaECF, and no trailer commands are built.
                UsarCLS.TextoCaixaECF = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & CaixaP, UsarCLS.Expandido, UsarCLS.Normal, arqINI)

            End If

            ' A management report is sent only when ECF is in use and text is present; success
            ' sets ECF_OK and returns True without writing any spool file.
            If UsarCLS.UsandoECF = True And SeVazio(UsarCLS.TextoCaixaECF) = False Then
                If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                    ImprimeProdutos40Col = False
                    Exit Function
                End If
                ECF_OK = True
                ImprimeProdutos40Col = True
                Exit Function
            End If

            'GRAVA EM ARQUIVO EXTERNO
            ' VERIFICA SE GRAVA IMPRESSAO EM ARQUIVO OU PELA REDE

            Dim nCompCtrl As String
            Dim nCompCtrl1 As String
            Dim arqCaixa As String

            nCompCtrl = UsarCLS.ConsultaNomePC()
            ' The target machine comes from the INI key Maquina, defaulting to this PC's name; a
            ' match writes to the local spool folder, any other name writes to that machine's
            ' Spool share.
            nCompCtrl1 = UsarCLS.CampoLeINI("IMPRESSORA " & NomePonto, "Maquina", UsarCLS.ConsultaNomePC(), arqINI)

            ' The file name joins this PC's name with the number returned by
            ' ControleImpressaoRetornaNumero.
            Comando = UsarCLS.ControleImpressaoRetornaNumero(nCompCtrl)
            If Trim(UCase(nCompCtrl1)) = UsarCLS.ConsultaNomePC() Then
                arqCaixa = ("C:\Ms\Spool\") & nCompCtrl & Comando & ".txt"
            Else
                arqCaixa = "\\" & nCompCtrl1 & "\Spool\" & nCompCtrl & Comando & ".txt"
            End If
            ' The file holds the header commands, the report body and the trailer, in that order.
            If UsarCLS.WriteFileIO(arqCaixa, comandoEXT & CaixaP & comandoECF, True) Then
                ImprimeProdutos40Col = True
                Exit Function
            Else
                ' A write failure shows the target machine and leaves the result False.
                MsgBox("Erro ao imprimir no computador (" & nCompCtrl1 & ")" & vbCr & MENSAGEM_ERRO, MsgBoxStyle.Critical, UsarCLS.paf_nome)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The reader is closed before its connection, and this also runs on every early Exit
            ' Function.
            If rdrTEMP IsNot Nothing Then rdrTEMP.Close()
            If ConexaoLocal IsNot Nothing Then ConexaoLocal.Close()
        End Try

    End Function

End Class
