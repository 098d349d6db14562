' Two helpers keep the sale's item ListView in step with product data; the ListView is passed in
' untyped, so every member access is resolved at run time. UpdateProdutoLista rewrites the named
' columns of an existing row, and VendeCondimento inserts a condiment row at a given index. Both
' return True only when every step completes. On an exception, UpdateProdutoLista shows the
' message and VendeCondimento logs the error through ComCLS.cErro, and each then returns False.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Printing
Imports TalraRel.ClassesDraveDex.ClasseFuncoesGerais
Imports TalraRel.FuncoesDados
Imports ClassesDraveDex

Imports IntegracaoSAT
Imports ConsultaNFCe

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites row Row in place rather than adding a row. Subitems are looked up by their Name
    ''' key, so the row must already carry columns with these exact names. If an assignment fails,
    ''' the columns set before it keep their new text.
    ''' </summary>
    Private Function UpdateProdutoLista(Controle As Object, Row As Integer, Produto As String, Qtde As String, Preco As String, ContadorECF As String, Codigo As String, Unidade As String, AddMin As Boolean, subgrupo As String) As Boolean

        UpdateProdutoLista = False

        Try

            ' The item's own Text is the first column, which holds the product name and is stored
            ' in upper case.
            Controle.Items(Row).Text = Produto.ToUpper
            Controle.Items.Item(Row).SubItems("Col_Qtde").Text = ClassesDraveDex.ClasseFuncoesGerais.FormataQTDE(Qtde)
            ' The line total is quantity times unit price, worked out before formatting. For
            ' example, Qtde "2" and Preco "3" give 6, and "6" is passed to FormataPreco.
            Controle.Items.Item(Row).SubItems("Col_Valor").Text = FormataPreco(CStr(Convert.ToDouble(Qtde) * Convert.ToDouble(Preco)))
            Controle.Items.Item(Row).SubItems("Col_ItemECF").Text = ContadorECF
            Controle.Items.Item(Row).SubItems("ColCodigo").Text = Codigo
            ' Col_Qtde shows the formatted quantity, while this column keeps the raw Qtde string
            ' as it was received.
            Controle.Items.Item(Row).SubItems("Col_QtdeDecimal").Text = Qtde
            Controle.Items.Item(Row).SubItems("Col_Preco").Text = FormataPreco(Preco)
            Controle.Items.Item(Row).SubItems("Col_Unidade").Text = Unidade

            ' The AddMin flag is stored as the text "1" or "0", not as True/False.
            If AddMin Then
                Controle.Items.Item(Row).SubItems("Col_AdicionalMin").Text = "1"
            Else
                Controle.Items.Item(Row).SubItems("Col_AdicionalMin").Text = "0"
            End If

            Controle.Items.Item(Row).SubItems("Col_Subgrupo").Text = subgrupo

            UpdateProdutoLista = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Builds a new row whose first column is the condiment text prefixed with "&gt; ". It then
    ''' inserts that row at index PosicaoProduto in Controle, so the row currently at that index
    ''' moves down by one.
    ''' </summary>
    Private Function VendeCondimento(Controle As Object, Texto As String, CodigoProduto As String, PosicaoProduto As String) As Boolean

        VendeCondimento = False

        Try

            Dim arr(0) As System.Windows.Forms.ListViewItem.ListViewSubItem
            arr(0) = New System.Windows.Forms.ListViewItem.ListViewSubItem()
            arr(0).Name = "Col_Produto"
            arr(0).Text = "> " & Texto.ToUpper
            ' Image index -1 means the row shows no icon.
            Dim x As New System.Windows.Forms.ListViewItem(arr, -1)
            Dim contador As Integer = 0
            ' Walks the rows of lstProduto and leaves the loop at the first row whose code and
            ' item position match the parent product. Rows whose first column starts with "----"
            ' or ">" are skipped, so separator and condiment rows never match.
            For v As Integer = 0 To Controle.Items.Count - 1
                contador = contador + 1

                If (Not lstProduto Is Nothing) _
                   And lstProduto.Items.Count > 0 _
                   And Not lstProduto.Items(v).SubItems(ColunasLista.ColCodigo) Is Nothing _
                   And Not lstProduto.Items(v).SubItems(ColunasLista.Col_Item) Is Nothing _
                   And Not lstProduto.Items(v).SubItems(0).Text.StartsWith("----") _
                   And Not lstProduto.Items(v).SubItems(0).Text.StartsWith(">") Then
                    If lstProduto.Items(v).SubItems(ColunasLista.ColCodigo).Text = CodigoProduto And
                       lstProduto.Items(v).SubItems(ColunasLista.Col_Item).Text = PosicaoProduto Then
                        Exit For
                    End If

                End If

            Next

            ' The subitems are added in column order with their ColunasLista names, so later
            ' lookups by name find them. Most are left empty because a condiment carries no price,
            ' quantity or combo data of its own.
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Valor, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Item, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ItemECF, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Fracionado, .Text = ""})
            ' The condiment row carries the parent product's code, which ties it back to that
            ' product.
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.ColCodigo, .Text = CodigoProduto})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeDecimal, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Preco, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Unidade, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Adicional, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_AdicionalMin, .Text = ""})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_DiferencaFracionado, .Text = ""})
            ' Condiment rows are flagged in Col_ItemExcluido with the text "True".
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ItemExcluido, .Text = "True"})
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Subgrupo, .Text = ""})

            'Combo
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeCombo, .Text = ""}) 'Col_QtdeCombo
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_QtdeRestante, .Text = ""}) 'Col_QtdeRestante
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ControleCombo, .Text = ""}) 'Col_ControleCombo
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_ComboAdicionado, .Text = ""}) 'Col_ComboAdicionado
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_CodigoCombo, .Text = ""}) 'Col_CodigoCombo

            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Atendente, .Text = ""}) 'Col_Atendente
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Data, .Text = ""}) 'Col_Data
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Promotor, .Text = ""}) 'Col_Promotor
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Observacao, .Text = ""}) 'Col_Observacao
            x.SubItems.Add(New System.Windows.Forms.ListViewItem.ListViewSubItem With {.Name = ColunasLista.Col_Hora, .Text = ""}) 'Col_Hora

            ' InStr returns 0 when the text is not found. So the row is red unless ComCLS.FrmVenda
            ' contains "Balcão" or "Contigencia", in which case it is navy.
            If (InStr(ComCLS.FrmVenda, "Balcão") = 0 And InStr(ComCLS.FrmVenda, "Contigencia") = 0) Then
                x.ForeColor = Color.Red
            Else
                x.ForeColor = Color.Navy
            End If

            ' PosicaoProduto is a String, so it is converted to an index at run time here and in
            ' EnsureVisible. Text that is not numeric throws and falls to the Catch block.
            Controle.Items.Insert(PosicaoProduto, x)

            ' Scrolls the list so the inserted condiment row can be seen.
            Controle.EnsureVisible(PosicaoProduto)

            VendeCondimento = True

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Function
    
End Class
