' Builds a list of products for barcode label printing. The user enters or picks a product code,
' which is looked up in the Estoque table for the configured store, then sets a label count, and
' the product is appended to an in-memory DataTable bound to the grid; printing is passed to
' ImprimirEtiquetas. The methods share the DataSet_Transferencia, DataTable_Transferencia and
' ItemDataRow fields, and GridView2.DataRowCount = 0 is the signal to rebuild the table.
' BuscaProduto must run before Filtrar, because only a successful lookup fills the name that
' Filtrar requires. PodeFechar must be set before Close, or the Closing handler cancels it.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Web

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad fails, PodeFechar is set first so the Closing handler lets the form close
    ''' instead of cancelling.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If PageLoad() = False Then
                PodeFechar = True
                Me.Close()
                Exit Sub
            End If

            ' Processes pending window messages so the form can repaint once setup has finished.
            Application.DoEvents()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes. An exception is shown and logged through
    ''' UsarCLS and returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        ' RotinaErro is set before any work so errors logged from this routine carry its tag.
        UsarCLS.RotinaErro = "PageLoad1"

        Try

            UsarCLS.FormularioProgramaErro = "Impressao de Etiquetas de Codigo de Barras"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            LimpaCampos()

            ' Throws if the combo has no items; the Catch then returns False and the form closes.
            cbEtiqueta.SelectedIndex = 0

            HelpModeloEtiqueta()

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Resets the single-product and interval fields and unbinds the grid.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            txtCodigoProduto.Text = ""
            txtNomeProduto.Text = ""
            txtQtdeLinhas.Text = ""
            txtPrecoCompra.Text = ""

            ' Unbinding drops DataRowCount to zero, so the next AdicionaItemLista builds a fresh
            ' table.
            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = True

            LimpaCamposIntervalo()

        Catch ex As Exception
        End Try

    End Sub

    'APENAS PRODUTO UNITARIO
    Private Sub LimpaCamposUnitario()

        Try
            txtCodigoProduto.Text = ""
            txtNomeProduto.Text = ""
            txtQtdeLinhas.Text = ""
        Catch ex As Exception
        End Try

    End Sub

    'APENAS INTERVALO
    Private Sub LimpaCamposIntervalo()

        Try
            txtCodigoInicial.Text = ""
            txtCodigoFinal.Text = ""
            txtQtdeLinhasIntervalo.Text = ""
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the typed code but clears the values derived from it, so a stale name cannot pass
    ''' Filtrar's product check.
    ''' </summary>
    Private Sub LimpaProduto()

        Try
            txtNomeProduto.Text = ""
            txtQtdeLinhas.Text = ""
            txtPrecoCompra.Text = ""
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Puts code, name and quantity on one row (labels at 25, boxes at 41) and price on the row
    ''' below (62/78), each label 16 pixels above its box.
    ''' </summary>
    Private Sub AjustaAlinhamento()
        Try

            lblCodigoProduto.Top = 25
            txtCodigoProduto.Top = 41
            lblNomeProduto.Top = 25
            txtNomeProduto.Top = 41
            lblQtdeLinhas.Top = 25
            txtQtdeLinhas.Top = 41
            lblPrecoCompra.Top = 62
            txtPrecoCompra.Top = 78

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Etiqueta_Codigo_Barras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the list has rows; answering No leaves the form open.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If GridView2.DataRowCount > 0 Then

                If MontaMsgBox("Encerrar essa tela?", 4, UsarCLS.paf_nome) = vbNo Then
                    Exit Sub
                End If

            End If

            LimpaCampos()

            ' Must be set before Close, otherwise the Closing handler cancels it.
            PodeFechar = True

            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Any edit to the code invalidates the looked-up name, price and quantity.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaProduto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter looks up the typed code. F2 opens the product picker and, if it leaves a code in
    ''' ArmazenaCodigoCardapio, looks that code up.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                If txtCodigoProduto.Text <> "" Then
                    BuscaProduto()
                End If

                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F2 Then

                TelaCardapio(1, "Compras", True, UsarCLS.TemWEB, "")

                If ArmazenaCodigoCardapio <> "" Then
                    ' Setting Text fires TextChanged, which clears the fields before BuscaProduto
                    ' fills them again.
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    BuscaProduto()
                End If

                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the product exists for this store and is not already in the grid. On
    ''' success it fills the name and price, defaults the quantity to 1 and moves focus to the
    ''' quantity box.
    ''' </summary>
    Private Function BuscaProduto() As Boolean

        BuscaProduto = False

        Dim r As Integer

        Try

            ' ProcuraCampos returns False when no row matches. Otherwise it exposes the values of
            ' the three named columns, in order, as Retorno1 to Retorno3.
            If UsarCLS.ProcuraCampos("Código Produto", "Nome Produto", "Preço Venda", _
                                     "", "", "", _
                                     "", "", "", "", _
                                     ConexaoFuncoesDados, _
                                     "SELECT * FROM Estoque " & _
                                     "WHERE [Código Produto] = " & Formata_Numerico_Dados(txtCodigoProduto.Text) & " " & _
                                     "AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then

                MontaMsgBox("Produto não encontrado!", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)

                Exit Function
            Else
                txtCodigoProduto.Text = UsarCLS.Retorno1
                txtNomeProduto.Text = UsarCLS.Retorno2
                ' The price is shown with two decimals, for example 5 appears as 5.00 or 5,00
                ' depending on the culture.
                txtPrecoCompra.Text = FormatNumber(UsarCLS.Retorno3, 2)
            End If

            If GridView2.DataRowCount > 0 Then

                For r = 0 To GridView2.DataRowCount - 1
                    ' Compares the grid's display text with the value CDblMister gives for the
                    ' code, so a product already listed is rejected.
                    If GridView2.GetRowCellDisplayText(r, "Código Produto") = CDblMister(txtCodigoProduto.Text) Then
                        MontaMsgBox("Este produto já está na lista!", 2, UsarCLS.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)

                        Exit Function
                    End If
                Next

            End If

            txtQtdeLinhas.Text = 1

            txtQtdeLinhas.Focus()

            BuscaProduto = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Enter in the quantity box adds the current product to the list.
    ''' </summary>
    Private Sub txtQtdeLinhas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeLinhas.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                Filtrar()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Adds the current product only when a lookup has filled its name and the quantity is
    ''' non-zero. A zero quantity clears the box and returns focus to it.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False

        UsarCLS.RotinaErro = "Filtrar"

        Try
            If txtNomeProduto.Text = "" Then
                MontaMsgBox("Escolha um produto!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If CDblMister(txtQtdeLinhas.Text) = 0 Then
                MontaMsgBox("Quantidade de etiquetas inválida!", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtQtdeLinhas, True)
                Exit Function
            End If

            If CDblMister(txtQtdeLinhas.Text) = 0 Then
                txtQtdeLinhas.Text = 1
            End If

            ' Verificar = True makes a duplicate show a message and clear the code box.
            If AdicionaCodigo(txtCodigoProduto.Text, txtNomeProduto.Text, txtPrecoCompra.Text, txtQtdeLinhas.Text, True) = False Then
                MontaMsgBox("Erro ao inserir produto na lista!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Filtrar = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds one product and, on the first item, binds the grid to the table that holds it. Later
    ''' rows appear through that binding.
    ''' </summary>
    Private Function AdicionaCodigo(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean

        AdicionaCodigo = False

        UsarCLS.RotinaErro = "AdicionaCodigo"

        Try

            If GridView2.DataRowCount = 0 Then

                DataSet_Transferencia = New DataSet

                'INSERE PRIMEIRO ITEM DA LISTA
                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)

                ' Binding after the first row exists means the later Rows.Add calls update the
                ' grid directly.
                GridControl1.DataSource = DataSet_Transferencia.Tables(0)

            Else

                'JA TEM ITENS NA LISTA
                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)

            End If

            AdicionaCodigo = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' When the grid is empty, creates the table with code and name as String and price and
    ''' quantity as Decimal. It then rejects duplicates and appends a row. A duplicate returns
    ''' False, which AdicionaCodigo ignores, so the only feedback is the message here.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean

        AdicionaItemLista = False

        UsarCLS.RotinaErro = "AdicionaItemLista"

        Dim r As Integer

        Try

            If GridView2.DataRowCount = 0 Then

                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable

                ' The table is added to the DataSet only when it is created, so Tables(0) is
                ' always this table afterwards.
                DataSet_Transferencia.Tables.Clear()

                DataTable_Transferencia.TableName = "Tabela"

                AdicionaColuna(DataTable_Transferencia, "Código Produto", 2) 'STRING
                AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2) 'STRING
                AdicionaColuna(DataTable_Transferencia, "Preço Venda", 1) 'DECIMAL
                AdicionaColuna(DataTable_Transferencia, "Quantidade", 1) 'DECIMAL

                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)

            End If

            If GridView2.DataRowCount > 0 Then

                For r = 0 To GridView2.DataRowCount - 1
                    ' The product is treated as already listed when any row's code text matches
                    ' the value CDblMister gives for the incoming code.
                    If GridView2.GetRowCellDisplayText(r, "Código Produto") = UsarCLS.CDblMister(CodigoProduto) Then
                        If Verificar = True Then
                            MontaMsgBox("Este produto já está na lista!", 2, UsarCLS.paf_nome)
                            LimpaeFoco(txtCodigoProduto, True)
                        End If
                        ' Without Verificar, a duplicate is skipped silently.
                        Exit Function
                    End If
                Next

            End If

            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow()


            ' Price and quantity arrive as text and are converted into the Decimal columns. Text
            ' that cannot convert raises an error that the Catch reports.
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Preço Venda") = PrecoUn
            ItemDataRow("Quantidade") = Quantidade

            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)

            ' Clears the code box and focuses it, ready for the next product entered by hand.
            If Verificar = True Then
                LimpaeFoco(txtCodigoProduto, True)
            End If

            AdicionaItemLista = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime. Any other value leaves the
    ''' DataColumn default, which is String.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        AdicionaColuna = False

        UsarCLS.RotinaErro = "AdicionaColuna"

        Try

            Dim DataColumn As New DataColumn

            DataColumn.ColumnName = Coluna

            Select Case Tipo
                Case 1 'DECIMAL
                    DataColumn.DataType = System.Type.GetType("System.Decimal")

                Case 2 'STRING
                    DataColumn.DataType = System.Type.GetType("System.String")

                Case 3 'DATA
                    DataColumn.DataType = System.Type.GetType("System.DateTime")
            End Select

            ' Adding a second column with the same name throws, and the Catch reports it.
            DTable.Columns.Add(DataColumn)

            AdicionaColuna = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroProdutos.Click
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click
        Try
            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Blocks every close, including the window's own close button, until FechaTela or a failed
    ''' load sets PodeFechar.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the grid's row, group and total summaries after its data changes.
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
    ''' Confirmation is needed only when rows would be lost. Afterwards, focus goes to whichever
    ''' entry mode is visible: single product or code interval.
    ''' </summary>
    Private Sub PbMenuCancelaTudo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelaTudo.Click

        Try
            If GridView2.DataRowCount > 0 Then

                If MontaMsgBox("Limpar tudo?", 5, UsarCLS.paf_nome) = vbNo Then
                    Exit Sub
                End If

            End If

            LimpaCampos()

            If gbProduto.Visible = True Then
                txtCodigoProduto.Focus()
            Else
                txtCodigoInicial.Focus()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuCancelaLinha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelaLinha.Click
        Try
            RemoveItem("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' An empty Linha deletes the focused row after confirmation. Otherwise Linha is read as a row
    ''' handle and that row is deleted without asking. Returns False on an empty grid or when the
    ''' user declines.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean

        RemoveItem = False

        UsarCLS.RotinaErro = "RemoveItem"

        Try

            If GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If

            If Linha = "" Then

                If MontaMsgBox("Deseja remover o item selecionado?", 5, UsarCLS.paf_nome) = vbNo Then
                    RemoveItem = False
                    Exit Function
                End If

                GridView2.DeleteRow(GridView2.FocusedRowHandle)

            Else

                ' CInt throws on non-numeric text; the Catch reports it and the function returns
                ' False.
                GridView2.DeleteRow(CInt(Linha))

            End If

            RemoveItem = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Enter in the label combo moves to the next control as a Tab would. Marking it handled stops
    ''' further processing of the keystroke.
    ''' </summary>
    Private Sub cbEtiqueta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEtiqueta.KeyPress

        Try
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Prints the listed labels through ImprimirEtiquetas with the connection, label kind, settings
    ''' file and terminal number. Only after a successful print does it offer to clear the list.
    ''' </summary>
    Private Sub PbMenuImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click

        Try

            If ImprimirEtiquetas(UsarCLS.ConexaoDados, "CODIGO BARRAS", "c:\ms\sellerionet\sellerionet.ini", UsarCLS.TerminalNumero) = True Then

                If MontaMsgBox("Impresso OK!" & Chr(13) & "Limpar a lista com os produtos?", 4, UsarCLS.paf_nome) = vbYes Then
                    LimpaCampos()
                End If

            End If

            ' Focus returns to the active entry mode whether or not the print succeeded.
            If gbProduto.Visible = True Then
                txtCodigoProduto.Focus()
            Else
                txtCodigoInicial.Focus()
            End If

        Catch ex As Exception
        End Try

    End Sub

End Class
