' Builds a list of stock items leaving the warehouse for the configured store. BuscaProduto looks
' up a product code in the Estoque table and fills the read-only fields and the composite and
' processed flags. Filtrar then checks the date, motive and quantity, and hands over to
' AdicionaCodigo, which appends a row with its own GUID to DataSet_Transferencia, shown in
' GridControl1. The flags arzProdutoComposto and arzProdutoProcessado, set on lookup, decide
' whether zero or short stock is tolerated and whether a grid row may be opened for composition
' adjustment. Other handlers open registration screens, switch the date between today and
' yesterday, and cancel closing unless AllowClose is set.
Imports VB = Microsoft.VisualBasic
Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the product exists and may leave stock. Otherwise it shows a message,
    ''' puts focus back on the code field and falls out with the default False. The date is checked
    ''' first but the motive is not, because ValidaCampos gets False.
    ''' </summary>
    Private Function BuscaProduto() As Boolean
        Try

            If ValidaCampos(False) = False Then
                Return False
            End If

            ' Fifteen column names are passed, the last three blank. The assignments below read
            ' Retorno1 to Retorno12 in the same order as the names, so Retorno5 (Fornecedor) is
            ' fetched but never shown.
            If UsarCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "Unidade", "Quantidade Estoque", "Produto Composto", "Processado", "", "", "", _
                 ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            txtCodigoProduto.Text = UsarCLS.Retorno1
            txtNomeProduto.Text = UsarCLS.Retorno2
            txtGrupo.Text = UsarCLS.Retorno3
            txtSubgrupo.Text = UsarCLS.Retorno4
            txtUnidadeCompra.Text = UsarCLS.Retorno6
            txtUnidadeVenda.Text = UsarCLS.Retorno9
            txtPrecoCompra.Text = UsarCLS.Retorno7
            txtFator.Text = UsarCLS.Retorno8
            txtQtdeOrigem.Text = UsarCLS.Retorno10
            ' The flags are kept in form fields because Filtrar and AdicionaCodigo read them later
            ' without querying the database again.
            arzProdutoComposto = CBool(UsarCLS.Retorno11)
            arzProdutoProcessado = CBool(UsarCLS.Retorno12)
            ' With stock at zero or below, the product is refused unless it is composite and not
            ' processed. Example: Composto True and Processado False passes with stock 0. Composto
            ' True with Processado True, or Composto False, is refused.
            If CDbl2(UsarCLS.Retorno10) <= 0 Then
                If (CBool(UsarCLS.Retorno11) And CBool(UsarCLS.Retorno12)) Or arzProdutoComposto = False Then
                    MsgBox("Não existe estoque para a saída !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Function
                End If
            End If
            ' The quantity field is enabled and focused only after a lookup that passed every
            ' check above.
            txtQtdeTransferencia.Enabled = True
            LimpaeFoco(txtQtdeTransferencia, False)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks the date, and checks the motive only when ComMTV is True. Each failure shows a
    ''' message, focuses the offending control and exits with the default False.
    ''' </summary>
    Private Function ValidaCampos(ByVal ComMTV As Boolean) As Boolean
        Try
            If SeVazio(txtDataTransferencia.Text) Then
                MsgBox("Data em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataTransferencia, False)
                Exit Function
            End If

            ' IsDate reads the text in the current culture, the same format that chkDataOntem
            ' writes with ToShortDateString.
            If IsDate(txtDataTransferencia.Text) = False Then
                MsgBox("Data inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDataTransferencia, False)
                Exit Function
            End If

            If ComMTV = True And SeVazio(CbMotivo.Text) Then
                MsgBox("Escolha o motivo !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(CbMotivo, False)
                Exit Function
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The button and the Enter key in the quantity field both go through Filtrar, so both apply
    ''' the same checks.
    ''' </summary>
    Private Sub btAdicionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAdicionar.Click
        Try
            Filtrar()
        Catch
        End Try
    End Sub

    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Filtrar()
                Exit Sub
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order: a product is loaded, the date and motive are valid, the
    ''' quantity is present, positive and within stock. Only then is a row added. A blank product
    ''' name means BuscaProduto has not loaded a product.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Try
            If SeVazio(txtNomeProduto.Text) Then
                MsgBox("Escolha um produto para saída !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            If ValidaCampos(True) = False Then
                Return False
            End If

            If SeVazio(txtQtdeTransferencia.Text) Then
                MsgBox("Digite a quantidade para a saída !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, False)
                Exit Function
            End If

            ' A quantity of zero or less is refused. Text that CDbl2 reads as 0 lands here as
            ' well.
            If CDbl2(txtQtdeTransferencia.Text) <= 0 Then
                MsgBox("Quantidade para saída inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, True)
                Exit Function
            End If

            ' Uses the same composite rule as BuscaProduto. Example: with 5 in stock and 8
            ' requested, a simple product is refused, but a composite, unprocessed product is
            ' accepted.
            If CDbl2(txtQtdeTransferencia.Text) > CDbl2(txtQtdeOrigem.Text) Then
                If (arzProdutoComposto And arzProdutoProcessado) Or arzProdutoComposto = False Then
                    MsgBox("Quantidade superior ao disponível !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtQtdeTransferencia, False)
                    Exit Function
                End If
            End If

            If AdicionaCodigo() = False Then
                MsgBox("Erro ao inserir produto na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' BloqueiaCampos runs only when the first row has just been added, not on later rows.
            If GridView2.DataRowCount = 1 Then
                BloqueiaCampos()
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Appends the current form values as one grid row. Each row gets a fresh upper-case GUID, so
    ''' two rows with the same product code stay distinguishable. Returns False only when an
    ''' exception is caught.
    ''' </summary>
    Private Function AdicionaCodigo() As Boolean
        Try

            If GridView2.DataRowCount = 0 Then
                ' An empty grid starts a new DataSet, dropping whatever the previous one held.
                DataSet_Transferencia = New DataSet
                AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text, CbMotivo.Text, arzProdutoComposto, arzProdutoProcessado, UCase(System.Guid.NewGuid.ToString))
                ' Binding follows AdicionaItemLista because a new DataSet has no tables until
                ' something adds one, so Tables(0) would fail before it.
                GridControl1.DataSource = DataSet_Transferencia.Tables(0)
                Return True
            End If

            AdicionaItemLista(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQtdeTransferencia.Text, txtFator.Text, CbMotivo.Text, arzProdutoComposto, arzProdutoProcessado, UCase(System.Guid.NewGuid.ToString))
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub BloqueiaCampos()
        Try
        Catch
        End Try
    End Sub

    Private Sub LiberaCampos()
        Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Grid totals are recalculated whenever the calculator control loses focus.
    ''' </summary>
    Private Sub Calculadora_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            AtualizaTotaisGrade()
        Catch
        End Try
    End Sub

    Private Sub GridControl1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.LostFocus
        Try
            If GridView2.DataRowCount = 0 Then
                Exit Sub
            End If


        Catch
        End Try
    End Sub

    Private Sub cbEstoque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstoque.SelectedIndexChanged
        Try
            ' Changing the stock choice clears the product code, so a new lookup is needed before
            ' adding.
            txtCodigoProduto.Text = ""
        Catch
        End Try
    End Sub

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbMenuCadastroProdutos.Click
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
        Catch
        End Try
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click
        Try
            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
        Catch
        End Try
    End Sub

    Private Sub PbMenuCadastroComposicoes_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroComposicoes.Click
        Try
            ' CompostoProdutoLOAD is blanked before the composition screen opens.
            UsarCLS.EmBranco(CompostoProdutoLOAD)
            TelaCadastroComposicoes(False, UsarCLS.TemWEB)
        Catch
        End Try
    End Sub

    Private Sub PbMenuCadastroLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojas.Click
        Try
            TelaCadastroLoja(False, UsarCLS.TemWEB)
        Catch
        End Try
    End Sub

    Private Sub PbMenuCadastroEstoque_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCadastroEstoque.Click
        Try
            TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)
        Catch
        End Try
    End Sub

    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(ByVal sender As Object, _
                                              ByVal e As System.ComponentModel.CancelEventArgs) _
                                              Handles Me.Closing
        Try
            ' The form closes only while AllowClose is True; otherwise every close attempt is
            ' cancelled.
            If AllowClose Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch
        End Try
    End Sub


    Private Sub chkDataOntem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDataOntem.CheckedChanged
        Try
            ' Unchecked sets today's date and checked sets yesterday's, both in the short date
            ' format that ValidaCampos later checks with IsDate.
            If chkDataOntem.Checked = False Then
                txtDataTransferencia.Text = Now.ToShortDateString
            Else
                txtDataTransferencia.Text = DateAdd(DateInterval.Day, -1, Now).ToShortDateString

            End If

        Catch
        End Try
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try

            ' Minus on the main keyboard (OemMinus, tested through KeyValue) or on the numeric
            ' keypad (Subtract) opens composition adjustment for the focused row. Handled stays
            ' False so the grid still receives the key.
            If e.KeyValue = Keys.OemMinus Then
                EditaComposto()
                e.Handled = False
                Exit Sub
            Else
                If e.KeyCode = Keys.Subtract Then
                    EditaComposto()
                    e.Handled = False
                    Exit Sub
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns False on an empty grid. When the focused row is not composite or is already
    ''' processed, it shows a message and returns the default False. Otherwise it returns True after
    ''' the dialog closes.
    ''' </summary>
    Private Function EditaComposto() As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                Return False
            End If

            ' The cells are read as display text and converted with CBool, so the Composto and
            ' Processado columns must show text that CBool accepts, such as True or False.
            If (CBool(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Composto")) And CBool(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Processado"))) Or CBool(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Composto")) = False Then
                MsgBox("Apenas produtos compostos podem ser editados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If


            Dim Frm As New FRM_Almoxarifado_Ajusta_Composicao

            ' Values are passed as displayed text. The GUID set in AdicionaCodigo tells the dialog
            ' which grid row is being adjusted when the same product appears more than once.
            Frm.CodigoProduto = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Produto")
            Frm.NomeProduto = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nome Produto")
            Frm.QuantidadeSaida = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Quantidade Saída")
            Frm.Guid = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "GUID")
            Frm.ShowDialog()
            ' The dialog is disposed once ShowDialog returns, because a modal form is not disposed
            ' automatically on close.
            Frm.Dispose()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub CbMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CbMotivo.KeyDown
        Try
            ' Enter in the motive box moves focus to the product code, continuing the data-entry
            ' sequence.
            If e.KeyCode = Keys.Enter Then
                txtCodigoProduto.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
