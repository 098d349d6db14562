' Saves and reloads price quotations shown in DevExpress grids by building stored-procedure calls
' and SELECT text row by row, sending them through helper routines and binding the results back to
' GridControl1. Saving an existing quotation goes through Update_Registro_Grade, which deletes the
' quotation's rows first and then reinserts every grid row through the full or the simple insert
' routine, chosen by blnCotacaoSimples. Loading asks before discarding current work, clears the
' screen and opens FRM_Lista_Cotacoes. It then continues from ArmazenaCodigoCardapio, DataCotacao
' and ResponsavelCotacao, queries the quotation table, optionally adds one column per marked
' store, and restores supplier selections and per-row totals. Form-wide state such as MarcarTodos,
' blnGravacaoFalhou, GBoxLojas visibility and the datasets links these steps, so the grids must be
' populated before the save or recalculation routines run.
Imports DevExpress.XtraBars.BarManager
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports DevExpress.XtraEditors.Repository
Imports ClassesDraveDex
Imports RenroNex
Imports TecladoTouch.frmTeclado


Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Writes each row of GridView2 as one CotacaodePrecos_Insert call, plus a CotacaoLojas_Insert
    ''' when the store panel is visible. The first failed insert sets blnGravacaoFalhou and leaves
    ''' the Sub, so earlier rows stay written and later rows are skipped. Exibir only decides
    ''' whether the user is offered to clear the screen afterwards.
    ''' </summary>
    Private Sub Inserir_Registro_Grade_Simples(ByVal Exibir As Boolean)
        Try
            Dim Comando As String
            ' The header is refreshed to the current user and today's date on every save.
            txtResponsavel.Text = Configuracoes.Config.ConfigUsuarioNome
            txtDataCotacao.Text = Now.ToShortDateString
            For E As Integer = 0 To GridView2.DataRowCount - 1
                ' Each row's Marcar cell is set to the form-wide MarcarTodos value before the row
                ' is written; this changes the grid only and is not part of the command.
                GridView2.SetRowCellValue(E, "Marcar", MarcarTodos)

                'primeiro insere na cotação de vendas
                Comando = ""
                ' The argument order below must match the stored procedure's parameter order. Each
                ' value is appended as a comma-separated literal from the Formata_* helpers, so
                ' adding or removing a line shifts every later argument.
                Comando = Comando + "Execute CotacaodePrecos_Insert "
                Comando = Comando + Formata_Numerico_Dados(txtCodigoCotacao.Text)
                Comando = Comando + "," + Formata_Data_Dados_ST(Now, "-", False)
                Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Código Produto").Trim)
                Comando = Comando + "," + Formata_Texto_Dados(GridView2.GetRowCellDisplayText(E, "Nome Produto").Trim)
                ' A zero or blank Fornecedor2 cell is sent as SQL null rather than 0. CDbl2 is
                ' used only for the test, and the formatted display text is what gets sent.
                If CDbl2(GridView2.GetRowCellDisplayText(E, "Fornecedor2")) <> 0 Then
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Fornecedor2"))
                Else
                    Comando = Comando + ",null"
                End If
                ' With no store on the row, the configured initial store number is sent instead,
                ' so every inserted row carries a store code.
                If CDbl2(GridView2.GetRowCellDisplayText(E, "Loja")) <> 0 Then
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Loja"))
                Else
                    Comando = Comando + "," + CStr(Configuracoes.Config.NumeroLojaIni)
                End If
                ' A zero quantity is sent as null here, but the same quantity is repeated as the
                ' last argument further down, where zero is sent as 0.
                If CDbl2(GridView2.GetRowCellDisplayText(E, "Qtde")) <> 0 Then
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Qtde"))
                Else
                    Comando = Comando + ",null"
                End If

                ' Suggested quantity, current price, sale price and minimum are written as null or
                ' zero in this routine and are not taken from the grid.
                Comando = Comando + ",null" 'quantidade sugerida
                Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Fornecedor1").Trim)
                Comando = Comando + "," + Formata_Numerico_Dados(CStr(0)) ' preco atual
                Comando = Comando + "," + Formata_Numerico_Dados(CStr(0)) ' venda
                Comando = Comando + "," + Formata_Numerico_Dados(CStr(0)) ' minima
                Comando = Comando + "," + Formata_Texto_Dados(GridView2.GetRowCellDisplayText(E, "Grupo").Trim)
                Comando = Comando + "," + Formata_Texto_Dados(GridView2.GetRowCellDisplayText(E, "Subgrupo").Trim)
                ' When the Fornecedor cell holds a value, the raw Fornecedor2 cell value is sent;
                ' when Fornecedor is DBNull, 0 is sent.
                If IsDBNull(GridView2.GetRowCellValue(E, "Fornecedor")) = False Then
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellValue(E, "Fornecedor2"))
                Else
                    Comando = Comando + "," + Formata_Numerico_Dados(CStr(0))
                End If
                Comando = Comando + "," + Formata_Texto_Dados(GridView2.GetRowCellDisplayText(E, "Pagamento").Trim)
                ' The delivery date comes from the cell's display text and is formatted with "-"
                ' separators, the same way the quotation date is built from Now above.
                Comando = Comando + "," + Formata_Data_Dados_ST(GridView2.GetRowCellDisplayText(E, "Entrega"), "-", False)
                Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellValue(E, "Sugestão"))
                ' The two boolean arguments are fixed for every row: False here and True a few
                ' lines below.
                Comando = Comando + "," + CStr(Formata_Booelano_Dados(False))
                Comando = Comando + "," + Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
                Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellValue(E, "Preço Compra"))
                Comando = Comando + "," + Formata_Texto_Dados(GridView2.GetRowCellDisplayText(E, "Unidade Compra"))
                Comando = Comando + "," + CStr(Formata_Booelano_Dados(True))
                If CDbl2(GridView2.GetRowCellDisplayText(E, "Qtde")) <> 0 Then
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Qtde"))
                Else
                    Comando = Comando + ",0"
                End If

                ' A False result from InserirRegistro ends the whole save. Because this Sub
                ' returns nothing, blnGravacaoFalhou is how callers learn of the failure.
                If InserirRegistro(Comando) = False Then
                    blnGravacaoFalhou = True
                    Exit Sub
                End If

                'depois insere os dados na tabela de cotação de loja
                'isto é so pra gerar o controle de entrada e nao exibe o controle de quantidades
                If GBoxLojas.Visible = True Then
                    ' The store row carries the quotation, the product and the row's store with a
                    ' zero value; the quantity itself stays in the main insert.
                    Comando = "Execute CotacaoLojas_Insert "
                    Comando = Comando + Formata_Numerico_Dados(txtCodigoCotacao.Text)
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Código Produto"))
                    Comando = Comando + "," + Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(E, "Loja"))
                    Comando = Comando + "," + Formata_Numerico_Dados(CStr(0))
                    If InserirRegistro(Comando) = False Then
                        blnGravacaoFalhou = True
                        Exit Sub
                    End If
                End If

            Next E
            ' The clear prompt appears only after all rows are written. Answering Yes calls
            ' RemoveColunasProvisorias and then LimpaCotacao, in that order.
            If Exibir = True Then
                If MontaMsgBox("Deseja limpar a tela e começar outra cotação?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                    RemoveColunasProvisorias()
                    LimpaCotacao()
                End If
            End If


        Catch ex As Exception
            ' Any exception also marks the save as failed, shows the message and logs it through
            ' MontaInsertErro. Rows written before the error are not undone here.
            blnGravacaoFalhou = True
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Saves by deleting all of the quotation's rows with CotacaodePrecos_Delete and then inserting
    ''' the current grid again, so the stored rows end up mirroring the grid rather than being
    ''' patched row by row.
    ''' </summary>
    Private Sub Update_Registro_Grade(ByVal Exibe As Boolean)
        Try
            Dim Comando As String

            'deleta todos os registros relacionados a cotação
            Comando = "CotacaodePrecos_Delete " + Formata_Numerico_Dados(txtCodigoCotacao.Text)
            ' If the delete fails, nothing is reinserted and the old rows stay as they were; this
            ' branch does not set blnGravacaoFalhou.
            If InserirRegistro(Comando) = False Then
                Exit Sub
            End If
            ' blnCotacaoSimples picks the insert routine: Inserir_Registro_Grade for the full mode
            ' or the simple routine above. Exibe is passed through unchanged.
            If blnCotacaoSimples = False Then
                Inserir_Registro_Grade(Exibe)
            Else
                Inserir_Registro_Grade_Simples(Exibe)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads a chosen quotation into GridControl1 and returns True only after the rows are bound,
    ''' the suppliers are restored and the rows are recalculated. It continues past the selection
    ''' dialog only when ArmazenaCodigoCardapio is non-empty, and uses it with DataCotacao and
    ''' ResponsavelCotacao to fill the header.
    ''' </summary>
    Private Function PesquisarCotacao() As Boolean
        Dim Comando As String
        Dim strLoja As String
        Try
            PesquisarCotacao = False


            ' Answering No keeps the current work and returns False before anything is cleared.
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Deseja cancelar a cotação atual?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    PesquisarCotacao = False
                    Exit Function
                End If
            End If


            LimpaCotacao()

            Dim ExibeConsulta As New FRM_Lista_Cotacoes
            ExibeConsulta.IndiceBusca = 0
            ExibeConsulta.TipoBusca = "Cotação"
            ExibeConsulta.CotacaoSimples = blnCotacaoSimples
            ExibeConsulta.ShowDialog()


            ' An empty code ends the load with False, and the screen has already been cleared by
            ' LimpaCotacao.
            If ArmazenaCodigoCardapio = "" Then
                PesquisarCotacao = False
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor


            txtCodigoCotacao.Text = ArmazenaCodigoCardapio
            txtDataCotacao.Text = DataCotacao
            txtResponsavel.Text = ResponsavelCotacao

            ' A closed quotation is shown read-only by disabling GBoxLojas, GroupBox3, the
            ' mark-all button and its menu entry.
            If CotacaoEncerrada = True Then
                chkEncerrada.Checked = True
                GBoxLojas.Enabled = False
                GroupBox3.Enabled = False
                btMarcarTodos.Enabled = False
                BloqueiaMenu(btnMenuMarcarTodasLojas)
            End If


            ' Without the store panel the query reads only the quotation table; with it, one extra
            ' column per marked store is appended.
            If GBoxLojas.Visible = False Then
                Comando = "SELECT E.[Código Produto], E.[Nome Produto], E.Grupo, E.Subgrupo, E.[Unidade Compra], " & _
                                     "E.[Preço Compra], E.[Preço Fornecedor1] 'Fornecedor1', E.[Preço Fornecedor2] 'Fornecedor2', " & _
                                     "E.[Preço Fornecedor3] 'Fornecedor3', E.[Preço Fornecedor4] 'Fornecedor4',E.[Vencedor] 'Fornecedor',(E.[Preço Fornecedor1]*E.[Preço Compra]) 'Valor', E.[Prazo Entrega] 'Entrega', E.[Condição Pagamento] 'Pagamento',"

                ' qtde_produto comes back under its own name here, while the simple load returns
                ' it under the alias Qtde.
                Comando = Comando + " E. Sugestão, E.[Preço Fornecedor1] 'Preco_Fornecedor', E.qtde_produto "

                Comando = Comando + " FROM [Cotação de Preços] E " + "Where [Código Cotação] = " + Formata_Texto_Dados(txtCodigoCotacao.Text)
            Else
                'essa parte do comando SQL so deve ser montada se a grid estiver habilitada; caso esteja oculta para pedidos simplificados
                'isto acontece quando o usuario escolhe Não para o pedido com vários fornecedores

                If GBoxLojas.Visible = True Then
                    ' MarcarTodos is set to False and MarcaDesmarca runs. SelecionaLojasCotacao
                    ' then writes the current MarcarTodos value into the Marcar cell of each store
                    ' saved with this quotation, and AdicionaColunasLojas runs last.
                    MarcarTodos = False
                    MarcaDesmarca()
                    SelecionaLojasCotacao()
                    AdicionaColunasLojas()
                End If

                If GridView5.DataRowCount > 0 Then
                    For E As Integer = 0 To GridView5.DataRowCount - 1
                        ' Each checked store adds a correlated subquery that sums that store's
                        ' Sugestão Loja for the same quotation and product. The column is named
                        ' Loja plus the store code, so store 3 gives Loja3. The code passes
                        ' through CLng(Val(...)) in the filter and has its quotes doubled in the
                        ' alias.
                        If GridView5.GetRowCellDisplayText(E, "Marcar") = "Checked" Then
                            strLoja = strLoja + ",(SELECT SUM([Sugestão Loja]) FROM [Cotação Lojas] " +
                                      "WHERE [Código Cotação] = E.[Código Cotação] AND [Código Produto]=E.[Código Produto] and [Código Loja] = " + CLng(Val(Me.GridView5.GetRowCellDisplayText(E, "Código Loja"))).ToString + " ) 'Loja" + Me.GridView5.GetRowCellDisplayText(E, "Código Loja").Replace("'", "''") + "'"
                        End If
                    Next E
                Else
                    strLoja = ""
                End If
                ' If no store is checked, the load stops after a warning, focus moves to the store
                ' grid, and the function returns the False it set at the start.
                If strLoja = "" Then
                    MontaMsgBox("Escolha alguma loja!", 2, Configuracoes.Config.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If

                SelecaoLojasC = SelecaoLojasC + ")"

                Comando = ""
                Comando = Comando + "SELECT E.[Código Produto], E.[Nome Produto], E.Grupo, E.Subgrupo,E.[Unidade Compra],E.[Preço Compra],E.[Preço Fornecedor1] 'Fornecedor1',E.[Preço Fornecedor2] 'Fornecedor2',E.[Preço Fornecedor3] 'Fornecedor3',E.[Preço Fornecedor4] 'Fornecedor4',E.[Vencedor] 'Fornecedor',(E.[Preço Fornecedor1]*E.[Preço Compra])  'Valor',E.[Prazo Entrega] 'Entrega',E.[Condição Pagamento] 'Pagamento',"
                Comando = Comando + " E. Sugestão, E.[Preço Fornecedor1] 'Preco_Fornecedor', E.qtde_produto "
                Comando = Comando + strLoja
                ' Here the quotation code is forced to a number with CLng(Val(...)), whereas the
                ' branch without stores passes it through Formata_Texto_Dados.
                Comando = Comando + " FROM [Cotação de Preços] E " + "Where [Código Cotação]= " + CLng(Val(txtCodigoCotacao.Text)).ToString
            End If

            ' The final SQL text is also passed to Grava_Arquivo_Texto with a fixed local path
            ' before it is run.
            Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", Comando)

            DataSet_Cotacao = New DataSet
            ' Only the first table of the returned set is bound to the grid.
            DataSet_Cotacao = ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, Comando, Configuracoes.Config.TemWEB, True)
            GridControl1.DataSource = DataSet_Cotacao.Tables(0)


            ' After a load, the store grid and the mark-all controls are locked, so choosing other
            ' stores takes a new search.
            GridControlLojas.Enabled = False
            btMarcarTodos.Enabled = False
            BloqueiaMenu(btnMenuMarcarTodasLojas)


            ' SelecionaFornecedoresCotacao fills dsFornecedor and the supplier controls.
            ' RecalculaLinhasVencedor then recomputes every bound row, so it has to run after the
            ' grid is bound.
            DataSet_Fornecedores = New DataSet

            SelecionaFornecedoresCotacao()
            RecalculaLinhasVencedor()
            PesquisarCotacao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            ' Errors are shown, logged and end the load with a false result; the Finally block
            ' restores the cursor on every path, including the early exits.
            Return 0
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function


    ''' <summary>
    ''' Simple-mode load with the same confirm, clear and select steps, followed by one fixed query
    ''' that joins the quotation table to fornecedores on the winning supplier. The result starts as
    ''' True and turns False only when the user declines, nothing is chosen, or an error occurs.
    ''' </summary>
    Private Function PesquisarCotacaoSimples() As Boolean

        Try
            PesquisarCotacaoSimples = True
            Dim Comando As String

            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Deseja cancelar a cotação atual?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    PesquisarCotacaoSimples = False
                    Exit Function
                End If
            End If


            LimpaCotacao()

            Dim ldlg As New FRM_Lista_Cotacoes

            ldlg.IndiceBusca = 0
            ldlg.TipoBusca = "Cotação"
            ldlg.CotacaoSimples = blnCotacaoSimples
            ldlg.ShowDialog()


            If ArmazenaCodigoCardapio = "" Then
                PesquisarCotacaoSimples = False
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            txtCodigoCotacao.Text = ArmazenaCodigoCardapio
            txtDataCotacao.Text = DataCotacao
            txtResponsavel.Text = ResponsavelCotacao

            If CotacaoEncerrada = True Then
                chkEncerrada.Checked = True
                GBoxLojas.Enabled = False
                GroupBox3.Enabled = False
                btMarcarTodos.Enabled = False
                BloqueiaMenu(btnMenuMarcarTodasLojas)
            End If

            ' These aliases are the column names the simple save routine reads back (Loja, Qtde,
            ' Fornecedor1, Fornecedor2, Pagamento, Entrega, Grupo, Subgrupo), so renaming one
            ' breaks the save and reload round trip.
            Comando = " SELECT E.[Código Produto], "
            Comando = Comando + " E.[Nome Produto],"
            Comando = Comando + " E.[Unidade Compra],"
            Comando = Comando + " E.[Preço Compra],"
            ' The store code is kept in the Código Fornecedor2 column and read back under the
            ' alias Loja.
            Comando = Comando + " E.[Código Fornecedor2] 'Loja', "
            Comando = Comando + " E.[Qtde_Produto] 'Qtde',"
            Comando = Comando + " E.[Preço Fornecedor1] 'Fornecedor1',"
            Comando = Comando + " F.[Nome Fornecedor] 'Fornecedor',"
            Comando = Comando + " E.[Vencedor] 'Fornecedor2', "
            Comando = Comando + " E.[Condição Pagamento] 'Pagamento', "
            Comando = Comando + " E.[Prazo Entrega] 'Entrega',"
            Comando = Comando + " E.Grupo, "
            Comando = Comando + " E.Subgrupo,"
            ' Valor is the unit price times the quantity; 2.50 and 4 give 10.00, and a null
            ' quantity gives a null Valor.
            Comando = Comando + " (E.[Preço Fornecedor1] * E.[Qtde_Produto]) 'Valor'"
            ' The comma join, together with the WHERE condition, acts as an inner join, so a row
            ' whose Vencedor has no matching supplier is not returned.
            Comando = Comando + " FROM [Cotação de Preços] E, fornecedores F"
            Comando = Comando + " WHERE [código fornecedor] = E.vencedor"
            Comando = Comando + " AND [Código Cotação] = " + CLng(Val(txtCodigoCotacao.Text)).ToString
            DataSet_Cotacao = New DataSet
            DataSet_Cotacao = ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, Comando, Configuracoes.Config.TemWEB, True)
            GridControl1.DataSource = DataSet_Cotacao.Tables(0)

            btMarcarTodos.Enabled = False
            BloqueiaMenu(btnMenuMarcarTodasLojas)
            DataSet_Fornecedores = New DataSet

            ' PostEditor and UpdateCurrentRow commit any open cell edit, so the bound data matches
            ' what is shown.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

        Catch ex As Exception
            ' Errors here are logged through cErro.GravaLogErro instead of the message helpers
            ' used by the other routines in this file.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return 0
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Calls CalculaLinha for each loaded row in order. An empty grid, or any exception, ends it
    ''' without a message.
    ''' </summary>
    Private Sub RecalculaLinhasVencedor()
        Try
            If GridView2.DataRowCount = 0 Then
                Exit Sub
            End If
            For E As Integer = 0 To GridView2.DataRowCount - 1
                Call CalculaLinha(E)
            Next

        Catch ex As Exception
            Return
        End Try

    End Sub


    ''' <summary>
    ''' In full mode, editing a store row rebuilds the store columns; in simple mode nothing
    ''' happens.
    ''' </summary>
    Private Sub GridView5_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        Try
            If blnCotacaoSimples = False Then
                AdicionaColunasLojas()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Gets a new order number by passing a fresh GUID to ComprasGeraNumero and reading the Número
    ''' Pedido field. A result of 0 means the lookup failed or threw.
    ''' </summary>
    Private Function GeraNumeroPedido() As Integer
        Dim GuidPedido As String
        Dim Comando As String


        Try
            GeraNumeroPedido = 0
            GuidPedido = System.Guid.NewGuid.ToString()

            Comando = "Execute ComprasGeraNumero " + Formata_Texto_Dados(GuidPedido)

            If ComCLS.ProcuraCampos1("Número Pedido", Configuracoes.Config.ConexaoDados, Comando, Configuracoes.Config.TemWEB) = False Then
                Return 0
            End If

            GeraNumeroPedido = ComCLS.Retorno1

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reserves a new quotation code the same way through CotacaoGeraNumero. On success it fills
    ''' the header with the code, today's date and the current user; on False the header is left
    ''' untouched.
    ''' </summary>
    Private Function GeraCodigoCotacao() As Boolean
        Dim Comando As String
        Dim GuidCotacao As String

        Try

            GeraCodigoCotacao = False

            GuidCotacao = System.Guid.NewGuid.ToString()

            Comando = "Execute CotacaoGeraNumero " + Formata_Texto_Dados(GuidCotacao)

            If ComCLS.ProcuraCampos1("Código Cotação", Configuracoes.Config.ConexaoDados, Comando, Configuracoes.Config.TemWEB) = False Then
                GeraCodigoCotacao = False
                Exit Function
            End If

            txtCodigoCotacao.Text = ComCLS.Retorno1
            txtDataCotacao.Text = Now.ToShortDateString
            txtResponsavel.Text = Configuracoes.Config.ConfigUsuarioNome

            GeraCodigoCotacao = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sets Marcar in GridView5 for the stores recorded for the current quotation in Cotação Lojas,
    ''' comparing each saved store code with each grid row's display text. The work grows with saved
    ''' stores times listed stores.
    ''' </summary>
    Private Function SelecionaLojasCotacao() As Boolean
        Dim NLoja As Integer
        Dim Comando As String
        SelecionaLojasCotacao = False
        Try
            Comando = "SELECT [Código Loja] FROM [Cotação Lojas] WHERE [Código Cotação] = " + CLng(Val(txtCodigoCotacao.Text)).ToString

            DataSet_LojasCotacao = New DataSet

            DataSet_LojasCotacao = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Comando, Configuracoes.Config.TemWEB, True)
            Try
                For E As Integer = 0 To DataSet_LojasCotacao.Tables(0).Rows.Count - 1
                    For NLoja = 0 To GridView5.DataRowCount - 1
                        Try
                            ' A failing comparison shows a message box and moves on to the next
                            ' store row instead of stopping the scan.
                            If DataSet_LojasCotacao.Tables(0).Rows(E).Item("Código Loja") = Me.GridView5.GetRowCellDisplayText(NLoja, "Código Loja") Then
                                Me.GridView5.SetRowCellValue(NLoja, "Marcar", MarcarTodos)
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    Next NLoja
                Next E
            Catch ex As Exception

            End Try

            ' True is returned even when the loops hit errors, because those errors are caught
            ' locally.
            SelecionaLojasCotacao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Restores the four supplier checkboxes and combos from the first returned row of the
    ''' quotation only. A null code leaves that checkbox and combo as they were.
    ''' </summary>
    Private Function SelecionaFornecedoresCotacao() As Boolean
        SelecionaFornecedoresCotacao = False
        Try
            Dim Comando As String

            Comando = "Select [Código Fornecedor1],[Código Fornecedor2],[Código Fornecedor3],[Código Fornecedor4] from [Cotação de Preços] where [Código Cotação]=" + CLng(Val(txtCodigoCotacao.Text)).ToString

            dsFornecedor = New DataSet

            dsFornecedor = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Comando, Configuracoes.Config.TemWEB, True)

            Try
                ' With no rows, every supplier control stays unchanged and the function still
                ' returns True.
                If dsFornecedor.Tables(0).Rows.Count > 0 Then


                    If IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor1")) = False Then
                        chkFornecedor1.Checked = True
                        cbFornecedor1.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor1")
                    End If
                    If IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor2")) = False Then
                        chkFornecedor2.Checked = True
                        cbFornecedor2.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor2")
                    End If
                    If IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor3")) = False Then
                        chkFornecedor3.Checked = True
                        cbFornecedor3.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor3")
                    End If
                    If IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor4")) = False Then
                        chkFornecedor4.Checked = True
                        cbFornecedor4.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor4")
                    End If

                End If


            Catch ex As Exception

            End Try

            SelecionaFornecedoresCotacao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

            Return False
        End Try
    End Function

    ''' <summary>
    ''' In full mode, leaving the store grid rebuilds the store columns, so the checks made in
    ''' GridView5 show up as columns once focus moves away.
    ''' </summary>
    Private Sub GridView5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.LostFocus
        Try
            If blnCotacaoSimples = False Then
                AdicionaColunasLojas()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Commits the checkbox edit right away, so the Marcar value is in the row before other code
    ''' reads it.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            Me.GridView5.PostEditor()
            Me.GridView5.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' In simple mode, clicking a store checkbox resets MarcarTodos to False and calls
    ''' MarcaDesmarca.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.Click
        Try
            If blnCotacaoSimples = True Then
                MarcarTodos = False
                MarcaDesmarca()
            End If
        Catch ex As Exception

        End Try

    End Sub


End Class
