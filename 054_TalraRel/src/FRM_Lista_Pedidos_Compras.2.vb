' Lists a store's purchase orders in a master grid and shows the products of the focused order in
' a detail grid below it, switching between pending orders and delivered orders with two radio
' buttons. Filtrar builds a SQL text for the active mode, loads it into GridControl2, and reads
' the result back through GridView1. CarregaProdutoPedido then takes the focused order number from
' GridView1 and fills GridControl1. In pending mode, SelecionaPedido copies that order number into
' shared variables and closes the form. Every query is restricted to the configured store
' (ConfigLoja).
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports DevExpress.XtraPrinting
Imports Util.FileIO

Partial Public Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PageLoad"

    ''' <summary>
    ''' When PageLoad returns False the form closes at once. That happens when the pending list is
    ''' empty, and also after any exception, because PageLoad starts at False and only the success
    ''' path sets True.
    ''' </summary>
    Private Sub FRM_Lista_Pedidos_Compras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If (PageLoad() = False) Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets both grids and the date range, then arranges the controls for the mode set by
    ''' RdPendentes. In pending mode it also runs the first load, and it returns False when that
    ''' load finds no rows.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ' Sets the shared error-context fields before any step that can reach the MontaMsgErro
            ' or MontaInsertErro handlers below.
            FormularioProgramaErro = "Lista Pedidos de Compra"
            ExeProgramaErro = "SelleRio Principal"

            LimpaTela2()

            ' Index 0 is the date-period search, so Filtrar starts by checking the date range.
            cbPesquisa.SelectedIndex = 0
            Me.txtDataInicio.DateTime = Now
            Me.txtDataFim.DateTime = Now
            btnMenuImprimir.Enabled = False


            ' In delivered mode the form shows the date editors and the search combo, but loads
            ' nothing yet; the user has to filter. Selecting is disabled here because double-click
            ' and Enter select only in pending mode.
            If RdPendentes.Checked = False Then
                Label1.Visible = True
                Label2.Visible = True
                txtDataInicio.Visible = True
                txtDataFim.Visible = True
                txtBuscaRapida.Text = Nothing
                txtBuscaRapida.Visible = False
                cbPesquisa.Visible = True
                btFiltrar.Visible = True
                btnMenuSelecionar.Enabled = False
                btnMenuSelecionar.Shortcut = Shortcut.None
                ColNF.Visible = True

            Else
                Label1.Visible = False
                Label2.Visible = False
                txtDataInicio.Visible = False
                txtDataFim.Visible = False
                txtBuscaRapida.Text = Nothing
                txtBuscaRapida.Visible = False
                cbPesquisa.Visible = False
                btFiltrar.Visible = False
                ' Pending orders ignore the date range, so the list loads right away. The True
                ' argument shows the "no records" message if the list is empty.
                Filtrar(True, False)
                btnMenuEditar.Enabled = False
                btnMenuEditar.Shortcut = Shortcut.None
                ColNF.Visible = False
                ' DataRowCount counts the rows just loaded; with zero pending orders the Load
                ' handler closes the form.
                If GridView1.DataRowCount = 0 Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Close"

    ''' <summary>
    ''' Escape closes the form, F7 jumps to the start date and F6 to the pending radio button. Each
    ''' key exits early so that only one action runs.
    ''' </summary>
    Private Sub FRM_Lista_Pedidos_Compras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F7 Then
                Try
                    txtDataInicio.Focus()
                Catch ex As Exception

                End Try
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F6 Then
                RdPendentes.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnfim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnfim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' All closing paths (Escape, the exit button) go through here, and any exception from Close is
    ''' swallowed.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Controle de Páginas"

    ''' <summary>
    ''' Clears the master grid and the detail grid together, so detail rows from an earlier order
    ''' never stay beside a new list.
    ''' </summary>
    Private Sub LimpaTela2()
        Try

            LimpaGrade1()
            LimpaGrade2()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaGrade1()
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaGrade2()
        Try
            GridControl2.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the end-date editor runs the same filter as the filter button.
    ''' </summary>
    Private Sub txtDataFim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataFim.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                Filtrar(True, False)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar(True, False)
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Filtrar(True, True)
    End Sub

    Private Sub Filtrar(ByVal Alerta As Boolean, Optional ByVal Todos As Boolean = False)
        Try
            Select Case cbPesquisa.SelectedIndex
                Case 0
                    ' The period check runs whenever index 0 is selected, even in pending mode
                    ' where the query does not use dates. An invalid range stops the load before
                    ' the grids are cleared.
                    If ComCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                        LimpaeFoco(txtDataInicio, False)
                        Exit Sub
                    End If
                Case 1 ''NOTA FISCAL
                    If Trim(txtBuscaRapida.Text) = "" And Not Todos Then
                        MsgBox("Digite algum criterio...", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtBuscaRapida, False)
                        Exit Sub
                    End If
            End Select

            ' Each Exit Sub below still restores the cursor, through the Finally block.
            Cursor = Cursors.WaitCursor
            Dim strConsultaLocal As String

            ' Pending orders come from [Pedidos Compras] and have no invoice column. Grouping by
            ' the order columns with SUM([Valor]) gives one row per order, whose value is the
            ' total of its item lines.
            If RdPendentes.Checked Then

                strConsultaLocal = "SELECT "
                strConsultaLocal = strConsultaLocal & vbTab & "[Nº Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Entrega], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Fornecedor], "
                strConsultaLocal = strConsultaLocal & vbTab & "SUM([Valor]) as [Valor], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Loja] "
                strConsultaLocal = strConsultaLocal & "FROM "
                strConsultaLocal = strConsultaLocal & vbTab & "[Pedidos Compras] "
                strConsultaLocal = strConsultaLocal & "WHERE "
                strConsultaLocal = strConsultaLocal & vbTab & "[Loja] = " & crtNumero(ConfigLoja)
                strConsultaLocal = strConsultaLocal & " GROUP BY "
                strConsultaLocal = strConsultaLocal & vbTab & "[Nº Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Entrega], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Fornecedor], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Loja]"
            Else

                ' Delivered orders come from [Pedidos Compras Entregues] and are also grouped per
                ' order. They carry the invoice number [NF], which is part of the grouping, so one
                ' order with two invoices shows as two rows.
                strConsultaLocal = "SELECT "
                strConsultaLocal = strConsultaLocal & vbTab & "[Nº Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Entrega], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Fornecedor], "
                strConsultaLocal = strConsultaLocal & vbTab & "SUM([Valor]) as [Valor], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Loja], "
                strConsultaLocal = strConsultaLocal & vbTab & "[NF] "
                strConsultaLocal = strConsultaLocal & "FROM "
                strConsultaLocal = strConsultaLocal & vbTab & "[Pedidos Compras Entregues] "
                strConsultaLocal = strConsultaLocal & "WHERE "

                If Not Todos Then
                    Select Case cbPesquisa.SelectedIndex
                        Case 1  ''NOTA FISCAL......
                            ' The invoice column is cast to INTEGER for the comparison, so the
                            ' typed text must be numeric. Otherwise the load stops with a message
                            ' and the grids keep their previous contents.
                            If IsNumeric(txtBuscaRapida.Text) Then
                                strConsultaLocal = strConsultaLocal & "CAST([NF] as INTEGER) = " & crtNumero(txtBuscaRapida.Text) & " AND "
                            Else
                                MsgBox("Favor digitar somente números !", MsgBoxStyle.Critical, Config.paf_nome)
                                Exit Sub
                            End If
                        Case 0
                            ' Both bounds are inclusive. For a start S and an end E the clause
                            ' reads "[Data Entrega] >= CAST(S AS SMALLDATETIME) AND [Data Entrega]
                            ' <= CAST(E AS SMALLDATETIME) AND", followed by the store and
                            ' [Deletado] = 0 conditions.
                            strConsultaLocal = strConsultaLocal & "[Data Entrega] >= CAST(" & crtData(txtDataInicio.Text) & " AS SMALLDATETIME) AND "
                            strConsultaLocal = strConsultaLocal & "[Data Entrega] <= CAST(" & crtData(txtDataFim.Text) & " AS SMALLDATETIME) AND "
                    End Select
                End If

                strConsultaLocal = strConsultaLocal & "    Loja = " & crtNumero(ConfigLoja) & " AND [Deletado] = 0 "

                strConsultaLocal = strConsultaLocal & "GROUP BY "
                strConsultaLocal = strConsultaLocal & vbTab & "[Nº Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Data Entrega], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Fornecedor], "
                strConsultaLocal = strConsultaLocal & vbTab & "[Loja], "
                strConsultaLocal = strConsultaLocal & vbTab & "[NF]"

            End If


            ' The grids are cleared only after every validation has passed, so a rejected filter
            ' leaves the previous list on screen.
            LimpaTela2()
            ' The final SQL text is written to a fixed local text file before it runs.
            GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", strConsultaLocal)
            ' If the load fails, the method exits before the focus and print-button updates below,
            ' so the print button keeps its earlier state.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, strConsultaLocal, Config.TemWEB) = False Then
                MsgBox("Erro ao carregar a lista dos pedidos !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If


            ' GridView1 is the view this form reads the master rows from after loading
            ' GridControl2.
            If GridView1.RowCount > 0 Then
                GridControl2.Focus()
            Else
                If Alerta Then
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                LimpaeFoco(txtDataInicio, False)
            End If


            ' Printing is allowed only while the master list has rows; PageLoad starts with it
            ' disabled.
            btnMenuImprimir.Enabled = GridView1.RowCount > 0

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a master row reloads the detail grid for the order that is now focused.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            CarregaProdutoPedido()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs when a navigation key is released, after the focused row has moved, so the detail grid
    ''' follows keyboard navigation too.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = Keys.Down Or
                e.KeyCode = Keys.Up Or
                e.KeyCode = Keys.PageDown Or
                e.KeyCode = Keys.PageUp Then
                CarregaProdutoPedido()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the order number from the focused master row and loads its product lines into
    ''' GridControl1. It returns True only when that load succeeds.
    ''' </summary>
    Private Function CarregaProdutoPedido() As Boolean
        CarregaProdutoPedido = False
        Try
            ' A negative handle means no data row is focused, for example in an empty grid, so
            ' nothing is loaded.
            If GridView1.FocusedRowHandle < 0 Then
                Return False
            End If

            ' If the focused order number converts to 0, the detail grid is left as it is.
            If CDblMister(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")) = 0 Then
                Return False
            End If

            ' The detail grid is cleared before the query runs, so a failed load leaves it empty
            ' rather than showing the previous order.
            Me.GridControl1.DataSource = Nothing
            Dim strConsultaLocal As String

            ' Pending lines show both the ordered and the delivered quantity. The join with
            ' Estoque on product code and store adds the product name and purchase unit.
            If RdPendentes.Checked Then

                strConsultaLocal = "SELECT "
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Código Produto], "
                strConsultaLocal = strConsultaLocal & vbTab & "E.[Nome Produto], "
                strConsultaLocal = strConsultaLocal & vbTab & "E.[Unidade Compra], "
                strConsultaLocal = strConsultaLocal & vbTab & "P.Grupo, "
                strConsultaLocal = strConsultaLocal & vbTab & "P.Subgrupo, "
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Quantidade Pedido], "
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Quantidade Entregue] "
                strConsultaLocal = strConsultaLocal & ""
                strConsultaLocal = strConsultaLocal & "FROM "
                strConsultaLocal = strConsultaLocal & vbTab & "[Pedidos Compras] P " & ""
                strConsultaLocal = strConsultaLocal & vbTab & vbTab & "INNER JOIN " & " Estoque E "
                strConsultaLocal = strConsultaLocal & vbTab & vbTab & vbTab & "ON P.[Código Produto] = E.[Código Produto] AND P.Loja = E.Loja "
                strConsultaLocal = strConsultaLocal & "WHERE "
                ' The order number goes into the query as the grid's display text, exactly as the
                ' focused cell shows it.
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Nº Pedido] = " & GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Pedido") & " AND "
                strConsultaLocal = strConsultaLocal & vbTab & "P.Loja = " & ConfigLoja

            Else

                ' Delivered lines come from the delivered table and include only the delivered
                ' quantity, which matches the column hidden by RdEntregues_CheckedChanged.
                strConsultaLocal = "SELECT "
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Código Produto], "
                strConsultaLocal = strConsultaLocal & vbTab & "E.[Nome Produto], "
                strConsultaLocal = strConsultaLocal & vbTab & "E.[Unidade Compra], "
                strConsultaLocal = strConsultaLocal & vbTab & "P.Grupo, "
                strConsultaLocal = strConsultaLocal & vbTab & "P.Subgrupo, "
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Quantidade Entregue] "
                strConsultaLocal = strConsultaLocal & "FROM "
                strConsultaLocal = strConsultaLocal & vbTab & "[Pedidos Compras Entregues] P "
                strConsultaLocal = strConsultaLocal & vbTab & "    INNER JOIN " & " Estoque E "
                strConsultaLocal = strConsultaLocal & vbTab & "        ON P.[Código Produto] = E.[Código Produto] AND P.Loja = E.Loja "
                strConsultaLocal = strConsultaLocal & "WHERE "
                strConsultaLocal = strConsultaLocal & vbTab & "P.[Nº Pedido] = " & GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido") & " AND "
                strConsultaLocal = strConsultaLocal & vbTab & "P.Loja = " & ConfigLoja

            End If

            If CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl1, strConsultaLocal, Config.TemWEB) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "selecionar pedido"

    Private Sub btnMenuSelecionar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionar.ItemClick
        Try
            SelecionaPedido()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-click selects an order only in pending mode; in delivered mode it does nothing.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            If RdPendentes.Checked Then
                SelecionaPedido()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter selects the focused order only in pending mode, just like double-click.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                If RdPendentes.Checked Then
                    SelecionaPedido()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the focused order through the shared variables ArmazenaCodigoCardapio and
    ''' strNumeroPedido and closes the form. Once the form has closed, these variables are the only
    ''' place the chosen order remains.
    ''' </summary>
    Private Function SelecionaPedido() As Boolean
        SelecionaPedido = False
        Try
            ' This guards only against an empty list; with rows present, the focused row is read
            ' without further checks.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum pedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            ' The same display text is stored in both variables, so both hold identical order
            ' numbers.
            ArmazenaCodigoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Pedido")
            strNumeroPedido = ArmazenaCodigoCardapio
            Me.Close()
            Return True
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "muda radio"

    ''' <summary>
    ''' Switching to pending shows both quantity columns, disables the date editors and reloads at
    ''' once without the "no records" message. The date range plays no part in the pending query.
    ''' </summary>
    Private Sub RdPendentes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdPendentes.CheckedChanged

        Try
            If RdPendentes.Checked Then
                ColQuantidadeEntregue.Visible = True
                ColQuantidadeEncomenda.Visible = True

                txtDataFim.Enabled = False
                txtDataInicio.Enabled = False

                Filtrar(False, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switching to delivered hides the ordered-quantity column, which the delivered detail query
    ''' does not return. It enables the dates and moves focus to the start date, and the list
    ''' reloads only on the next filter.
    ''' </summary>
    Private Sub RdEntregues_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdEntregues.CheckedChanged

        Try
            If RdEntregues.Checked Then
                ColQuantidadeEntregue.Visible = True
                ColQuantidadeEncomenda.Visible = False

                txtDataFim.Enabled = True
                txtDataInicio.Enabled = True
                Me.txtDataInicio.Focus()
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Enter on the pending radio button moves straight to the master grid, because the pending
    ''' list has already loaded.
    ''' </summary>
    Private Sub RdPendentes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdPendentes.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridControl2.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on the delivered radio button moves to the start date so the user can set the period
    ''' before filtering.
    ''' </summary>
    Private Sub RdEntregues_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdEntregues.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtDataInicio.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "ELIMINAR PEDIDO"

    ''' <summary>
    ''' The delete button hands off to ExcluirPedido, and any exception raised there is swallowed by
    ''' this handler.
    ''' </summary>
    Private Sub btnMenuElimina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEliminar.ItemClick
        Try
            ExcluirPedido()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
