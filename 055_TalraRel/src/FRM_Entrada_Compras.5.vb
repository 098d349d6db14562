' Drives the purchase-entry form's product grid (GridView2), its installment due dates and its
' order number. Enter-key handlers, the calculator's Leave event and the add/edit routines all
' funnel into CalculaLinha or PropertyCalcula, so row values and form totals are refreshed after
' each change. Product rows are appended to DataSET_Pedido.Tables(0) through the shared
' ItemDataRow field, and installments go to dsMultiploPgto.Tables(0), which VariosPagamentos reads
' back after its dialog closes. The Entrada flag passes state from the plate field to the grid's
' GotFocus handler. Most handlers discard exceptions silently.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Imports System.Data.SqlClient
Imports System.Design
Imports Microsoft.Win32
Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns Enter (key code 13) into a Tab through SendKeys, so both the bonus checkbox and the
    ''' freight combo advance focus to the next control in tab order.
    ''' </summary>
    Private Sub chkBonificado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles chkBonificado.KeyDown, cbFreteporConta.KeyDown
        Try
            If e.KeyCode = 13 Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelarPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelarPedido.Click
        Try
            FrmCancelar()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while RdTipoPedido is disabled. Answering No runs FrmNullo. Answering Yes clears
    ''' the grid, then the form, then locks it, in that order.
    ''' </summary>
    Private Sub FrmCancelar()
        Try
            If Me.RdTipoPedido.Enabled = False Then
                If MsgBox("Deseja cancelar o pedido atual ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    FrmNullo()
                Else
                    LimpaGrade()
                    FrmClear()
                    FrmBloqueia()
                End If
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click
        Try
            ' VB "And" does not short-circuit, so both conditions are always evaluated. The
            ' product picker opens only for an empty grid in "Avulso" mode.
            If Me.GridView2.DataRowCount = 0 And Me.RdTipoPedido.Text = "Avulso" Then
                CarregaCardapio()
            End If
        Catch Ex As Exception
        End Try
    End Sub

#Region "CALCULO COLUNAS"

    ''' <summary>
    ''' An empty grid runs FrmNullo instead. Otherwise every data row is recalculated, and because
    ''' each CalculaLinha call ends with PropertyCalcula, the totals are recomputed once per row.
    ''' </summary>
    Private Sub CalculaLinhas()
        Try
            If GridView2.DataRowCount = 0 Then
                FrmNullo()
                Exit Sub
            End If

            For TotalLinhas As Integer = 0 To Me.GridView2.DataRowCount - 1
                CalculaLinha(TotalLinhas)
            Next

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the row was fully recalculated. It returns False for a negative row
    ''' handle (as FocusedRowHandle gives when no data row is focused), for an empty grid, or after
    ''' an error, which is shown in a message box.
    ''' </summary>
    Private Function CalculaLinha(ByVal Linha As Integer) As Boolean
        CalculaLinha = False

        Try
            If Linha < 0 Then
                CalculaLinha = False
                Exit Function
            End If

            If GridView2.DataRowCount = 0 Then
                CalculaLinha = False
                Exit Function
            End If

            ' Blank cells get defaults before any arithmetic: Valor becomes 0 and Quantidade
            ' becomes 1, so the CDbl conversions below have text to parse.
            If GridView2.GetRowCellDisplayText(Linha, "Valor") = "" Then
                GridView2.SetRowCellValue(Linha, "Valor", "0")
            End If

            If GridView2.GetRowCellDisplayText(Linha, "Quantidade") = "" Then
                GridView2.SetRowCellValue(Linha, "Quantidade", "1")
            End If

            ' A zero quantity is also forced to 1, so Preço = Valor / Quantidade never divides by
            ' zero. For example, Valor 150 with Quantidade 3 gives Preço 50, and Valor 150 with
            ' Quantidade 0 becomes Quantidade 1 and Preço 150.
            If UsarCLS.C_dblCampo(GridView2.GetRowCellDisplayText(Linha, "Quantidade")) = 0 Then
                GridView2.SetRowCellValue(Linha, "Quantidade", "1")
            End If

            'Preço
            GridView2.SetRowCellValue(Linha, "Preço", CDbl(GridView2.GetRowCellDisplayText(Linha, "Valor")) / CDbl(GridView2.GetRowCellDisplayText(Linha, "Quantidade")))

            If GridView2.GetRowCellDisplayText(Linha, "Alíquota ICMS") = "" Then
                GridView2.SetRowCellValue(Linha, "Alíquota ICMS", "0")
            End If

            If GridView2.GetRowCellDisplayText(Linha, "Alíquota IPI") = "" Then
                GridView2.SetRowCellValue(Linha, "Alíquota IPI", "0")
            End If

            ' The test is on display text, so only a rate shown exactly as "0" takes the first
            ' branch. Any other zero form still yields 0 through the multiplication. Otherwise
            ' Valor IPI = Valor × rate / 100; for example, Valor 200 at 10 gives 20.
            If GridView2.GetRowCellDisplayText(Linha, "Alíquota IPI") = "0" Then
                GridView2.SetRowCellValue(Linha, "Valor IPI", 0)
            Else
                'Valor IPI

                GridView2.SetRowCellValue(Linha, "Valor IPI", CDbl(GridView2.GetRowCellDisplayText(Linha, "Valor")) * (CDbl(GridView2.GetRowCellDisplayText(Linha, "Alíquota IPI")) / 100))
            End If

            ' Refreshes the form totals after the row changes.
            Call PropertyCalcula()

            CalculaLinha = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Enter recalculates the focused row. When the cursor is on the Alíquota IPI column, the user
    ''' is asked whether to add more products, and Yes reopens the product picker.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = 13 Then
                CalculaLinha(GridView2.FocusedRowHandle)
                If GridView2.FocusedColumn.FieldName = "Alíquota IPI" Then
                    If MsgBox("Deseja incluir mais produtos ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        e.Handled = False
                        CarregaCardapio()
                    End If
                End If
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
            ' Runs on every character keystroke in the grid, in addition to the Enter handling in
            ' KeyUp.
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            ' PropertyCalcula is called again even though CalculaLinha already calls it on
            ' success. This covers the early-exit paths, such as an empty grid or no focused row,
            ' where CalculaLinha returns before refreshing totals.
            CalculaLinha(GridView2.FocusedRowHandle)
            Call PropertyCalcula()
            If GridView2.FocusedColumn.FieldName = "Alíquota IPI" Then
                If MsgBox("Deseja incluir mais produtos ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    CarregaCardapio()
                End If
            End If
        Catch Ex As Exception
        End Try
    End Sub

#End Region

    Private Sub txtPlacaVeiculo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlacaVeiculo.KeyDown
        Try
            If e.KeyCode = 13 Then
                ' On Enter, an empty "Avulso" grid opens the product picker. Entrada is set so the
                ' grid's next GotFocus jumps to the first row.
                If Me.GridView2.DataRowCount = 0 And Me.RdTipoPedido.Text = "Avulso" Then
                    CarregaCardapio()
                End If
                Entrada = True
                e.Handled = False
            End If
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.GotFocus
        Try
            ' Entrada is consumed once and reset. Without it, focus arriving on the Alíquota IPI
            ' column is moved back to the CFOP column.
            If Entrada = True Then
                GridView2.FocusedRowHandle = 0
                Entrada = False
            Else
                If GridView2.FocusedColumn.FieldName = "Alíquota IPI" Then
                    GridView2.FocusedColumn = ColCFOP
                End If
            End If
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one installment row to dsMultiploPgto.Tables(0), storing the strings as passed. It
    ''' reuses the shared ItemDataRow field and returns False after showing any error, such as a
    ''' missing column.
    ''' </summary>
    Private Function FrmItemLista(ByVal DataVencimento As String, ByVal Valor As String, ByVal Documento As String, ByVal Historico As String) As Boolean

        FrmItemLista = False
        Try
            ItemDataRow = dsMultiploPgto.Tables(0).NewRow
            ItemDataRow("Data Vencimento") = DataVencimento
            ItemDataRow("Valor") = Valor
            ItemDataRow("Documento") = Documento
            ItemDataRow("Histórico") = Historico

            dsMultiploPgto.Tables(0).Rows.Add(ItemDataRow)

            FrmItemLista = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds a blank product row with zero price, total, quantity and IPI value. Tax codes are
    ''' converted through C_dblCampo, and CST is zero-padded to three digits, so "60" becomes "060".
    ''' </summary>
    Private Function FrmItemProduto(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubGrupoProduto As String, ByVal UnidadeProduto As String, ByVal CFOP As String, ByVal CST As String, ByVal IPI As String, ByVal ICMS As String) As Boolean
        FrmItemProduto = False
        Try

            ItemDataRow = DataSET_Pedido.Tables(0).NewRow
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubGrupoProduto
            ItemDataRow("Unidade") = UnidadeProduto
            ItemDataRow("CFOP") = C_dblCampo(CFOP)
            ItemDataRow("CST") = C_dblCampo(CST).ToString("000")
            ItemDataRow("Preço") = 0
            ItemDataRow("Valor") = 0
            ItemDataRow("Quantidade") = 0
            ItemDataRow("Alíquota ICMS") = C_dblCampo(ICMS)
            ItemDataRow("Alíquota IPI") = C_dblCampo(IPI)
            ItemDataRow("Valor IPI") = 0
            ItemDataRow("Preço") = 0

            DataSET_Pedido.Tables(0).Rows.Add(ItemDataRow)

            FrmItemProduto = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds a fully priced product row and then refreshes totals. Beforehand it checks for an
    ''' existing row with the same numeric product code and asks about it.
    ''' </summary>
    Public Function FrmItemGlobalProduto(ByVal Codigo As String, _
                                   ByVal Produto As String, _
                                   ByVal Grupo As String, _
                                   ByVal Subgrupo As String, _
                                   ByVal Unidade As String, _
                                   ByVal CFOP As String, _
                                   ByVal CST As String, _
                                   ByVal IPI As String, _
                                   ByVal ICMS As String, _
                                   ByVal Preco As String, _
                                   ByVal Total As String, _
                                   ByVal Qtde As String, _
                                   ByVal Tributo As String, _
                                   ByVal BaseIcms As String, _
                                   ByVal ValorICMS As String, _
                                   ByVal BaseIcmsST As String, _
                                   ByVal ValorICMSST As String, _
                                   ByVal Plano1 As String, _
                                   ByVal Plano2 As String, _
                                   ByVal Fator As String, _
                                   ByVal Acrescimo As String, _
                                   ByVal Desconto As String) As Boolean
        FrmItemGlobalProduto = False

        Try
            If GridView2.DataRowCount > 0 Then
                For i As Integer = 0 To Me.GridView2.DataRowCount - 1

                    ' Only the first match is considered because of Exit For. Yes removes that row
                    ' through FrmRemoveLinha before the new one is added. No, the default button,
                    ' keeps both rows. A non-numeric code cell makes CDbl throw, so the error is
                    ' shown and nothing is added.
                    If CDbl(GridView2.GetRowCellDisplayText(i, "Código Produto")) = C_dblCampo(Codigo) Then
                        If MsgBox("O produto (" & Produto & ") já esta na lista, substituí-lo ?" & vbCr & vbCr & "SIM = Substitui." & vbCr & "NAO = Adiciona novamente.", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                            FrmRemoveLinha(i)
                        End If
                        Exit For
                    End If

                Next
            End If

            ItemDataRow = DataSET_Pedido.Tables(0).NewRow

            ItemDataRow("Código Produto") = Codigo
            ItemDataRow("Base Calculo ICMS") = C_dblCampo(BaseIcms)
            ItemDataRow("Valor ICMS") = C_dblCampo(ValorICMS)
            ItemDataRow("Base Calculo ICMS ST") = C_dblCampo(BaseIcmsST)
            ItemDataRow("Valor ICMS ST") = C_dblCampo(ValorICMSST)
            ItemDataRow("Nome Produto") = Produto
            ItemDataRow("Grupo") = Grupo
            ItemDataRow("Subgrupo") = Subgrupo
            ItemDataRow("Unidade") = Unidade

            ' CFOP and CST are written only when supplied, so blank inputs leave the column's
            ' default value in the new row.
            If CFOP <> "" Then
                ItemDataRow("CFOP") = C_dblCampo(CFOP)
            End If

            If CST <> "" Then
                ItemDataRow("CST") = C_dblCampo(CST).ToString("000")
            End If

            ItemDataRow("Preço") = C_dblCampo(Preco)
            ItemDataRow("Valor") = C_dblCampo(Total)
            ItemDataRow("Quantidade") = C_dblCampo(Qtde)
            ItemDataRow("Alíquota ICMS") = C_dblCampo(ICMS)
            ' The IPI parameter is an amount, not a rate, and the rate is derived as IPI × 100 /
            ' Total. For example, IPI 15 on Total 300 gives a rate of 5. A zero Total gives a rate
            ' of 0 instead of dividing by zero.
            If C_dblCampo(Total) = 0 Then
                ItemDataRow("Alíquota IPI") = 0
            Else
                ItemDataRow("Alíquota IPI") = C_dblCampo(C_dblCampo(C_dblCampo(IPI) * 100) / C_dblCampo(Total))
            End If

            ' Stores the IPI amount itself, so the row keeps both the derived rate and the
            ' original value.
            ItemDataRow("Valor IPI") = C_dblCampo(IPI)
            ItemDataRow("Tributo Compra") = Tributo

            ItemDataRow("Plano de Contas") = Plano1
            ItemDataRow("Plano de Contas2") = Plano2
            ItemDataRow("Dividido por") = C_dblCampo(Fator)
            ItemDataRow("Valor Acrescimo") = C_dblCampo(Acrescimo)
            ItemDataRow("Valor Desconto") = C_dblCampo(Desconto)

            DataSET_Pedido.Tables(0).Rows.Add(ItemDataRow)

            ' Totals are refreshed only after the row is in the table, so the new item is
            ' included.
            Call PropertyCalcula()

            FrmItemGlobalProduto = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same field mapping as FrmItemGlobalProduto but overwrites the cells of the existing
    ''' row at handle IdexRow. There is no duplicate-code check, and no new row is created.
    ''' </summary>
    Public Function FrmItemGlobalProdutoEdit(ByVal Codigo As String, _
                                   ByVal Produto As String, _
                                   ByVal Grupo As String, _
                                   ByVal Subgrupo As String, _
                                   ByVal Unidade As String, _
                                   ByVal CFOP As String, _
                                   ByVal CST As String, _
                                   ByVal IPI As String, _
                                   ByVal ICMS As String, _
                                   ByVal Preco As String, _
                                   ByVal Total As String, _
                                   ByVal Qtde As String, _
                                   ByVal Tributo As String, _
                                   ByVal BaseIcms As String, _
                                   ByVal ValorICMS As String, _
                                   ByVal BaseIcmsST As String, _
                                   ByVal ValorICMSST As String, _
                                   ByVal Plano1 As String, _
                                   ByVal Plano2 As String, _
                                   ByVal IdexRow As Integer, _
                                   ByVal Fator As String, _
                                   ByVal Acrescimo As String, _
                                   ByVal Desconto As String) As Boolean

        FrmItemGlobalProdutoEdit = False

        Try
            GridView2.SetRowCellValue(IdexRow, "Código Produto", Codigo)
            GridView2.SetRowCellValue(IdexRow, "Base Calculo ICMS", C_dblCampo(BaseIcms))
            GridView2.SetRowCellValue(IdexRow, "Valor ICMS", C_dblCampo(ValorICMS))
            GridView2.SetRowCellValue(IdexRow, "Base Calculo ICMS ST", C_dblCampo(BaseIcmsST))
            GridView2.SetRowCellValue(IdexRow, "Valor ICMS ST", C_dblCampo(ValorICMSST))
            GridView2.SetRowCellValue(IdexRow, "Nome Produto", Produto)
            GridView2.SetRowCellValue(IdexRow, "Grupo", Grupo)
            GridView2.SetRowCellValue(IdexRow, "Subgrupo", Subgrupo)
            GridView2.SetRowCellValue(IdexRow, "Unidade", Unidade)

            If CFOP <> "" Then
                GridView2.SetRowCellValue(IdexRow, "CFOP", C_dblCampo(CFOP))
            End If

            If CST <> "" Then
                GridView2.SetRowCellValue(IdexRow, "CST", C_dblCampo(CST).ToString("000"))
            End If

            GridView2.SetRowCellValue(IdexRow, "Preço", C_dblCampo(Preco))
            GridView2.SetRowCellValue(IdexRow, "Valor", C_dblCampo(Total))
            GridView2.SetRowCellValue(IdexRow, "Quantidade", C_dblCampo(Qtde))
            GridView2.SetRowCellValue(IdexRow, "Alíquota ICMS", C_dblCampo(ICMS))
            ' Same rate derivation as when adding: IPI amount × 100 / Total, with 0 when Total is
            ' zero.
            If C_dblCampo(Total) = 0 Then
                GridView2.SetRowCellValue(IdexRow, "Alíquota IPI", 0)
            Else
                GridView2.SetRowCellValue(IdexRow, "Alíquota IPI", C_dblCampo(C_dblCampo(C_dblCampo(IPI) * 100) / C_dblCampo(Total)))
            End If

            GridView2.SetRowCellValue(IdexRow, "Valor IPI", C_dblCampo(IPI))
            GridView2.SetRowCellValue(IdexRow, "Tributo Compra", Tributo)

            GridView2.SetRowCellValue(IdexRow, "Plano de Contas", Plano1)
            GridView2.SetRowCellValue(IdexRow, "Plano de Contas2", Plano2)
            GridView2.SetRowCellValue(IdexRow, "Dividido por", C_dblCampo(Fator))
            GridView2.SetRowCellValue(IdexRow, "Valor Acrescimo", C_dblCampo(Acrescimo))
            GridView2.SetRowCellValue(IdexRow, "Valor Desconto", C_dblCampo(Desconto))

            ' Recomputes totals after the edited cells are written.
            Call PropertyCalcula()

            FrmItemGlobalProdutoEdit = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function


    Private Sub txtDataVencimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDataVencimento.KeyDown
        Try
            ' Key code 106 (Keys.Multiply) or 42 switches to multiple due dates when
            ' FrmDataset(True) succeeds. DtVencimentoVarios then takes the text box's place,
            ' position and tab order. Enter instead moves on to txtPlano2 through LimpaeFoco.
            If e.KeyCode = 106 Or e.KeyCode = 42 Then
                If FrmDataset(True) = True Then
                    Me.txtDataVencimento.Visible = False
                    Me.DtVencimentoVarios.Visible = True
                    Me.DtVencimentoVarios.TabIndex = Me.txtDataVencimento.TabIndex
                    Me.DtVencimentoVarios.Top = Me.txtDataVencimento.Top
                    Me.DtVencimentoVarios.Left = Me.txtDataVencimento.Left
                    e.Handled = False
                End If
            ElseIf e.KeyCode = 13 Then
                LimpaeFoco(Me.txtPlano2, False)
                e.Handled = False
            End If

        Catch Ex As Exception
        End Try
    End Sub

    Private Sub DtVencimentoVarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtVencimentoVarios.KeyDown
        Try
            ' The same keys pressed in the multi-date control reopen the installments dialog.
            If e.KeyCode = 106 Or e.KeyCode = 42 Then

                VariosPagamentos()

                e.Handled = False
            End If

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the installments dialog modally with the note total, enabling its check only for a
    ''' positive total. Afterwards, an empty dsMultiploPgto table restores the single-date field,
    ''' and a non-empty one is bound to the multi-date lookup.
    ''' </summary>
    Private Sub VariosPagamentos()
        Try

            Dim PagamentoVarios As New FRM_Varios_Pagamentos
            If _
            C_dblCampo(txtTotalNota.Text) > 0 Then
                PagamentoVarios.ArmazenaVerifica = True
            End If
            PagamentoVarios.ArmazenaValor = txtTotalNota.Text
            PagamentoVarios.ShowDialog()
            ' A form shown with ShowDialog is not disposed when closed, so it is disposed
            ' explicitly here.
            PagamentoVarios.Dispose()

            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                Me.DtVencimentoVarios.Visible = False
                Me.DtVencimentoVarios.Properties.DataSource = Nothing
                Me.txtDataVencimento.Visible = True
                Me.txtDataVencimento.Focus()
            Else
                Me.DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)

            End If

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks the database for a new order number by running PedidoEntregueGeraNumero with a fresh
    ''' GUID, passed through crtTexto. The "Número Pedido Entregue" field read via ProcuraCampos1 is
    ''' taken from UsarCLS.Retorno1 into txtPedido. If the lookup fails, the function returns False
    ''' and leaves txtPedido unchanged.
    ''' </summary>
    Private Function GeraNumeroPedido() As Boolean
        GeraNumeroPedido = False
        Try
            Dim Gerado As String = Guid.NewGuid.ToString()
            If UsarCLS.ProcuraCampos1("Número Pedido Entregue", UsarCLS.ConexaoDados, "Execute PedidoEntregueGeraNumero " & crtTexto(Gerado), UsarCLS.TemWEB) = False Then Exit Function
            txtPedido.Text = UsarCLS.Retorno1
            GeraNumeroPedido = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function


End Class
