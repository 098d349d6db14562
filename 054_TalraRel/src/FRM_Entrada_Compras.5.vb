' Part of a purchase-entry form that fills the item grid, keeps its totals current and handles
' payment due dates and stock updates. Item rows are built in the shared ItemDataRow field and
' added to DataSET_Pedido's first table, which GridView2 displays. Existing rows are overwritten
' cell by cell through the view. Adding or editing a product ends with PropertyCalcula, and
' keyboard and focus events call CalculaLinha on the focused row first. The Entrada flag links the
' vehicle-plate field to the grid's next focus. Several due dates live in dsMultiploPgto, which
' FRM_Varios_Pagamentos edits and the DtVencimentoVarios lookup shows.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recalculates the focused row on every key typed in the grid; any exception from the
    ''' calculation is caught and dropped, so typing is never interrupted.
    ''' </summary>
    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Leaving the calculator editor recalculates the focused row first, then the form totals, so
    ''' the totals include the value just entered.
    ''' </summary>
    Private Sub Calculadora_Leave(sender As Object, e As System.EventArgs) Handles Calculadora.Leave
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
            PropertyCalcula()
            ' Only when focus is on the IPI rate column does the user get asked whether to add
            ' more products; answering Yes opens CarregaCardapio for another pick.
            If GridView2.FocusedColumn.FieldName = "Alíquota IPI" Then
                If MsgBox("Deseja incluir mais produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    CarregaCardapio()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter in the plate field sets Entrada so the grid's next GotFocus lands on its first row.
    ''' </summary>
    Private Sub txtPlacaVeiculo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPlacaVeiculo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The product picker opens here only for an empty grid on an "Avulso" order; other
                ' order types, or a grid that already has rows, just set the flag.
                If GridView2.DataRowCount = 0 And RdTipoPedido.Text = "Avulso" Then
                    CarregaCardapio()
                End If
                Entrada = True
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Consumes the Entrada flag once: the first focus after Enter in the plate field goes to row
    ''' 0, and later focuses keep the current row.
    ''' </summary>
    Private Sub GridControl1_GotFocus(sender As Object, e As System.EventArgs) Handles GridControl1.GotFocus
        Try
            If Entrada Then
                GridView2.FocusedRowHandle = 0
                Entrada = False
            Else
                ' Without the Nothing check, a grid with no focused column would throw on
                ' FieldName.
                If GridView2.FocusedColumn Is Nothing = False Then
                    ' Focus that would come back on the IPI rate column is moved to the CFOP
                    ' column.
                    If GridView2.FocusedColumn.FieldName = "Alíquota IPI" Then
                        GridView2.FocusedColumn = ColCFOP
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds one installment row to the payments table used by the multiple-due-date lookup. Values
    ''' are stored as given, with no conversion. Returns False and shows the error if the row cannot
    ''' be built or added.
    ''' </summary>
    Private Function FrmItemLista(ByVal DataVencimento As String, ByVal Valor As String, ByVal Documento As String, ByVal Historico As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            ItemDataRow = dsMultiploPgto.Tables(0).NewRow()

            ItemDataRow.Item("Data Vencimento") = DataVencimento
            ItemDataRow.Item("Valor") = Valor
            ItemDataRow.Item("Documento") = Documento
            ItemDataRow.Item("Histórico") = Historico

            dsMultiploPgto.Tables(0).Rows.Add(ItemDataRow)
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Adds a bare product row with price, value, quantity, IPI value and CSOSN_Entrada set to
    ''' zero. Only the ICMS and IPI rates are converted through C_dblCampo. Unlike
    ''' FrmItemGlobalProduto, it makes no duplicate check and does not call PropertyCalcula.
    ''' </summary>
    Private Function FrmItemProduto(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubGrupoProduto As String, ByVal UnidadeProduto As String, ByVal CFOP As String, ByVal CST As String, _
                            ByVal IPI As String, ByVal ICMS As String) As Boolean

        Dim Retorno As Boolean = False
        Try
            ItemDataRow = DataSET_Pedido.Tables(0).NewRow()

            ItemDataRow.Item("Código Produto") = CodigoProduto
            ItemDataRow.Item("Nome Produto") = NomeProduto
            ItemDataRow.Item("Grupo") = GrupoProduto
            ItemDataRow.Item("Subgrupo") = SubGrupoProduto
            ItemDataRow.Item("Unidade") = UnidadeProduto
            ItemDataRow.Item("CFOP") = CFOP
            ItemDataRow.Item("CST") = CST
            ItemDataRow.Item("Preço") = 0
            ItemDataRow.Item("Valor") = 0
            ItemDataRow.Item("Quantidade") = 0
            ItemDataRow.Item("Alíquota ICMS") = C_dblCampo(ICMS)
            ItemDataRow.Item("Alíquota IPI") = C_dblCampo(IPI)
            ItemDataRow.Item("Valor IPI") = 0
            ItemDataRow.Item("Preço") = 0
            ItemDataRow.Item("CSOSN_Entrada") = 0
            DataSET_Pedido.Tables(0).Rows.Add(ItemDataRow)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Adds a fully priced product row and recalculates the totals. On an exception the error is
    ''' shown and False is returned, and no row is added if the failure happens before Rows.Add.
    ''' </summary>
    Public Function FrmItemGlobalProduto(ByVal Codigo As String, ByVal Produto As String, ByVal Grupo As String, ByVal Subgrupo As String, ByVal Unidade As String, ByVal CFOP As String, ByVal CST_CSOSN As String, ByVal CSOSN_Entrada As Boolean, ByVal IPI As String, ByVal ICMS As String, ByVal Preco As String, ByVal Total As String, ByVal Qtde As String, ByVal Tributo As String, ByVal BaseIcms As String, ByVal ValorICMS As String, ByVal BaseIcmsST As String, ByVal ValorICMSST As String, _
                                         ByVal Plano1 As String, ByVal Plano2 As String, ByVal Fator As String, _
                                         ByVal Acrescimo As String, ByVal Desconto As String, _
                                         Optional ByVal CstPis As String = "", Optional ByVal TipoCalcPis As String = "", Optional ByVal AliqPerPis As String = "", Optional ByVal AliqValorPis As String = "", Optional ByVal BaseCalcPis As String = "", _
                                         Optional ByVal CstCofins As String = "", Optional ByVal TipoCalcCofins As String = "", Optional ByVal AliqPerCofins As String = "", Optional ByVal AliqValorCofins As String = "", Optional ByVal BaseCalcCofins As String = "") As Boolean

        Dim Retorno As Boolean = False
        Try
            ' Stops at the first row with the same product code. Yes removes that row before the
            ' new one is added, which replaces it. No keeps it, so the product appears twice. In
            ' both cases the new row is always added below.
            If GridView2.DataRowCount > 0 Then
                For i As Integer = 0 To GridView2.DataRowCount - 1
                    ' Compares numerically, so a code shown as "0012" matches "12". An empty or
                    ' non-numeric code cell makes CDbl throw, which skips the add and returns
                    ' False.
                    If CDbl(GridView2.GetRowCellDisplayText(i, "Código Produto")) = C_dblCampo(Codigo) Then
                        If MsgBox("O produto (" & Produto & ") já esta na lista, substituí-lo ?" & vbCr & vbCr & "SIM = Substitui." & vbCr & "NAO = Adiciona novamente.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                            FrmRemoveLinha(CStr(i))
                            Exit For
                        Else
                            Exit For
                        End If
                    End If
                Next
            End If
            ' The row is built in the shared ItemDataRow field, so it must not be read again
            ' between here and Rows.Add.
            ItemDataRow = DataSET_Pedido.Tables(0).NewRow()
            ItemDataRow.Item("Código Produto") = Codigo
            ItemDataRow.Item("Base Calculo ICMS") = C_dblCampo(BaseIcms)
            ItemDataRow.Item("Valor ICMS") = C_dblCampo(ValorICMS)
            ItemDataRow.Item("Base Calculo ICMS ST") = C_dblCampo(BaseIcmsST)
            ItemDataRow.Item("Valor ICMS ST") = C_dblCampo(ValorICMSST)

            ItemDataRow.Item("Nome Produto") = Produto
            ItemDataRow.Item("Grupo") = Grupo
            ItemDataRow.Item("Subgrupo") = Subgrupo
            ItemDataRow.Item("Unidade") = Unidade
            ' An empty CFOP or CST leaves that column at its table default. A CST also sets
            ' CSOSN_Entrada, so the flag is only stored when a code is given.
            If CFOP <> "" Then
                ItemDataRow.Item("CFOP") = C_dblCampo(CFOP)
            End If
            If CST_CSOSN <> "" Then
                ' The code is padded to three digits, so a CST of "60" is stored as "060".
                ItemDataRow.Item("CST") = C_dblCampo(CST_CSOSN).ToString("000")
                ItemDataRow.Item("CSOSN_Entrada") = CSOSN_Entrada
            End If
            ItemDataRow.Item("Preço") = C_dblCampo(Preco)
            ItemDataRow.Item("Valor") = C_dblCampo(Total)
            ItemDataRow.Item("Quantidade") = C_dblCampo(Qtde)
            ItemDataRow.Item("Alíquota ICMS") = C_dblCampo(ICMS)
            ' The IPI rate is derived from the IPI value as a percentage of the line total. A zero
            ' total is set directly to 0 to avoid dividing by zero.
            If C_dblCampo(Total) = 0 Then
                ItemDataRow.Item("Alíquota IPI") = 0
            Else
                ' Example: IPI "15" and Total "150" give 15 × 100 = 1500, and 1500 / 150 = 10.
                ' Each stage passes through C_dblCampo again.
                ItemDataRow.Item("Alíquota IPI") = C_dblCampo(CStr(C_dblCampo(CStr(C_dblCampo(IPI) * 100)) / C_dblCampo(Total)))
            End If
            ItemDataRow.Item("Valor IPI") = C_dblCampo(IPI)
            ItemDataRow.Item("Tributo Compra") = Tributo
            ItemDataRow.Item("Plano de Contas") = Plano1
            ItemDataRow.Item("Plano de Contas2") = Plano2
            ItemDataRow.Item("Dividido por") = C_dblCampo(Fator)
            ItemDataRow.Item("Valor Acrescimo") = C_dblCampo(Acrescimo)
            ItemDataRow.Item("Valor Desconto") = C_dblCampo(Desconto)

            'PIS e COFINS
            ItemDataRow.Item("CstPis") = CstPis
            ' The PIS and COFINS fields are stored as the raw strings received. When the optional
            ' arguments are omitted, they hold empty strings.
            ItemDataRow.Item("TipoCalcPis") = TipoCalcPis
            ItemDataRow.Item("AliqPerPis") = AliqPerPis
            ItemDataRow.Item("AliqValorPis") = AliqValorPis
            ItemDataRow.Item("BaseCalcPis") = BaseCalcPis
            ItemDataRow.Item("CstCofins") = CstCofins
            ItemDataRow.Item("TipoCalcCofins") = TipoCalcCofins
            ItemDataRow.Item("AliqPerCofins") = AliqPerCofins
            ItemDataRow.Item("AliqValorCofins") = AliqValorCofins
            ItemDataRow.Item("BaseCalcCofins") = BaseCalcCofins

            DataSET_Pedido.Tables(0).Rows.Add(ItemDataRow)
            PropertyCalcula()
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Overwrites the row at handle IdexRow through the grid view instead of adding a new row, then
    ''' recalculates the totals. Unlike the add version, CFOP and CST are written as the raw
    ''' strings, with no numeric conversion or padding, and CSOSN_Entrada is not touched.
    ''' </summary>
    Public Function FrmItemGlobalProdutoEdit(ByVal Codigo As String, ByVal Produto As String, ByVal Grupo As String, ByVal Subgrupo As String, ByVal Unidade As String, ByVal CFOP As String, ByVal CST As String, ByVal IPI As String, ByVal ICMS As String, ByVal Preco As String, ByVal Total As String, ByVal Qtde As String, ByVal Tributo As String, ByVal BaseIcms As String, ByVal ValorICMS As String, ByVal BaseIcmsST As String, ByVal ValorICMSST As String, _
                                         ByVal Plano1 As String, ByVal Plano2 As String, ByVal IdexRow As Integer, ByVal Fator As String, _
                                          ByVal Acrescimo As String, ByVal Desconto As String, _
                                          Optional ByVal CstPis As String = "", Optional ByVal TipoCalcPis As String = "", Optional ByVal AliqPerPis As String = "", Optional ByVal AliqValorPis As String = "", Optional ByVal BaseCalcPis As String = "", _
                                          Optional ByVal CstCofins As String = "", Optional ByVal TipoCalcCofins As String = "", Optional ByVal AliqPerCofins As String = "", Optional ByVal AliqValorCofins As String = "", Optional ByVal BaseCalcCofins As String = "") As Boolean

        Dim Retorno As Boolean = False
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
                GridView2.SetRowCellValue(IdexRow, "CFOP", CFOP)
            End If
            If CST <> "" Then
                GridView2.SetRowCellValue(IdexRow, "CST", CST)
            End If
            GridView2.SetRowCellValue(IdexRow, "Preço", C_dblCampo(Preco))
            GridView2.SetRowCellValue(IdexRow, "Valor", C_dblCampo(Total))
            GridView2.SetRowCellValue(IdexRow, "Quantidade", C_dblCampo(Qtde))
            GridView2.SetRowCellValue(IdexRow, "Alíquota ICMS", C_dblCampo(ICMS))
            ' Uses the same percentage derivation as the add version, for example IPI 15 on a
            ' total of 150 gives a rate of 10, with a zero total forced to 0.
            If C_dblCampo(Total) = 0 Then
                GridView2.SetRowCellValue(IdexRow, "Alíquota IPI", 0)
            Else
                GridView2.SetRowCellValue(IdexRow, "Alíquota IPI", C_dblCampo(CStr(C_dblCampo(CStr(C_dblCampo(IPI) * 100)) / C_dblCampo(Total))))
            End If
            GridView2.SetRowCellValue(IdexRow, "Valor IPI", C_dblCampo(IPI))
            GridView2.SetRowCellValue(IdexRow, "Tributo Compra", Tributo)
            GridView2.SetRowCellValue(IdexRow, "Plano de Contas", Plano1)
            GridView2.SetRowCellValue(IdexRow, "Plano de Contas2", Plano2)
            GridView2.SetRowCellValue(IdexRow, "Dividido por", C_dblCampo(Fator))
            GridView2.SetRowCellValue(IdexRow, "Valor Acrescimo", C_dblCampo(Acrescimo))
            GridView2.SetRowCellValue(IdexRow, "Valor Desconto", C_dblCampo(Desconto))

            'PIS e COFINS
            GridView2.SetRowCellValue(IdexRow, "CstPis", CstPis)
            GridView2.SetRowCellValue(IdexRow, "TipoCalcPis", TipoCalcPis)
            GridView2.SetRowCellValue(IdexRow, "AliqPerPis", AliqPerPis)
            GridView2.SetRowCellValue(IdexRow, "AliqValorPis", AliqValorPis)
            GridView2.SetRowCellValue(IdexRow, "BaseCalcPis", BaseCalcPis)
            GridView2.SetRowCellValue(IdexRow, "CstCofins", CstCofins)
            GridView2.SetRowCellValue(IdexRow, "TipoCalcCofins", TipoCalcCofins)
            GridView2.SetRowCellValue(IdexRow, "AliqPerCofins", AliqPerCofins)
            GridView2.SetRowCellValue(IdexRow, "AliqValorCofins", AliqValorCofins)
            GridView2.SetRowCellValue(IdexRow, "BaseCalcCofins", BaseCalcCofins)

            PropertyCalcula()
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' The Multiply or Print key switches to multiple due dates. Enter moves focus on to txtPlano2.
    ''' </summary>
    Private Sub txtDataVencimento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDataVencimento.KeyDown
        Try
            If e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Print Then
                ' The lookup is swapped in only if FrmDataset(True) succeeds. It takes the text
                ' box's tab index and position, so it sits in the same place in the layout and the
                ' tab order.
                If FrmDataset(True) Then
                    txtDataVencimento.Visible = False
                    DtVencimentoVarios.Visible = True
                    DtVencimentoVarios.TabIndex = txtDataVencimento.TabIndex
                    DtVencimentoVarios.Top = txtDataVencimento.Top
                    DtVencimentoVarios.Left = txtDataVencimento.Left
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Enter Then
                LimpaeFoco(txtPlano2, False)
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In the lookup, the same keys reopen the installment dialog so the schedule can be edited.
    ''' </summary>
    Private Sub DtVencimentoVarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DtVencimentoVarios.KeyDown
        Try
            If e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Print Then
                VariosPagamentos()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the installment dialog with the current note total. Checking is switched on only when
    ''' that total is positive. Once the dialog closes, the result is read back from dsMultiploPgto.
    ''' </summary>
    Private Sub VariosPagamentos()
        Try
            Dim frm As New FRM_Varios_Pagamentos
            If C_dblCampo(txtTotalNota.Text) > 0 Then
                frm.ArmazenaVerifica = True
            End If
            frm.ArmazenaValor = txtTotalNota.Text
            frm.ShowDialog()
            frm.Dispose()
            ' An empty schedule reverts to the single-date text box and clears the lookup's data
            ' source. Otherwise the lookup is rebound to the updated table.
            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                DtVencimentoVarios.Visible = False
                DtVencimentoVarios.Properties.DataSource = Nothing
                txtDataVencimento.Visible = True
                txtDataVencimento.Focus()
            Else
                DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Gets the next order number from the PedidoEntregueGeraNumero stored procedure, passing a
    ''' fresh GUID as its argument. The number is read from ComCLS.Retorno1 into txtPedido. Returns
    ''' False if the query fails or throws, and leaves txtPedido unchanged in that case.
    ''' </summary>
    Private Function GeraNumeroPedido() As Boolean
        Dim Retorno As Boolean = False
        Try
            Dim Guid As String = System.Guid.NewGuid.ToString()
            If ComCLS.ProcuraCampos1("Número Pedido Entregue", Config.ConexaoDados, "Execute PedidoEntregueGeraNumero " & crtTexto(Guid), Config.TemWEB) = False Then
                Return False
            End If
            Me.txtPedido.Text = ComCLS.Retorno1
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Posts one grid row to the inventory sheet in unit terms, using the entry date and the store
    ''' configuration. Quantity is multiplied by "Dividido por" and price is divided by it. For
    ''' example, 2 boxes of 12 at 36 each are posted as 24 units at 3. The optional connection is
    ''' passed through, so the call can join the caller's connection.
    ''' </summary>
    Private Function Atualiza_Folha_Inventario(ByVal x As Integer, Optional ByVal clsExecute As claConnection = Nothing) As Boolean
        Dim Retorno As Boolean = False
        Try
            If ComCLS.Folha_Inventario_Update_Entrada(CStr(GridView2.GetRowCellValue(x, "Código Produto")), CStr(CDbl2(CStr(GridView2.GetRowCellValue(x, "Quantidade"))) * CDbl2(CStr(GridView2.GetRowCellValue(x, "Dividido por")))), CStr(CDbl2(CStr(GridView2.GetRowCellValue(x, "Preço"))) / CDbl2(CStr(GridView2.GetRowCellValue(x, "Dividido por")))), txtDataEntrada.Text, ClasseFuncoesGerais.ConfigLoja, True, "", clsExecute) = False Then
                ' A failed update only shows a warning and still returns True. Only an exception
                ' returns False.
                MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

End Class
