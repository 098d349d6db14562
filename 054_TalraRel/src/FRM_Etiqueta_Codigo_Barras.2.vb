' Builds a list of products for barcode labels, held in an in-memory DataTable shown in
' GridControl1. A product code typed and confirmed with Enter, or picked with F2, is looked up in
' the Estoque table for the current store. The lookup fills the name and price boxes, and Enter in
' the quantity box appends a row through Filtrar, AdicionaCodigo and AdicionaItemLista.
' GridView2.DataRowCount is the shared signal for whether the table must be built and for
' duplicate checks. Closing is blocked unless PodeFechar has been set, so every close path sets it
' before calling Close.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.Produtos_FileHelper
Imports ClassesMisterChefNet.Produtos_FileHelper.Produtos
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS PRIVADAS"
#End Region

#Region "TEMA"
    ''' <summary>
    ''' Registers the skin assembly before PageLoad runs. If PageLoad fails, PodeFechar is set
    ''' first, because otherwise the Closing handler would cancel the Close call. Any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                PodeFechar = True
                Me.Close()
                Exit Sub
            End If
            ' Lets queued window messages, such as repaints, run before the load handler returns.
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "PAGELOAD"
    ''' <summary>
    ''' Returns True only when every step completes. Any exception is reported and returns False,
    ''' which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim retorno As Boolean = False
        Try
            FormularioProgramaErro = "Impressao de Etiquetas de Codigo de Barras"
            ExeProgramaErro = "Mister Chef Office"
            LimpaCampos()
            ' If the combo has no items, this assignment throws, the Catch reports it, and
            ' PageLoad returns False.
            Me.cboEtiqueta.SelectedIndex() = 0
            HelpModeloEtiqueta()
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "LIMPA TUDO"
    ''' <summary>
    ''' Resets both the single-product and the range fields and unbinds the grid. With DataSource
    ''' set to Nothing, DataRowCount drops to 0, so the next AdicionaCodigo builds a fresh table.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.txtCodigoProduto.Text = ""
            Me.txtNomeProduto.Text = ""
            Me.txtQtdeLinhas.Text = ""
            Me.txtPrecoCompra.Text = ""
            Me.GridControl1.DataSource = Nothing
            Me.GridView2.ClearColumnsFilter()
            Me.GridView2.OptionsView.ColumnAutoWidth = True
            LimpaCamposIntervalo()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LIMPA UNITÁRIO"
    ''' <summary>
    ''' Clears only code, name and quantity; the price box keeps its value.
    ''' </summary>
    Private Sub LimpaCamposUnitario()
        Try
            Me.txtCodigoProduto.Text = ""
            Me.txtNomeProduto.Text = ""
            Me.txtQtdeLinhas.Text = ""
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LIMPA INTERVALO"
    Private Sub LimpaCamposIntervalo()
        Try
            Me.txtCodigoInicial.Text = ""
            Me.txtCodigoFinal.Text = ""
            Me.txtQtdeLinhasIntervalo.Text = ""
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LIMPA PRODUTO"
    ''' <summary>
    ''' Clears every value that came from the last lookup but leaves the code, so editing the code
    ''' invalidates the earlier result.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            Me.txtNomeProduto.Text = ""
            Me.txtQtdeLinhas.Text = ""
            Me.txtPrecoCompra.Text = ""
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ALINHA FORM"
    ''' <summary>
    ''' Puts code, name and quantity on one row, with each box 16 px below its label, and moves
    ''' price to a second row 37 px lower.
    ''' </summary>
    Private Sub AjustaAlinhamento()
        Try
            Me.lblCodigoProduto.Top = 25
            Me.txtCodigoProduto.Top = 41

            Me.lblNomeProduto.Top = 25
            Me.txtNomeProduto.Top = 41

            Me.lblQtdeLinhas.Top = 25
            Me.txtQtdeLinhas.Top = 41

            Me.lblPrecoCompra.Top = 62
            Me.txtPrecoCompra.Top = 78
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "FORM KEY DOWN"
    ''' <summary>
    ''' Escape goes through FechaTela so that its confirmation rule applies.
    ''' </summary>
    Private Sub FRM_Etiqueta_Codigo_Barras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "FECHA TELA"
    ''' <summary>
    ''' Asks for confirmation only when the grid has rows, and answering No keeps the form open.
    ''' Otherwise it clears the fields and sets PodeFechar, without which the Closing handler would
    ''' cancel Close.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If Me.GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Encerrar essa tela?", 4, paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            LimpaCampos()
            PodeFechar = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "TEXT CODIGO PRODUTO ALTERADO"
    ''' <summary>
    ''' Fires on every change, including the write-back in BuscaProduto, so stale name, quantity and
    ''' price never sit next to a new code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaProduto()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "TEXT CODIGO PRODUTO"
    ''' <summary>
    ''' Enter looks up a non-empty typed code. F2 opens the menu picker, and if the picker leaves
    ''' ArmazenaCodigoCardapio non-empty, that code is put in the box and looked up. Handled stays
    ''' False so the key is not swallowed.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.txtCodigoProduto.Text <> "" Then
                    BuscaProduto()
                End If
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                FuncoesDados.TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)
                If ArmazenaCodigoCardapio <> "" Then
                    Me.txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    BuscaProduto()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "BUSCA PRODUTO NO ESTOQUE"
    Private Function BuscaProduto() As Boolean
        Dim retorno As Boolean = False
        Try
            ' Filters by the formatted numeric code and by ConfigLoja. A False result means no
            ' match. On success, the three named columns come back in Retorno1, Retorno2 and
            ' Retorno3.
            If ComCLS.ProcuraCampos("Código Produto", "Nome Produto", "Preço Venda", "", "", "", "", "", "", "", ConexaoFuncoesDados, "SELECT * FROM Estoque WHERE [Código Produto] = " & _
                                    Formata_Numerico_Dados(txtCodigoProduto.Text) & _
                                    " AND Loja = " & ConfigLoja, _
                                    Config.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado!", 2, paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If
            ' This write raises TextChanged, and LimpaProduto clears name, quantity and price. The
            ' code must therefore be written before those boxes are filled, or they would be
            ' wiped.
            Me.txtCodigoProduto.Text = ComCLS.Retorno1
            Me.txtNomeProduto.Text = ComCLS.Retorno2
            ' Shows the price with two decimals, for example 12.5 becomes 12.50, with separators
            ' per the current culture.
            Me.txtPrecoCompra.Text = FormatNumber(ComCLS.Retorno3, 2, , , )
            ' Compares codes numerically, so 007 and 7 count as the same product. On a match the
            ' box is cleared and refocused, nothing is added, and the function returns False.
            If Me.GridView2.DataRowCount > 0 Then
                Dim i As Integer
                For i = 0 To Me.GridView2.DataRowCount - 1 Step 1
                    If CDbl(Me.GridView2.GetRowCellDisplayText(i, "Código Produto")) = CDblMister(Me.txtCodigoProduto.Text) Then
                        MontaMsgBox("Este produto já está na lista!", 2, paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If
                Next
            End If
            ' Defaults the label count to 1 and moves focus to that box, where Enter calls
            ' Filtrar.
            Me.txtQtdeLinhas.Text = 1
            Me.txtQtdeLinhas.Focus()
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "TEXT QUANTIDADE LINHAS"
    Private Sub txtQtdeLinhas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeLinhas.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Filtrar()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "FILTRA POR PRODUTO"
    ''' <summary>
    ''' Requires a looked-up product, meaning a non-empty name, and a nonzero quantity before
    ''' adding. Values are passed as the strings in the boxes, with Verificar True so messages and
    ''' refocus happen.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim retorno As Boolean = False
        Try
            If Me.txtNomeProduto.Text = "" Then
                MontaMsgBox("Escolha um produto!", 2, paf_nome)
                Exit Function
            End If
            If CDblMister(Me.txtQtdeLinhas.Text) = 0 Then
                MontaMsgBox("Quantidade de etiquetas inválida!", 2, paf_nome)
                LimpaeFoco(txtQtdeLinhas, True)
                Exit Function
            End If
            If CDblMister(txtQtdeLinhas.Text) = 0 Then
                txtQtdeLinhas.Text = 1
            End If
            If AdicionaCodigo(Me.txtCodigoProduto.Text, Me.txtNomeProduto.Text, Me.txtPrecoCompra.Text, Me.txtQtdeLinhas.Text, True) = False Then
                MontaMsgBox("Erro ao inserir produto na lista!", 2, paf_nome)
                Exit Function
            End If
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "ADICIONA ITEM NA LISTA"
    ''' <summary>
    ''' When the grid is empty, a new DataSet is created, the row is added, and only then is the
    ''' first table bound to the grid. Later calls append to the already bound table, and the grid
    ''' shows the row through the binding.
    ''' </summary>
    Private Function AdicionaCodigo(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)
                Me.GridControl1.DataSource = DataSet_Transferencia.Tables.Item(0)
            Else
                AdicionaItemLista(CodigoProduto, NomeProduto, PrecoUn, Quantidade, Verificar)
            End If
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "ADICIONA ITEM NO GRID"
    ''' <summary>
    ''' On an empty grid, builds the table Tabela with code and name as text and price and quantity
    ''' as Decimal. These column names must match those used by GetRowCellDisplayText and by the row
    ''' assignments below.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal PrecoUn As String, ByVal Quantidade As String, ByVal Verificar As Boolean) As Boolean
        Dim retorno As Boolean = False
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
            ' A duplicate code, compared numerically, exits with False. When Verificar is True it
            ' also shows a message and refocuses the code box.
            If Me.GridView2.DataRowCount > 0 Then
                Dim i As Integer
                For i = 0 To Me.GridView2.DataRowCount - 1 Step 1
                    If CDbl(Me.GridView2.GetRowCellDisplayText(i, "Código Produto")) = Util.Conversoes.Converters.CDblMister(CodigoProduto) Then
                        If Verificar = True Then
                            MontaMsgBox("Este produto já está na lista!", 2, paf_nome)
                            LimpaeFoco(Me.txtCodigoProduto, True)
                        End If
                        Exit Function
                    End If
                Next
            End If
            ' Strings put into the Decimal columns are converted by the DataTable. A value that
            ' cannot be converted throws, which the Catch reports, and the function returns False.
            ItemDataRow = Me.DataSet_Transferencia.Tables(0).NewRow()
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Preço Venda") = PrecoUn
            ItemDataRow("Quantidade") = Quantidade
            Me.DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)
            ' Clears the code box and refocuses it so the next product can be typed at once.
            If Verificar = True Then
                LimpaeFoco(Me.txtCodigoProduto, True)
            End If
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "ADICIONA COLUNA ao DT"
    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime. Any other value leaves the
    ''' DataColumn at its default String type.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        'Tipo 1: Decimal
        'Tipo 2: Texto
        'Tipo 3: Data
        Dim retorno As Boolean = False
        Try
            Dim DC As New DataColumn
            DC.ColumnName = Coluna
            Select Case Tipo
                Case Is = 1
                    DC.DataType = System.Type.GetType("System.Decimal")
                Case Is = 2
                    DC.DataType = System.Type.GetType("System.String")
                Case Is = 3
                    DC.DataType = System.Type.GetType("System.DateTime")
            End Select
            DTable.Columns.Add(DC)
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "PODE FECHAR"
    ''' <summary>
    ''' Cancels every close attempt, including the window's close button, until PodeFechar is True.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Lojas_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar = True Then
                e.Cancel = False
                Exit Sub
            End If
            e.Cancel = True
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "ATUALIZA GRADE"
    ''' <summary>
    ''' Recomputes the grid's summaries after rows change.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            Me.GridView2.UpdateSummary()
            Me.GridView2.UpdateGroupSummary()
            Me.GridView2.UpdateTotalSummary()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "REMOVE ITEM"
    ''' <summary>
    ''' An empty Linha means the focused row and asks for confirmation first. Otherwise Linha is
    ''' converted with CInt to a row handle, and non-numeric text throws and is reported. Returns
    ''' False on an empty grid or when the user declines.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean
        Dim retorno As Boolean = False
        Try
            If Me.GridView2.DataRowCount = 0 Then
                retorno = False
                Exit Function
            End If
            If Linha = "" Then
                If MontaMsgBox("Deseja remover o item selecionado?", 5, paf_nome) = MsgBoxResult.No Then
                    retorno = False
                    Exit Function
                Else
                    Me.GridView2.DeleteRow(Me.GridView2.FocusedRowHandle)
                End If
            Else
                Me.GridView2.DeleteRow(CInt(Linha))
            End If
            retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function
#End Region

#Region "COMBO BOX RODAPÉ KEY PRESS"
    Private Sub cboEtiqueta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEtiqueta.KeyPress
        Try
            ' Turns Enter in the combo into Tab so focus moves to the next control. Handled stops
            ' the Enter character from reaching the combo.
            If e.KeyChar = ChrW(Keys.Return) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
