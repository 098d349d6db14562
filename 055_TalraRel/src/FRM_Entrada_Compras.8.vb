' Posts a purchase entry and supports the screen around it. GravaPedido validates, asks for
' confirmation, gets an order number, then sends each GridView2 row through five database steps.
' After that it registers payables, can refresh composite costs, prints, and resets the form.
' CalculaBaseT and CalculaBaseF add up grid "Valor" by "Tributo Compra" code and return the total
' through UsarCLS.Retorno1, not through their return value. CancelaEntradaCompras deletes what a
' posted order wrote, and the remaining handlers open related screens, remove rows or call
' PropertyCalcula to recalculate totals.
Option Strict Off
Option Explicit On

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step succeeds. Any failing step exits with False, and writes
    ''' already made for earlier rows are not reversed here.
    ''' </summary>
    Private Function GravaPedido() As Boolean

        GravaPedido = False

        Try
            If ValidaCampos() = False Then
                Exit Function
            End If

            ' The wait cursor is set only after the user confirms. The Finally block puts the
            ' default cursor back on every exit, including the early ones.
            If MsgBox("Confirma lançamento do pedido de compra ?", vbYesNo + vbQuestion, UsarCLS.paf_nome) = vbYes Then
                Me.Cursor = Cursors.WaitCursor
            Else
                GravaPedido = False
                Exit Function
            End If

            If GeraNumeroPedido() = False Then
                GravaPedido = False
                Exit Function
            End If

            ' When taxes are not entered per item, row values are totalled by tax code: "T" rows
            ' go into VarFrete and "F" rows into VarDespesa. Rows with any other code, or with a
            ' null code, are skipped. For example, rows T 10, T 5 and F 3 give VarFrete "15" and
            ' VarDespesa "3". Both totals stay "0" when taxes are per item.
            Dim VarFrete As String = "0"
            Dim VarDespesa As String = "0"
            Dim ProdEntLin As Integer

            If chkImpostoPorItem.Checked = False Then
                For ProdEntLin = 0 To (GridView2.DataRowCount - 1)
                    If IsDBNull(GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = False Then
                        If (GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = "T" Then
                            VarFrete = CStr(C_dblCampo(VarFrete) + C_dblCampo(GridView2.GetRowCellValue(ProdEntLin, "Valor")))
                        ElseIf (GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = "F" Then
                            VarDespesa = CStr(C_dblCampo(VarDespesa) + C_dblCampo(GridView2.GetRowCellValue(ProdEntLin, "Valor")))
                        End If
                    End If
                Next
            End If

            ' Each row goes through insert, order update, cost update and ordered-quantity
            ' subtraction, in that order. QuantidadeEntregueUpdate takes no row and runs again on
            ' every pass.
            For ProdEntLin = 0 To (GridView2.DataRowCount - 1)

                If PedidoEntregueInsert(ProdEntLin, txtTotalProdutos.Text, txtBaseICMS.Text, txtBaseICMSST.Text, txtValorICMS.Text, txtValorICMSST.Text, VarFrete, VarDespesa) = False Then
                    GravaPedido = False
                    Exit Function
                End If

                If PedidoEntregueUpdate(ProdEntLin) = False Then
                    GravaPedido = False
                    Exit Function
                End If

                If UpdateCusto(ProdEntLin) = False Then
                    GravaPedido = False
                    Exit Function
                End If

                If SubtraiEncomenado(ProdEntLin) = False Then
                    GravaPedido = False
                    Exit Function
                End If

                If QuantidadeEntregueUpdate() = False Then
                    GravaPedido = False
                    Exit Function
                End If

            Next

            ' Entries marked as bonus create no payables.
            If chkBonificado.Checked = False Then

                If ContasPagarRegistra() = False Then
                    ' After this message the function exits with False, but all grid rows have
                    ' already been written.
                    MsgBox("Erro ao lançar no contas a pagar, por favor, verifique uma possível inconsistência nos dados !", 16, UsarCLS.paf_nome)

                    Exit Function
                End If

            End If

            ' Composite costs are recalculated only when cost updating is enabled and changing a
            ' composite's purchase price by hand is not allowed.
            If UsarCLS.Config_Compras_Atualizar_Custo_Produtos_Compostos = True And UsarCLS.Config_Controle_Permitir_Alterar_Preco_Compra_Produto_Composto = False Then

                AtulizaCustoComposicao(False)

            End If

            ' Printing and clearing happen only after every earlier step has succeeded. The form
            ' is cleared and then locked for the next entry.
            ImprimeCompra(False)
            LimpaGrade()
            FrmClear()
            FrmBloqueia()

            GravaPedido = True
        Catch ex As Exception
            ' An exception leaves the result False, and the cursor is still reset in Finally.
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Adds up "Valor" for rows whose code, in upper case, is "T", so "t" also counts. The running
    ''' total goes through FormataPreco at each step, so rows 10 and 2.5 give FormataPreco("12.5").
    ''' Callers read the total from UsarCLS.Retorno1; the Boolean result only reports success. A
    ''' zero total stores the integer 0 instead of a formatted string.
    ''' </summary>
    Private Function CalculaBaseT() As Boolean

        CalculaBaseT = False

        Try
            ' With Option Strict Off, the integer 0 becomes the string "0".
            Dim VarTotalTributoT As String = 0
            Dim ProdEntLin As Integer = 0

            For ProdEntLin = 0 To (GridView2.DataRowCount - 1)
                If IsDBNull(GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = False AndAlso UCase(GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = "T" Then
                    VarTotalTributoT = FormataPreco(CStr(C_dblCampo(VarTotalTributoT) + C_dblCampo(GridView2.GetRowCellValue(ProdEntLin, "Valor"))))
                End If
            Next
            If C_dblCampo(VarTotalTributoT) = 0 Then
                UsarCLS.Retorno1 = CInt(0)
                CalculaBaseT = True
                Exit Function
            End If

            UsarCLS.Retorno1 = VarTotalTributoT

            CalculaBaseT = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same as CalculaBaseT but for code "F". The total, or integer 0 when nothing is found, goes
    ''' into UsarCLS.Retorno1.
    ''' </summary>
    Private Function CalculaBaseF() As Boolean

        CalculaBaseF = False

        Try
            Dim VarTotalTributoF As String = 0
            Dim ProdEntLin As Integer = 0

            For ProdEntLin = 0 To (GridView2.DataRowCount - 1)
                If IsDBNull(GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = False AndAlso UCase(GridView2.GetRowCellValue(ProdEntLin, "Tributo Compra")) = "F" Then
                    VarTotalTributoF = FormataPreco(CStr(C_dblCampo(VarTotalTributoF) + C_dblCampo(GridView2.GetRowCellValue(ProdEntLin, "Valor"))))
                End If
            Next
            If C_dblCampo(VarTotalTributoF) = 0 Then
                UsarCLS.Retorno1 = CInt(0)
                CalculaBaseF = True
                Exit Function
            End If

            UsarCLS.Retorno1 = VarTotalTributoF

            CalculaBaseF = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' With no order number the function returns False and touches nothing. Payables are deleted
    ''' before delivered-order rows, so if the second delete fails the payables are already gone.
    ''' </summary>
    Private Function CancelaEntradaCompras() As Boolean

        CancelaEntradaCompras = False

        Try
            If txtPedido.Text = "" Then
                CancelaEntradaCompras = False
                Exit Function
            End If


            ' The order number passes through crtNumero before it is joined into the SQL text.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Contas a Pagar] WHERE [Nº Pedido] = " & crtNumero(txtPedido.Text), UsarCLS.TemWEB) = False Then
                CancelaEntradaCompras = False
                Exit Function
            End If

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Pedidos Compras Entregues] WHERE [Nº Pedido] = " & crtNumero(txtPedido.Text), UsarCLS.TemWEB) = False Then
                CancelaEntradaCompras = False
                Exit Function
            End If


            CancelaEntradaCompras = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds payables from dsMultiploPgto. When the single due-date field is visible,
    ''' FrmDataset(False) runs first and FrmItemLista gets the due date, note total, invoice number
    ''' and history text. Otherwise the existing installment rows are used.
    ''' </summary>
    Private Function ContasPagarRegistra() As Boolean

        ContasPagarRegistra = False

        Try
            Dim dblPago As String
            Dim Loop1 As Integer

            If txtDataVencimento.Visible = True Then
                FrmDataset(False)

                If FrmItemLista(txtDataVencimento.Text, txtTotalNota.Text, txtNumeroNotaFiscal.Text, "Ref. Pedido Compra: " & txtPedido.Text) = False Then
                    Return False
                End If
            Else
                For Loop1 = 0 To (dsMultiploPgto.Tables(0).Rows.Count - 1)
                    ' Installment histories made before an order number existed have two spaces
                    ' after the colon and no number. For row index 1 of 3 the text is "Ref. Pedido
                    ' Compra:  parc. 2/3", and with order 123 it becomes "Ref. Pedido Compra: 123
                    ' parc. 2/3". Histories that do not match exactly are left unchanged.
                    If dsMultiploPgto.Tables(0).Rows(Loop1).Item("Histórico") = "Ref. Pedido Compra: " & " parc. " & CInt(Loop1 + 1) & "/" & CInt(dsMultiploPgto.Tables(0).Rows.Count) Then
                        dsMultiploPgto.Tables(0).Rows(Loop1).Item("Histórico") = "Ref. Pedido Compra: " & txtPedido.Text & " parc. " & CInt(Loop1 + 1) & "/" & CInt(dsMultiploPgto.Tables(0).Rows.Count)
                    End If
                Next
            End If

            ' Each installment row becomes one payable, with its own due date, value, document and
            ' history. If an insert fails partway, the earlier installments stay inserted.
            For Loop1 = 0 To (dsMultiploPgto.Tables(0).Rows.Count - 1)
                If UsarCLS.ContaPagarInsert(UsarCLS.ConexaoDados, UsarCLS.ConfigUsuarioNome, txtDataEmissao.Text, CStr(dsMultiploPgto.Tables(0).Rows.Item(Loop1).Item("Data Vencimento")), txtFornecedor.Text, CStr(dsMultiploPgto.Tables(0).Rows.Item(Loop1).Item("Valor")), Nullo, CStr(dsMultiploPgto.Tables(0).Rows.Item(Loop1).Item("Documento")), False, Nullo, txtPlano1.Text, txtPlano2.Text, CStr(dsMultiploPgto.Tables(0).Rows.Item(Loop1).Item("Histórico")), UsarCLS.ConfigLoja, True, txtPedido.Text, UsarCLS.TemWEB, False, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, "") = False Then
                    ContasPagarRegistra = False
                    Exit Function
                End If
                ' ContaPagarInsert returns the generated control number through UsarCLS.Retorno1,
                ' and one message is shown per installment.
                dblPago = UsarCLS.Retorno1

                MsgBox("Gerado nº de controle: " & dblPago, MsgBoxStyle.Information, UsarCLS.paf_nome)

            Next

            ContasPagarRegistra = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function QuantidadeEntregueUpdate() As Boolean

        QuantidadeEntregueUpdate = False

        Try
            ' Works on the source order in txtNumeroPedidoEncomenda, not on the new order number.
            ' Only lines whose delivered quantity has reached the ordered quantity are deleted.
            Dim StrSql As String = "DELETE FROM [Pedidos Compras] WHERE [Nº Pedido] = " & crtNumero(txtNumeroPedidoEncomenda.Text) & " AND [Quantidade Entregue] >= [Quantidade Pedido]"

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, StrSql, UsarCLS.TemWEB) = True Then
                QuantidadeEntregueUpdate = True
            Else
                QuantidadeEntregueUpdate = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    Private Sub PbMenuOperacoesProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesProdutos.Click

        Try
            CarregaCardapio()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The product selection dialog allows ICMS fields only when taxes are per item, and surcharge
    ''' and discount fields only when those are per item. TabStop follows Enabled so that disabled
    ''' fields are skipped when tabbing.
    ''' </summary>
    Private Sub CarregaCardapio()

        Try

            Dim TelaCard As New FRM_Compras_Seleciona_Produto

            If chkImpostoPorItem.Checked = True Then

                TelaCard.txtBaseICMS.Enabled = True
                TelaCard.txtBaseICMS.TabStop = True
                TelaCard.txtValorICMS.Enabled = True
                TelaCard.txtValorICMS.TabStop = True

                TelaCard.txtValorICMSST.Enabled = True
                TelaCard.txtValorICMSST.TabStop = True
                TelaCard.txtBaseICMSST.Enabled = True
                TelaCard.txtBaseICMSST.TabStop = True

            Else

                TelaCard.txtBaseICMS.Enabled = False
                TelaCard.txtBaseICMS.TabStop = False
                TelaCard.txtValorICMS.Enabled = False
                TelaCard.txtValorICMS.TabStop = False

                TelaCard.txtValorICMSST.Enabled = False
                TelaCard.txtValorICMSST.TabStop = False
                TelaCard.txtBaseICMSST.Enabled = False
                TelaCard.txtBaseICMSST.TabStop = False

            End If


            If chkAcrescimoDescontoPorItem.Checked = True Then

                TelaCard.txtValorAcrescimo.Enabled = True
                TelaCard.txtValorAcrescimo.TabStop = True
                TelaCard.txtValorDesconto.Enabled = True
                TelaCard.txtValorDesconto.TabStop = True

            Else

                TelaCard.txtValorAcrescimo.Enabled = False
                TelaCard.txtValorAcrescimo.TabStop = False
                TelaCard.txtValorDesconto.Enabled = False
                TelaCard.txtValorDesconto.TabStop = False

            End If

            ' The dialog is modal, and it is disposed only after it closes.
            TelaCard.ShowDialog()
            TelaCard.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' On Enter, an empty invoice number keeps focus on the field. In web mode the duplicate lookup
    ''' is skipped and focus moves to the entry date.
    ''' </summary>
    Private Sub txtNumeroNotaFiscal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroNotaFiscal.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                If Trim(txtNumeroNotaFiscal.Text) = "" Then
                    MsgBox("Nota fiscal obrigatória !", vbExclamation + vbOKOnly, UsarCLS.paf_nome)
                    LimpaeFoco(txtNumeroNotaFiscal, False)
                    e.Handled = False
                    Exit Sub
                End If

                If UsarCLS.TemWEB = True Then
                    LimpaeFoco(txtDataEntrada, False)
                    e.Handled = False
                    Exit Sub
                End If

                ' Looks up the invoice by number, series, supplier CNPJ and store. True moves on
                ' to the entry date; False keeps focus on the invoice number.
                If UsarCLS.CompraProcuraNF(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, UsarCLS.ConfigLoja, CInt(0)) = True Then
                    LimpaeFoco(txtDataEntrada, False)
                    e.Handled = False
                    Exit Sub
                Else
                    LimpaeFoco(txtNumeroNotaFiscal, False)
                    e.Handled = False
                    Exit Sub
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the composite field before opening the composition register. Like the other menu
    ''' handlers here, it ignores exceptions without any message.
    ''' </summary>
    Private Sub PbMenuCadastroComposicoes_Click1(sender As Object, e As EventArgs) Handles PbMenuCadastroComposicoes.Click

        Try

            CancelaTxtComposto()

            TelaCadastroComposicoes(False, UsarCLS.TemWEB)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastroEstoque_Click1(sender As Object, e As EventArgs) Handles PbMenuCadastroEstoque.Click

        Try

            TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(sender As Object, e As EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click

        Try

            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastroProdutos_Click(sender As Object, e As EventArgs) Handles PbMenuCadastroProdutos.Click

        Try

            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastroLojas_Click(sender As Object, e As EventArgs) Handles PbMenuCadastroLojas.Click

        Try

            TelaCadastroLoja(False, UsarCLS.TemWEB)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCancelarLinha_Click(sender As Object, e As EventArgs) Handles PbMenuCancelarLinha.Click

        Try

            FrmRemoveLinha("")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A non-empty arzLinha is read as a row handle, and that row is deleted without asking. An
    ''' empty arzLinha asks first, with No as the default, and deletes the focused row. Both paths
    ''' recalculate totals, and an empty grid returns False.
    ''' </summary>
    Private Function FrmRemoveLinha(Optional ByVal arzLinha As String = "") As Boolean

        FrmRemoveLinha = False

        Try

            If GridView2.DataRowCount = 0 Then
                FrmRemoveLinha = False
                Exit Function
            End If
            If SeVazio(arzLinha) = False Then
                GridView2.DeleteRow(CInt(arzLinha))
                PropertyCalcula()
                FrmRemoveLinha = True
                Exit Function
            Else

                If MsgBox("Deseja remover o item selecionado ?", vbQuestion + vbYesNo + vbDefaultButton2, UsarCLS.paf_nome) = vbNo Then
                    FrmRemoveLinha = False
                    Exit Function
                End If

                GridView2.DeleteRow(GridView2.FocusedRowHandle)
                PropertyCalcula()

                FrmRemoveLinha = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' One handler recalculates totals whenever ICMS ST, insurance, freight, surcharge or discount
    ''' text changes. Errors are ignored.
    ''' </summary>
    Private Sub txtValorFrete_TextChanged(sender As Object, e As EventArgs) Handles txtValorICMSST.TextChanged, txtValorSeguro.TextChanged, txtValorFrete.TextChanged, txtAcrescimo.TextChanged, txtDesconto.TextChanged

        Try

            PropertyCalcula()

        Catch ex As Exception
        End Try

    End Sub

End Class
