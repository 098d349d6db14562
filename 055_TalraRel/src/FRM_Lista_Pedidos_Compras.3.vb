' Lists a store's purchase orders in two modes, chosen by the RdPendentes and RdEntregues radio
' buttons: pending orders, or delivered orders filtered by delivery-date range or invoice number.
' Filtrar builds the SQL for the mode, clears both grids and loads the order headers into
' GridControl2. Moving through GridView1's rows calls CarregaProdutoPedido, which loads that
' order's items into GridControl1. In pending mode, SelecionaPedido stores the focused order
' number in ArmazenaCodigoCardapio and closes the form. Routines set UsarCLS.RotinaErro before
' their work so that MontaMsgErro and MontaInsertErro report which routine failed.
Imports FuncoesDados.UsarCLS

Partial Public Class FRM_Lista_Pedidos_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Page Load "

    ''' <summary>
    ''' The form closes itself whenever PageLoad returns False. Any exception raised here is
    ''' discarded.
    ''' </summary>
    Private Sub FRM_Lista_Pedidos_Compras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not (PageLoad()) Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns False when an exception is caught, because the initial assignment is never
    ''' overwritten. It also returns False in pending mode when the list comes back empty. Grids are
    ''' cleared and the default search index and dates are set before the mode-dependent layout
    ''' runs.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Lista Pedidos de Compra"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"
            LimpaTela2()
            ' Index 0 makes the delivery-date range the default search.
            Me.cbPesquisa.SelectedIndex = 0
            ' Setting both dates to now gives a default period of one day, today.
            txtDataInicio.DateTime = Now
            txtDataFim.DateTime = Now
            ' Delivered mode shows the period inputs and waits for the user to filter. Selecting
            ' an order is disabled, since only pending orders can be chosen.
            If Me.RdPendentes.Checked = False Then
                Label1.Visible = True
                Label2.Visible = True
                txtDataInicio.Visible = True
                txtDataFim.Visible = True
                Me.txtBuscaRapida.Text = Nothing
                txtBuscaRapida.Visible = False
                cbPesquisa.Visible = True
                Me.btFiltrar.Visible = True
                PbMenuSelecionar.Enabled = False
                PbMenuSelecionar.Shortcut = Shortcut.None
                Me.ColNF.Visible = True
            Else
                Label1.Visible = False
                Label2.Visible = False
                txtDataInicio.Visible = False
                txtDataFim.Visible = False
                Me.txtBuscaRapida.Text = Nothing
                txtBuscaRapida.Visible = False
                cbPesquisa.Visible = False
                Me.btFiltrar.Visible = False
                Filtrar(True)
                PbMenuEditar.Enabled = False
                PbMenuEditar.Shortcut = Shortcut.None
                Me.ColNF.Visible = False
                ' An empty pending list makes PageLoad return False, which makes the Load handler
                ' close the form.
                If GridView1.DataRowCount = 0 Then
                    Return False
                End If
            End If
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region " Controle de Teclado "

    ''' <summary>
    ''' Escape closes the form, F7 jumps to the start date and F6 jumps to the pending radio button.
    ''' Handled stays False so the key still reaches other handlers.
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
                    Me.txtDataInicio.Focus()
                Catch ex As Exception
                End Try
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F6 Then
                Me.RdPendentes.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch
        End Try
    End Sub

#End Region

#Region " Botão de Acão "

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Rotinas Diversas "

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each grid is cleared in its own Try, so a failure on one grid does not stop the other from
    ''' being cleared.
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
    ''' Pressing Enter on the end date runs the same filter as the button.
    ''' </summary>
    Private Sub txtDataFim_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataFim.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Filtrar(True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar(True)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Index 0 of cbPesquisa searches by delivery-date range and index 1 by invoice number (NF).
    ''' The check for the chosen index runs only in delivered mode, since the pending listing's
    ''' query uses neither input.
    ''' </summary>
    Private Sub Filtrar(ByVal Alerta As Boolean)
        ' Set before the Try so that a failure anywhere in the routine is reported under this
        ' name.
        UsarCLS.RotinaErro = "Filtrar"
        Try
            ' Pending mode maps to -1, so neither Case matches and no criteria are checked.
            Select Case If(RdPendentes.Checked, -1, Me.cbPesquisa.SelectedIndex)
                Case 0
                    ' An invalid period clears and focuses the start date and ends without running
                    ' a query.
                    If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                        FuncoesDados.LimpaeFoco(txtDataInicio, False)
                        Exit Sub
                    End If
                Case 1
                    If Trim(Me.txtBuscaRapida.Text) = "" Then
                        MsgBox("Digite algum criterio...", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        FuncoesDados.LimpaeFoco(Me.txtBuscaRapida, False)
                        Exit Sub
                    End If
            End Select
            ' The Finally block restores the default cursor on every exit, including the Exit Sub
            ' after a failed load.
            Me.Cursor = Cursors.WaitCursor
            Dim ComandoSQL As String
            ' Pending mode groups item rows into one line per order and sums Valor. For example,
            ' an order with three item rows valued 10, 20 and 5 appears once with Valor 35. Only
            ' the configured store is read.
            If RdPendentes.Checked = True Then
                ComandoSQL = "SELECT "
                ComandoSQL = ComandoSQL & "	[Nº Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Entrega], "
                ComandoSQL = ComandoSQL & "	[Fornecedor], "
                ComandoSQL = ComandoSQL & "	SUM([Valor]) as [Valor], "
                ComandoSQL = ComandoSQL & "	[Loja] "
                ComandoSQL = ComandoSQL & "FROM "
                ComandoSQL = ComandoSQL & "	[Pedidos Compras] "
                ComandoSQL = ComandoSQL & "WHERE "
                ComandoSQL = ComandoSQL & "	[Loja] = " & crtNumero(UsarCLS.ConfigLoja)
                ComandoSQL = ComandoSQL & " GROUP BY "
                ComandoSQL = ComandoSQL & "	[Nº Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Entrega], "
                ComandoSQL = ComandoSQL & "	[Fornecedor], "
                ComandoSQL = ComandoSQL & "	[Loja]"
            Else
                ComandoSQL = "SELECT "
                ComandoSQL = ComandoSQL & "	[Nº Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Entrega], "
                ComandoSQL = ComandoSQL & "	[Fornecedor], "
                ComandoSQL = ComandoSQL & "	SUM([Valor]) as [Valor], "
                ComandoSQL = ComandoSQL & "	[Loja], "
                ComandoSQL = ComandoSQL & "	[NF] "
                ComandoSQL = ComandoSQL & "FROM "
                ComandoSQL = ComandoSQL & "	[Pedidos Compras Entregues] "
                ComandoSQL = ComandoSQL & "WHERE "
                ' Each case ends its conditions with " AND ". The store condition appended next
                ' therefore always completes a valid WHERE clause, whichever case ran or if none
                ' did.
                Select Case cbPesquisa.SelectedIndex
                    Case 1
                        ' NF is cast to INTEGER, so stored values such as 00123 match a search for
                        ' 123.
                        ComandoSQL = ComandoSQL & "CAST([NF] as INTEGER) = " & crtNumero(txtBuscaRapida.Text) & " AND "
                    Case 0
                        ComandoSQL = ComandoSQL & "[Data Entrega] >= " & crtData(txtDataInicio.Text) & " AND "
                        ComandoSQL = ComandoSQL & "[Data Entrega] <= " & crtData(txtDataFim.Text) & " AND "
                End Select
                ComandoSQL = ComandoSQL & "    Loja = " & crtNumero(ConfigLoja) & " AND [Deletado] = 0 "
                ComandoSQL = ComandoSQL & "GROUP BY "
                ComandoSQL = ComandoSQL & "	[Nº Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Pedido], "
                ComandoSQL = ComandoSQL & "	[Data Entrega], "
                ComandoSQL = ComandoSQL & "	[Fornecedor], "
                ComandoSQL = ComandoSQL & "	[Loja], "
                ComandoSQL = ComandoSQL & "	[NF]"
            End If
            ' Both grids are cleared before loading, so items of a previously focused order do not
            ' stay beside the new header list.
            LimpaTela2()
            ' The finished query text is passed to GravaArquivoTexto with a fixed path before it
            ' runs.
            GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", ComandoSQL)
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, ComandoSQL, UsarCLS.TemWEB) Then
                MsgBox("Erro ao carregar a lista dos pedidos !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' Alerta controls only the empty-result message. RdPendentes_CheckedChanged passes
            ' False, so switching to pending mode stays silent, while PageLoad, the button and
            ' Enter on the end date pass True.
            If Me.GridView1.RowCount > 0 Then
                Me.GridControl2.Focus()
            Else
                If Alerta = True Then
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region " GridView "

    ''' <summary>
    ''' A click reloads the item grid for whichever row is now focused.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            CarregaProdutoPedido()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' KeyUp is used so that the focused row has already moved when the items are reloaded.
    ''' Navigation keys are covered, but Home and End are not.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                CarregaProdutoPedido()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the item grid loads. It returns False with no focused row (a negative
    ''' handle), with an order number that converts to 0, or on an exception.
    ''' </summary>
    Private Function CarregaProdutoPedido() As Boolean
        CarregaProdutoPedido = False
        UsarCLS.RotinaErro = "CarregaProdutoPedido"
        Try
            If Me.GridView1.FocusedRowHandle < 0 Then
                Return False
            End If
            ' Rows whose order number converts to 0 are skipped, so an empty or non-numeric cell
            ' triggers no query.
            If FuncoesDados.CDblMister(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Pedido")) = 0 Then
                Return False
            End If
            ' The old items are cleared first, so a failed load leaves the grid empty rather than
            ' showing the previous order.
            GridControl1.DataSource = Nothing
            Dim ComandoSQL As String
            ' Items are joined to Estoque on product code and store to get the name and purchase
            ' unit. Pending mode shows both ordered and delivered quantities.
            If RdPendentes.Checked = True Then
                ComandoSQL = "SELECT "
                ComandoSQL = ComandoSQL & "	P.[Código Produto], "
                ComandoSQL = ComandoSQL & "	E.[Nome Produto], "
                ComandoSQL = ComandoSQL & "	E.[Unidade Compra], "
                ComandoSQL = ComandoSQL & "	P.Grupo, "
                ComandoSQL = ComandoSQL & "	P.Subgrupo, "
                ComandoSQL = ComandoSQL & "	P.[Quantidade Pedido], "
                ComandoSQL = ComandoSQL & "	P.[Quantidade Entregue] "
                ComandoSQL = ComandoSQL & ""
                ComandoSQL = ComandoSQL & "FROM "
                ComandoSQL = ComandoSQL & "	[Pedidos Compras] P "
                ComandoSQL = ComandoSQL & "		INNER JOIN  Estoque E "
                ComandoSQL = ComandoSQL & "			ON P.[Código Produto] = E.[Código Produto] AND P.Loja = E.Loja "
                ComandoSQL = ComandoSQL & "WHERE "
                ' The order number goes into the SQL as the cell's display text, unchanged.
                ComandoSQL = ComandoSQL & "	P.[Nº Pedido] = " & Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Pedido") & " AND "
                ComandoSQL = ComandoSQL & "	P.Loja = " & UsarCLS.ConfigLoja
            Else
                ' Delivered mode reads the delivered table and returns only the delivered
                ' quantity.
                ComandoSQL = "SELECT "
                ComandoSQL = ComandoSQL & "	P.[Código Produto], "
                ComandoSQL = ComandoSQL & "	E.[Nome Produto], "
                ComandoSQL = ComandoSQL & "	E.[Unidade Compra], "
                ComandoSQL = ComandoSQL & "	P.Grupo, "
                ComandoSQL = ComandoSQL & "	P.Subgrupo, "
                ComandoSQL = ComandoSQL & "	P.[Quantidade Entregue] "
                ComandoSQL = ComandoSQL & "FROM "
                ComandoSQL = ComandoSQL & "	[Pedidos Compras Entregues] P "
                ComandoSQL = ComandoSQL & "	    INNER JOIN  Estoque E "
                ComandoSQL = ComandoSQL & "	        ON P.[Código Produto] = E.[Código Produto] AND P.Loja = E.Loja "
                ComandoSQL = ComandoSQL & "WHERE "
                ComandoSQL = ComandoSQL & "	P.[Nº Pedido] = " & Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Pedido") & " AND "
                ComandoSQL = ComandoSQL & "	P.Loja = " & UsarCLS.ConfigLoja
            End If
            If FuncoesDados.CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, ComandoSQL, UsarCLS.TemWEB) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PbMenuSelecionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSelecionar.Click
        Try
            SelecionaPedido()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Double-click selects an order only in pending mode. In delivered mode it just browses.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            If Me.RdPendentes.Checked = True Then
                SelecionaPedido()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter selects an order only in pending mode, the same rule as double-click.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso Me.RdPendentes.Checked = True Then
                SelecionaPedido()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The order number is stored as display text in ArmazenaCodigoCardapio before the form closes,
    ''' so code reading it after the form closes gets the chosen order. Returns False and warns when
    ''' the grid has no rows.
    ''' </summary>
    Private Function SelecionaPedido() As Boolean
        SelecionaPedido = False
        Try
            If Me.GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum pedido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ArmazenaCodigoCardapio = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nº Pedido")
            Me.Close()
            Return True
        Catch ex As Exception
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Acts only when this button becomes checked, so the CheckedChanged event for the radio being
    ''' unchecked does nothing. Date inputs are disabled because the pending query ignores them.
    ''' </summary>
    Private Sub RdPendentes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdPendentes.CheckedChanged
        Try
            If Me.RdPendentes.Checked = True Then
                Me.ColQuantidadeEntregue.Visible = True
                Me.ColQuantidadeEncomenda.Visible = True
                Me.txtDataFim.Enabled = False
                Me.txtDataInicio.Enabled = False
                Me.PbMenuSelecionar.Enabled = True
                Filtrar(False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hides the ordered-quantity column, which the delivered item query does not return. Both
    ''' grids are cleared, and focus moves to the start date so the user can filter.
    ''' </summary>
    Private Sub RdEntregues_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdEntregues.CheckedChanged
        Try
            If Me.RdEntregues.Checked = True Then
                Me.ColQuantidadeEntregue.Visible = True
                Me.ColQuantidadeEncomenda.Visible = False
                Me.txtDataFim.Enabled = True
                Me.txtDataInicio.Enabled = True
                Me.PbMenuSelecionar.Enabled = False
                LimpaTela2()
                Me.txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the pending option moves to the order list, while Enter on the delivered option
    ''' moves to the start date.
    ''' </summary>
    Private Sub RdPendentes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdPendentes.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.GridControl2.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub RdEntregues_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RdEntregues.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.txtDataInicio.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Calls ExcluirPedido. Any exception it raises is discarded here.
    ''' </summary>
    Private Sub PbMenuElimina_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuEliminar.Click
        Try
            ExcluirPedido()
        Catch ex As Exception
        End Try
    End Sub

End Class
