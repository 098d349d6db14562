' Runs the quick search, grid navigation, keyboard flow and a few derived fields of the product
' and service registration form. A search builds a stored-procedure call from the chosen search
' column and the typed text, loads the result into GridControl2, and picking a row (by click,
' Enter, arrow or page keys) passes that row's "Código Produto" text to SelecionaRegistro. The
' shared gravando flag blocks row picking and PageUp/PageDown/Escape while a new item is being
' entered. TributoAnterior and TributoCompraAnterior remember the tribute code last chosen by
' hand, so that clearing a tax percentage restores it. The purchase quantity is recomputed from
' txtEstoque and txtFator whenever either one changes.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Enter runs the same search as the Filter button; Handled is left False, so the key is not
    ''' consumed here.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text before reloading the full list through GradePreenche; focus returns
    ''' to the search box only when the reload succeeds.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        'restaura nossa grade original sem filtros
        FuncoesDados.EmBranco(txtBuscaRapida)
        Try
            If GradePreenche() = False Then
                MsgBox("Erro ao recarregar a grade !", 16, FuncoesDados.UsarCLS.paf_nome)
            Else
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
            End If
        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' One handler shared by many check boxes, combos and the promotion hour fields. It turns Enter
    ''' into Tab so the user can walk the form with Enter, and marking the key handled stops the
    ''' Enter character from reaching the control itself.
    ''' </summary>
    Private Sub chkAuditoria_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkAuditoria.KeyPress, chkCobrarConsumacao.KeyPress, chkCobrarServico.KeyPress, chkProcessado.KeyPress, chkProdutoComposto.KeyPress, chkPesavel.KeyPress, chkNaoExibirCardapio.KeyPress, cbTributo.KeyPress, chkPermitirVendaFracionada.KeyPress, chkImprimir_Boqueta.KeyPress, chkImprimir_Ticket_1a1.KeyPress, ChkComplemento.KeyPress, ChkDescontoAutomatico.KeyPress, chkExigeObservacao.KeyPress, chkProdutoMarkentig.KeyPress, chkNaoEstoqueOnLine.KeyPress, chkInventario.KeyPress, chkDigitot.KeyPress, chkChoppControl.KeyPress, chkAbateProdutoHappyHour.KeyPress, chkProdutoHappyHour.KeyPress, chkMenorIdade.KeyPress, chkBloquearPreco.KeyPress, cbIAT.KeyPress, cbIPPT.KeyPress, chkMaisVendido.KeyPress, chkImprimirMonitor.KeyPress, chkNaoVendavel.KeyPress, chkPromoHabilitado.KeyPress, chkPromoSegunda.KeyPress, chkPromoTerca.KeyPress, chkPromoQuarta.KeyPress, chkPromoQuinta.KeyPress, chkPromoSexta.KeyPress, chkPromoSabado.KeyPress, chkPromoDomingo.KeyPress, txtPromoHoraInicio.KeyPress, txtPromoHoraFim.KeyPress, chkVenderEmPromocao.KeyPress, chkApenasUmAdicional.KeyPress, chkAdicionalApenasCascata.KeyPress, chkExibeAdicional.KeyPress, chkContabilizarTicketMedio.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then 'SE SOLTAR A TECLA ENTER
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F2 opens the item chooser for "Credor" and keeps the returned Retorno2 in Tag only when it
    ''' is non-empty. Backspace clears Text and Tag together, so no stale chosen key stays behind a
    ''' blank field.
    ''' </summary>
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                FuncoesDados.TelaEscolheItem("Credor", txtFornecedor, "")
                If FuncoesDados.UsarCLS.Retorno2 <> "" Then
                    txtFornecedor.Tag = FuncoesDados.UsarCLS.Retorno2
                    e.Handled = False
                Else
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Back Then
                txtFornecedor.Text = ""
                txtFornecedor.Tag = ""
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter on chkProcessado opens the production panel and moves focus to txtEstoque, and only
    ''' after that collapses the stock panel; FrmEvento is called around the focus change.
    ''' </summary>
    Private Sub chkProcessado_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles chkProcessado.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                OutlookPanelProducao.Collapsed = False
                FuncoesDados.FrmEvento()
                txtEstoque.Focus()
                FuncoesDados.FrmEvento()
                OutlookPanelEstoque.Collapsed = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts "DIAS" into txtValidade2 as its default, then follows the same panel pattern: it opens
    ''' the scale panel, focuses txtTextoBotao and collapses the touch panel.
    ''' </summary>
    Private Sub txtValidade2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtValidade2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtValidade2, "DIAS")
                OutlookPanelBalanca.Collapsed = False
                FuncoesDados.FrmEvento()
                txtTextoBotao.Focus()
                FuncoesDados.FrmEvento()
                OutlookPanelTouch.Collapsed = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty search box is rejected before any SQL is built. Indexes 0, 4 and 5 go to the
    ''' numeric procedure and the rest go to the text procedure. These indexes must match the input
    ''' formats set in cBoxPesquisa_SelectedIndexChanged.
    ''' </summary>
    Private Sub FiltraGrade()
        Dim strSql As String
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério !", 48 + 0, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 4, 5 'numérico
                    ' The visible combo text is sent as the first argument, so each item's text
                    ' must be a column name the procedure accepts; UsarCLS.ConfigLoja is always
                    ' the last argument.
                    strSql = "Execute Produtos_Pesquisa_Numerica " _
                                   & FuncoesDados.C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," _
                                   & FuncoesDados.C_numCampo(txtBuscaRapida.Text, False) & "," _
                                   & FuncoesDados.C_numCampo(FuncoesDados.UsarCLS.ConfigLoja, False)
                Case Else 'nome, codigo e grupo
                    ' The typed text is wrapped in % wildcards, so typing "coca" sends '%coca%',
                    ' which can match the text anywhere inside the column value.
                    strSql = "Execute Produtos_Pesquisa_Texto " _
                                 & FuncoesDados.C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," _
                                 & FuncoesDados.C_strCampo("%" & txtBuscaRapida.Text & "%", False, 1, False) & "," _
                                 & FuncoesDados.C_numCampo(FuncoesDados.UsarCLS.ConfigLoja, False)
            End Select

            ' FrmErase runs before the load, so whatever it resets is reset even when the load
            ' then fails or finds no rows.
            FrmErase()
            If FuncoesDados.GridLoadModulo(FuncoesDados.UsarCLS.ConexaoDados, GridControl2, strSql, FuncoesDados.UsarCLS.TemWEB) = False Then
                MsgBox("Erro ao carregar os dados da lista !", 48 + 0, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            ' With no rows, focus goes back to the search box for another try; otherwise the grid
            ' takes focus so the arrow keys can start browsing at once.
            If Me.GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", 64 + 0, FuncoesDados.UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            Else
                Try
                    GridControl2.Focus()
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the search column clears the old text and sets the input rules: index 0 takes
    ''' digits only, up to 13 characters; 4 and 5 take decimals, up to 8; any other index takes free
    ''' text, up to 50.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 'numérico
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao._Numerico
                    txtBuscaRapida.MaxLength = 13
                Case 4, 5 'numérico
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao._Decimal
                    txtBuscaRapida.MaxLength = 8
                Case Else 'nome, codigo e grupo
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao._Normal
                    txtBuscaRapida.MaxLength = 50
            End Select
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the row below the first selected row. RotinaErro is set first so that any error
    ''' reports this routine's name to MontaMsgErro and MontaInsertErro.
    ''' </summary>
    Private Sub ProximoRegistro()
        FuncoesDados.UsarCLS.RotinaErro = "ProximoRegistro1"
        Dim Codigo As String
        Try
            If Me.GridView2.RowCount = 0 Then
                Exit Sub
            End If
            ' Stops at the last row: with RowCount 10 and row 9 selected, 9 + 1 = 10, so nothing
            ' happens.
            If Me.GridView2.GetSelectedRows(0) + 1 = Me.GridView2.RowCount Then
                Exit Sub
            End If
            ' linha is a form-level field shared with AnteriorRegistro and SelecionaLinhaGrid, and
            ' each of them overwrites it.
            linha = Me.GridView2.GetSelectedRows(0)
            Codigo = Me.GridView2.GetRowCellDisplayText(linha + 1, "Código Produto")
            If Codigo = "" Then
                Exit Sub
            End If
            ' The record is loaded before the focused row changes, so the grid highlight moves
            ' only after SelecionaRegistro has run.
            SelecionaRegistro(Codigo, False)
            Me.GridView2.FocusedRowHandle = linha + 1
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The mirror of ProximoRegistro: it stops at row 0 and loads the code from the row just above
    ''' the selection.
    ''' </summary>
    Private Sub AnteriorRegistro()
        FuncoesDados.UsarCLS.RotinaErro = "AnteriorRegistro1"
        Dim Codigo As String
        Try
            If Me.GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If Me.GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If
            linha = Me.GridView2.GetSelectedRows(0)
            Codigo = Me.GridView2.GetRowCellDisplayText(linha - 1, "Código Produto")
            SelecionaRegistro(Codigo, False)
            Me.GridView2.FocusedRowHandle = linha - 1
        Catch ex As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses FocusedRowHandle, the row last clicked or moved to, instead of the selection list that
    ''' the PageUp/PageDown routines read.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Dim Codigo As String
        Try
            linha = Me.GridView2.FocusedRowHandle ' ultima linha clicada
            Codigo = Me.GridView2.GetRowCellDisplayText(linha, "Código Produto")
            SelecionaRegistro(Codigo, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' While gravando is True, a click only shows a warning, so clicking a row cannot load another
    ''' record over the item being entered.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If gravando = False Then
                SelecionaLinhaGrid()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, FuncoesDados.UsarCLS.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When TemWEB is True, only Enter loads the row. Otherwise the arrow and page keys also load
    ''' each row as the cursor moves through the grid. Enter additionally sends focus to the product
    ''' name field.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView2.KeyUp
        Try
            If gravando = False Then
                If FuncoesDados.UsarCLS.TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtNomeProduto.Focus()
                        e.Handled = False
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        txtNomeProduto.Focus()
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Form-level keys: PageDown and PageUp step through the grid and Escape closes the form
    ''' through FechaTela. All three do nothing while gravando is True.
    ''' </summary>
    Private Sub FRM_Cadastro_Produtos_Servicos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If gravando = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If
            If e.KeyCode = Keys.Escape And gravando = False Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while the field has focus, so values put in by code do not change the combo. A
    ''' negative value is reset to 0. A positive value forces "T". Zero restores the code the user
    ''' last picked, or "I" if none was picked. For example, after the user picks "F", typing 12
    ''' shows "T" and going back to 0 shows "F" again.
    ''' </summary>
    Private Sub txtReducaoICMS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReducaoICMS.TextChanged
        Try
            If txtReducaoICMS.Focused = True Then
                If Util.Numero.c_double(txtReducaoICMS.Text) < 0 Then
                    txtReducaoICMS.Text = 0
                End If
                If Util.Numero.c_double(txtReducaoICMS.Text) > 0 Then
                    cbTributoCompra.Text = "T"
                Else
                    If TributoCompraAnterior = "" Then
                        cbTributoCompra.Text = "I"
                    Else
                        cbTributoCompra.Text = TributoCompraAnterior
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Remembers the purchase tribute only when the user changes the combo directly; the "T" set
    ''' from the ICMS reduction field happens without focus, so it never replaces the remembered
    ''' choice.
    ''' </summary>
    Private Sub cbTributoCompra_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTributoCompra.SelectedIndexChanged
        Try
            If cbTributoCompra.Focused = True Then
                If UCase(TributoCompraAnterior) <> UCase(cbTributoCompra.Text) Then
                    TributoCompraAnterior = cbTributoCompra.Text
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any edit of the stock field recomputes the derived quantity at once.
    ''' </summary>
    Private Sub txtEstoque_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEstoque.TextChanged
        Try
            CalculaQtdeCompra()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enter or Tab fills a default of 0 into the stock field.
    ''' </summary>
    Private Sub txtEstoque_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtEstoque.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                FuncoesDados.PreencheComValorPadrao(txtEstoque, 0)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the factor recomputes the quantity the same way a stock edit does.
    ''' </summary>
    Private Sub txtFator_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFator.TextChanged
        Try
            CalculaQtdeCompra()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once txtQuantidadeEstoque has been set. A blank stock field blanks the quantity
    ''' and returns False.
    ''' </summary>
    Private Function CalculaQtdeCompra() As Boolean
        CalculaQtdeCompra = False
        Try
            If txtEstoque.Text = "" Then
                FuncoesDados.EmBranco(txtQuantidadeEstoque)
                Exit Function
            End If
            ' A blank or zero factor means no conversion, and this check also keeps a division by
            ' zero out of the formula. For example, stock 24 with factor 6 gives 24 / 6 = 4.
            If txtFator.Text <> "" AndAlso Util.Numero.c_double(txtFator.Text) <> 0 Then 'quando tem fator
                txtQuantidadeEstoque.Text = Util.Numero.c_double(txtEstoque.Text) / Util.Numero.c_double(txtFator.Text)
                CalculaQtdeCompra = True
                Exit Function
            Else
                'não tem fator
                txtQuantidadeEstoque.Text = txtEstoque.Text
                CalculaQtdeCompra = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Price defaults use a comma as the decimal sign ("0,00"), the same as the other money fields
    ''' below.
    ''' </summary>
    Private Sub txtPrecoCompra_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPrecoCompra.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtPrecoCompra, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtPrecoVenda_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPrecoVenda.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtPrecoVenda, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtMargemLucro_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtMargemLucro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtMargemLucro, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtQuantidadeMaximaVenda_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtQuantidadeMaximaVenda.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtQuantidadeMaximaVenda, "0")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A blank periodicity is accepted, but any value that reads as zero, such as "0" or "0,00", is
    ''' rejected: the field is cleared and focus is put back on it.
    ''' </summary>
    Private Sub txtPeriodicidadeInventario_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPeriodicidadeInventario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtPeriodicidadeInventario.Text.Trim <> "" AndAlso Util.Numero.c_double(txtPeriodicidadeInventario.Text.Trim) = 0 Then
                    MsgBox("Formato inválido: Periodicidade não pode ser zero (0) !", vbExclamation + vbOKOnly, FuncoesDados.UsarCLS.paf_nome)
                    FuncoesDados.EmBranco(txtPeriodicidadeInventario)
                    FuncoesDados.LimpaeFoco(txtPeriodicidadeInventario, False)
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtPontosFidelidade_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPontosFidelidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtPontosFidelidade, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCreditosPromoter_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCreditosPromoter.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtCreditosPromoter, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtImposto_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtImposto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(txtImposto, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The same rule as the ICMS reduction field, applied to the sale tribute: a positive tax
    ''' forces "T", and zero restores TributoAnterior or "I".
    ''' </summary>
    Private Sub txtImposto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImposto.TextChanged
        Try
            If txtImposto.Focused = True Then
                If Util.Numero.c_double(txtImposto.Text) < 0 Then
                    txtImposto.Text = 0
                End If
                If Util.Numero.c_double(txtImposto.Text) > 0 Then
                    cbTributo.Text = "T"
                Else
                    If TributoAnterior = "" Then
                        cbTributo.Text = "I"
                    Else
                        cbTributo.Text = TributoAnterior
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only a choice made while the combo has focus is stored in TributoAnterior, so the automatic
    ''' "T" from txtImposto is not remembered.
    ''' </summary>
    Private Sub cbTributo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTributo.SelectedIndexChanged
        Try
            If cbTributo.Focused = True Then
                If UCase(TributoAnterior) <> UCase(cbTributo.Text) Then
                    TributoAnterior = cbTributo.Text
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
