' Adds summary rows to the shared DataTable_Resumo, one block for supplier totals and one block
' each for the FRANQUIA and FRANQUIA 2 brands. Each function builds its SQL by joining fixed text
' with the form's DataInicial, DataFinal, SelecaoLojasC and PeriodoEscolhido values. It then runs
' that SQL either through ComCLS.RetornaDataSet on Config.ConexaoDados or through a SqlConnection
' it opens itself on ConexaoFuncoesDados. For each brand three rows are added in a fixed order:
' PRODUTOS with the sales total in Valor, COMANDAS with a coupon count in Total, and TICKET MEDIO
' with their quotient in Mulher. Each function returns True on success. On an exception it reports
' through MontaMsgErro and MontaInsertErro, returns False, and leaves in the table any rows it had
' already added.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTab
Imports RenroNex.RenroNex
Imports RalreTix.Models
Imports Util
Imports Util.FileIO
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports System.Data.SqlClient


Partial Public Class FRM_RelatorioResumoMovimento
    Inherits XtraForm

#Region "FORNECEDORES"
    ''' <summary>
    ''' Adds one "8.FORNECEDORES DE PRODUTOS" row for each supplier group in the date and store
    ''' selection, with the group's total sales, formatted by FormataPreco, in Valor.
    ''' </summary>
    Private Function AdicionaProdutosFornecedorDS() As Boolean

        ' The result starts False and is set True only after every row is added, so any caught
        ' exception leaves it False.
        AdicionaProdutosFornecedorDS = False

        Try
            Dim Comando_SQL As String = ""
            Dim Conexao_SQL_Server As SqlClient.SqlConnection
            Dim DataSet_DadosLocal As DataSet
            Dim SQL_Server_Reader As SqlClient.SqlDataReader
            Dim Contador As Integer

            'PUXANDO TODOS OS PRODUTOS ja arredondado
            Comando_SQL = "SELECT R.[Fornecedor], " &
                "SUM(convert(DECIMAL(12, 5)," &
                "CASE [1/3]" & vbTab &
                "WHEN 1 " &
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " &
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab &
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" &
                "END)) 'Valor' "
            ' For each line, the value expression above uses Preço × Quantidade at DECIMAL(12,5)
            ' precision when [1/3] is 1. Otherwise a negative quantity counts as 0 and the product
            ' is cut to 2 decimals, because ROUND with a nonzero third argument truncates. For
            ' example, 3 × 1.333 stays 3.99900 under [1/3] = 1 and becomes 3.99 without it, and -2
            ' × 5.00 becomes 0.
            Comando_SQL = Comando_SQL & _
                "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & _
                " AND R.[Composição] = 0 AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")
            ' GROUP BY gives one result row per distinct Fornecedor value, with all NULL suppliers
            ' gathered into a single group.
            Comando_SQL = Comando_SQL & "GROUP BY R.[Fornecedor] "

            ' The finished command text is passed to GravaArquivoTexto with a fixed path before
            ' the query runs.
            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            DataSet_DadosLocal = New DataSet

            DataSet_DadosLocal = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando_SQL, Config.TemWEB, True)
            ' If no product rows match, the result table is empty, no rows are added, and the
            ' function still returns True.
            For Contador = 0 To DataSet_DadosLocal.Tables(0).Rows.Count - 1

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "8.FORNECEDORES DE PRODUTOS"

                ' The NULL-supplier group gets a row whose Descrição is left unset.
                If Not IsDBNull(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Fornecedor")) Then
                    LinhaDataRow("Descrição") = DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Fornecedor")
                End If

                ' SUM is NULL only when every line value in the group is NULL; that case is stored
                ' as a formatted zero.
                If IsDBNull(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor"))
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

            Next Contador
            AdicionaProdutosFornecedorDS = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "ALVAVEX"
    ''' <summary>
    ''' Adds the three 7.FRANQUIA rows using SqlClient connections opened on ConexaoFuncoesDados.
    ''' Here the products total is plain Preço × Quantidade, with no [1/3] handling, no clamping of
    ''' negatives and no truncation.
    ''' </summary>
    Private Function AdicionaProdutosALVAVEX() As Boolean

        AdicionaProdutosALVAVEX = False
        ' These are declared outside the Try so the Finally block can close the latest reader and
        ' connection even when a query throws.
        Dim Conexao_SQL_Server As SqlClient.SqlConnection = Nothing
        Dim SQL_Server_Reader As SqlClient.SqlDataReader = Nothing

        Try
            Dim Comando_SQL As String
            Dim Comando_SQLServer As SqlClient.SqlCommand
            Dim SQL_Server_Reader2 As SqlClient.SqlDataReader
            Dim Teste2 As String
            Dim Valor_Produto As String
            Dim Valor_Comanda As Double
            Dim valorTicket As String
            Dim Teste As Boolean

            ' An aggregate with no GROUP BY always returns exactly one row, which is NULL when no
            ' FRANQUIA line matches, so the read loop below runs once.
            Comando_SQL = "SELECT SUM(R.[Preço] * R.Quantidade) 'Valor' "
            Comando_SQL = Comando_SQL & _
                "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & _
                " AND R.[Composição] = 0 AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")

            Grava_Arquivo_Texto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            ' A new connection is opened for each query and closed before the next one.
            Conexao_SQL_Server = New SqlConnection(ConexaoFuncoesDados)
            Comando_SQLServer = New SqlCommand(Comando_SQL, Conexao_SQL_Server)
            Conexao_SQL_Server.Open()
            SQL_Server_Reader = Comando_SQLServer.ExecuteReader()

            While SQL_Server_Reader.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "7.FRANQUIA"
                LinhaDataRow("Descrição") = "PRODUTOS"


                ' Valor_Produto keeps the raw total for the ticket division. A NULL total means no
                ' FRANQUIA sales in the selection and is stored as 0.
                If IsDBNull(SQL_Server_Reader("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    Valor_Produto = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(SQL_Server_Reader("Valor"))
                    Valor_Produto = SQL_Server_Reader("Valor")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                Teste = True

            End While

            ' These are closed before the coupon query, which reuses both variables for a new
            ' connection and reader.
            SQL_Server_Reader.Close()
            Conexao_SQL_Server.Close()


            'COMANDAS****************

            Comando_SQL = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor' " & _
                "FROM Produto R "
            ' The count covers all product lines in the range, without the Composição filter.
            ' COUNT(DISTINCT) runs over the whole range, so one coupon number seen on two days or
            ' in two stores counts once.
            Comando_SQL = Comando_SQL & _
                "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")

            ' Each ISNULL subquery is correlated on the outer row's coupon number, Data Caixa,
            ' Período and Loja, and yields a MONEY sum of values truncated to 2 decimals. ISNULL
            ' turns a missing match into 0, so the comparison is never NULL.
            Comando_SQL = Comando_SQL & "" & _
                "AND ISNULL((SELECT CONVERT(MONEY, (SUM(round(convert(DECIMAL(12, 4), (R.Quantidade * R.Preço)), 2, 2))))" & _
                "FROM Produto " & _
                "WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " & _
                "AND Período = R.Período AND Loja = R.Loja), 0) >= "

            ' The >= here pairs with the strict > in AdicionaProdutosDorvotro. Those two
            ' conditions are exact complements, so each coupon passes exactly one of them.
            Comando_SQL = Comando_SQL & "" & _
                "ISNULL((SELECT CONVERT(MONEY, (SUM(round(convert(DECIMAL(12, 4), (R.Quantidade * R.Preço)), 2, 2))))" & _
                "FROM Produto " & _
                "WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " & _
                "AND Período = R.Período AND Loja = R.Loja), 0)"

            Grava_Arquivo_Texto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            Conexao_SQL_Server = New SqlConnection(ConexaoFuncoesDados)
            Comando_SQLServer = New SqlCommand(Comando_SQL, Conexao_SQL_Server)
            Conexao_SQL_Server.Open()
            SQL_Server_Reader = Comando_SQLServer.ExecuteReader()

            Dim QuantidadeComanda As String
            ' COUNT with no GROUP BY returns one row and is never NULL, so this loop runs once and
            ' QuantidadeComanda is set before the ticket division.
            While SQL_Server_Reader.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "7.FRANQUIA"
                LinhaDataRow("Descrição") = "COMANDAS"


                If IsDBNull(SQL_Server_Reader("Valor")) Then
                    LinhaDataRow("Total") = 0
                    QuantidadeComanda = 0
                Else
                    ' The count goes to Total without FormataPreco, unlike the PRODUTOS value in
                    ' Valor.
                    LinhaDataRow("Total") = SQL_Server_Reader("Valor")
                    QuantidadeComanda = SQL_Server_Reader("Valor")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                Teste = True

            End While

            SQL_Server_Reader.Close()
            Conexao_SQL_Server.Close()

            'TicketMedio
            LinhaDataRow = DataTable_Resumo.NewRow

            ' The average ticket is stored in the Mulher column, apart from the Valor and Total
            ' columns used by the other two rows.
            LinhaDataRow("Tipo") = "7.FRANQUIA"
            LinhaDataRow("Descrição") = "TICKET MEDIO"

            ' Ticket average is products divided by coupons, for example 1500.00 / 60 = 25.00.
            ' A coupon count of 0 is shown as zero in place of the division's result.
            valorTicket = FormataPreco(CDblMister(Valor_Produto) / CDblMister(QuantidadeComanda))

            If CDblMister(QuantidadeComanda) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = valorTicket
            End If

            DataTable_Resumo.Rows.Add(LinhaDataRow)

            Teste = True

            AdicionaProdutosALVAVEX = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' On the normal path both objects are already closed here. This pass matters when an
            ' exception leaves the latest reader or connection open.
            If SQL_Server_Reader IsNot Nothing Then SQL_Server_Reader.Close()
            If Conexao_SQL_Server IsNot Nothing Then Conexao_SQL_Server.Close()
        End Try

    End Function
    ''' <summary>
    ''' Builds the same three FRANQUIA rows as AdicionaProdutosALVAVEX, through
    ''' ComCLS.RetornaDataSet. Here both the products and the per-coupon brand totals use the [1/3]
    ''' rule with truncation.
    ''' </summary>
    Private Function AdicionaProdutosCIBDS() As Boolean

        AdicionaProdutosCIBDS = False

        Try
            Dim Comando_SQL As String = ""
            Dim Conexao_SQL_Server As SqlClient.SqlConnection
            Dim DataSet_DadosLocal As DataSet
            Dim SQL_Server_Reader As SqlClient.SqlDataReader
            Dim Contador As Integer
            Dim Contador2 As Integer
            Dim Valor_Produto As String
            Dim Valor_Comanda As String
            Dim ValorTicket As String
            Dim ValorComanda As String
            Dim Teste As Boolean 'PUXANDO TODOS OS PRODUTOS ja arredondado
            ' This uses the same [1/3] value expression as the supplier query, restricted to
            ' FRANQUIA. With no GROUP BY it returns one row, so Valor_Produto is always set before
            ' the ticket division.
            Comando_SQL = "SELECT SUM(convert(DECIMAL(12, 5)," & _
                "CASE [1/3]" & vbTab & _
                "WHEN 1 " & _
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " & _
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab & _
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" & _
                "END)) 'Valor' "
            Comando_SQL = Comando_SQL & "" & _
                "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & _
                " AND R.[Composição] = 0 AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")

            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            DataSet_DadosLocal = New DataSet


            ' The DS variants run their queries through ComCLS.RetornaDataSet with
            ' Config.ConexaoDados and Config.TemWEB, and read only the first returned table.
            DataSet_DadosLocal = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando_SQL, Config.TemWEB, True)
            For Contador = 0 To DataSet_DadosLocal.Tables(0).Rows.Count - 1

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "7.FRANQUIA"
                LinhaDataRow("Descrição") = "PRODUTOS"

                If IsDBNull(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    Valor_Produto = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor"))
                    Valor_Produto = DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

            Next Contador

            ' ValorComanda is a String. VB's + between a String and a number converts the String
            ' to Double and adds, so the running sum stays numeric, starting from 0.
            ValorComanda = 0


            'COMANDAS********************************
            Comando_SQL = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor', R.[Data Caixa] "
            ' Unlike AdicionaProdutosALVAVEX, coupons are counted per Data Caixa and the counts
            ' are summed below, so one coupon number on two days counts twice. For example, 20
            ' coupons on one day and 25 on the next give 45.
            Comando_SQL = Comando_SQL & "" & _
                "FROM Produto R "
            Comando_SQL = Comando_SQL & "" & _
                "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")

            ' The tie rule matches AdicionaProdutosALVAVEX: FRANQUIA takes a coupon whose
            ' FRANQUIA total is >= its FRANQUIA 2 total, including coupons that have neither
            ' brand.
            Comando_SQL = Comando_SQL & "" & _
                "AND ISNULL((SELECT SUM (convert(DECIMAL(12, 5)," & _
                "CASE [1/3]" & vbTab & _
                "WHEN 1 " & _
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " & _
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab & _
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" & _
                "END)) FROM Produto " & _
                "WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " & _
                "AND Período = R.Período AND Loja = R.Loja), 0) >= "
            ' Both sides of the comparison use the same [1/3] expression, and their unqualified
            ' columns resolve to the inner Produto rows.
            Comando_SQL = Comando_SQL & "" & _
                "ISNULL((SELECT SUM(convert(DECIMAL(12, 5)," & _
                "CASE [1/3]" & vbTab & _
                "WHEN 1 " & _
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " & _
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab & _
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" & _
                "END)) FROM Produto " & _
                "WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " & _
                "AND Período = R.Período AND Loja = R.Loja), 0) "
            ' Grouping by date returns no rows when nothing qualifies, which leaves ValorComanda
            ' at 0 and puts a formatted zero in the ticket.
            Comando_SQL = Comando_SQL & "GROUP BY R.[Data Caixa]"

            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            DataSet_DadosLocal = New DataSet


            DataSet_DadosLocal = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando_SQL, Config.TemWEB, True)
            For Contador2 = 0 To DataSet_DadosLocal.Tables(0).Rows.Count - 1

                If IsDBNull(DataSet_DadosLocal.Tables(0).Rows(Contador2).Item("Valor")) Then
                    ValorComanda = ValorComanda + 0
                Else
                    ValorComanda = ValorComanda + DataSet_DadosLocal.Tables(0).Rows(Contador2).Item("Valor")
                End If

            Next Contador2


            LinhaDataRow = DataTable_Resumo.NewRow  'FRANQUIA Comandas

            LinhaDataRow("Tipo") = "7.FRANQUIA"
            LinhaDataRow("Descrição") = "COMANDAS"

            ' The summed count goes to Total as held in the String, without FormataPreco.
            LinhaDataRow("Total") = ValorComanda

            DataTable_Resumo.Rows.Add(LinhaDataRow)

            LinhaDataRow = DataTable_Resumo.NewRow 'FRANQUIA TICKET MÉDIO

            LinhaDataRow("Tipo") = "7.FRANQUIA"
            LinhaDataRow("Descrição") = "TICKET MEDIO"

            ' The quotient is computed before the zero test, and the test picks what is stored.
            ' For example, 1200.00 over 48 summed coupons gives 25.00, while a sum of 0 stores
            ' FormataPreco(0).
            ValorTicket = FormataPreco(CDblMister(Valor_Produto) / CDblMister(ValorComanda))
            If CDblMister(ValorComanda) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = ValorTicket
            End If

            DataTable_Resumo.Rows.Add(LinhaDataRow)

            AdicionaProdutosCIBDS = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "FRANQUIA 2"
    ''' <summary>
    ''' Builds the FRANQUIA 2 block (PRODUTOS, COMANDAS, TICKET MEDIO) through its own connection.
    ''' It mirrors AdicionaProdutosALVAVEX with the brands swapped.
    ''' </summary>
    Private Function AdicionaProdutosDorvotro() As Boolean

        AdicionaProdutosDorvotro = False
        Dim Conexao_SQL_Server As SqlClient.SqlConnection = Nothing
        Dim SQL_Server_Reader As SqlClient.SqlDataReader = Nothing

        Try
            Dim Comando_SQL As String
            Dim Comando_SQLServer As SqlClient.SqlCommand
            Dim Teste2 As String
            Dim Valor_Produto As String
            Dim Valor_Comanda As Double
            Dim valorTicket As String
            Dim Teste As Boolean

            ' This is a plain Preço × Quantidade total for FRANQUIA 2 with no [1/3] handling. The
            ' single aggregate row is NULL when nothing matches, and that is stored as 0.
            Comando_SQL = "SELECT SUM(R.[Preço] * R.Quantidade) 'Valor' "
            Comando_SQL = Comando_SQL & _
                "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA 2' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & _
                " AND R.[Composição] = 0 AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")

            Grava_Arquivo_Texto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            Conexao_SQL_Server = New SqlConnection(ConexaoFuncoesDados)
            Comando_SQLServer = New SqlCommand(Comando_SQL, Conexao_SQL_Server)
            Conexao_SQL_Server.Open()
            SQL_Server_Reader = Comando_SQLServer.ExecuteReader()

            While SQL_Server_Reader.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "7.FRANQUIA 2"
                LinhaDataRow("Descrição") = "PRODUTOS"


                ' Valor_Produto keeps the raw total as the numerator of the ticket below.
                If IsDBNull(SQL_Server_Reader("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    Valor_Produto = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(SQL_Server_Reader("Valor"))
                    Valor_Produto = SQL_Server_Reader("Valor")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                Teste = True

            End While

            SQL_Server_Reader.Close()
            Conexao_SQL_Server.Close()


            'COMANDAS****************

            Comando_SQL = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor' " & _
                "FROM Produto R "
            ' The coupon filter is the same as in AdicionaProdutosALVAVEX, without Composição, and
            ' counts distinct coupon numbers across the whole range.
            Comando_SQL = Comando_SQL & _
                "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & _
                PeriodoEscolhido.Replace("Período", "R.Período")

            ' The strict > leaves out coupons whose two brand totals are equal, including coupons
            ' with neither brand (0 = 0). Those are counted by the >= in AdicionaProdutosALVAVEX
            ' instead, so the two COMANDAS counts never overlap.
            Comando_SQL = Comando_SQL & "" & _
                "AND ISNULL((SELECT CONVERT(MONEY, (SUM(round(convert(DECIMAL(12, 4), (R.Quantidade * R.Preço)), 2, 2))))" & _
                "FROM Produto WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " & _
                "AND Período = R.Período AND Loja = R.Loja), 0) > "

            Comando_SQL = Comando_SQL & "" & _
                "ISNULL((SELECT CONVERT(MONEY, (SUM(round(convert(DECIMAL(12, 4), (R.Quantidade * R.Preço)), 2, 2))))" & _
                "FROM Produto WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " & _
                "AND Período = R.Período AND Loja = R.Loja), 0)"

            Grava_Arquivo_Texto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            Conexao_SQL_Server = New SqlConnection(ConexaoFuncoesDados)
            Comando_SQLServer = New SqlCommand(Comando_SQL, Conexao_SQL_Server)
            Conexao_SQL_Server.Open()
            SQL_Server_Reader = Comando_SQLServer.ExecuteReader()

            Dim QuantidadeComanda As String
            ' COUNT with no GROUP BY yields one row that is never NULL, so QuantidadeComanda is
            ' always assigned here.
            While SQL_Server_Reader.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "7.FRANQUIA 2"
                LinhaDataRow("Descrição") = "COMANDAS"


                If IsDBNull(SQL_Server_Reader("Valor")) Then
                    LinhaDataRow("Total") = 0
                    QuantidadeComanda = 0
                Else
                    ' The count is stored unformatted in Total, as for FRANQUIA.
                    LinhaDataRow("Total") = SQL_Server_Reader("Valor")
                    QuantidadeComanda = SQL_Server_Reader("Valor")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                Teste = True

            End While

            SQL_Server_Reader.Close()
            Conexao_SQL_Server.Close()

            'TicketMedio
            LinhaDataRow = DataTable_Resumo.NewRow

            LinhaDataRow("Tipo") = "7.FRANQUIA 2"
            LinhaDataRow("Descrição") = "TICKET MEDIO"

            ' Divides the products total by the coupon count, for example 800.00 / 32 = 25.00. A
            ' coupon count of zero is shown as zero.
            valorTicket = FormataPreco(CDblMister(Valor_Produto) / CDblMister(QuantidadeComanda))

            If CDblMister(QuantidadeComanda) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = valorTicket
            End If

            DataTable_Resumo.Rows.Add(LinhaDataRow)

            Teste = True

            AdicionaProdutosDorvotro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' These close whatever the latest query left open if an exception skipped the explicit
            ' Close calls above.
            If SQL_Server_Reader IsNot Nothing Then SQL_Server_Reader.Close()
            If Conexao_SQL_Server IsNot Nothing Then Conexao_SQL_Server.Close()
        End Try

    End Function
    ''' <summary>
    ''' Adds the three 7.FRANQUIA 2 rows through ComCLS.RetornaDataSet, as the counterpart of
    ''' AdicionaProdutosCIBDS. Products use the [1/3] truncation rule, and coupons are counted per
    ''' Data Caixa and then summed.
    ''' </summary>
    Private Function AdicionaProdutosDorvotroDS() As Boolean

        AdicionaProdutosDorvotroDS = False

        Try
            Dim Comando_SQL As String = ""
            Dim Conexao_SQL_Server As SqlClient.SqlConnection
            Dim DataSet_DadosLocal As DataSet
            Dim SQL_Server_Reader As SqlClient.SqlDataReader
            Dim Contador As Integer
            Dim Contador2 As Integer
            Dim Valor_Produto As String
            Dim Valor_Comanda As String
            Dim ValorTicket As String
            Dim ValorComanda As String
            Dim Teste As Boolean 'PUXANDO TODOS OS PRODUTOS ja arredondado
            ' With no GROUP BY this returns one row, so Valor_Produto is set even when no FRANQUIA
            ' 2 line matches, through the NULL branch.
            Comando_SQL = "SELECT SUM(convert(DECIMAL(12, 5)," &
                "CASE [1/3]" & vbTab &
                "WHEN 1 " &
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " &
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab &
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" &
                "END)) 'Valor' "
            Comando_SQL = Comando_SQL & "" &
                "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA 2' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal &
                " AND R.[Composição] = 0 AND " & SelecaoLojasC &
                PeriodoEscolhido.Replace("Período", "R.Período")

            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            DataSet_DadosLocal = New DataSet

            DataSet_DadosLocal = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando_SQL, Config.TemWEB, True)
            For Contador = 0 To DataSet_DadosLocal.Tables(0).Rows.Count - 1

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow("Tipo") = "7.FRANQUIA 2"
                LinhaDataRow("Descrição") = "PRODUTOS"

                If IsDBNull(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                    Valor_Produto = 0
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor"))
                    Valor_Produto = DataSet_DadosLocal.Tables(0).Rows(Contador).Item("Valor")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

            Next Contador

            ' This is a String accumulator. The + below converts it to Double and adds, as in
            ' AdicionaProdutosCIBDS.
            ValorComanda = 0


            'COMANDAS********************************
            Comando_SQL = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor', R.[Data Caixa] "
            Comando_SQL = Comando_SQL & "" &
                "FROM Produto R "
            ' The outer filter matches AdicionaProdutosCIBDS, so both brand counts are taken over
            ' the same coupons and days.
            Comando_SQL = Comando_SQL & "" &
                "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC &
                PeriodoEscolhido.Replace("Período", "R.Período")

            ' The FRANQUIA 2 total must be strictly greater than the FRANQUIA total, against >= in
            ' AdicionaProdutosCIBDS. Tied coupons, including those with neither brand, therefore
            ' go only to FRANQUIA, and the two per-day counts do not overlap.
            Comando_SQL = Comando_SQL & "" &
                "AND ISNULL((SELECT SUM(convert(DECIMAL(12, 5)," &
                "CASE [1/3]" & vbTab &
                "WHEN 1 " &
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " &
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab &
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" &
                "END)) FROM Produto " &
                "WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " &
                "AND Período = R.Período AND Loja = R.Loja), 0) > "
            Comando_SQL = Comando_SQL & "" &
                "ISNULL((SELECT SUM(convert(DECIMAL(12, 5)," &
                "CASE [1/3]" & vbTab &
                "WHEN 1 " &
                "THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade " &
                "ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" & vbTab &
                "THEN 0 ELSE Quantidade END * Preço)), 2, 2))" &
                "END)) FROM Produto " &
                "WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] " &
                "AND Período = R.Período AND Loja = R.Loja), 0) "
            ' Each date gives one count. An empty selection returns no rows, which leaves
            ' ValorComanda at 0.
            Comando_SQL = Comando_SQL & "GROUP BY R.[Data Caixa]"

            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Comando_SQL)
            DataSet_DadosLocal = New DataSet

            DataSet_DadosLocal = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando_SQL, Config.TemWEB, True)
            ' Each per-date count is added to ValorComanda. For example, 12 and 8 give 20.
            For Contador2 = 0 To DataSet_DadosLocal.Tables(0).Rows.Count - 1

                If IsDBNull(DataSet_DadosLocal.Tables(0).Rows(Contador2).Item("Valor")) Then
                    ValorComanda = ValorComanda + 0
                Else
                    ValorComanda = ValorComanda + DataSet_DadosLocal.Tables(0).Rows(Contador2).Item("Valor")
                End If

            Next Contador2


            LinhaDataRow = DataTable_Resumo.NewRow  'FRANQUIA Comandas

            LinhaDataRow("Tipo") = "7.FRANQUIA 2"
            LinhaDataRow("Descrição") = "COMANDAS"

            ' The summed count goes to Total unformatted, matching the FRANQUIA COMANDAS row.
            LinhaDataRow("Total") = ValorComanda

            DataTable_Resumo.Rows.Add(LinhaDataRow)

            LinhaDataRow = DataTable_Resumo.NewRow 'FRANQUIA TICKET MÉDIO

            LinhaDataRow("Tipo") = "7.FRANQUIA 2"
            LinhaDataRow("Descrição") = "TICKET MEDIO"

            ' The products sum over the summed daily coupon counts gives the FRANQUIA 2 average
            ' ticket. A coupon count of 0 is shown as zero.
            ValorTicket = FormataPreco(CDblMister(Valor_Produto) / CDblMister(ValorComanda))
            If CDblMister(ValorComanda) = 0 Then
                LinhaDataRow("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow("Mulher") = ValorTicket
            End If

            DataTable_Resumo.Rows.Add(LinhaDataRow)

            AdicionaProdutosDorvotroDS = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

End Class
