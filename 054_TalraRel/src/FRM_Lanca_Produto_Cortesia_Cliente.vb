' Runs a screen that posts courtesy products to the customer whose code and store are in
' txtCodigoCliente and txtLojaCliente. On load, the customer's name is looked up, and the form
' closes if there is no match. The user then enters product codes, typing them or picking from the
' menu screen, with a quantity for each. Each pair becomes a row in an in-memory DataTable bound
' to GridControl1. Confirming posts every row through one stored procedure call per row, and the
' Closing handler blocks every close that does not first set PodeFechar.
Imports Controles
Imports System.ServiceModel
Imports ClassesMisterChefNet
Public Class FRM_Lanca_Produto_Cortesia_Cliente
    ''' <summary>
    ''' Gate read by the Closing handler: while False, every close attempt is cancelled, so only
    ''' FechaTela and a failed PageLoad can actually close the form.
    ''' </summary>
    Private PodeFechar As Boolean
    Private DataSet_Estoque As DataSet
    Private DataTable_Estoque As DataTable
    Private DataSet_Estoque_Destino As DataSet
    Private DataTable_Estoque_Destino As DataTable
    ''' <summary>
    ''' Holds the single "Tabela" table shown in the grid; it is rebuilt whenever the grid has no
    ''' rows.
    ''' </summary>
    Private DataSet_Transferencia As DataSet
    Private DataTable_Transferencia As DataTable
    Private DataSet_Fornecedores As DataSet
    Private DataTable_Fornecedores As DataTable
    Private DataTABLE_Pedido As DataTable
    Private ItemDataRow As DataRow
    Private regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"

    ''' <summary>
    ''' Registers the skin assembly before anything else runs. If PageLoad reports failure,
    ''' PodeFechar is set first so that the Close call here is not cancelled by the Closing handler.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If PageLoad() = False Then
                PodeFechar = True
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the customer lookup succeeds; on an exception it logs the error and
    ''' stays False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' These names tag any error reported later through MontaMsgErro and MontaInsertErro on
            ' this screen.
            ClasseFuncoesGerais.FormularioProgramaErro = "Lancamento de Produtos Cortesia"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            LimpaCampos()


            ' Val turns the customer text boxes into numbers before they go into the query, so
            ' text such as "12a" becomes 12 and empty text becomes 0. A zero code then simply
            ' finds no customer.
            If FuncoesDados.ComCLS.ProcuraCampos1("Nome Cliente", Configuracoes.Config.ConexaoDados, "SELECT [Nome Cliente] FROM Clientes WHERE [Código Cliente] = " & Val(Me.txtCodigoCliente.Text) & " AND [Loja] = " & Val(Me.txtLojaCliente.Text), False) = False Then
                FuncoesDados.MontaMsgBox("Cliente não encontrado!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            Else
                Me.txtNomeCliente.Text = FuncoesDados.ComCLS.Retorno1
            End If

            Application.DoEvents()

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unbinding the grid drops DataRowCount to 0, so the next AdicionaItemLista call builds a
    ''' fresh table instead of appending to the old one.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtCodigoProduto.Text = ""
            txtNomeProduto.Text = ""
            txtQtde.Text = ""

            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every edit of the product code, so a name or quantity can never belong to an earlier
    ''' code; Filtrar relies on this to demand a fresh lookup.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            Me.txtNomeProduto.Text = ""
            Me.txtQtde.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AjustaAlinhamento()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Etiqueta_Codigo_Barras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the list has rows; an empty list closes at once. PodeFechar
    ''' is set just before Close so the Closing handler lets it through.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If Me.GridView2.DataRowCount > 0 Then
                If FuncoesDados.MontaMsgBox("Encerrar essa tela?", 4, Configuracoes.Config.paf_nome) = vbNo Then
                    Exit Sub
                End If
            End If

            LimpaCampos()
            PodeFechar = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaProduto()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on an empty code posts the list when it has rows, and Enter with a code looks the
    ''' product up. F2 or Space opens the menu picker, and a non-empty stored code means a product
    ''' was chosen there.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.txtCodigoProduto.Text = "" Then
                    If Me.GridView2.DataRowCount > 0 Then
                        InserirProdutosCortesia()
                    End If
                Else
                    BuscaProduto()
                End If

                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Space Then
                FuncoesDados.TelaCardapio(0, "Cardápio", False, False, "", False, "", 0, False)
                If FuncoesDados.ArmazenaCodigoCardapio <> "" Then
                    Me.txtCodigoProduto.Text = FuncoesDados.ArmazenaCodigoCardapio
                    BuscaProduto()
                End If

                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks the product up in Estoque for the configured store. On success it fills the code, name
    ''' and a default quantity of 1, then moves focus to the quantity box.
    ''' </summary>
    Private Function BuscaProduto() As Boolean
        BuscaProduto = False
        Try
            If FuncoesDados.ComCLS.ProcuraCampos("Código Produto", "Nome Produto", "Preço Venda", "", "", "", "", "", "", "", FuncoesDados.ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoProduto.Text) & " AND Loja = " & ClasseFuncoesGerais.ConfigLoja, Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Produto não encontrado!", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtCodigoProduto, True)
                Exit Function
            Else
                ' The code must be written before the name and quantity: this assignment fires
                ' TextChanged, which clears them through LimpaProduto. Reversing the order would
                ' leave them blank.
                Me.txtCodigoProduto.Text = FuncoesDados.ComCLS.Retorno1
                Me.txtNomeProduto.Text = FuncoesDados.ComCLS.Retorno2
                Me.txtQtde.Text = 1

                FuncoesDados.LimpaeFoco(Me.txtQtde, False)
            End If

            BuscaProduto = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Enter in the quantity box adds the current product to the list through Filtrar.
    ''' </summary>
    Private Sub txtQtdeLinhas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Filtrar()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a product has been looked up and that its quantity is nonzero, then appends it
    ''' to the list with a unit price of 0.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            If Me.txtNomeProduto.Text = "" Then
                MsgBox("Escolha um produto!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' CDblMister decides the numeric value; a result of exactly 0 rejects the entry, while
            ' any other value, negative included, is passed on.
            If FuncoesDados.CDblMister(Me.txtQtde.Text) = 0 Then
                FuncoesDados.MontaMsgBox("Quantidade inválida!", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(Me.txtQtde, True)
                Exit Function
            End If

            If FuncoesDados.CDblMister(Me.txtQtde.Text) = 0 Then
                Me.txtQtde.Text = 1
            End If

            If Not AdicionaCodigo(Me.txtCodigoProduto.Text, Me.txtNomeProduto.Text, 0, Me.txtQtde.Text, True) = True Then
                FuncoesDados.MontaMsgBox("Erro ao inserir produto na lista!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            Else
                Filtrar = True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' On the first item, the grid is bound only after AdicionaItemLista has built the table,
    ''' because Tables(0) does not exist before that call. Later items are added to the already
    ''' bound table, and the grid shows them through the binding.
    ''' </summary>
    Private Function AdicionaCodigo(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean
        AdicionaCodigo = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)
                GridControl1.DataSource = DataSet_Transferencia.Tables(0)
            Else
                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)
            End If

            AdicionaCodigo = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When the grid is empty, the DataSet is recreated with four columns, two of text and two of
    ''' Decimal. Each call then appends one row, and the string price and quantity are converted to
    ''' Decimal when they are assigned. For example, a quantity of "3" is stored as 3D.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean
        AdicionaItemLista = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable

                DataSet_Transferencia.Tables.Clear()

                DataTable_Transferencia.TableName = "Tabela"

                AdicionaColuna(DataTable_Transferencia, "Código Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Preço Venda", 1)
                AdicionaColuna(DataTable_Transferencia, "Quantidade", 1)

                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)
            End If


            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Preço Venda") = PrecoUn
            ItemDataRow("Quantidade") = Quantidade

            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)

            ' Verificar True clears the code box and returns focus to it, ready for the next
            ' product.
            If Verificar = True Then
                FuncoesDados.LimpaeFoco(Me.txtCodigoProduto, True)
            End If

            AdicionaItemLista = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime. Any other value leaves the
    ''' DataColumn at its default type of String.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim NovaColuna As DataColumn = New DataColumn()
            NovaColuna.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    'Decimal
                    NovaColuna.DataType = Type.GetType("System.Decimal")
                Case 2
                    'String
                    NovaColuna.DataType = Type.GetType("System.String")
                Case 3
                    'Datas
                    NovaColuna.DataType = Type.GetType("System.DateTime")
            End Select

            DTable.Columns.Add(NovaColuna)

            AdicionaColuna = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FuncoesDados.TelaCadastroProdutos(False, Configuracoes.Config.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FuncoesDados.TelaCadastroGrupoSubgrupo(False, Configuracoes.Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the close unless PodeFechar is True, which keeps the window open when the user
    ''' clicks its close button.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If PodeFechar = True Then
                e.Cancel = False
                Exit Sub
            End If

            e.Cancel = True

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates the grid's summaries, both group totals and overall totals, so they match the
    ''' current rows.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            Me.GridView2.UpdateSummary()
            Me.GridView2.UpdateGroupSummary()
            Me.GridView2.UpdateTotalSummary()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha removes the focused row after a confirmation. Any other value is read with
    ''' CInt as a row handle and deleted without asking, so non-numeric text ends in the Catch
    ''' block.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean
        RemoveItem = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If

            If Linha = "" Then
                If FuncoesDados.MontaMsgBox("Deseja remover o item selecionado?", 5, Configuracoes.Config.paf_nome) = vbNo Then
                    RemoveItem = False
                    Exit Function
                End If

                Me.GridView2.DeleteRow(Me.GridView2.FocusedRowHandle)
            Else
                Me.GridView2.DeleteRow(CInt(Linha))
            End If

            RemoveItem = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns Enter into Tab so that focus moves to the next control, and marks the key as handled.
    ''' </summary>
    Private Sub cbEtiqueta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disables the confirm and cancel menus, product entry, the operations menu and the exit
    ''' button while rows are being posted, so the list cannot change during the loop.
    ''' </summary>
    Private Sub BloqueiaMenus()
        Try
            FuncoesDados.BloqueiaMenu(btnMenuConfirma)
            FuncoesDados.BloqueiaMenu(btnMenuCancelaTudo)
            FuncoesDados.BloqueiaMenu(btnMenuCancelaLinha)

            txtCodigoProduto.Enabled = False
            btnMenuOperacoes.Enabled = False
            btnFim.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables what BloqueiaMenus disabled and restores the F3, F8 and F9 shortcuts on the three
    ''' menus.
    ''' </summary>
    Private Sub DesbloqueiaMenus()
        Try
            FuncoesDados.DesbloqueiaMenu(btnMenuConfirma, Shortcut.F3)
            FuncoesDados.DesbloqueiaMenu(btnMenuCancelaTudo, Shortcut.F8)
            FuncoesDados.DesbloqueiaMenu(btnMenuCancelaLinha, Shortcut.F9)

            txtCodigoProduto.Enabled = True
            btnMenuOperacoes.Enabled = True
            btnFim.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs at least one row and a Yes answer. Each call sends the customer code and store, the
    ''' row's product code and quantity, the cash date, a False flag and the user name.
    ''' </summary>
    Private Function InserirProdutosCortesia() As Boolean
        InserirProdutosCortesia = False

        Try
            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem produtos para ser lançado!", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Lançar o(s) produto(s) da lista?", 4, Configuracoes.Config.paf_nome) = vbNo Then
                InserirProdutosCortesia = False
                Exit Function
            End If

            BloqueiaMenus()
            Dim i As Integer
            Dim SQLExecute As String

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Each row is a separate stored procedure call. If one fails, the loop stops, but the
            ' rows before it are already saved and are removed from the list. Confirming again
            ' posts only the remaining rows.
            For i = 0 To Me.GridView2.DataRowCount - 1
                SQLExecute = "Execute Produto_Cortesia_Cliente_Inserir "
                SQLExecute = SQLExecute & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoCliente.Text)
                SQLExecute = SQLExecute & "," & FuncoesDados.Formata_Numerico_Dados(Me.txtLojaCliente.Text)
                ' Values are read as the grid's display text and then formatted as numbers for the
                ' SQL string.
                SQLExecute = SQLExecute & "," & FuncoesDados.Formata_Numerico_Dados(Me.GridView2.GetRowCellDisplayText(i, "Código Produto"))
                SQLExecute = SQLExecute & "," & FuncoesDados.Formata_Numerico_Dados(Me.GridView2.GetRowCellDisplayText(i, "Quantidade"))
                SQLExecute = SQLExecute & "," & FuncoesDados.Formata_Data_Dados_ST(Configuracoes.Config.ConfigDataCaixa, "-", False)
                SQLExecute = SQLExecute & "," & FuncoesDados.Formata_Booelano_Dados(False)
                SQLExecute = SQLExecute & "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)

                If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, SQLExecute, False) = False Then
                    Dim j As Integer
                    ' Row i is the one that failed, so rows 0 to i-1 were saved. Deleting row 0 i
                    ' times removes exactly those rows. For example, a failure at i = 2 deletes
                    ' two rows, and the failed row moves to the top.
                    For j = 1 To i
                        Me.GridView2.DeleteRow(0)
                    Next
                    FuncoesDados.MontaMsgBox("Erro ao lançar produto cortesia!", 3, Configuracoes.Config.paf_nome)
                    ' Leaving here still runs the Finally block, so the menus come back and the
                    ' cursor is reset even after a partial failure.
                    Exit Function
                End If
            Next

            ' After a full success the whole list is cleared, and focus goes back to the product
            ' code.
            LimpaCampos()
            FuncoesDados.LimpaeFoco(Me.txtCodigoProduto, False)

            Me.Cursor = System.Windows.Forms.Cursors.Default

            FuncoesDados.MontaMsgBox("Produtos lançados com sucesso!", 1, Configuracoes.Config.paf_nome)

            InserirProdutosCortesia = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success, on failure and on an exception alike, so the screen is never left
            ' locked.
            DesbloqueiaMenus()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function


    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuConfirma_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfirma.ItemClick
        Try
            InserirProdutosCortesia()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the list has rows, then clears everything and returns focus
    ''' to product entry.
    ''' </summary>
    Private Sub btnMenuCancelaTudo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaTudo.ItemClick
        Try
            If Me.GridView2.DataRowCount > 0 Then
                If FuncoesDados.MontaMsgBox("Limpar tudo?", 5, Configuracoes.Config.paf_nome) = vbNo Then
                    Exit Sub
                End If
            End If

            LimpaCampos()
            Me.txtCodigoProduto.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused row after the confirmation inside RemoveItem.
    ''' </summary>
    Private Sub btnMenuCancelaLinha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaLinha.ItemClick
        Try
            RemoveItem("")
        Catch ex As Exception
        End Try
    End Sub
End Class
