' Records stock exits from the warehouse. The user sets a date and a motive, looks up a product by
' code (Enter) or through the F2 search, types a quantity and appends the item as a grid row, then
' saves the batch from the menu. BuscaProduto loads the product's row for the configured store
' into the text fields and into the composite and processed flags. Filtrar checks those fields and
' the quantity, and AdicionaCodigo passes them to AdicionaItemLista. The two flags decide whether
' available stock limits an item. Closing is refused while AllowClose is False or while the grid
' still holds rows.
#Region "Imports"
Imports RenroNex.Funcoes
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Entidades

#End Region
Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"


#End Region

#Region "Controles"
#End Region

#Region "Funções da tela"
    ''' <summary>
    ''' Asks the database for a new transfer number by running the TransferenciaGeraNumero procedure
    ''' with a freshly generated GUID string as its argument. The first returned field goes into
    ''' txtCodigoTransferencia. The function returns False when nothing comes back or when an
    ''' exception occurs; an exception is also shown in a message box.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        GeraCodigoTransferencia = False
        Try
            If ComCLS.ProcuraCampos1("Código Transferência Estoques", Config.ConexaoDados, "Execute TransferenciaGeraNumero " & crtTexto(System.Guid.NewGuid.ToString), Config.TemWEB) = True Then
                txtCodigoTransferencia.Text = ComCLS.Retorno1
                Return True
            Else

                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Grade"

    ''' <summary>
    ''' PostEditor moves the calculator's value into the cell, and UpdateCurrentRow commits the row
    ''' to the bound data. Without both steps the data source still holds the old value when the
    ''' totals are recalculated on Leave.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Totals are recalculated only when the user leaves the calculator editor, not on every
    ''' keystroke. This relies on EditValueChanged having already committed the value.
    ''' </summary>
    Private Sub Calculadora_Leave(sender As System.Object, e As System.EventArgs) Handles Calculadora.Leave
        Try

            AtualizaTotaisGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_LostFocus(sender As System.Object, e As System.EventArgs) Handles GridControl1.LostFocus

        Try

            If GridView2.DataRowCount = 0 Then
                Exit Sub
            End If

        Catch ex As Exception

        End Try


    End Sub

#End Region

#Region "Inicialização da tela"
    ''' <summary>
    ''' Enter in either stock combo is turned into a Tab so that focus moves on to the next control.
    ''' Handled stays False, so the key is not suppressed.
    ''' </summary>
    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboEstoque.KeyDown, cboEstoqueDestino.KeyDown
        Try


            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clearing the product code raises txtCodigoProduto_TextChanged, which calls LimpaProduto.
    ''' Choosing another stock therefore drops any product already loaded, and it has to be looked
    ''' up again.
    ''' </summary>
    Private Sub cbEstoque_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboEstoque.SelectedIndexChanged
        Try
            txtCodigoProduto.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The form only closes when AllowClose is True. Any other close request, including the
    ''' window's close box, is cancelled here.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try

            If AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Unchecked sets the date to today. Checked sets it to one day before now. Both use the short
    ''' date format of the current culture, which is also the text that ValidaCampos later tests
    ''' with IsDate.
    ''' </summary>
    Private Sub chkDataOntem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDataOntem.CheckedChanged
        Try
            If chkDataOntem.Checked = False Then
                txtDataTransferencia.Text = Now.ToShortDateString
            Else
                txtDataTransferencia.Text = DateAdd(DateInterval.Day, -1, Now).ToShortDateString
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Atalhos"
    ''' <summary>
    ''' The keypad minus and the main-keyboard minus both open the composition editor for the
    ''' focused row.
    ''' </summary>
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl1.KeyDown
        Try

            If e.KeyCode = Keys.Subtract Then
                EditaComposto()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.OemMinus Then
                EditaComposto()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' The editor opens only for a composite product that has not been processed. The check is
    ''' (Composto And Processado) Or Not Composto, because VB's And binds tighter than Or. For
    ''' example, Composto True with Processado False gives (True And False) Or False = False, so the
    ''' check passes. Composto False always makes the condition true and blocks the editor.
    ''' </summary>
    Private Function EditaComposto() As Boolean
        EditaComposto = False
        Try

            If GridView2.DataRowCount = 0 Then
                Exit Function
            End If

            If GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Composto") = True And GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Processado") = True Or GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Composto") = False Then
                MsgBox("Apenas produtos compostos podem ser editados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The focused row's code, name, quantity and GUID are read as display text and handed
            ' to the dialog. The GUID is the one generated for that row in AdicionaCodigo. The
            ' dialog is modal and is disposed as soon as it closes.
            Dim FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto As New FRM_Almoxarifado_Ajusta_Composicao
            FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto.CodigoProduto = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Produto")
            FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto.NomeProduto = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nome Produto")
            FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto.QuantidadeSaida = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Quantidade Saída")
            FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto.Guid = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "GUID")

            FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto.ShowDialog()
            FRM_Almoxarifado_Ajusta_Composicao_NovoAcerto.Dispose()

            EditaComposto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter on the motive combo sends focus straight to the product code field, skipping any
    ''' controls between them.
    ''' </summary>
    Private Sub cboMotivo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try

            If e.KeyCode = Keys.Enter Then
                txtCodigoProduto.Focus()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#Region "Campos Produto x Digitação"
    ''' <summary>
    ''' Any change to the code, whether typed, filled from the search or rewritten by BuscaProduto,
    ''' clears the loaded product. This keeps a product name from staying next to a different code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodigoProduto.TextChanged


        Try
            LimpaProduto()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter with an empty code does nothing beyond leaving the handler. F2 opens the product
    ''' search, and its choice comes back in ArmazenaCodigoCardapio.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                If txtCodigoProduto.Text <> "" Then
                    BuscaProduto()
                End If
                e.Handled = False
                Exit Sub
            End If
            'F2 - Atalho de pesquisa de produtos
            If e.KeyCode = Keys.F2 Then
                'Chama a tela de pesquisa de produtos
                TelaCardapio(1, "Almoxarifado", True, Config.TemWEB, "", False, "", 0, False)
                'Se tiver retornado algum código de produto
                If ArmazenaCodigoCardapio <> "" Then
                    ' Setting the text clears the previous product through TextChanged before
                    ' BuscaProduto loads the new one.
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    'Realiza a busca de produtos
                    BuscaProduto()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Filtros"
    ''' <summary>
    ''' Only the date is validated here, because ComMTV is False. The motive is not required until
    ''' the item is added in Filtrar. The query filters on the numeric code and on the configured
    ''' store, so a product that exists only in another store is reported as not found.
    ''' </summary>
    Private Function BuscaProduto() As Boolean
        BuscaProduto = False
        Try

            If ValidaCampos(False) = False Then
                BuscaProduto = False
                Exit Function
            End If

            If ComCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "Unidade", "Quantidade Estoque", "Produto Composto", "Processado", "", "", "", ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) = False Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' The code is written back first because writing it raises TextChanged and
            ' LimpaProduto. The remaining fields and the flags are filled only after that.
            txtCodigoProduto.Text = ComCLS.Retorno1
            txtNomeProduto.Text = ComCLS.Retorno2
            txtGrupo.Text = ComCLS.Retorno3
            txtSubgrupo.Text = ComCLS.Retorno4
            txtUnidadeCompra.Text = ComCLS.Retorno6
            txtUnidadeVenda.Text = ComCLS.Retorno9
            txtPrecoCompra.Text = ComCLS.Retorno7
            txtFator.Text = ComCLS.Retorno8
            txtQtdeOrigem.Text = ComCLS.Retorno10
            arzProdutoComposto = CBool(ComCLS.Retorno11)
            arzProdutoProcessado = CBool(ComCLS.Retorno12)

            ' The comparison is case-insensitive because of ToUpper. These three fields are
            ' assigned only here. After a lookup with any other motive, they keep whatever values
            ' they last held, and AdicionaCodigo passes them on with each row.
            If cboMotivo.Text.ToUpper = "DESPERDÍCIO" Then
                _motivoDesperdicio = cboMotivo.Text
                _operadorDesperdicio = txtResponsavel.Text
                _idDesperdicio = ""
            End If

            ' Zero or negative stock blocks a non-composite product or a processed composite one.
            ' An unprocessed composite passes even with stock 0: (True And False) Or False =
            ' False.
            If CDbl2(ComCLS.Retorno10) <= 0 AndAlso (CBool(ComCLS.Retorno11) And CBool(ComCLS.Retorno12) Or arzProdutoComposto = False) Then
                MsgBox("Não existe estoque para a saída !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' The quantity field is enabled only after a successful lookup, and focus moves into
            ' it.
            txtQtdeTransferencia.Enabled = True
            LimpaeFoco(txtQtdeTransferencia, False)

            BuscaProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure. Each failure shows its own message and
    ''' focuses the field concerned. The motive is required only when ComMTV is True, which happens
    ''' when adding an item.
    ''' </summary>
    Private Function ValidaCampos(ByVal ComMTV As Boolean) As Boolean
        ValidaCampos = False
        Try

            If SeVazio(txtDataTransferencia.Text) = True Then
                MsgBox("Data em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataTransferencia, False)
                Exit Function
            End If

            If IsDate(txtDataTransferencia.Text) = False Then
                MsgBox("Data inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataTransferencia, False)
                Exit Function
            End If

            If ComMTV = True And SeVazio(cboMotivo.Text) = True Then
                MsgBox("Escolha o motivo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(cboMotivo, False)
                Exit Function
            End If

            ValidaCampos = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The button and Enter in the quantity field (below) both go through Filtrar, so the same
    ''' checks apply to both.
    ''' </summary>
    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                Filtrar()

                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Monta Grade"
    ''' <summary>
    ''' The checks run in this order: a product must be loaded (its name is filled only by
    ''' BuscaProduto), then the date and motive, then a non-empty quantity. After that come the
    ''' limits on the quantity, and only then is the row added.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try

            If SeVazio(txtNomeProduto.Text) = True Then
                MsgBox("Escolha um produto para saída !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If ValidaCampos(True) = False Then
                Filtrar = False
                Exit Function
            End If


            If SeVazio(txtQtdeTransferencia.Text) = True Then
                MsgBox("Digite a quantidade para a saída !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, False)
                Exit Function
            End If


            ' Only a value that CDbl2 reads as zero or less is refused here. The comparison below
            ' handles the upper limit.
            If CDbl2(txtQtdeTransferencia.Text) <= 0 Then
                MsgBox("Quantidade para saída inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, True)
                Exit Function
            End If

            ' The upper limit uses the same flag rule as the stock check in BuscaProduto. For
            ' example, quantity 5 against 3 available is refused for a non-composite product, but
            ' accepted for an unprocessed composite.
            If CDbl2(txtQtdeTransferencia.Text) > CDbl2(txtQtdeOrigem.Text) AndAlso (arzProdutoComposto And arzProdutoProcessado = True Or arzProdutoComposto = False) Then
                MsgBox("Quantidade superior ao disponível !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, False)
                Exit Function
            End If

            If AdicionaCodigo() = False Then
                MsgBox("Erro ao inserir produto na lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' After a successful add, a count of exactly 1 means this was the first item.
            ' BloqueiaCampos therefore runs once per exit, not for every added row.
            If GridView2.DataRowCount = 1 Then
                BloqueiaCampos()
            End If

            Filtrar = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' For the first item a new DataSet is created before AdicionaItemLista fills it, and only then
    ''' is the grid bound to its first table. Later items are added to the DataSet that is already
    ''' bound, so the grid shows them without rebinding. If the first table is missing, the
    ''' exception is shown and the function returns False.
    ''' </summary>
    Private Function AdicionaCodigo() As Boolean
        AdicionaCodigo = False

        Try

            If GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet

                AdicionaItemLista(txtCodigoProduto.Text,
                                      txtNomeProduto.Text,
                                      txtGrupo.Text,
                                      txtSubgrupo.Text,
                                      txtPrecoCompra.Text,
                                      txtUnidadeCompra.Text,
                                      txtUnidadeVenda.Text,
                                      txtQtdeTransferencia.Text,
                                      txtFator.Text,
                                      cboMotivo.Text,
                                      arzProdutoComposto,
                                      arzProdutoProcessado,
                                      UCase(System.Guid.NewGuid.ToString),
                                      _motivoDesperdicio,
                                      _operadorDesperdicio,
                                      _idDesperdicio)


                Me.GridControl1.DataSource = Me.DataSet_Transferencia.Tables(0)
                AdicionaCodigo = True



                Exit Function
            End If

            AdicionaItemLista(txtCodigoProduto.Text,
                                     txtNomeProduto.Text,
                                     txtGrupo.Text,
                                     txtSubgrupo.Text,
                                     txtPrecoCompra.Text,
                                     txtUnidadeCompra.Text,
                                     txtUnidadeVenda.Text,
                                     txtQtdeTransferencia.Text,
                                     txtFator.Text,
                                     cboMotivo.Text,
                                     arzProdutoComposto,
                                     arzProdutoProcessado,
                                     UCase(System.Guid.NewGuid.ToString),
                                     _motivoDesperdicio,
                                     _operadorDesperdicio,
                                     _idDesperdicio)

            AdicionaCodigo = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region


#Region "Desbloqueios"

    Private Sub BloqueiaCampos()
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub LiberaCampos()
        Try
        Catch ex As Exception
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Finishing is refused while any item is in the grid, so an exit must be saved or cancelled
    ''' first. The confirmation defaults to No.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                MsgBox("Encerre esta saída antes de fechar a tela !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If MsgBox("Encerrar essa tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                FrmClose()
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saving is delegated entirely to VerificaInsertUpdate with True.
    ''' </summary>
    Private Sub btnMenuOperacoesGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGravar.ItemClick
        Try
            VerificaInsertUpdate(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesSelecionarProduto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarProduto.ItemClick
    End Sub

    Private Sub btnMenuOperacoesSelecionarGrupos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarGrupos.ItemClick
    End Sub

    Private Sub btnMenuOperacoesSelecionarSubgrupos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarSubgrupos.ItemClick
    End Sub

    Private Sub btnMenuOperacoesSelecionarFornecedores_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarFornecedores.ItemClick
    End Sub

    Private Sub btnMenuOperacoesCancelamentoLinha_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoLinha.ItemClick
        Try
            ' Removes a single row through ApagaRowGrid, called with an empty string.
            ApagaRowGrid("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when items exist. With an empty grid, FrmClear runs at once.
    ''' </summary>
    Private Sub btnMenuOperacoesCancelamentoTotal_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoTotal.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Deseja cancelar a saída atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            FrmClear()
        Catch ex As Exception
        End Try
    End Sub

#Region "Relatórios"
    Private Sub btnMenuImprimeProdutos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try

            ' Prints the warehouse product list, passing False to ImprimeAlmoxarifado.
            ImprimeAlmoxarifado(False)

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Menu de Cadastros"
    ''' <summary>
    ''' Each registration item opens its screen with False and the configured TemWEB flag, then
    ''' returns.
    ''' </summary>
    Private Sub btnMenuCadastroLojas_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojas.ItemClick
        Try
            TelaCadastroLoja(False, Config.TemWEB)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroEstoque_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
        Try
            TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroProdutos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick
        Try
            TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroComposicoes_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
        Try
            ' CompostoProdutoLOAD is cleared before the composition screen opens.
            ComCLS.EmBranco(CompostoProdutoLOAD)
            TelaCadastroComposicoes(False, Config.TemWEB)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick
        Try

            TelaCadastroGrupoSubgrupo(False, Config.TemWEB)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
#End Region


End Class
