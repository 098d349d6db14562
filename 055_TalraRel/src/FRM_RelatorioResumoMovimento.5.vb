' Fills the shared DataTable_Resumo with summary rows for the chosen date range, stores and
' period, each row tagged by a numbered "Tipo" section, a description and a formatted amount. Each
' function concatenates DataInicial, DataFinal, SelecaoLojasC and PeriodoEscolhido into its SQL,
' writes the command text to a file, runs it, and appends rows through the shared LinhaDataRow.
' AdicionaFaturamentoDS resets and builds Deducoes, which AdicionaProdutosGrupoDS later prints as
' its discount line, so the billing routine must run first for that figure to be current. Some
' functions go through UsarCLS.RetornaDataSet; others open their own SqlConnection on
' ConexaoFuncoesDados and read with a SqlDataReader. Every function starts out returning False,
' and on an exception it reports through MontaMsgErro and MontaInsertErro and returns False.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports System.Math
Imports System.Drawing.Printing


Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"

#End Region

   
#Region "ADICIONA ROTINAS DATASET"

    ''' <summary>
    ''' Adds the "3.FATURAMENTO" and "5.DESCONTOS" rows: one row per payment type, then one row per
    ''' single-total query for signed accounts, discounts, account credits, issued contra vales,
    ''' overpayments and commissions. Returns True only when all seven queries finish.
    ''' </summary>
    Private Function AdicionaFaturamentoDS() As Boolean

        ' Deducoes is rebuilt from zero on every call, so a second report run does not add to the
        ' previous run's discounts.
        Deducoes = 0

        AdicionaFaturamentoDS = False

        UsarCLS.RotinaErro = "AdicionaFaturamentoDS"

        Try


            Dim Comando As String

            ' Rows flagged Sangria are left out. The result is grouped and ordered by payment
            ' type, so each type gives one row, in alphabetical order.
            Comando = "SELECT R.[Tipo Pagamento] 'Descrição', SUM(R.[Valor Total]) 'Valor' "
            Comando += "FROM [Caixa] R WHERE R.Sangria = 0 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            Comando += "GROUP BY R.[Tipo Pagamento] "
            Comando += "ORDER BY R.[Tipo Pagamento]"
            ' The command text is written to the same file before each query. Each write replaces
            ' the last one, so only the most recent SQL stays there.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            Dim MyDataset As New DataSet
            ' Only Tables(0) of the returned DataSet is read here and in the later queries.
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            Dim Indice As Integer
            ' When a payment type is NULL, Descrição is left unset on that row, but the amount is
            ' still added.
            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "3.FATURAMENTO"
                ' The value goes through FormataPreco before it is stored, so the "Valor" column
                ' receives the formatted result and not the raw sum.
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Descrição")) = False Then LinhaDataRow.Item("Descrição") = MyDataset.Tables(0).Rows(Indice).Item("Descrição")
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' SUM without GROUP BY returns exactly one row. When no row matches, that row holds
            ' NULL, so the loop below adds one "ASSINADAS" row with FormataPreco(0).
            Comando = "SELECT SUM(R.SAIDA) 'Valor' FROM [CONTA CORRENTE ASSINADA] R "
            Comando += "WHERE [Deletado] = 0 AND R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyDataset = New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            ' The loop runs once because of the single aggregate row, and its DBNull branch covers
            ' periods with no signed-account exits.
            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "3.FATURAMENTO"
                LinhaDataRow.Item("Descrição") = "ASSINADAS"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' Discounts are the only amounts in this function that feed Deducoes, and their row
            ' goes under section "5.DESCONTOS" instead of billing.
            Comando = "SELECT SUM(R.[Valor Desconto]) 'Valor' "
            Comando += "FROM [Descontos] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyDataset = New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "5.DESCONTOS"
                LinhaDataRow.Item("Descrição") = "DESCONTOS DIVERSOS"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                    ' This is added only on the non-NULL branch, so a period with no discounts
                    ' leaves Deducoes at zero. For example, a discount sum of 120 makes Deducoes
                    ' equal 120.
                    Deducoes += MyDataset.Tables(0).Rows(Indice).Item("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' This uses the same table as the "ASSINADAS" query, but sums ENTRADA instead of
            ' SAIDA, and its result is shown negated.
            Comando = "SELECT SUM(R.ENTRADA) 'Valor' FROM [CONTA CORRENTE ASSINADA] R "
            Comando += "WHERE [Deletado] = 0 AND R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyDataset = New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "3.FATURAMENTO"
                LinhaDataRow.Item("Descrição") = "CREDITOS C/C"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    ' The sign is flipped before formatting, so an ENTRADA sum of 200 is stored as
                    ' FormataPreco(-200) and reduces the billing section.
                    LinhaDataRow.Item("Valor") = FormataPreco(-MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' Issued contra vales are summed here and, like the credits above, are stored negated.
            Comando = "SELECT SUM(R.Valor) 'Valor' FROM [Contra Vales Emitidos] R "
            Comando += "WHERE R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyDataset = New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "3.FATURAMENTO"
                LinhaDataRow.Item("Descrição") = "CONTRA VALES EMITIDOS"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(-MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' This query sums [Valor Maior] from Caixa without the Sangria filter that the
            ' payment-type query uses.
            Comando = "SELECT SUM(R.[Valor Maior]) 'Valor' FROM [Caixa] R "
            Comando += "WHERE R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyDataset = New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "3.FATURAMENTO"
                LinhaDataRow.Item("Descrição") = "RECEBIMENTOS A MAIOR"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(-MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            'IMPLANTAÇÃO EM 04/01/2007 - VALOR DAS COMISSÕES

            Comando = "SELECT SUM(R.[Valor]) 'Valor' "
            ' Only commissions with Valor > 0 are summed, so zero or negative entries cannot lower
            ' the total.
            Comando += "FROM [Comissões] R WHERE R.[Valor] > 0 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyDataset = New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "3.FATURAMENTO"
                LinhaDataRow.Item("Descrição") = "SERVICO + TAXA ENTREGA + REPIQUE"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    ' The commission total is shown negated, so a sum of 80 appears as
                    ' FormataPreco(-80) under billing.
                    LinhaDataRow.Item("Valor") = FormataPreco(-MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Adds one "4.GRUPOS DE PRODUTOS" row per product group with price times quantity, then two
    ''' "6.FATURAMENTO LÍQUIDO DE PRODUTOS" rows: gross product sales and the negated Deducoes left
    ''' by AdicionaFaturamentoDS.
    ''' </summary>
    Private Function AdicionaProdutosGrupoDS() As Boolean

        AdicionaProdutosGrupoDS = False

        UsarCLS.RotinaErro = "AdicionaProdutosGrupoDS"

        Try


            Dim Comando As String

            'IMPLANTAÇÃO EM 18-06-2007 - ALTERAÇÃO NO VALOR TOTAL DO PRODUTO, ONDE AGORA CONSIDERAMOS O VALOR VEZES QUANTIDADE

            Comando = "SELECT R.[Grupo], SUM(R.[Preço] * R.Quantidade) 'Valor' "
            ' Rows with Composição different from 0 are excluded, and each remaining row adds
            ' Preço × Quantidade to its group.
            Comando += "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido
            Comando += "GROUP BY R.[Grupo] "
            Comando += "ORDER BY R.[Grupo]"
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            Dim MyDataset As New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            ' The gross total is reset here and then accumulated only from the non-NULL group sums
            ' read below.
            VendasBrutasProdutos = 0

            Dim Indice As Integer
            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "4.GRUPOS DE PRODUTOS"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Grupo")) = False Then
                    LinhaDataRow.Item("Descrição") = MyDataset.Tables(0).Rows(Indice).Item("Grupo")
                End If
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                    ' For example, groups of 1000 and 500 give VendasBrutasProdutos = 1500, which
                    ' becomes the "VENDAS BRUTAS DE PRODUTOS" row.
                    VendasBrutasProdutos += MyDataset.Tables(0).Rows(Indice).Item("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' The two summary rows are added even when no group row was returned, and in that case
            ' the gross sales row shows FormataPreco(0).
            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow.Item("Tipo") = "6.FATURAMENTO LÍQUIDO DE PRODUTOS"
            LinhaDataRow.Item("Descrição") = "VENDAS BRUTAS DE PRODUTOS"
            LinhaDataRow.Item("Valor") = FormataPreco(VendasBrutasProdutos)
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            LinhaDataRow = DataTable_Resumo.NewRow()
            LinhaDataRow.Item("Tipo") = "6.FATURAMENTO LÍQUIDO DE PRODUTOS"
            LinhaDataRow.Item("Descrição") = "DESCONTOS"
            ' Deducoes keeps whatever value it had at the time of the call. With 120 in discounts,
            ' this row holds FormataPreco(-120).
            LinhaDataRow.Item("Valor") = FormataPreco(-Deducoes)
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds the "7.FORNECEDORES DE PRODUTOS" rows with the same supplier query as
    ''' AdicionaProdutosFornecedorDS, but reads it through a SqlDataReader on its own connection
    ''' instead of UsarCLS.RetornaDataSet.
    ''' </summary>
    Private Function AdicionaProdutosFornecedor() As Boolean

        AdicionaProdutosFornecedor = False

        UsarCLS.RotinaErro = "AdicionaProdutosFornecedor"

        Dim MyDataReader As SqlClient.SqlDataReader = Nothing
        Dim MyConn As SqlClient.SqlConnection = Nothing

        Try

            Dim MyCom As SqlClient.SqlCommand
            Dim Comando As String

            ' Like the group query, this sums Preço × Quantidade over rows with Composição = 0,
            ' but here it groups and orders by supplier.
            Comando = "SELECT R.[Fornecedor], SUM(R.[Preço]*R.Quantidade) 'Valor' " 'IMPLANTAÇÃO EM 18-06-2007 - SOMA A QUANTIDADE NO VALOR DO PRODUTO
            Comando += "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido
            Comando += "GROUP BY R.[Fornecedor] "
            Comando += "ORDER BY R.[Fornecedor]"
            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", Comando)

            ' This connection is opened on ConexaoFuncoesDados, not on UsarCLS.ConexaoDados, so it
            ' may reach a different database than the DataSet routines.
            MyConn = New SqlClient.SqlConnection(ConexaoFuncoesDados)
            MyCom = New SqlClient.SqlCommand(Comando, MyConn)
            MyConn.Open()

            MyDataReader = MyCom.ExecuteReader()

            Dim CH1 As Boolean

            While MyDataReader.Read

                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow.Item("Tipo") = "7.FORNECEDORES DE PRODUTOS"
                ' Unlike the DataSet version, the supplier name is copied here with no DBNull
                ' check.
                LinhaDataRow.Item("Descrição") = MyDataReader.Item("Fornecedor")
                If IsDBNull(MyDataReader.Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataReader.Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)

                CH1 = True

            End While

            ' The reader is closed before the connection. The Finally block closes them again,
            ' which is harmless because calling Close again on an object that is already closed
            ' has no effect.
            MyDataReader.Close()

            MyConn.Close()

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' This cleanup also runs when an exception skips the explicit closes above, so the
            ' connection is released on failure too.
            If MyDataReader IsNot Nothing Then MyDataReader.Close()
            If MyConn IsNot Nothing Then MyConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Produces the same supplier rows as AdicionaProdutosFornecedor through
    ''' UsarCLS.RetornaDataSet. When a supplier is NULL, it leaves Descrição unset instead of
    ''' copying the NULL.
    ''' </summary>
    Private Function AdicionaProdutosFornecedorDS() As Boolean

        AdicionaProdutosFornecedorDS = False

        UsarCLS.RotinaErro = "AdicionaProdutosFornecedorDS"

        Try

            Dim Comando As String

            'IMPLANTAÇÃO EM 18-06-2007 - ALTERAÇÃO NO VALOR TOTAL DO PRODUTO, ONDE AGORA CONSIDERAMOS O VALOR VEZES QUANTIDADE

            Comando = "SELECT R.[Fornecedor], SUM(R.[Preço]*R.Quantidade) 'Valor' "
            Comando += "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido
            Comando += "GROUP BY R.[Fornecedor] "
            Comando += "ORDER BY R.[Fornecedor]"
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            Dim MyDataset As New DataSet
            MyDataset = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            Dim Indice As Integer
            ' Each supplier group becomes one row, and a NULL sum is shown as FormataPreco(0).
            For Indice = 0 To MyDataset.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "7.FORNECEDORES DE PRODUTOS"
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Fornecedor")) = False Then
                    LinhaDataRow.Item("Descrição") = MyDataset.Tables(0).Rows(Indice).Item("Fornecedor")
                End If
                If IsDBNull(MyDataset.Tables(0).Rows(Indice).Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataset.Tables(0).Rows(Indice).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds three "6.FRANQUIA" rows: the sales total of FRANQUIA products, a count of coupons, and
    ''' the average per coupon. The count is stored in the "Total" column and the average in the
    ''' "Mulher" column, not in "Valor".
    ''' </summary>
    Private Function AdicionaProdutosCIB() As Boolean

        AdicionaProdutosCIB = False

        UsarCLS.RotinaErro = "AdicionaProdutosCIB"

        Dim MyDataReader As SqlClient.SqlDataReader = Nothing
        Dim MyConn As SqlClient.SqlConnection = Nothing

        Try

            Dim MyCom As SqlClient.SqlCommand
            Dim MyCom2 As SqlClient.SqlCommand
            Dim Comando, Comando2, Comando3 As String
            Dim SMISUM, SMICOU As String
            Dim CH1 As Boolean

            'EM 03/11/2005

            Comando = "SELECT SUM(R.[Preço] * R.Quantidade) 'Valor' " 'IMPLANTAÇÃO DE QUANTIDADE NA VDA DE PRODUTO
            ' The first query sums Preço × Quantidade only for products whose supplier is
            ' 'FRANQUIA'. As an aggregate with no GROUP BY, it yields exactly one row.
            Comando += "FROM [Produto] R WHERE Fornecedor = 'FRANQUIA' AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido
            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", Comando)

            MyConn = New SqlClient.SqlConnection(ConexaoFuncoesDados)
            MyCom = New SqlClient.SqlCommand(Comando, MyConn)
            MyConn.Open()

            MyDataReader = MyCom.ExecuteReader()

            ' SMISUM keeps the sum for the average computed further down. It is a String, so the
            ' numeric value is converted when assigned.
            While MyDataReader.Read

                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow.Item("Tipo") = "6.FRANQUIA"
                LinhaDataRow.Item("Descrição") = "PRODUTOS"
                If IsDBNull(MyDataReader.Item("Valor")) = True Then
                    LinhaDataRow.Item("Valor") = FormataPreco(0)
                    ' A NULL sum, meaning no FRANQUIA sales, is recorded as 0, so the average
                    ' below has a defined numerator.
                    SMISUM = 0
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(MyDataReader.Item("Valor"))
                    SMISUM = MyDataReader.Item("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)

                CH1 = True

            End While

            MyDataReader.Close()

            MyConn.Close()

            'FIM - EM 03/11/2005

            Comando2 = "SELECT COUNT(DISTINCT(R.[Nº Cupom])) 'Valor' FROM Produto R "
            ' This counts distinct coupon numbers in the range, but only for coupons that pass the
            ' per-coupon comparison in the next line.
            Comando2 += "WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido
            ' For each coupon with the same date, period and store, the FRANQUIA total must be at
            ' least the 'FRANQUIA 2' total, and ISNULL makes a missing side 0. For example, 30
            ' against 0 counts, 10 against 40 does not, and a coupon with neither counts because 0
            ' >= 0.
            Comando2 += "AND ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0) >= "
            Comando2 += "ISNULL((SELECT SUM(Quantidade * Preço) FROM Produto WHERE Fornecedor = 'FRANQUIA 2' AND [Nº Cupom] = R.[Nº Cupom] AND [Data Caixa] = R.[Data Caixa] AND Período = R.Período AND Loja = R.Loja), 0)"
            Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", Comando2)

            MyConn = New SqlClient.SqlConnection(ConexaoFuncoesDados)
            MyCom2 = New SqlClient.SqlCommand(Comando2, MyConn)
            MyConn.Open()

            MyDataReader = MyCom2.ExecuteReader()

            While MyDataReader.Read

                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow.Item("Tipo") = "6.FRANQUIA"
                LinhaDataRow.Item("Descrição") = "COMANDAS"
                If IsDBNull(MyDataReader.Item("Valor")) = True Then
                    ' COUNT never returns NULL, so normally the else branch runs and puts the
                    ' count in "Total" and in SMICOU.
                    LinhaDataRow.Item("Total") = 0
                    SMICOU = 0
                Else
                    LinhaDataRow.Item("Total") = MyDataReader.Item("Valor")
                    SMICOU = MyDataReader.Item("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)

                CH1 = True

            End While

            MyDataReader.Close()

            MyConn.Close()

            LinhaDataRow = DataTable_Resumo.NewRow()

            LinhaDataRow.Item("Tipo") = "6.FRANQUIA"
            LinhaDataRow.Item("Descrição") = "TICKET MEDIO"
            ' The average is the FRANQUIA sum divided by the coupon count. For example, 1500 / 60
            ' gives 25, which is passed to FormataPreco.
            Comando3 = FormataPreco(CDblMister(SMISUM) / CDblMister(SMICOU))
            ' If the formatted text matches the fixed not-a-number prefix, or the count is zero,
            ' the row gets FormataPreco(0) instead of the division result.
            If Comando3 = "NaN (Não é u" OrElse CDblMister(SMICOU) = 0 Then
                LinhaDataRow.Item("Mulher") = FormataPreco(0)
            Else
                LinhaDataRow.Item("Mulher") = Comando3
            End If
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            CH1 = True

            ' The result is set to True only after all three rows have been added, so an exception
            ' in either query leaves it False.
            AdicionaProdutosCIB = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Only the reader and connection of the second query are still referenced here,
            ' because the first pair was closed explicitly before the variables were reassigned.
            If MyDataReader IsNot Nothing Then MyDataReader.Close()
            If MyConn IsNot Nothing Then MyConn.Close()
        End Try

    End Function

#End Region

End Class
