' Builds the franchise and sector rows of a movement summary by running SQL aggregates over the
' Produto table and appending each result to DataTable_Resumo through the shared LinhaDataRow.
' Each block comes in two forms: one opens a SqlConnection on ConexaoFuncoesDados and reads with a
' SqlDataReader, and the other (DS suffix) takes a DataSet from UsarCLS.RetornaDataSet, passing
' UsarCLS.TemWEB. Every query splices in DataInicial, DataFinal, SelecaoLojasC and
' PeriodoEscolhido as raw SQL text, so those must already hold valid fragments, and each query is
' written to a text file before it runs. The Tipo prefixes "6.", "7." and "8." keep the groups of
' rows apart. A right-click on GridView5 toggles all its groups open or closed.
Imports System.Data.SqlClient

Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

#End Region

#Region " Atributos "

#End Region

#Region " Objetos "

#End Region

#Region " Produtos R$ "

    ''' <summary>
    ''' Adds three FRANQUIA rows: product total, cupon count and average ticket. Returns True only
    ''' when all three rows are added, and False if any step throws, after reporting the error
    ''' through UsarCLS.
    ''' </summary>
    Private Function AdicionaProdutosCIBDS() As Boolean

        AdicionaProdutosCIBDS = False

        ' Set before any work so that it names this routine when the Catch block reports an error.
        UsarCLS.RotinaErro = "AdicionaProdutosCIBDS"

        Try

            Dim Pessoas As String
            Dim DS As DataSet
            Dim Valor As String
            Dim SourceString As String
            Dim sourceValue As String
            Dim i As Integer

            ' SUM without GROUP BY always returns exactly one row, and that row is NULL when
            ' nothing matches, so the loop below runs once and Valor ends up holding the total.
            ' Only rows with Composição = 0 are summed.
            SourceString = "SELECT SUM(R.[Preço] * R.Quantidade) 'Valor' "
            SourceString += "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido

            ' The query text is saved before execution, so the last command sent is on disk even
            ' when the query fails.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            DS = New DataSet

            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SourceString, UsarCLS.TemWEB)

            For i = 0 To DS.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "6.FRANQUIA"
                LinhaDataRow("Descrição") = "PRODUTOS"
                If IsDBNull(DS.Tables(0).Rows(i).Item("Valor")) = True Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    ' Valor is a String; a NULL sum stores "0" so that the later division still
                    ' gets a number.
                    Valor = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(DS.Tables(0).Rows(i).Item("Valor"))
                    Valor = DS.Tables(0).Rows(i).Item("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next i

            ' Pessoas starts at "0" because the loop below adds each day's count to it.
            Pessoas = 0

            ' A cupom counts as FRANQUIA when its FRANQUIA sum is at least its FRANQUIA 2 sum for
            ' the same cupom, day, period and store. Ties, including cupons with neither supplier
            ' (0 >= 0), land here, while the FRANQUIA 2 queries use strict >, so each cupom falls
            ' on exactly one side. Grouping by Data Caixa counts distinct cupons per day, so a
            ' cupom number seen on two days counts twice. No Composição filter applies here.
            SourceString = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor', R.[Data Caixa] FROM Produto R "
            SourceString += "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            SourceString += "AND ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0) >= "
            SourceString += "ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0) "
            SourceString += "GROUP BY R.[Data Caixa]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            DS = New DataSet

            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SourceString, UsarCLS.TemWEB)

            ' Adds the per-day counts numerically even though Pessoas is text. For example, with
            ' rows 4 and 6, "0"+4 gives 4 and "4"+6 gives 10, stored back as "10". NULL rows add
            ' nothing.
            For i = 0 To DS.Tables(0).Rows.Count - 1
                If IsDBNull(DS.Tables(0).Rows(i).Item("Valor")) = True Then
                    Pessoas = CStr(CDbl(Pessoas) + 0)
                Else
                    Pessoas = CStr(Pessoas + DS.Tables(0).Rows(i).Item("Valor"))
                End If
            Next i

            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow("Tipo") = "6.FRANQUIA"
            LinhaDataRow("Descrição") = "COMANDAS"
            ' The count goes in the Total column; Valor stays empty on this row.
            LinhaDataRow("Total") = Pessoas
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow("Tipo") = "6.FRANQUIA"
            LinhaDataRow("Descrição") = "TICKET MEDIO"
            ' Ticket = product total / cupon count, e.g. 150 / 3 = 50. The row stores it in the
            ' "Mulher" column.
            sourceValue = FormataPreco(CDblMister(Valor) / CDblMister(Pessoas))
            ' When the count is zero, or the formatted text matches the fixed prefix, a formatted
            ' zero is stored instead of the division result.
            If StrComp(sourceValue, "NaN (Não é u") = 0 OrElse CDblMister(Pessoas) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = sourceValue
            End If
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            ' Set only after all three rows have been added; an exception leaves the function
            ' returning False.
            AdicionaProdutosCIBDS = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Reader-based FRANQUIA 2 version. It adds the product total, then the count of cupons whose
    ''' FRANQUIA 2 sum is strictly greater than their FRANQUIA sum, then the average ticket. Each
    ''' query opens its own connection.
    ''' </summary>
    Private Function AdicionaProdutosDorvotro() As Boolean

        AdicionaProdutosDorvotro = False

        UsarCLS.RotinaErro = "AdicionaProdutosDorvotro"

        ' Declared outside Try so that Finally can close them whichever step fails.
        Dim ConnectionDB As SqlConnection = Nothing
        Dim DB_Var As SqlDataReader = Nothing

        Try

            Dim SourceString As String
            Dim CommandDB As SqlCommand
            Dim Pessoas As String
            Dim Valor As String
            Dim sourceValue As String
            Dim Retorno As Boolean

            SourceString = "SELECT SUM(R.[Preço] * R.Quantidade) 'Valor' "
            SourceString += "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA 2' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido

            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            ConnectionDB = New SqlConnection(ConexaoFuncoesDados)

            CommandDB = New SqlCommand(SourceString, ConnectionDB)

            ConnectionDB.Open()

            DB_Var = CommandDB.ExecuteReader()

            While DB_Var.Read()
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "7.FRANQUIA 2"
                LinhaDataRow("Descrição") = "PRODUTOS"
                If IsDBNull(DB_Var("Valor")) = True Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    Valor = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(DB_Var("Valor"))
                    Valor = DB_Var("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
                Retorno = True
            End While
            ' Closed here so the same variables can be reused for the second query.
            DB_Var.Close()
            ConnectionDB.Close()

            ' With no GROUP BY this returns one row for the whole range, so a cupom number that
            ' appears on several days counts once; the DS version counts per day and sums the
            ' results. Strict > leaves ties to FRANQUIA.
            SourceString = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor' FROM Produto R "
            SourceString += "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            SourceString += "AND ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0) > "
            SourceString += "ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0)"

            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            ConnectionDB = New SqlConnection(ConexaoFuncoesDados)

            CommandDB = New SqlCommand(SourceString, ConnectionDB)

            ConnectionDB.Open()

            DB_Var = CommandDB.ExecuteReader()

            While DB_Var.Read()
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "7.FRANQUIA 2"
                LinhaDataRow("Descrição") = "COMANDAS"
                If IsDBNull(DB_Var("Valor")) = True Then
                    LinhaDataRow("Total") = 0
                    Pessoas = 0
                Else
                    LinhaDataRow("Total") = DB_Var("Valor")
                    ' The single row already holds the full count, so Pessoas is assigned rather
                    ' than accumulated.
                    Pessoas = DB_Var("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
                Retorno = True
            End While
            DB_Var.Close()
            ConnectionDB.Close()

            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow("Tipo") = "7.FRANQUIA 2"
            LinhaDataRow("Descrição") = "TICKET MEDIO"
            ' Same ticket rule as the other versions: total / count, replaced by a formatted zero
            ' when the count is zero.
            sourceValue = FormataPreco(CDblMister(Valor) / CDblMister(Pessoas))
            If StrComp(sourceValue, "NaN (Não é u") = 0 OrElse CDblMister(Pessoas) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = sourceValue
            End If
            DataTable_Resumo.Rows.Add(LinhaDataRow)
            Retorno = True

            AdicionaProdutosDorvotro = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            ' Also runs after success; closing a reader or connection that is already closed does
            ' nothing.
            If DB_Var IsNot Nothing Then DB_Var.Close()
            If ConnectionDB IsNot Nothing Then ConnectionDB.Close()

        End Try

    End Function

    ''' <summary>
    ''' DataSet version of AdicionaProdutosDorvotro. It counts cupons per day and sums them, as
    ''' AdicionaProdutosCIBDS does, and adds rows in the same layout.
    ''' </summary>
    Private Function AdicionaProdutosDorvotroDS() As Boolean

        AdicionaProdutosDorvotroDS = False

        UsarCLS.RotinaErro = "AdicionaProdutosDorvotroDS"

        Try

            Dim Pessoas As String
            Dim DS As DataSet
            Dim Valor As String
            Dim SourceString As String
            Dim sourceValue As String
            Dim i As Integer

            SourceString = "SELECT SUM(R.[Preço] * R.Quantidade) 'Valor' "
            SourceString += "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA 2' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            DS = New DataSet

            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SourceString, UsarCLS.TemWEB)

            For i = 0 To DS.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "7.FRANQUIA 2"
                LinhaDataRow("Descrição") = "PRODUTOS"
                If IsDBNull(DS.Tables(0).Rows(i).Item("Valor")) = True Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    Valor = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(DS.Tables(0).Rows(i).Item("Valor"))
                    Valor = DS.Tables(0).Rows(i).Item("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next i

            ' Starts at "0" so the per-day counts below can be added onto it.
            Pessoas = 0

            ' Strict > is the mirror of the >= used for FRANQUIA, so a tie is never counted here.
            SourceString = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor', R.[Data Caixa] FROM Produto R "
            SourceString += "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            SourceString += "AND ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0) > "
            SourceString += "ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0) "
            SourceString += "GROUP BY R.[Data Caixa]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            DS = New DataSet

            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SourceString, UsarCLS.TemWEB)

            ' Per-day counts are summed into Pessoas; for example, days with 2 and 5 cupons give
            ' "7".
            For i = 0 To DS.Tables(0).Rows.Count - 1
                If IsDBNull(DS.Tables(0).Rows(i).Item("Valor")) = True Then
                    Pessoas = CStr(CDbl(Pessoas) + 0)
                Else
                    Pessoas = CStr(Pessoas + DS.Tables(0).Rows(i).Item("Valor"))
                End If
            Next i

            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow("Tipo") = "7.FRANQUIA 2"
            LinhaDataRow("Descrição") = "COMANDAS"
            LinhaDataRow("Total") = Pessoas
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow("Tipo") = "7.FRANQUIA 2"
            LinhaDataRow("Descrição") = "TICKET MEDIO"
            ' Zero cupons gives a formatted zero rather than the division result.
            sourceValue = FormataPreco(CDblMister(Valor) / CDblMister(Pessoas))
            If StrComp(sourceValue, "NaN (Não é u") = 0 OrElse CDblMister(Pessoas) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = sourceValue
            End If
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            AdicionaProdutosDorvotroDS = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region " Produtos por setor "

    ''' <summary>
    ''' Adds one row per Setor with its product total for the range under Tipo "8.PRODUTOS POR
    ''' SETOR", reading through its own SqlConnection.
    ''' </summary>
    Private Function AdicionaProdutosSetor() As Boolean

        AdicionaProdutosSetor = False

        UsarCLS.RotinaErro = "AdicionaProdutosSetor"

        Dim ConnectionDB As SqlConnection = Nothing
        Dim DB_Var As SqlDataReader = Nothing

        Try

            Dim SourceString As String
            Dim CommandDB As SqlCommand
            Dim Retorno As Boolean

            ' GROUP BY Setor yields one row per sector value, and NULL sectors form one group of
            ' their own.
            SourceString = "SELECT R.Setor, SUM(R.Quantidade * R.Preço) 'Valor' "
            SourceString += "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido
            SourceString += "GROUP BY R.Setor"

            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            ConnectionDB = New SqlConnection(ConexaoFuncoesDados)

            CommandDB = New SqlCommand(SourceString, ConnectionDB)

            ConnectionDB.Open()

            DB_Var = CommandDB.ExecuteReader()

            While DB_Var.Read()
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "8.PRODUTOS POR SETOR"
                ' A NULL Setor leaves Descrição unset on that row. BALCÃO and CARTÃO are written
                ' without the accent, and every other sector name is copied unchanged.
                If IsDBNull(DB_Var("Setor")) = False Then
                    Select Case DB_Var("Setor")
                        Case "BALCÃO"
                            LinhaDataRow("Descrição") = "BALCAO"
                        Case "CARTÃO"
                            LinhaDataRow("Descrição") = "CARTAO"
                        Case Else
                            LinhaDataRow("Descrição") = DB_Var("Setor")
                    End Select
                End If
                If IsDBNull(DB_Var("Valor")) = True Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DB_Var("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
                Retorno = True
            End While
            ' Closed on success here; Finally repeats the close harmlessly.
            DB_Var.Close()
            ConnectionDB.Close()

            AdicionaProdutosSetor = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            If DB_Var IsNot Nothing Then DB_Var.Close()
            If ConnectionDB IsNot Nothing Then ConnectionDB.Close()

        End Try

    End Function

    ''' <summary>
    ''' DataSet version of AdicionaProdutosSetor; it runs the same query and adds rows in the same
    ''' layout.
    ''' </summary>
    Private Function AdicionaProdutosSetorDS() As Boolean

        AdicionaProdutosSetorDS = False

        UsarCLS.RotinaErro = "AdicionaProdutosSetorDS"
        Try

            Dim DS As DataSet
            Dim SourceString As String
            Dim i As Integer

            SourceString = "SELECT R.Setor, SUM(R.Quantidade * R.Preço) 'Valor' "
            SourceString += "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido
            SourceString += "GROUP BY R.Setor"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SourceString)

            DS = New DataSet

            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SourceString, UsarCLS.TemWEB)

            ' Each grouped row from the DataSet becomes one report row, with the same sector
            ' renaming as the reader version.
            For i = 0 To DS.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow("Tipo") = "8.PRODUTOS POR SETOR"
                If IsDBNull(DS.Tables(0).Rows(i).Item("Setor")) = False Then
                    Select Case DS.Tables(0).Rows(i).Item("Setor")
                        Case "BALCÃO"
                            LinhaDataRow("Descrição") = "BALCAO"
                        Case "CARTÃO"
                            LinhaDataRow("Descrição") = "CARTAO"
                        Case Else
                            LinhaDataRow("Descrição") = DS.Tables(0).Rows(i).Item("Setor")
                    End Select
                End If
                If IsDBNull(DS.Tables(0).Rows(i).Item("Valor")) = True Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DS.Tables(0).Rows(i).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next i

            AdicionaProdutosSetorDS = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region " Resumo da venda "

    ''' <summary>
    ''' A right-click anywhere on GridView5 switches between collapsing and expanding all groups.
    ''' ExpandirLojas remembers the last action, so successive clicks alternate. Exceptions are
    ''' swallowed, so the click never shows an error.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try

            If e.Button = MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
