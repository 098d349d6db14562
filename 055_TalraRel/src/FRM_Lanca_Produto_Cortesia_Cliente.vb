' Lets an operator build a list of courtesy products for one customer and record them through a
' stored procedure. On load, the customer name is looked up from the code and store already in the
' customer fields, and the form closes itself if no customer is found. A product code is typed or
' picked from the menu screen and looked up in Estoque. Pressing Enter on the quantity then
' appends the item to an in-memory DataTable bound to GridControl1. Confirming sends one
' stored-procedure call per grid row. PodeFechar gates the Closing handler, so every path that
' closes the form sets it first.
Imports FuncoesDados.UsarCLS
Public Class FRM_Lanca_Produto_Cortesia_Cliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Must be True before Me.Close, or the Closing handler cancels the close; the load-failure
    ''' path and FechaTela set it.
    ''' </summary>
    Private PodeFechar As Boolean
    Private regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"
    Private DataSet_Estoque As DataSet
    Private DataTable_Estoque As DataTable
    Private DataSet_Estoque_Destino As DataSet
    Private DataTable_Estoque_Destino As DataTable
    ''' <summary>
    ''' Holds the list shown in the grid; the table is rebuilt each time an item is added while the
    ''' grid shows no rows.
    ''' </summary>
    Dim DataSet_Transferencia As DataSet
    Dim DataTable_Transferencia As DataTable
    Dim DataSet_Fornecedores As DataSet
    Dim DataTable_Fornecedores As DataTable
    ''' <summary>
    ''' Scratch row reused by AdicionaItemLista for each item it appends.
    ''' </summary>
    Dim ItemDataRow As DataRow
    Dim DataTABLE_Pedido As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs PageLoad once. When PageLoad reports failure, because the customer is missing or an
    ''' exception occurred, the form allows closing and closes before it is used.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not (PageLoad()) Then
                PodeFechar = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As System.Exception
            Exit Sub
        End Try
    End Sub

#Region " Funcoes e Sub's "

#Region " Funções Principais "

    ''' <summary>
    ''' Returns True only when the customer lookup succeeds. A missing customer and any exception
    ''' both leave the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Dim RetornoLocal As Boolean = False
        RotinaErro = "PageLoad1"

        Try

            FormularioProgramaErro = "Lancamento de Produtos Cortesia"
            ExeProgramaErro = "TalraRel"

            LimpaCampos()

            ' Val keeps the SQL numeric: non-numeric text yields 0 and leading digits are kept, so
            ' a code of "12abc" queries code 12 instead of failing. The found name comes back in
            ' Retorno1.
            If Not (ProcuraCampos1("Nome Cliente", ConexaoDados, "SELECT [Nome Cliente] FROM Clientes WHERE [Código Cliente] = " & Val(txtCodigoCliente.Text) & " AND [Loja] = " & Val(txtLojaCliente.Text), False)) Then
                Call MontaMsgBox("Cliente não encontrado!", 3, paf_nome)
                Exit Function
            Else
                txtNomeCliente.Text = Retorno1
                Application.DoEvents()
            End If

            RetornoLocal = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return RetornoLocal

    End Function

    ''' <summary>
    ''' Clears the product entry fields and unbinds the grid. That makes DataRowCount 0, so the next
    ''' added item rebuilds the table from scratch.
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
    ''' Leaves the product code as it is. It is called whenever the code text changes, so a stale
    ''' name or quantity never sits next to a different code.
    ''' </summary>
    Private Sub LimpaProduto()

        Try
            txtNomeProduto.Text = ""
            txtQtde.Text = ""
        Catch ex As Exception
        End Try


    End Sub

    Private Sub AjustaAlinhamento()

        Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Etiqueta_Codigo_Barras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' 27 is the Escape key code; it goes through the same confirmation as the exit button.
            If e.KeyCode = 27 Then
                FechaTela()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the list has rows; an empty list closes straight away.
    ''' PodeFechar is raised just before Close so the Closing handler lets the close through.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Encerrar essa tela?", 4, paf_nome) = vbNo Then
                    Exit Sub
                End If
            End If
            Call LimpaCampos()
            PodeFechar = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            Call LimpaProduto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try

            ' Enter on an empty code confirms the whole list, but only if it has rows. Enter with
            ' a code looks that product up.
            If e.KeyCode = Keys.Enter Then

                If txtCodigoProduto.Text = "" Then
                    If GridView2.DataRowCount > 0 Then
                        InserirProdutosCortesia()
                    End If
                Else
                    Call BuscaProduto()
                End If

                e.Handled = False
                Exit Sub

            ElseIf e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Space Then

                ' F2 or Space opens the menu picker. Its choice arrives in ArmazenaCodigoCardapio,
                ' and an empty value means nothing was picked.
                TelaCardapio(0, "Cardápio", False, False, "")
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    Call BuscaProduto()
                End If

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the code exists in Estoque for the configured store; a miss shows a
    ''' message and leaves the name empty.
    ''' </summary>
    Private Function BuscaProduto() As Boolean

        BuscaProduto = False

        Try

            ' The looked-up values come back in Retorno1 and Retorno2 in the order the field names
            ' are listed, so Retorno1 is the code and Retorno2 the name.
            If Not (ProcuraCampos("Código Produto", "Nome Produto", "Preço Venda", "", "", "", "", "", "", "", ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & Formata_Numerico_Dados(txtCodigoProduto.Text) & " AND Loja = " & ConfigLoja, TemWEB)) Then
                Call MontaMsgBox("Produto não encontrado!", 2, paf_nome)
                Call LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            Else
                ' Writing the code fires TextChanged, which clears name and quantity through
                ' LimpaProduto. The name and the default quantity of 1 must therefore be set after
                ' this line, not before.
                txtCodigoProduto.Text = Retorno1
                txtNomeProduto.Text = Retorno2
                txtQtde.Text = 1
                Call LimpaeFoco(txtQtde, False)
            End If

            BuscaProduto = True

        Catch ex As Exception
        End Try

    End Function

    Private Sub txtQtdeLinhas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyDown

        Try

            ' 13 is Enter: it validates the current product and adds it to the list.
            If e.KeyCode = 13 Then
                Call Filtrar()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Validates the entry before adding it. An empty name means no product lookup has succeeded
    ''' since the code last changed, and a quantity that CDblMister reads as 0 is rejected. Items go
    ''' into the list with price 0.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False
        RotinaErro = "Filtrar"

        Try

            If txtNomeProduto.Text = "" Then
                MsgBox("Escolha um produto!", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If

            If CDblMister(txtQtde.Text) = 0 Then
                Call MontaMsgBox("Quantidade inválida!", 2, paf_nome)
                Call LimpaeFoco(txtQtde, True)
                Exit Function
            End If

            'Insere na grid
            If Not AdicionaCodigo(txtCodigoProduto.Text, txtNomeProduto.Text, 0, txtQtde.Text, True) Then
                Call MontaMsgBox("Erro ao inserir produto na lista!", 2, paf_nome)
                Exit Function
            End If

            Filtrar = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ' Adiciona na grid
    Private Function AdicionaCodigo(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean

        ' Binds the grid only when it was empty, because that is when AdicionaItemLista builds a
        ' new table. Later items go into the table that is already bound and appear through the
        ' binding.
        Dim RetornoLocal As Boolean = False
        RotinaErro = "AdicionaCodigo"

        Try


            If GridView2.DataRowCount = 0 Then

                ' When the grid is empty, AdicionaItemLista replaces this DataSet with its own, so
                ' the DataSet bound below is the one holding the new row.
                DataSet_Transferencia = New DataSet()

                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)

                GridControl1.DataSource = DataSet_Transferencia.Tables(0)

            Else

                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)

            End If

            RetornoLocal = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return RetornoLocal

    End Function

    ''' <summary>
    ''' Appends one row to the first table of DataSet_Transferencia, first creating that table with
    ''' four columns whenever the grid shows no rows. Price and quantity are Decimal columns, so the
    ''' string arguments are converted on assignment; text that cannot convert raises an error that
    ''' makes this return False. With Verificar True, focus returns to the product code box for the
    ''' next item.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean

        Dim RetornoLocal As Boolean = False
        RotinaErro = "AdicionaItemLista"

        Try

            If GridView2.DataRowCount = 0 Then

                DataSet_Transferencia = New DataSet()
                DataTable_Transferencia = New DataTable()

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

            If Verificar Then LimpaeFoco(txtCodigoProduto, True)

            RetornoLocal = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return RetornoLocal

    End Function

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime; any other value leaves the
    ''' DataColumn default type, String. Returns False if the add fails, for instance on a duplicate
    ''' column name.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        Dim RetornoLocal As Boolean = False
        RotinaErro = "AdicionaColuna"

        Try

            Dim Coluna1 As New System.Data.DataColumn

            Coluna1.ColumnName = Coluna

            Select Case Tipo

                'Número
                Case 1

                    Coluna1.DataType = System.Type.GetType("System.Decimal")

                    'Texto
                Case 2

                    Coluna1.DataType = System.Type.GetType("System.String")

                    'Data Hora
                Case 3

                    Coluna1.DataType = System.Type.GetType("System.DateTime")

            End Select

            DTable.Columns.Add(Coluna1)

            RetornoLocal = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        Return RetornoLocal

    End Function


#End Region

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            TelaCadastroProdutos(False, TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            TelaCadastroGrupoSubgrupo(False, TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels every close attempt, including the window's own close box, unless PodeFechar has
    ''' been set.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If PodeFechar Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Recomputes the grid's row, group and total summaries after the rows change.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()

        Try

            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Confirms only when the list has rows, then clears the fields and the grid and returns focus
    ''' to the product code.
    ''' </summary>
    Private Sub PbMenuCancelaTudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelaTudo.Click
        Try

            ' Verificação para nao limpar lista de pedidos
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Limpar tudo?", 5, paf_nome) = vbNo Then
                    Exit Sub
                End If
            End If

            Call LimpaCampos()
            Call txtCodigoProduto.Focus()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelaLinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelaLinha.Click
        Try
            Call RemoveItem("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha means the focused row, after a confirmation. Any other value is taken as a
    ''' row handle and deleted without asking. Returns False on an empty grid or a declined prompt.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean

        RemoveItem = False
        RotinaErro = "RemoveItem"

        Try

            If GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If

            If Linha = "" Then

                If MontaMsgBox("Deseja remover o item selecionado?", 5, paf_nome) = vbNo Then
                    RemoveItem = False
                    Exit Function
                End If
                GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                ' The string is converted implicitly to the Integer row handle that DeleteRow
                ' takes, so non-numeric text raises an error that is handled below.
                GridView2.DeleteRow(Linha)
            End If
            RemoveItem = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub cbEtiqueta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Enter moves focus to the next control by sending Tab, and Handled keeps the Enter
            ' character from reaching the control.
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disables the action menus, code entry and exit while rows are being sent, so the list cannot
    ''' change during the loop.
    ''' </summary>
    Private Sub BloqueiaMenus()
        Try
            BloqueiaMenu(PbMenuConfirma)
            BloqueiaMenu(PbMenuCancelaTudo)
            BloqueiaMenu(PbMenuCancelaLinha)
            txtCodigoProduto.Enabled = False
            PbMenuOperacoes.Enabled = False
            PbMenuFim.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables everything and restores the F3, F8 and F9 shortcuts on the three action menus.
    ''' </summary>
    Private Sub DesbloqueiaMenus()
        Try
            DesbloqueiaMenu(PbMenuConfirma, System.Windows.Forms.Shortcut.F3)
            DesbloqueiaMenu(PbMenuCancelaTudo, System.Windows.Forms.Shortcut.F8)
            DesbloqueiaMenu(PbMenuCancelaLinha, System.Windows.Forms.Shortcut.F9)
            txtCodigoProduto.Enabled = True
            PbMenuOperacoes.Enabled = True
            PbMenuFim.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub PbMenuConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConfirma.Click
        Try
            InserirProdutosCortesia()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sends each grid row as one call to Produto_Cortesia_Cliente_Inserir. Each call carries the
    ''' customer code, store, product code, quantity, cash date, a False flag and the user name.
    ''' Returns True only when every row was sent.
    ''' </summary>
    Private Function InserirProdutosCortesia() As Boolean
        InserirProdutosCortesia = False
        RotinaErro = "InserirProdutosCortesia"

        Try

            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem produtos para ser lançado!", 2, paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Lançar o(s) produto(s) da lista?", 4, paf_nome) = vbNo Then
                Exit Function
            End If

            Call BloqueiaMenus()
            Me.Cursor = Cursors.WaitCursor

            Dim SQL As String
            Dim CONTA As Integer

            ' Row handles 0 to DataRowCount-1 are used as indexes; no row is deleted inside the
            ' loop until a failure ends it.
            For CONTA = 0 To GridView2.DataRowCount - 1

                SQL = "Execute Produto_Cortesia_Cliente_Inserir "

                SQL += Formata_Numerico_Dados(txtCodigoCliente.Text)
                SQL += "," & Formata_Numerico_Dados(txtLojaCliente.Text)
                SQL += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(CONTA, "Código Produto"))
                SQL += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(CONTA, "Quantidade"))
                SQL += "," & Formata_Data_Dados_ST(ConfigDataCaixa)
                SQL += "," & Formata_Booelano_Dados(False)
                SQL += "," & Formata_Texto_Dados(ConfigUsuarioNome)

                ' The loop stops at the first failed call. Rows sent before it are already
                ' recorded, and are removed from the list.
                If Not (InserirAtualizaRegistro(ConexaoDados, SQL, False)) Then
                    ' Removes the top row CONTA times. If the call for index 2 fails, rows 0 and 1
                    ' are removed and the failed row becomes the first, so a retry sends only the
                    ' rows not yet recorded.
                    Dim j As Integer
                    For j = 1 To CONTA
                        GridView2.DeleteRow(0)
                    Next
                    Call MontaMsgBox("Erro ao lançar produto cortesia!", 3, paf_nome)
                    Exit Function
                End If

            Next

            ' Success clears the grid, so the next item starts a fresh table.
            Call LimpaCampos()
            Call LimpaeFoco(txtCodigoProduto, False)

            Me.Cursor = Cursors.Default
            Call MontaMsgBox("Produtos lançados com sucesso!", 1, paf_nome)

            InserirProdutosCortesia = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            Call MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early returns and the failure path, so the menus
            ' are never left locked.
            Call DesbloqueiaMenus()
            Me.Cursor = Cursors.Default
        End Try

    End Function
End Class
