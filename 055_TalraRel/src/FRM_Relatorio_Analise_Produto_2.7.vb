' Builds a stock movement report for one product over a chosen period and, with the multi-store
' license, a chosen store, by filling nine grids from separate SQL queries. On load the form
' clears its fields and sets both dates to today. It then either loads the store grid or hides the
' store panel, and it closes itself if that setup throws. The filter button checks that a product
' name is present and the period is valid, formats the two dates once, and passes them with the
' store value to each grid loader in a fixed order. Each loader builds one SELECT limited to the
' product code, store and date range, runs it through CarregaGridTotalLocal, and returns False on
' failure so the chain stops early.
Imports System.Data.SqlClient
Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs the one-time setup. PageLoad returns False only when a setup step throws, and that
    ''' result closes the form at once; any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If Not PageLoad() Then Me.Close() : Exit Sub

            ' Lets queued window messages run so the controls changed during setup can repaint
            ' before the handler returns.
            System.Windows.Forms.Application.DoEvents()


        Catch ex As Exception


        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when every step runs without an exception. The error context values are
    ''' set first, so they are already in place if any later step throws.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False


        UsarCLS.RotinaErro = ("PageLoad")

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Producao"
            UsarCLS.ExeProgramaErro = "TalraRel"


            ' Dates are set to today and the product fields are emptied before the store list is
            ' loaded.
            LimpaTxtTela()


            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid loads and are enabled again
            ' afterwards. If loading throws, the re-enable lines are skipped, but the form then
            ' closes because PageLoad stays False.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store license the store grid is filled; without it the panel is
            ' hidden and the user never picks a store.
            If Licenca_Multilojas = True Then

                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Runs in both license branches, after the store grid has either been loaded or
            ' hidden.
            MarcaDesmarcaLoja()

            ' Cleared here and again in Finally, so the flag ends False whether or not setup
            ' threw.
            CarregandoTela = False

            PageLoad = True


        Catch ex As Exception

            ' The message is shown and recorded, and PageLoad keeps its initial False, which makes
            ' the Load handler close the form.
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        Finally

            CarregandoTela = False

            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Assigns today's short date string to both DateTime properties. The string has no time part,
    ''' so both editors hold today at midnight and the default period is the single current day.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

            LimpaTxtProduto()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passing False keeps the typed product code and clears only the looked-up details; the
    ''' default True clears the code as well. The store grid is re-enabled in either case.
    ''' </summary>
    Private Sub LimpaTxtProduto(Optional ByVal Codigo As Boolean = True)

        Try
            If Codigo Then txtCodigo.Text = ""
            txtNomeProduto.Text = ""
            txtQtde.Text = ""
            txtUnidade.Text = ""
            txtFator.Text = ""
            txtQtdeCompra.Text = ""
            txtUnidadeCompra.Text = ""


            GridControlLojas.Enabled = True

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Validates the input, then reloads all nine grids in a fixed order. The Finally block hides
    ''' the waiting picture and restores the cursor on every exit path, including both validation
    ''' exits.
    ''' </summary>
    Private Function CarregaRelatorioFRM() As Boolean

        CarregaRelatorioFRM = False

        UsarCLS.RotinaErro = "CarregaRelatorioFRM"

        Try


            ' The check is on the product name rather than the code, so a typed code whose name
            ' was never filled in is also refused.
            If txtNomeProduto.Text = "" Then

                MontaMsgBox("Escolha um produto !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigo, False)

                Exit Function

            End If


            ' An invalid period sends the user back to the start date without running any query.
            ' Only a valid period shows the waiting picture.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then

                ' Exibe a picture de PB avisando ao usuário que a base está sendo pesquisada
                PbAguarde.Visible = True

            Else

                LimpaeFoco(txtDataInicio, False)

                Exit Function

            End If

            Me.Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' Both dates are formatted once and reused by all nine loaders, which concatenate them
            ' directly into their WHERE clauses.
            Dim Periodo As String
            Dim PeriodoInventario As String


            Periodo = Formata_Data_Dados_ST(txtDataInicio.Text)
            PeriodoInventario = Formata_Data_Dados_ST(txtDataFim.Text)


            ' SelecaoLoja holds a filter of the form "Loja = x". Removing the prefix leaves only
            ' the store value, which each loader places after its own column name; for example,
            ' "Loja = 3" becomes "3". The first loader that returns False ends the chain, so the
            ' grids after it keep their previous contents.
            If CarregaInventarioFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaCompraFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaSaidaFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaVendaDiretaFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaVendaComposicaoFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaTransferenciaEstoqueSaidaFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaTransferenciaEstoqueEntradaFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaTransferenciaLojaSaidaFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function

            If CarregaTransferenciaLojaEntradaFRM(Periodo, PeriodoInventario, Replace(SelecaoLoja, "Loja = ", "")) = False Then CarregaRelatorioFRM = True : Exit Function


            ' All nine sliding panels are collapsed after loading, whatever each grid returned.
            sopInventario.Collapsed = True
            sopCompra.Collapsed = True
            sopSaida.Collapsed = True
            sopVendaDireta.Collapsed = True
            sopVendaComposicao.Collapsed = True
            sopTransferenciaEstoqueSaida.Collapsed = True
            sopTransferenciaEstoqueEntrada.Collapsed = True
            sopTransferenciaLojaSaida.Collapsed = True
            sopTransferenciaLojaEntrada.Collapsed = True


            ' The message appears only when all nine views have zero rows. VB's And does not
            ' short-circuit, so every DataRowCount is read.
            If GridView1.DataRowCount = 0 And GridView7.DataRowCount = 0 And GridView9.DataRowCount = 0 And GridView11.DataRowCount = 0 And GridView13.DataRowCount = 0 And GridView3.DataRowCount = 0 And GridView17.DataRowCount = 0 And GridView15.DataRowCount = 0 And GridView19.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If


            CarregaRelatorioFRM = True

        Catch ex As Exception

            ' Any exception from the validation or from the loader calls is shown and recorded
            ' here, and the function keeps its initial False.
            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        Finally

            ' Esconde a picture de PB avisando ao usuário que a base está sendo pesquisada
            PbAguarde.Visible = False

            ' Finally runs after every exit from the Try, including the Exit Function branches, so
            ' the busy cursor and the waiting picture are always cleared.
            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Returns one row per inventory record for the product, store and period, without grouping,
    ''' and only for records with Código Estoque 0. The purchase column divides each count by that
    ''' row's own Dividido por; for example, an inventory of 24 with Dividido por 12 shows 2.
    ''' </summary>
    Private Function CarregaInventarioFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaInventarioFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	I.[Data], "
            Comando = Comando & "	I.[Inventário], "
            Comando = Comando & "	I.[Inventário] / I.[Dividido por] 'Inventário Compra', "
            Comando = Comando & "	I.[Diferença] "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Inventario] I "
            Comando = Comando & "WHERE "
            ' Val reads the leading number of the code text, so "15A" gives 15, and an empty or
            ' non-numeric code gives 0.
            Comando = Comando & "	I.[Código Produto] = " & Val(txtCodigo.Text) & " AND I.Loja = " & Loja & " AND I.[Data] >= " & DtInicial & " AND I.[Data] <= " & DtFinal & " AND I.[Código Estoque] = 0"
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	I.[Data], "
            Comando = Comando & "	I.[Código Inventario]"

            ' The finished command is written to a text file before it runs, so the query text can
            ' be inspected.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            ' A False result from the grid loader shows a message and leaves this function False,
            ' which stops the chain in CarregaRelatorioFRM.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcInventario, Comando, UsarCLS.TemWEB) Then

                CarregaInventarioFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de inventários !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Sums deliveries per delivery date. Here the conversion runs the other way: the raw delivered
    ''' sum becomes the purchase column, and the sum multiplied by Estoque's Dividido por becomes
    ''' the other column. For example, 3 delivered with a divisor of 12 gives 36 and 3.
    ''' </summary>
    Private Function CarregaCompraFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaCompraFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	P.[Data Entrega], "
            Comando = Comando & "	SUM(P.[Quantidade Entregue] * E.[Dividido por]) 'Quantidade Entregue', "
            Comando = Comando & "	SUM(P.[Quantidade Entregue]) 'Quantidade Entregue Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Pedidos Compras Entregues] P INNER JOIN "
            ' The join matches Estoque on both product and store, so the divisor is the one
            ' registered for this store. Rows with no matching Estoque entry for that store drop
            ' out of the result.
            Comando = Comando & "		[Estoque] E ON P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja] "
            Comando = Comando & "WHERE "
            ' Rows flagged Deletado are excluded from the sums.
            Comando = Comando & "	P.[Código Produto] = " & Val(txtCodigo.Text) & " AND P.[Loja] = " & Loja & " AND P.[Data Entrega] >= " & DtInicial & " AND P.[Data Entrega] <= " & DtFinal & " AND P.Deletado = 0 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	P.[Data Entrega] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	P.[Data Entrega]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcCompras, Comando, UsarCLS.TemWEB) Then

                CarregaCompraFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de compras !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Sums stock movements per date where Almoxarifado is 1 and Código Estoque Origem is 0. Each
    ''' row is divided by the store's Dividido por before summing; for example, movements of 12 and
    ''' 24 with a divisor of 12 give Quantidade 36 and Quantidade Compra 3.
    ''' </summary>
    Private Function CarregaSaidaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaSaidaFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	T.[Data], "
            Comando = Comando & "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Transferencia Estoques] T INNER JOIN "
            Comando = Comando & "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando = Comando & "WHERE "
            Comando = Comando & "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Almoxarifado] = 1 AND T.[Código Estoque Origem] = 0 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	T.[Data] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	T.[Data]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcSaidas, Comando, UsarCLS.TemWEB) Then

                CarregaSaidaFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de saídas !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Reads Produto rows grouped by Data Caixa where Composição is 0. The divisor comes from the
    ''' sale row itself rather than from Estoque, so no join is needed.
    ''' </summary>
    Private Function CarregaVendaDiretaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaVendaDiretaFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	P.[Data Caixa], "
            Comando = Comando & "	SUM(P.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(P.[Quantidade] / P.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Produto] P "
            Comando = Comando & "WHERE "
            Comando = Comando & "	P.[Código Produto] = " & Val(txtCodigo.Text) & " AND P.[Loja] = " & Loja & " AND P.[Data Caixa] >= " & DtInicial & " AND P.[Data Caixa] <= " & DtFinal & " AND P.[Composição] = 0 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	P.[Data Caixa] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	P.[Data Caixa]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcVendaDireta, Comando, UsarCLS.TemWEB) Then

                CarregaVendaDiretaFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de vendas diretas !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Identical to the direct-sales query except that Composição is 1. Because the two loaders use
    ''' the opposite values of that flag, no Produto row appears in both grids.
    ''' </summary>
    Private Function CarregaVendaComposicaoFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaVendaComposicaoFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	P.[Data Caixa], "
            Comando = Comando & "	SUM(P.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(P.[Quantidade] / P.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Produto] P "
            Comando = Comando & "WHERE "
            ' Only this flag differs from the direct-sales WHERE clause; any other change to the
            ' filters must be made in both loaders to keep the two grids comparable.
            Comando = Comando & "	P.[Código Produto] = " & Val(txtCodigo.Text) & " AND P.[Loja] = " & Loja & " AND P.[Data Caixa] >= " & DtInicial & " AND P.[Data Caixa] <= " & DtFinal & " AND P.[Composição] = 1 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	P.[Data Caixa] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	P.[Data Caixa]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcVendaComposicao, Comando, UsarCLS.TemWEB) Then

                CarregaVendaComposicaoFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de vendas como composição !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Covers transfers between stocks where Transferência is 1 and Código Estoque Origem is 0,
    ''' using the same per-row division by the store's divisor.
    ''' </summary>
    Private Function CarregaTransferenciaEstoqueSaidaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaTransferenciaEstoqueSaidaFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	T.[Data], "
            Comando = Comando & "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Transferencia Estoques] T INNER JOIN "
            Comando = Comando & "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando = Comando & "WHERE "
            Comando = Comando & "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência] = 1 AND T.[Código Estoque Origem] = 0 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	T.[Data] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	T.[Data]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcTransferenciaEstoqueSaida, Comando, UsarCLS.TemWEB) Then

                CarregaTransferenciaEstoqueSaidaFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de transferência entre estoques - saída !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Mirrors the outgoing stock-transfer query: the same Transferência filter, but matched on
    ''' Código Estoque Destino 0 instead of the origin.
    ''' </summary>
    Private Function CarregaTransferenciaEstoqueEntradaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaTransferenciaEstoqueEntradaFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	T.[Data], "
            Comando = Comando & "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Transferencia Estoques] T INNER JOIN "
            Comando = Comando & "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando = Comando & "WHERE "
            Comando = Comando & "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência] = 1 AND T.[Código Estoque Destino] = 0 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	T.[Data] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	T.[Data]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcTransferenciaEstoqueEntrada, Comando, UsarCLS.TemWEB) Then

                CarregaTransferenciaEstoqueEntradaFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de transferência entre estoques - entrada !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Covers store transfers sent, meaning rows with Transferência Loja 1 whose Loja is the
    ''' selected store.
    ''' </summary>
    Private Function CarregaTransferenciaLojaSaidaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaTransferenciaLojaSaidaFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	T.[Data], "
            Comando = Comando & "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Transferencia Estoques] T INNER JOIN "
            Comando = Comando & "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando = Comando & "WHERE "
            Comando = Comando & "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência Loja] = 1 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	T.[Data] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	T.[Data]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcTransferenciaLojaSaida, Comando, UsarCLS.TemWEB) Then

                CarregaTransferenciaLojaSaidaFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de transferência entre lojas - saída !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Covers store transfers received. The selected store is matched against Loja Destino, while
    ''' the Estoque join still uses T.Loja, so the divisor applied is the sending store's.
    ''' </summary>
    Private Function CarregaTransferenciaLojaEntradaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean

        CarregaTransferenciaLojaEntradaFRM = False


        Try
            Dim Comando As String

            Comando = "SELECT "
            Comando = Comando & "	T.[Data], "
            Comando = Comando & "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando = Comando & "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando = Comando & "FROM "
            Comando = Comando & "	[Transferencia Estoques] T INNER JOIN "
            Comando = Comando & "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando = Comando & "WHERE "
            ' For example, with store 3 selected, a row sent from store 5 to store 3 is counted
            ' here and divided by store 5's Dividido por.
            Comando = Comando & "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja Destino] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência Loja] = 1 "
            Comando = Comando & "GROUP BY "
            Comando = Comando & "	T.[Data] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "	T.[Data]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, gcTransferenciaLojaEntrada, Comando, UsarCLS.TemWEB) Then

                CarregaTransferenciaLojaEntradaFRM = True

            Else

                MontaMsgBox("Erro ao carregar grade de transferência entre lojas - entrada !", 2, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' The menu button closes through CloseFRM, the same path the Escape key uses.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            Call CloseFRM()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form; other keys are left untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Any exception raised while closing is swallowed.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            Me.Close()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Expands every group of GridView2 after a regrouping, so the grouped rows remain visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Boolean from CarregaRelatorioFRM is ignored, since all user messages are raised inside
    ''' it.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            CarregaRelatorioFRM()

        Catch ex As Exception

        End Try
    End Sub
End Class
