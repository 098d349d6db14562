' Builds the text of a non-fiscal conference receipt for one card (Mesa) from its rows in the
' Movimentação table and returns it as one string of printer lines. Each line starts with the
' Normal or Expandido prefix passed in and ends with PulaLinhaImpressao. The customer name comes
' from Retorno1, read after ProcuraCampos1 runs the card lookup. Whole-quantity items come from a
' first query and fractional items from a second. One running sum gathers the line totals of both
' queries for the footer. VerificaImprimirECF together with the INI file name decides the
' non-fiscal notice and how the receipt ends.
Imports System.Data.SqlClient
Imports System.Management
Imports ClassesMisterChefNet.FuncoesImpressao
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FuncoesInternet
Imports ClassesMisterChefNet.FuncoesDiversas
Imports ClassesMisterChefNet.FuncoesVendas
Imports ClassesMisterChefNet.FuncoesThread
Imports ClassesMisterChefNet.Login
Imports System.Text.RegularExpressions
Imports System.Web.Script.Serialization
Imports RalreTix.Models
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


#Region "Funções F1 Agrupado"
    ''' <summary>
    ''' Returns the whole receipt as text, or whatever was built before an exception, since errors
    ''' are reported and not rethrown. OperacaoFRM = "Entrega" changes the column widths and allows
    ''' ungrouped listing. Avanco and CortePcl are appended to the tail only when the ECF/INI
    ''' condition is false.
    ''' </summary>
    Public Function ConferenciaF1Agrupado(ByVal Conn As String, ByVal Normal As String, ByVal Expandido As String, ByVal Mesa As String, ByVal Avanco As String, ByVal CortePcl As String, ByVal OperacaoFRM As String, ByVal ArquivoINI As String) As String
        ' Starts as Nothing. VB string concatenation treats Nothing as empty, so the first append
        ' needs no initial "".
        Dim CupomConferencia As String = Nothing
        Try

            Dim Dados As New DataSet
            Dim PrecoTotal As String
            Dim QTDFracao As String

            'Esta variável serve para controlar os Itens Fracionados (1/3)
            Dim Contador_Frações_Um_Terço As String

            ' PrecoTotal holds the current line total as formatted text. QTDFracao, despite its
            ' name, is the receipt's running grand total, kept as text and converted with CDbl2 on
            ' every add.
            PrecoTotal = 0
            QTDFracao = 0
            Dim Frac As Integer
            Dim Tem_Movimentacao As Boolean = False
            Dim Cobrar_Pelo_Preco_Maior_No_Uterco As Boolean = True

            Dim SQL As String

            ' When true, rows flagged [1/3] that share the same [Contador Inteiros] are charged
            ' once, in the second loop. When false, every fractional row is charged price ×
            ' quantity.
            Cobrar_Pelo_Preco_Maior_No_Uterco = Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior


            ' Holds the [Contador Inteiros] of the last second-query row that had both that column
            ' and [1/3] non-null. It starts at 0, so a first 1/3 group whose counter is 0 would be
            ' taken as already charged and printed with no values.
            Contador_Frações_Um_Terço = 0

            Try

                ' Only integer-like Mesa text passes through Formata_Numerico_Dados into the
                ' procedure call. The name line below then depends on Retorno1 holding the
                ' looked-up name.
                ProcuraCampos1("Nome Cliente", Conn, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " + Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa), False)
            Catch ex As Exception
                ' A failed lookup blanks Retorno1, so the "Nome:" line is left out instead of
                ' showing a value from an earlier call.
                Retorno1 = ""

            End Try

            CupomConferencia = CupomConferencia & Normal & "========================================" & PulaLinhaImpressao
            ' When both prefixes are equal the title is centred in 40 columns. Otherwise it is
            ' centred in 20, because the expanded font prints half as many characters per line.
            If Normal = Expandido Then
                CupomConferencia = CupomConferencia & Expandido & "               CONFERENCIA              " & PulaLinhaImpressao
            Else
                CupomConferencia = CupomConferencia & Expandido & "     CONFERENCIA    " & PulaLinhaImpressao
            End If
            CupomConferencia = CupomConferencia & Normal & "========================================" & PulaLinhaImpressao
            CupomConferencia = CupomConferencia & Normal & "**** CUPOM PARA SIMPLES CONFERENCIA ****" & PulaLinhaImpressao
            ' The non-fiscal notice is printed unless both conditions hold:
            ' VerificaImprimirECF(True) is true and the INI path contains MISTERCHEFNET.INI. The
            ' same pair of tests picks the receipt ending further down.
            If VerificaImprimirECF(True) = False Or InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                CupomConferencia = CupomConferencia & Normal & "******** NAO E DOCUMENTO FISCAL ********" & PulaLinhaImpressao
            End If
            CupomConferencia = CupomConferencia & Normal & "========================================" & PulaLinhaImpressao
            CupomConferencia = CupomConferencia & Expandido & "Cartao: " & Mesa & PulaLinhaImpressao

            ' The name is cut or padded to 30 characters. Whitespace-only or empty Retorno1 skips
            ' the line.
            If Retorno1.Trim <> "" Then CupomConferencia = CupomConferencia & Normal & "Nome: " & Util.Conversoes.Converters.Formata_Texto_Fixo(Retorno1, 30, 1) & PulaLinhaImpressao
            CupomConferencia = CupomConferencia & Normal & Format(Now, "dd/MM/yyyy HH:mm:ss") & PulaLinhaImpressao
            CupomConferencia = CupomConferencia & Normal & "========================================" & PulaLinhaImpressao

            Dim linhaCupomConferencia As String = ""

            ' This column header line is appended without the Normal prefix, unlike the lines
            ' around it.
            linhaCupomConferencia = "PRODUTO        QTDE"

            If Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta Then
                ' The first "E" in "PRODUTO        QTDE" is its last character. The value headers
                ' are therefore appended at the end, giving "PRODUTO        QTDE VALOR UN.
                ' VALOR".
                linhaCupomConferencia = linhaCupomConferencia.Insert(linhaCupomConferencia.IndexOf("E") + 1, " VALOR UN.      VALOR")
            End If

            CupomConferencia = CupomConferencia & linhaCupomConferencia & PulaLinhaImpressao
            CupomConferencia = CupomConferencia & Normal & "========================================" & PulaLinhaImpressao

            Dim MesaSQL As String = "NULL"
            ' Mesa goes into the SQL text only if it is an optionally signed integer with
            ' surrounding spaces. Otherwise the filter becomes "= NULL", which matches no row
            ' under SQL Server's default ANSI_NULLS, and the receipt shows no movement.
            If Regex.IsMatch(If(Mesa, ""), "^\s*-?\d+\s*$") Then MesaSQL = Mesa

            ' The first query reads only rows whose quantity is a whole number. It sums them per
            ' product, name, price and service flag, so two rows of 1 and 2 units at the same
            ' price print as one line of 3.
            If OperacaoFRM <> "Entrega" Then
                SQL = ""
                SQL = SQL + "SELECT "
                SQL = SQL + vbTab + "[Código Produto], "
                SQL = SQL + vbTab + "[Nome Produto], "
                SQL = SQL + vbTab + "[Preço], "
                SQL = SQL + vbTab + "SUM(Quantidade) As Quantidade, "
                SQL = SQL + vbTab + "[Cobrar Serviço] "
                SQL = SQL + "FROM "
                SQL = SQL + vbTab + "Movimentação "
                SQL = SQL + "WHERE "
                SQL = SQL + vbTab + "[Mesa Original] = " & MesaSQL & " AND Quantidade = CAST(Quantidade As Integer) AND [Código Produto] IS NOT NULL "
                SQL = SQL + "GROUP BY "
                SQL = SQL + vbTab + "[Código Produto], "
                SQL = SQL + vbTab + "[Nome Produto], "
                SQL = SQL + vbTab + "[Preço], "
                SQL = SQL + vbTab + "[Cobrar Serviço]"
            Else
                ' For deliveries, the grouped query is the same as the one above. Only the
                ' "desagrupados" option changes the listing.
                If Config.Config_Entrega_Imprimir_Produtos_Desagrupados = False Then

                    SQL = ""
                    SQL = SQL & "SELECT "
                    SQL = SQL & vbTab & "[Código Produto], "
                    SQL = SQL & vbTab & "[Nome Produto], "
                    SQL = SQL & vbTab & "[Preço], "
                    SQL = SQL & vbTab & "SUM(Quantidade) As Quantidade, "
                    SQL = SQL & vbTab & "[Cobrar Serviço] "
                    SQL = SQL & "FROM "
                    SQL = SQL & vbTab & "Movimentação "
                    SQL = SQL & "WHERE "
                    SQL = SQL & vbTab & "[Mesa Original] = " & MesaSQL & " AND Quantidade = CAST(Quantidade As Integer) AND [Código Produto] IS NOT NULL "
                    SQL = SQL & "GROUP BY "
                    SQL = SQL & vbTab & "[Código Produto], "
                    SQL = SQL & vbTab & "[Nome Produto], "
                    SQL = SQL & vbTab & "[Preço], "
                    SQL = SQL & vbTab & "[Cobrar Serviço]"

                Else

                    ' Each whole-quantity row is listed on its own, in [Contador Inteiros] order,
                    ' with no summing.
                    SQL = ""
                    SQL = SQL & "SELECT "
                    SQL = SQL & vbTab & "[Código Produto], "
                    SQL = SQL & vbTab & "[Nome Produto], "
                    SQL = SQL & vbTab & "[Preço], "
                    SQL = SQL & vbTab & "Quantidade, "
                    SQL = SQL & vbTab & "[Cobrar Serviço] "
                    SQL = SQL & "FROM "
                    SQL = SQL & vbTab & "Movimentação "
                    SQL = SQL & "WHERE "
                    SQL = SQL & vbTab & "[Mesa Original] = " & MesaSQL & " AND Quantidade = CAST(Quantidade As Integer) AND [Código Produto] IS NOT NULL "
                    SQL = SQL & "ORDER BY "
                    SQL = SQL & vbTab & "[Contador Inteiros] "

                End If

            End If

            ' The previous DataSet is released before the variable is pointed at the new result.
            ' The same step is repeated before the second query.
            Dados.Dispose()
            Dados = RetornaDataSet(Conn, SQL, False, True)

            Dim MyNomeProduto As String
            Dim myQTDE As String
            Dim Preco As String

            ' Each line is 40 columns when values are printed. For Entrega the widths are name 16
            ' + qty 3, otherwise name 12 + qty 7, so both give 19. Unit price 10 and total 11
            ' bring it to 40.
            For Frac = 0 To Dados.Tables(0).Rows.Count - 1

                If OperacaoFRM = "Entrega" Then
                    If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Nome Produto")) Then
                        MyNomeProduto = "SEM NOME"
                    Else
                        MyNomeProduto = Util.Conversoes.Converters.Formata_Texto_Fixo(Dados.Tables(0).Rows(Frac).Item("Nome Produto"), 16, 1)
                    End If
                Else
                    If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Nome Produto")) Then
                        MyNomeProduto = "SEM NOME"
                    Else
                        MyNomeProduto = Util.Conversoes.Converters.Formata_Texto_Fixo(Dados.Tables(0).Rows(Frac).Item("Nome Produto"), 12, 1)
                    End If
                End If

                ' A NULL quantity or price is printed and totalled as 0 rather than throwing on
                ' conversion.
                If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Quantidade")) Then
                    myQTDE = 0
                Else
                    myQTDE = Dados.Tables(0).Rows(Frac).Item("Quantidade")
                End If

                If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Preço")) Then
                    Preco = 0
                Else
                    Preco = Dados.Tables(0).Rows(Frac).Item("Preço")
                End If

                ' Both branches compute the same line total. For example, price 12.50 × quantity 2
                ' gives PrecoTotal 25.00, which is what the last column shows.
                If PrecoTotal <> "" Then
                    PrecoTotal = FormataPreco(Util.Conversoes.Converters.CDbl2(Preco) * Util.Conversoes.Converters.CDbl2(myQTDE))
                Else
                    PrecoTotal = FormataPreco(Util.Conversoes.Converters.CDbl2(Preco) * Util.Conversoes.Converters.CDbl2(myQTDE))
                End If

                If OperacaoFRM = "Entrega" Then
                    ' The price and total columns appear only when
                    ' Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta is set. Without it a
                    ' line holds just name and quantity, yet the grand total still counts it.
                    CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 3, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                Else
                    CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 7, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                End If

                ' Adds this line's total to the grand total, and marks that at least one item
                ' exists so the "SEM MOVIMENTACAO" line is skipped.
                QTDFracao = Util.Conversoes.Converters.CDbl2(QTDFracao) + Util.Conversoes.Converters.CDbl2(PrecoTotal)
                Tem_Movimentacao = True

            Next


            'Agrupando as Frações Um Terços, Assim Como as Outras Frações.

            SQL = ""
            ' The second query takes only fractional quantities, row by row, with the [1/3] flag
            ' and [Contador Inteiros]. The ORDER BY keeps rows with the same counter next to each
            ' other, so the change test on the saved counter meets each group once.
            SQL = SQL + "SELECT "
            SQL = SQL + vbTab + "[Código Produto], "
            SQL = SQL + vbTab + "[Nome Produto], "
            SQL = SQL + vbTab + "[Preço], "
            SQL = SQL + vbTab + "Quantidade, "
            SQL = SQL + vbTab + "[Cobrar Serviço], "
            SQL = SQL + vbTab + "[Contador Inteiros], "
            SQL = SQL + vbTab + "[1/3] "
            SQL = SQL + "FROM "
            SQL = SQL + vbTab + "Movimentação "
            SQL = SQL + "WHERE "
            ' This is the complement of the first query's filter, so no row is printed by both
            ' loops.
            SQL = SQL + vbTab & "[Mesa Original] = " & MesaSQL & " AND Quantidade <> CAST(Quantidade As Integer) AND [Código Produto] IS NOT NULL "
            SQL = SQL + "ORDER BY "
            SQL = SQL + vbTab & "[Contador Inteiros]"

            Dados.Dispose()
            Dados = RetornaDataSet(Conn, SQL, False, True)

            For Frac = 0 To Dados.Tables(0).Rows.Count - 1

                If OperacaoFRM = "Entrega" Then
                    If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Nome Produto")) Then
                        MyNomeProduto = "SEM NOME"
                    Else
                        MyNomeProduto = Util.Conversoes.Converters.Formata_Texto_Fixo(Dados.Tables(0).Rows(Frac).Item("Nome Produto"), 16, 1)
                    End If
                Else
                    If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Nome Produto")) Then
                        MyNomeProduto = "SEM NOME"
                    Else
                        MyNomeProduto = Util.Conversoes.Converters.Formata_Texto_Fixo(Dados.Tables(0).Rows(Frac).Item("Nome Produto"), 12, 1)
                    End If
                End If


                If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Quantidade")) Then
                    myQTDE = 0
                Else
                    myQTDE = Dados.Tables(0).Rows(Frac).Item("Quantidade")
                End If

                If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Preço")) Then
                    Preco = 0
                Else
                    Preco = Dados.Tables(0).Rows(Frac).Item("Preço")
                End If

                ' With the option off, each fractional row is charged on its own. For example,
                ' quantity 0.5 at 40.00 gives 20.00.
                If Not Cobrar_Pelo_Preco_Maior_No_Uterco Then

                    PrecoTotal = FormataPreco(Util.Conversoes.Converters.CDbl2(Preco) * Util.Conversoes.Converters.CDbl2(myQTDE))

                    If OperacaoFRM = "Entrega" Then
                        CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 3, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                    Else
                        CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 7, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                    End If



                Else

                    ' A row missing either the counter or the flag cannot be grouped. It is
                    ' charged price × quantity and does not update the saved counter, because the
                    ' assignment below sits inside the Else.
                    If IsDBNull(Dados.Tables(0).Rows(Frac).Item("Contador Inteiros")) Or IsDBNull(Dados.Tables(0).Rows(Frac).Item("1/3")) Then

                        PrecoTotal = FormataPreco(Util.Conversoes.Converters.CDbl2(Preco) * Util.Conversoes.Converters.CDbl2(myQTDE))

                        If OperacaoFRM = "Entrega" Then
                            CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 3, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                        Else
                            CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 7, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                        End If

                    Else

                        ' The [1/3] value is used directly as a Boolean condition.
                        If Dados.Tables(0).Rows(Frac).Item("1/3") Then

                            ' The first row of a new counter group is charged its full Preco, not
                            ' Preco × quantity. For example, three thirds sharing counter 7 with
                            ' Preco 36.00 print 36.00, 0.00 and 0.00, adding 36.00 in total.
                            If Util.Conversoes.Converters.CDbl2(Dados.Tables(0).Rows(Frac).Item("Contador Inteiros")) <> Util.Conversoes.Converters.CDbl2(Contador_Frações_Um_Terço) Then

                                ' Only the first row's price counts. Which row of a group comes
                                ' first depends on the order the database returns rows with the
                                ' same counter.
                                PrecoTotal = FormataPreco(Util.Conversoes.Converters.CDbl2(Preco))

                                If OperacaoFRM = "Entrega" Then
                                    CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 3, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                                Else
                                    CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 7, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                                End If

                            Else

                                'Nada, o Preço Já Foi Somado na Inserção.

                                PrecoTotal = FormataPreco(0)

                                If OperacaoFRM = "Entrega" Then
                                    CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 3, 3)) & PulaLinhaImpressao
                                Else
                                    CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 7, 3)) & PulaLinhaImpressao
                                End If

                            End If

                        Else

                            PrecoTotal = FormataPreco(Util.Conversoes.Converters.CDbl2(Preco) * Util.Conversoes.Converters.CDbl2(myQTDE))

                            If OperacaoFRM = "Entrega" Then
                                CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 3, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                            Else
                                CupomConferencia = CupomConferencia + Normal & (MyNomeProduto & Util.Conversoes.Converters.Formata_Texto_Fixo(FormataQTDE(myQTDE), 7, 3)) & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(Preco), 10, 3), "") & IIf(Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta, Util.Conversoes.Converters.Formata_Texto_Fixo(FormataPreco(PrecoTotal), 11, 3), "") & PulaLinhaImpressao
                            End If

                        End If

                        ' Set for every row that reached this branch, including rows whose [1/3]
                        ' is false. A non-1/3 row between two rows with the same counter therefore
                        ' still lets the later 1/3 row count as already charged.
                        Contador_Frações_Um_Terço = Dados.Tables(0).Rows(Frac).Item("Contador Inteiros")

                    End If

                End If

                ' Rows of a group after the first add 0 here, because PrecoTotal was set to 0.00
                ' for them.
                QTDFracao = Util.Conversoes.Converters.CDbl2(QTDFracao) + Util.Conversoes.Converters.CDbl2(PrecoTotal)
                Tem_Movimentacao = True

            Next


            ' Printed only when neither query returned any row.
            If Tem_Movimentacao = False Then CupomConferencia = CupomConferencia & Normal & "       (((( SEM MOVIMENTACAO ))))       " & PulaLinhaImpressao

            CupomConferencia = CupomConferencia & PulaLinhaImpressao
            CupomConferencia = CupomConferencia & Normal & "========================================" & PulaLinhaImpressao

            ' The total row is 7 + 33 = 40 columns with equal prefixes, or 7 + 13 = 20 under the
            ' expanded font. The grand total is formatted with 2 decimals.
            If Normal = Expandido Then
                CupomConferencia = CupomConferencia & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Total: ", 7, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(FormatNumber(QTDFracao, 2, , , ), 33, 3) & PulaLinhaImpressao
            Else
                CupomConferencia = CupomConferencia & Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("Total: ", 7, 1) & Util.Conversoes.Converters.Formata_Texto_Fixo(FormatNumber(QTDFracao, 2, , , ), 13, 3) & PulaLinhaImpressao
            End If

            CupomConferencia = CupomConferencia & PulaLinhaImpressao
            ' The footer line ends with the version text from Config.ConfigTextoVersao.
            CupomConferencia = CupomConferencia & Normal & "==BEMATECH MISTERCHEF=V." & Config.ConfigTextoVersao & "=" & PulaLinhaImpressao

            ' When the ECF/INI condition holds, VazioTxt is appended. Otherwise a line starting
            ' with "997" followed by the Avanco text is appended.
            If VerificaImprimirECF(True) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                CupomConferencia = CupomConferencia & VazioTxt
            Else
                CupomConferencia = CupomConferencia & "997" & Avanco & PulaLinhaImpressao
            End If


            ' Under the ECF/INI condition the receipt ends with four single-space lines. Otherwise
            ' the ending depends on CortePcl.
            If VerificaImprimirECF(True) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
            Else
                ' A non-Nothing CortePcl is sent on a line starting with "998". When it is
                ' Nothing, the same four blank lines as the ECF case are used instead.
                If CortePcl IsNot Nothing Then
                    CupomConferencia = CupomConferencia & "998" & CortePcl & PulaLinhaImpressao
                Else
                    CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                    CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                    CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                    CupomConferencia = CupomConferencia + Space(1) & PulaLinhaImpressao
                End If
            End If

        Catch ex As Exception
            ' The error is shown through MontaMsgErro and recorded through MontaInsertErro.
            ' Execution then falls through to return the partial receipt text.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Callers get Nothing only if an exception happens before the first header line is
        ' appended.
        Return CupomConferencia

    End Function
#End Region


End Class
End Namespace
