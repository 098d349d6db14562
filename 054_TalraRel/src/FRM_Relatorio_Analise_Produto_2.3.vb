' Builds a movement analysis of one product over a date range for the chosen store(s), filling
' nine grids: inventory counts, purchases received, warehouse issues, direct sales, sales inside
' compositions, stock transfers out and in, and store transfers out and in. On load the form
' resets its fields and, under a multi-store licence, fills the store grid. CarregaRelatorioFRM
' checks the product and period, then calls the nine loaders in a fixed order and stops at the
' first that fails. Each loader builds a command from txtCodigo, the two formatted dates and the
' SelecaoLoja filter, writes it to a text file and hands it to CarregaGridTotalLocal.
Imports TalraRel.FuncoesDados
Imports FuncoesMisterChef
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet.Configuracoes
Imports System.Reflection
Imports System.Deployment.Application
Imports Util.FileIO
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports VBNetCheckboxHeaderGridView
Imports VBNetCheckboxHeaderGridView.GridCheckMarksSelection
Partial Public Class FRM_Relatorio_Analise_Produto_2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Objetos Formularios"
    ''' <summary>
    ''' The skin assembly is registered before PageLoad runs, so the form's controls can use it. If
    ''' PageLoad reports failure the form closes at once. Any exception here is swallowed, so a
    ''' failure inside this handler leaves the form open with no message.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' PageLoad returns False only when its own Try block threw; it has already shown and
            ' logged that error by then, so this just closes the form.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

            ' Handles pending window messages so the form repaints after setup before the handler
            ' returns.
            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after all setup steps finish without an exception. On error it shows and
    ''' logs the message and returns False, which makes the Load handler close the form. The Finally
    ''' block clears CarregandoTela and restores the cursor on both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ' These two shared values label the screen and executable for the error routines
            ' MontaMsgErro and MontaInsertErro, which both this method and the loaders call.
            FormularioProgramaErro = "Relatorio de Producao"
            ExeProgramaErro = "TalraRel"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list may be loading and are enabled
            ' again only if that step does not throw.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden and the grid is never
            ' filled. The query filter still comes from SelecaoLoja.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Runs after the store grid is filled or hidden, so it works with the final state of
            ' GridControlLojas.
            MarcaDesmarcaLoja()

            ' Cleared here and again in Finally, so the flag is False whether setup succeeds or
            ' fails.
            CarregandoTela = False

            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            CarregandoTela = False
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Resets both dates to today and clears every product field, including the code. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try

            ' ToShortDateString makes a date-only string, which is converted back to a DateTime on
            ' assignment. Both editors therefore get today at midnight, for example a start and
            ' end of today's date with no time part.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
            LimpaTxtProduto()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Codigo=False keeps txtCodigo and clears only the descriptive fields. The store grid is
    ''' re-enabled each time, whichever value is passed.
    ''' </summary>
    Private Sub LimpaTxtProduto(Optional ByVal Codigo As Boolean = True)
        Try

            If Codigo = True Then
                txtCodigo.Text = ""
            End If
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
    ''' Returns False when no product is chosen, when the period is rejected, or when an exception
    ''' is raised. It returns True after a full load and also when a loader fails, because that
    ''' loader has already shown its own message. In that case the later loaders and the panel
    ''' collapsing are skipped.
    ''' </summary>
    Private Function CarregaRelatorioFRM() As Boolean
        CarregaRelatorioFRM = False

        Try

            ' The product is judged chosen by its name field, not by the code, so a typed code
            ' with no name filled in is still refused.
            If txtNomeProduto.Text = "" Then
                MontaMsgBox("Escolha um produto !", 2, Config.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' VerificaPeriodoValido checks the start and end text. The wait label is shown only
            ' when the period is accepted, and the Finally block hides it again on every path.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = True Then
                lblAguarde.Visible = True
            Else
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Lets the wait label and the wait cursor paint before the queries start.
            Application.DoEvents()

            Dim DtInicial As String
            Dim DtFinal As String

            ' Both dates are formatted once here and passed to all nine loaders, so every grid
            ' covers the same range.
            DtInicial = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            DtFinal = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' Each call strips the "Loja = " text from SelecaoLoja and passes only the value part.
            ' For example, "Loja = 5" becomes "5", which is then placed after "Loja = " inside
            ' each loader's WHERE clause.
            If CarregaInventarioFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaCompraFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaSaidaFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaVendaDiretaFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaVendaComposicaoFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaTransferenciaEstoqueSaidaFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaTransferenciaEstoqueEntradaFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaTransferenciaLojaSaidaFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            If CarregaTransferenciaLojaEntradaFRM(DtInicial, DtFinal, Replace(SelecaoLoja, "Loja = ", "")) = False Then
                CarregaRelatorioFRM = True
                Exit Function
            End If

            ' Collapses all nine panels only after every loader has succeeded.
            sopInventario.Collapsed = True
            sopCompra.Collapsed = True
            sopSaida.Collapsed = True
            sopVendaDireta.Collapsed = True
            sopVendaComposicao.Collapsed = True
            sopTransferenciaEstoqueSaida.Collapsed = True
            sopTransferenciaEstoqueEntrada.Collapsed = True
            sopTransferenciaLojaSaida.Collapsed = True
            sopTransferenciaLojaEntrada.Collapsed = True

            ' The "No records" notice appears only when all nine grid views are empty. Because And
            ' does not short-circuit, every DataRowCount is read. If even one grid has rows, no
            ' notice is shown.
            If GridView1.DataRowCount = 0 And _
                GridView7.DataRowCount = 0 And GridView9.DataRowCount = 0 And GridView11.DataRowCount = 0 And _
                GridView13.DataRowCount = 0 And GridView3.DataRowCount = 0 And GridView17.DataRowCount = 0 And _
                GridView15.DataRowCount = 0 And GridView19.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorioFRM = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try
    End Function
    ''' <summary>
    ''' Fills gcInventario with inventory records for the product, store and period. It returns True
    ''' only when CarregaGridTotalLocal reports success. A failed load shows a message, and an
    ''' exception is shown and logged; both return False.
    ''' </summary>
    Private Function CarregaInventarioFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaInventarioFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	I.[Data], "
            Comando += "	I.[Inventário], "
            ' Converts the counted quantity into purchase units by dividing by the product's
            ' "Dividido por". For example, 24 counted with a divisor of 12 gives 2.
            Comando += "	I.[Inventário] / I.[Dividido por] 'Inventário Compra', "
            Comando += "	I.[Diferença] "
            Comando += "FROM "
            Comando += "	[Inventario] I "
            Comando += "WHERE "
            Comando += "	I.[Código Produto] = " & Val(txtCodigo.Text) & " AND I.Loja = " & Loja & " AND I.[Data] >= " & DtInicial & " AND I.[Data] <= " & DtFinal & " AND I.[Código Estoque] = 0"
            Comando += "ORDER BY "
            Comando += "	I.[Data], "
            Comando += "	I.[Código Inventario]"

            ' The command that is written and executed is the stored-procedure call, with the
            ' dates, the numeric product code and the store value as positional arguments.
            ' Parentheses are removed from the store value, so "(5)" is passed as 5. Val returns 0
            ' for an empty code and reads only the leading digits of text such as "12a", giving
            ' 12.
            Comando = "EXEC [Proc_Rel_55_AnaliseProduto_P1_Inventario] " & DtInicial & "," & DtFinal & "," & Val(txtCodigo.Text) & "," & Replace(Replace(Loja, "(", ""), ")", "")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If CarregaGridTotalLocal(Config.ConexaoDados, gcInventario, Comando, Config.TemWEB) = True Then
                CarregaInventarioFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de inventários !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums purchase deliveries per delivery date, skipping rows marked Deletado. It joins Estoque
    ''' on product and store to get the divisor. The return value follows the same rule as the other
    ''' loaders.
    ''' </summary>
    Private Function CarregaCompraFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaCompraFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	P.[Data Entrega], "
            ' Delivered quantities are in purchase units here, so they are multiplied to get stock
            ' units. For example, 3 delivered with "Dividido por" 12 gives 36, while the Compra
            ' column keeps the raw 3.
            Comando += "	SUM(P.[Quantidade Entregue] * E.[Dividido por]) 'Quantidade Entregue', "
            Comando += "	SUM(P.[Quantidade Entregue]) 'Quantidade Entregue Compra' "
            Comando += "FROM "
            Comando += "	[Pedidos Compras Entregues] P INNER JOIN "
            ' This is an INNER JOIN, so a delivery appears only when the same product and store
            ' also has an Estoque row.
            Comando += "		[Estoque] E ON P.[Código Produto] = E.[Código Produto] AND P.[Loja] = E.[Loja] "
            Comando += "WHERE "
            Comando += "	P.[Código Produto] = " & Val(txtCodigo.Text) & " AND P.[Loja] = " & Loja & " AND P.[Data Entrega] >= " & DtInicial & " AND P.[Data Entrega] <= " & DtFinal & " AND P.Deletado = 0 "
            Comando += "GROUP BY "
            Comando += "	P.[Data Entrega] "
            Comando += "ORDER BY "
            Comando += "	P.[Data Entrega]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If CarregaGridTotalLocal(Config.ConexaoDados, gcCompras, Comando, Config.TemWEB) = True Then
                CarregaCompraFRM = True
            Else
                MontaMsgBox("Erro ao carregar grade de compras !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sums warehouse issues per day: rows in Transferencia Estoques with Almoxarifado = 1 and
    ''' origin stock code 0. Quantities are kept in stock units and also divided into purchase
    ''' units.
    ''' </summary>
    Private Function CarregaSaidaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaSaidaFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	T.[Data], "
            Comando += "	SUM(T.[Quantidade]) 'Quantidade', "
            ' Opposite direction to the purchases query: stock-unit quantity divided by the
            ' divisor. For example, 36 / 12 gives 3 purchase units.
            Comando += "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Transferencia Estoques] T INNER JOIN "
            Comando += "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando += "WHERE "
            Comando += "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Almoxarifado] = 1 AND T.[Código Estoque Origem] = 0 "
            Comando += "GROUP BY "
            Comando += "	T.[Data] "
            Comando += "ORDER BY "
            Comando += "	T.[Data]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, gcSaidas, Comando, Config.TemWEB) = True Then
                CarregaSaidaFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de saídas !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Direct sales are Produto rows with Composição = 0, summed per cashier date (Data Caixa). The
    ''' divisor comes from the same row, so no join is needed.
    ''' </summary>
    Private Function CarregaVendaDiretaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaVendaDiretaFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	P.[Data Caixa], "
            Comando += "	SUM(P.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(P.[Quantidade] / P.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Produto] P "
            Comando += "WHERE "
            Comando += "	P.[Código Produto] = " & Val(txtCodigo.Text) & " AND P.[Loja] = " & Loja & " AND P.[Data Caixa] >= " & DtInicial & " AND P.[Data Caixa] <= " & DtFinal & " AND P.[Composição] = 0 "
            Comando += "GROUP BY "
            Comando += "	P.[Data Caixa] "
            Comando += "ORDER BY "
            Comando += "	P.[Data Caixa]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If CarregaGridTotalLocal(Config.ConexaoDados, gcVendaDireta, Comando, Config.TemWEB) Then
                CarregaVendaDiretaFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de vendas diretas !", 2, Config.paf_nome)
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Identical to the direct-sales loader except that it keeps Composição = 1 rows, meaning the
    ''' product was sold as part of a composition. The two grids therefore split the same sales
    ''' table with no overlap.
    ''' </summary>
    Private Function CarregaVendaComposicaoFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaVendaComposicaoFRM = False

        Try

            Dim Comando As String
            Comando = "SELECT "
            Comando += "	P.[Data Caixa], "
            Comando += "	SUM(P.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(P.[Quantidade] / P.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Produto] P "
            Comando += "WHERE "
            Comando += "	P.[Código Produto] = " & Val(txtCodigo.Text) & " AND P.[Loja] = " & Loja & " AND P.[Data Caixa] >= " & DtInicial & " AND P.[Data Caixa] <= " & DtFinal & " AND P.[Composição] = 1 "
            Comando += "GROUP BY "
            Comando += "	P.[Data Caixa] "
            Comando += "ORDER BY "
            Comando += "	P.[Data Caixa]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, gcVendaComposicao, Comando, Config.TemWEB) = True Then
                CarregaVendaComposicaoFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de vendas como composição !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Transfers between stocks that leave the main stock: Transferência = 1 with origin stock code
    ''' 0, filtered on the origin store.
    ''' </summary>
    Private Function CarregaTransferenciaEstoqueSaidaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaTransferenciaEstoqueSaidaFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	T.[Data], "
            Comando += "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Transferencia Estoques] T INNER JOIN "
            Comando += "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando += "WHERE "
            Comando += "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência] = 1 AND T.[Código Estoque Origem] = 0 "
            Comando += "GROUP BY "
            Comando += "	T.[Data] "
            Comando += "ORDER BY "
            Comando += "	T.[Data]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, gcTransferenciaEstoqueSaida, Comando, Config.TemWEB) = True Then
                CarregaTransferenciaEstoqueSaidaFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de transferência entre estoques - saída !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Mirror of the outgoing transfer query: same flag, but the zero code must be on the
    ''' destination stock, so it counts quantities arriving into the main stock.
    ''' </summary>
    Private Function CarregaTransferenciaEstoqueEntradaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaTransferenciaEstoqueEntradaFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	T.[Data], "
            Comando += "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Transferencia Estoques] T INNER JOIN "
            Comando += "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando += "WHERE "
            Comando += "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência] = 1 AND T.[Código Estoque Destino] = 0 "
            Comando += "GROUP BY "
            Comando += "	T.[Data] "
            Comando += "ORDER BY "
            Comando += "	T.[Data]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, gcTransferenciaEstoqueEntrada, Comando, Config.TemWEB) = True Then
                CarregaTransferenciaEstoqueEntradaFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de transferência entre estoques - entrada !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Transfers between stores leaving the selected store: Transferência Loja = 1, filtered on
    ''' T.[Loja]. The Estoque divisor is taken from that origin store.
    ''' </summary>
    Private Function CarregaTransferenciaLojaSaidaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaTransferenciaLojaSaidaFRM = False

        Try

            Dim Comando As String

            Comando = "SELECT "
            Comando += "	T.[Data], "
            Comando += "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Transferencia Estoques] T INNER JOIN "
            Comando += "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando += "WHERE "
            Comando += "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência Loja] = 1 "
            Comando += "GROUP BY "
            Comando += "	T.[Data] "
            Comando += "ORDER BY "
            Comando += "	T.[Data]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, gcTransferenciaLojaSaida, Comando, Config.TemWEB) = True Then
                CarregaTransferenciaLojaSaidaFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de transferência entre lojas - saída !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Incoming store transfers filter on [Loja Destino] instead of [Loja]. The join to Estoque
    ''' still matches T.[Loja], so the purchase-unit divisor used is the sending store's, not the
    ''' receiving store's.
    ''' </summary>
    Private Function CarregaTransferenciaLojaEntradaFRM(ByVal DtInicial As String, ByVal DtFinal As String, ByVal Loja As String) As Boolean
        CarregaTransferenciaLojaEntradaFRM = False

        Try

            Dim Comando As String
            Comando = "SELECT "
            Comando += "	T.[Data], "
            Comando += "	SUM(T.[Quantidade]) 'Quantidade', "
            Comando += "	SUM(T.[Quantidade] / E.[Dividido por]) 'Quantidade Compra' "
            Comando += "FROM "
            Comando += "	[Transferencia Estoques] T INNER JOIN "
            Comando += "		[Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            Comando += "WHERE "
            Comando += "	T.[Código Produto] = " & Val(txtCodigo.Text) & " AND T.[Loja Destino] = " & Loja & " AND T.[Data] >= " & DtInicial & " AND T.[Data] <= " & DtFinal & " AND T.[Transferência Loja] = 1 "
            Comando += "GROUP BY "
            Comando += "	T.[Data] "
            Comando += "ORDER BY "
            Comando += "	T.[Data]"

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, gcTransferenciaLojaEntrada, Comando, Config.TemWEB) = True Then
                CarregaTransferenciaLojaEntradaFRM = True
            Else
                FuncoesDados.MontaMsgBox("Erro ao carregar grade de transferência entre lojas - entrada !", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Closes the form through CloseFRM. Any exception it raises is ignored.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
