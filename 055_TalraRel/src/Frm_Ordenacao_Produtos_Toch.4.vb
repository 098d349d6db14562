' Builds one page of the product-ordering touch screen from the Estoque table, then keeps the
' form's paging offset in line with what actually ends up on screen. Control runs from clearing
' the buttons, through one query whose rows come back sorted by position, to a single pass that
' skips rows before the current page and maps each remaining row to a numbered button by its
' stored position. Each button that receives a row gets its code, caption, picture, colours and
' hidden look, and the matching arzOrdem field keeps that row's position. The shared offset
' IndiceProdutos locates the page and is lowered a whole page at a time when the page comes out
' empty. After that, FrmRefreshProduto and the PbMaisVendidos caption finish the load.
Imports System.IO
Imports ClassesMisterChefNet.CProduto
Imports ClassesMisterChefNet.CAcessaDados
Imports Microsoft.Win32
Imports MisterNetECF.ACBrNET.ACBrClass
Imports ClassesMisterChefNet.CNotas
Imports MiDocument

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the product buttons for one page. An empty Subgrupo loads the best sellers list
    ''' instead of a subgroup. IndiceProdutos is the position just before the page's first slot, so
    ''' button N shows the row whose position works out to IndiceProdutos + N. The page holds 36
    ''' buttons when Config_Balcao_Nao_Usar_Observacao_Touch is set and 24 otherwise. Any error is
    ''' shown in a message box, and the buttons stay as far as they got.
    ''' </summary>
    Private Sub CarregaProduto(ByVal Subgrupo As String)

        ' Clearing runs once, before the label. A jump back to CarregaNovamente only happens when
        ' no button was painted, so nothing needs clearing again.
        FrmClearProduto()

        ' The label sits inside the Try, so the backward GoTo stays within one block, since Visual
        ' Basic does not allow a jump into a Try from outside it. A failure on a repeated pass is
        ' caught by the same handler.
        Try
' Target of the step-back jump further down. Everything from here runs again with the lowered
' IndiceProdutos, including building and running the query.
CarregaNovamente:
            ' Records whether the loop has reached the first row at or past the page start. It
            ' controls both the skip test and the step of IndTouch after each placed row.
            Dim Duplicado As Boolean
            ' The SQL text depends only on Subgrupo and the store, not on IndiceProdutos. Each
            ' step-back pass therefore sends the same query, and only the filtering in the loop
            ' changes.
            Dim strSql As String

            ' Read only by the query choice just below. It is worked out again from Subgrupo on
            ' every pass.
            Dim CarregaMV As Boolean = False
            ' An empty string selects best-seller mode. The same test at the end picks the caption
            ' of PbMaisVendidos, so both places must agree on what counts as "no subgroup".
            If Subgrupo = "" Then : CarregaMV = True : End If

            ' Both queries return seven columns in the same order. They differ only in which
            ' position column feeds column 5 and in the WHERE filter, so everything after the
            ' query is shared.
            If CarregaMV Then
                ' The best-seller position is aliased as [Ordem Touch] so that column 5 holds the
                ' position in both modes, and the shared loop reads it the same way. Rows with
                ' position 0, or not flagged as best seller, never appear. The loop reads columns
                ' by index (0 code, 1 caption, 5 position, 6 hidden flag), so this SELECT list
                ' must keep that order. The colours are read by name.
                strSql = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], " & _
                    "[Ordem Mais Vendidos] AS [Ordem Touch], [Não Exibir no Cardápio] FROM [Estoque] WHERE [Loja] = " & UsarCLS.ConfigLoja & " AND [Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 " & _
                   "ORDER BY [Ordem Touch], [Nome Produto]"
            Else
                ' Subgroup mode. The name is upper-cased, and its quotes are doubled so a name
                ' with an apostrophe stays inside the string literal. Rows whose [Ordem Touch] is
                ' 0 are left out. Ties in position are broken by product name, and that decides
                ' which tied product takes the earlier slot.
                strSql = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], " & _
                    "isnull([Ordem Touch], 999999) as [Ordem Touch], [Não Exibir no Cardápio] FROM Estoque WHERE [Subgrupo] = '" & _
                       Replace(UCase(Subgrupo), "'", "''") & "' AND [Loja] = " & UsarCLS.ConfigLoja & " AND [Ordem Touch] <> 0 ORDER BY [Ordem Touch], [Nome Produto]"
            End If

            ' IndTouch is the absolute position being filled, and the page's first slot is
            ' IndiceProdutos + 1. Example: IndiceProdutos = 24 gives IndTouch = 25, which is slot
            ' 1.
            Dim IndTouch As Long = IndiceProdutos + 1
            ' Counts rows placed on this page, not slots. It decides when the page is full and
            ' whether the page is empty.
            Dim qtdProdutos As Long = 0

            ' Row index for the pass over Tables(0). The For statement starts it from 0 on every
            ' pass, including a pass after a step-back.
            Dim i As Integer = 0
            ' Duplicado stays False until the first row at or after the page start is found. It is
            ' set explicitly because the GoTo re-enters past a Dim with no initializer, which
            ' would otherwise keep the value from the previous pass.
            Duplicado = False

            ' Holds this pass's query result. On the normal path it is disposed either before the
            ' step-back jump or after FrmRefreshProduto.
            Dim Ds_Touch As New DataSet

            ' Only Tables(0) of the result is read.
            Ds_Touch = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strSql, UsarCLS.TemWEB)

            ' Rows arrive sorted by position, so one pass both skips the earlier pages and places
            ' this page's rows.
            For i = 0 To Ds_Touch.Tables(0).Rows.Count - 1
                ' Tested only until the first row at or past the page start is found. Rows come
                ' sorted by position, so no later row can fall below the start, and the test is
                ' not needed after that.
                If Not Duplicado Then
                    ' Rows before the page start are passed over. Example: with IndTouch = 25,
                    ' rows at positions 3 and 10 are skipped and the row at 25 is the first one
                    ' placed.
                    If CDbl2(Ds_Touch.Tables(0).Rows(i).Item(5)) < IndTouch Then : Continue For : End If
                    ' Set before the slot is worked out, so the row that crosses the page start is
                    ' itself placed on this page.
                    Duplicado = True
                End If

                ' Raises IndTouch up to the row's position, so a gap in the numbering leaves the
                ' buttons in between empty. Example: IndiceProdutos = 24 with rows at 25, 27, 27
                ' and 30. Row 25 takes slot 1 and IndTouch becomes 26. IndTouch then climbs to 27
                ' and the first 27 takes slot 3. The second 27 is below IndTouch 28, so it takes
                ' slot 4. Row 30 lifts IndTouch from 29 to 30 and takes slot 6.
                Do While True
                    ' Column 5 goes through CDbl2 and is compared with IndTouch, which rises one
                    ' step per round. Example: a gap between IndTouch 25 and a position of 40
                    ' takes 15 rounds of this loop.
                    If CDbl2(Ds_Touch.Tables(0).Rows(i).Item(5)) > IndTouch Then
                        IndTouch = IndTouch + 1
                        ' Ends the whole row loop once the position passes 9999. The row that hit
                        ' the limit is neither counted nor shown.
                        If IndTouch > 9999 Then : Exit For : End If
                        ' Tests the same row again against the raised IndTouch until the two meet.
                        Continue Do
                    End If
                    ' Reached once the position is no longer greater than IndTouch. A position
                    ' equal to IndTouch lands on its own slot, and a smaller one, as with a
                    ' repeated position, takes the current IndTouch slot instead.
                    Exit Do
                Loop
                ' Counted before the slot test. A row whose slot lands past 36 matches no case
                ' below, but it still counts toward the page limit and keeps the page from being
                ' treated as empty.
                qtdProdutos = qtdProdutos + 1
                ' Slot number on the page, from 1 to 36. Each case repeats the same steps for its
                ' own button and its own arzOrdem field, so a change to one case has to be made in
                ' all 36.
                Select Case IndTouch - IndiceProdutos
                    ' Slot 1 can only take the first placed row, and only when its position equals
                    ' IndiceProdutos + 1, because IndTouch rises after every placed row and never
                    ' drops. Example: IndiceProdutos = 0 with a first row at 3 leaves this button
                    ' empty and fills slot 3. No slot below 1 can occur, since IndTouch starts one
                    ' above the offset.
                    Case 1
                        ' Tag receives the product code and Text receives the caption. A null
                        ' column leaves that property unchanged.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto1.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto1.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        ' The picture and arzOrdem1 are set only when the button has a product
                        ' code. arzOrdem1 keeps the position of the row shown in slot 1.
                        If PWBTProduto1.Tag <> "" Then
                            ' The picture file is named after the product code with a .jpg
                            ' extension. When the file is missing, the button has no image.
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                ' Image.FromFile keeps the .jpg file open for as long as the image
                                ' exists. A file that is not a valid image throws and ends the
                                ' load in the Catch.
                                PWBTProduto1.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' arzOrdem keeps the row's own position, not the slot's. Example:
                            ' IndiceProdutos = 24 with two rows at 25 puts them in slots 1 and 2,
                            ' so arzOrdem1 and arzOrdem2 both hold 25.
                            arzOrdem1 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        ' Colours are applied only when all three are set. If any one is null, the
                        ' button keeps its current colours.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            ' The three colour values are passed exactly as read from the row,
                            ' without going through Primeira_Maiscula.
                            CarregaCor(PWBTProduto1, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        ' Products hidden from the menu still get a button here, so their position
                        ' can still be arranged. They are drawn fully translucent and carry a
                        ' tooltip.
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto1.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto1.TranslucentLevel = 100
                            PWBTProduto1.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Slot 2 is reached in two ways: by a first row at IndiceProdutos + 2, or by a
                    ' second row at or below that position after slot 1 was filled. Example:
                    ' IndiceProdutos = 24 with two rows at 25 puts the second copy here.
                    Case 2
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto2.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto2.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto2.Tag <> "" Then
                            ' The file name is built from the raw value of column 0, while Tag
                            ' holds it after Primeira_Maiscula. The picture is therefore looked up
                            ' by the code as stored in the table.
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto2.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem2 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto2, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto2.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto2.TranslucentLevel = 100
                            PWBTProduto2.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with rows at 1 and 3. Row 1 fills slot 1 and
                    ' IndTouch becomes 2. Row 3 then lifts it to 3 and lands here, so slot 2 stays
                    ' without a product.
                    Case 3
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto3.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto3.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        ' This test reads Tag after the assignment just above. When column 0 is
                        ' null, Tag still holds whatever it had when this load reached the slot,
                        ' and the picture and arzOrdem3 follow that value.
                        If PWBTProduto3.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto3.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem3 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto3, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto3.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto3.TranslucentLevel = 100
                            PWBTProduto3.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 48 with four rows, all at 49. They take slots 1 to
                    ' 4 in turn, because each placed row raises IndTouch by one and a repeated
                    ' position never pulls it back.
                    Case 4
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto4.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto4.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto4.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto4.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem4 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        ' The three IsDBNull tests are joined with And, not AndAlso, so all three
                        ' run every time. The outcome is the same, since each test only reads the
                        ' row.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto4, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto4.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto4.TranslucentLevel = 100
                            PWBTProduto4.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 36 with a first row at
                    ' 41. IndTouch climbs from 37 to 41 and this slot is filled, leaving slots 1
                    ' to 4 empty.
                    Case 5
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto5.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto5.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto5.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            ' The existence check comes first, so a missing picture is simply
                            ' skipped. The file is then opened separately by Image.FromFile, so
                            ' the check and the load are two distinct file accesses.
                            If fi.Exists Then
                                PWBTProduto5.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem5 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto5, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto5.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto5.TranslucentLevel = 100
                            PWBTProduto5.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with rows at 1, 2 and 6. Rows 1 and 2 fill slots
                    ' 1 and 2, leaving IndTouch at 3. Row 6 then lifts it to 6 and lands here.
                    Case 6
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto6.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto6.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto6.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto6.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem6 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto6, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        ' Only a true flag changes the look. A false flag sets nothing, so the
                        ' button's translucency and tooltip stay as they were when this load
                        ' reached the slot.
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto6.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto6.TranslucentLevel = 100
                            PWBTProduto6.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 24 with rows at 10, 20 and 31. The first two are
                    ' below the page start of 25 and are skipped. Row 31 lifts IndTouch from 25 to
                    ' 31 and fills this slot.
                    Case 7
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto7.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto7.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto7.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto7.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' Set only inside the Tag test. A row with a null code therefore
                            ' leaves arzOrdem7 unwritten by this method, even though its caption
                            ' and colours are still applied.
                            arzOrdem7 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto7, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto7.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto7.TranslucentLevel = 100
                            PWBTProduto7.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 72, the fourth 24-button page, with a first row at
                    ' 80. IndTouch rises from 73 to 80, and this slot is the first one filled.
                    Case 8
                        ' Tag and Text are set independently. A row with a code but a null caption
                        ' still gets its code, picture and position on this button.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto8.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto8.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto8.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto8.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem8 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto8, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto8.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto8.TranslucentLevel = 100
                            PWBTProduto8.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with rows at 1 to 9 and no gaps. Each row takes
                    ' the next slot, and the row at 9 arrives here with qtdProdutos already at 9.
                    Case 9
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto9.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto9.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto9.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto9.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' In best-seller mode, column 5 carries [Ordem Mais Vendidos] through
                            ' the alias. arzOrdem9 then holds the best-seller position rather than
                            ' the subgroup one.
                            arzOrdem9 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto9, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto9.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto9.TranslucentLevel = 100
                            PWBTProduto9.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 24 with five rows, all at 30. The first lifts
                    ' IndTouch to 30 and takes slot 6. Each later copy is below the raised
                    ' IndTouch and takes the next slot, so the fifth lands here.
                    Case 10
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto10.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto10.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto10.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto10.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' For the fifth copy in the example above, arzOrdem10 receives 30, the
                            ' row's own position, even though the slot corresponds to position 34.
                            arzOrdem10 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto10, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto10.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto10.TranslucentLevel = 100
                            PWBTProduto10.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 36 and a row at 47 give
                    ' IndTouch 47 and a slot of 47 - 36 = 11.
                    Case 11
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto11.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto11.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto11.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto11.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' The value kept here is column 5 of the row. Subtracting
                            ' IndiceProdutos from it gives back this slot only when the row was
                            ' not pushed along by an earlier repeated position.
                            arzOrdem11 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto11, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto11.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto11.TranslucentLevel = 100
                            PWBTProduto11.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with a single row at 12. IndTouch climbs from 1
                    ' to 12 and the row lands here, so slots 1 to 11 stay empty while qtdProdutos
                    ' is 1.
                    Case 12
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto12.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto12.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto12.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto12.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem12 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            ' CarregaCor receives this button together with the three raw colour
                            ' values. Nothing here checks those values beyond the null test.
                            CarregaCor(PWBTProduto12, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto12.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto12.TranslucentLevel = 100
                            PWBTProduto12.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 24 with a row at 37. IndTouch climbs from 25 to
                    ' 37, which gives slot 13.
                    Case 13
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto13.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto13.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto13.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto13.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem13 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto13, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto13.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto13.TranslucentLevel = 100
                            ' The tooltip is a fixed message shared by every hidden product and is
                            ' not read from the row.
                            PWBTProduto13.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 108 and a row at 122 give
                    ' slot 122 - 108 = 14.
                    Case 14
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto14.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto14.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto14.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                ' Assigning Image replaces the button's picture with the one just
                                ' loaded. A slot that finds no file keeps the picture it had when
                                ' this load reached it.
                                PWBTProduto14.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem14 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto14, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto14.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto14.TranslucentLevel = 100
                            PWBTProduto14.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with rows at 5 and 15. Row 5 takes slot 5 and
                    ' IndTouch moves to 6. Row 15 then lifts it to 15 and lands here.
                    Case 15
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto15.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        ' The caption goes through Primeira_Maiscula just as the code does, so
                        ' Text shows the converted value rather than the raw column.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto15.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto15.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto15.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem15 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto15, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto15.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto15.TranslucentLevel = 100
                            PWBTProduto15.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 24 with a row at 40 lands here, since 40 - 24 =
                    ' 16.
                    Case 16
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto16.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto16.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        ' The picture and arzOrdem16 depend on this test, but the colours and the
                        ' hidden look below do not. Those are applied even when the code is null.
                        If PWBTProduto16.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto16.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem16 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto16, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto16.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto16.TranslucentLevel = 100
                            PWBTProduto16.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 36 with rows at 50, 50
                    ' and 53. The two 50s take slots 14 and 15, leaving IndTouch at 52. Row 53
                    ' then lifts it to 53 and lands here.
                    Case 17
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto17.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto17.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto17.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto17.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' For row 53 in the example above, arzOrdem17 receives 53, and
                            ' IndTouch then moves on to 54.
                            arzOrdem17 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto17, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto17.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto17.TranslucentLevel = 100
                            PWBTProduto17.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with two rows at 18. The first fills this slot,
                    ' and the second moves on to slot 19.
                    Case 18
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto18.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto18.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto18.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto18.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem18 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto18, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        ' The hidden flag is read from column 6 by index, which is [Não Exibir no
                        ' Cardápio] in both SELECT lists.
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto18.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto18.TranslucentLevel = 100
                            PWBTProduto18.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 48 with a row at 67 gives slot 67 - 48 = 19.
                    Case 19
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto19.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto19.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto19.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                ' Runs only after fi.Exists was true, so the path names a file
                                ' that was present a moment earlier.
                                PWBTProduto19.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem19 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto19, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto19.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto19.TranslucentLevel = 100
                            PWBTProduto19.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 24 with a row at 44 lands here, since 44 - 24 =
                    ' 20.
                    Case 20
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto20.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto20.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto20.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto20.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem20 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto20, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        ' Applied after the colours, so a hidden product gets CarregaCor first and
                        ' the translucent style on top of it.
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto20.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto20.TranslucentLevel = 100
                            PWBTProduto20.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 0 with rows at 1 to 21 and no gaps. The 21st row
                    ' lands here with qtdProdutos at 21, still below either page limit.
                    Case 21
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto21.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto21.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto21.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto21.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem21 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto21, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto21.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto21.TranslucentLevel = 100
                            PWBTProduto21.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 72 with a row at 94 gives slot 94 - 72 = 22.
                    Case 22
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto22.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto22.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto22.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto22.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem22 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto22, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto22.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto22.TranslucentLevel = 100
                            PWBTProduto22.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: IndiceProdutos = 24 with a first row at 47. IndTouch climbs from 25
                    ' to 47, leaving slots 1 to 22 empty and filling this one.
                    Case 23
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto23.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto23.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto23.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto23.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem23 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto23, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto23.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto23.TranslucentLevel = 100
                            PWBTProduto23.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Last slot of the 24-button layout.
                    Case 24
                        ' Example: in the 24-button layout, IndiceProdutos = 0 with rows at 1 to
                        ' 24 fills every slot up to this one. qtdProdutos is already 24 when this
                        ' case runs, so the row loop ends right after it.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto24.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto24.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto24.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto24.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem24 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto24, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto24.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto24.TranslucentLevel = 100
                            PWBTProduto24.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' In the 24-button layout, slots 25 to 36 are reached only when gaps in the
                    ' numbering push a row past slot 24 before 24 rows have been counted.
                    Case 25
                        ' Example: in the 24-button layout, IndiceProdutos = 0 with rows at 1 to
                        ' 22 and then 25. The row at 25 is only the 23rd counted, so it lands
                        ' here. In the 36-button layout, IndiceProdutos = 36 with a row at 61 also
                        ' reaches this slot.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto25.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto25.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto25.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                ' In the 24-button layout this picture loads only in the gap case
                                ' above, because an unbroken run of 24 rows ends the loop before
                                ' slot 25.
                                PWBTProduto25.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem25 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto25, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto25.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto25.TranslucentLevel = 100
                            PWBTProduto25.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 36 with a row at 62 gives
                    ' slot 62 - 36 = 26.
                    Case 26
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto26.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto26.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto26.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto26.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' arzOrdem26 is written only when a row reaches this slot with a
                            ' non-empty code. A page that never reaches slot 26 leaves it
                            ' unwritten by this method.
                            arzOrdem26 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto26, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto26.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto26.TranslucentLevel = 100
                            PWBTProduto26.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 0 with rows at 1 to 27
                    ' and no gaps. Each row fills the next slot, and the 27th lands here.
                    Case 27
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto27.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto27.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto27.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto27.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem27 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto27, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto27.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto27.TranslucentLevel = 100
                            PWBTProduto27.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 72 with a row at 100
                    ' lands here, since 100 - 72 = 28.
                    Case 28
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto28.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto28.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto28.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto28.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem28 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto28, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto28.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto28.TranslucentLevel = 100
                            PWBTProduto28.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 36 with rows at 37 and
                    ' 65. The first takes slot 1 and IndTouch moves to 38. The second then lifts
                    ' it to 65, which is slot 29.
                    Case 29
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto29.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto29.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto29.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto29.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem29 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto29, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto29.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto29.TranslucentLevel = 100
                            PWBTProduto29.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 24-button layout, IndiceProdutos = 0 with rows at 1, 2 and
                    ' 30. Only three rows are counted, well under 24, so row 30 is placed here.
                    Case 30
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto30.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto30.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto30.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto30.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem30 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto30, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto30.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto30.TranslucentLevel = 100
                            PWBTProduto30.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 108 with a row at 139
                    ' gives slot 139 - 108 = 31.
                    Case 31
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto31.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto31.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto31.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto31.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem31 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto31, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto31.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto31.TranslucentLevel = 100
                            PWBTProduto31.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 36 with a row at 68 lands
                    ' here, since 68 - 36 = 32.
                    Case 32
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto32.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto32.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto32.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto32.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem32 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto32, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto32.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto32.TranslucentLevel = 100
                            PWBTProduto32.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 0 with four rows, all at
                    ' 30. The first lifts IndTouch to 30 and takes slot 30, and the three copies
                    ' follow into slots 31, 32 and 33.
                    Case 33
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto33.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto33.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto33.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            ' In the example above every copy has the same code, so the same
                            ' picture file is looked up and loaded once for each button.
                            If fi.Exists Then
                                PWBTProduto33.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem33 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto33, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto33.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto33.TranslucentLevel = 100
                            PWBTProduto33.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 36-button layout, IndiceProdutos = 72 with a row at 106
                    ' gives slot 106 - 72 = 34.
                    Case 34
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto34.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto34.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto34.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto34.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem34 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto34, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto34.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            ' A level of 100 is set for every hidden product. Products that are
                            ' not hidden get no level from this method.
                            PWBTProduto34.TranslucentLevel = 100
                            PWBTProduto34.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Example: in the 24-button layout, IndiceProdutos = 24 with rows at 25 and
                    ' 59. Row 25 takes slot 1. Row 59 then lifts IndTouch from 26 to 59 and lands
                    ' here.
                    Case 35
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto35.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto35.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto35.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto35.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            arzOrdem35 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto35, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto35.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto35.TranslucentLevel = 100
                            PWBTProduto35.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                    ' Highest slot. A row whose slot works out beyond 36 matches no case and gets
                    ' no button.
                    Case 36
                        ' Example: in the 36-button layout, IndiceProdutos = 36 with a row at 72
                        ' lands here. A further row at 73 works out to slot 37 and matches no
                        ' case, but it is still counted.
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(0)) Then : PWBTProduto36.Tag = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(0)) : End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item(1)) Then : PWBTProduto36.Text = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(1)) : End If
                        If PWBTProduto36.Tag <> "" Then
                            Dim fi As New FileInfo("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            If fi.Exists Then
                                PWBTProduto36.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" & Ds_Touch.Tables(0).Rows(i).Item(0) & ".jpg")
                            End If
                            ' arzOrdem36 is the last position field this method writes. A row past
                            ' slot 36 is stored in none of them.
                            arzOrdem36 = Primeira_Maiscula(Ds_Touch.Tables(0).Rows(i).Item(5))
                        End If
                        If Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2")) And Not IsDBNull(Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3")) Then
                            CarregaCor(PWBTProduto36, Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 1"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 2"), Ds_Touch.Tables(0).Rows(i).Item("Botao Touch Cor 3"))
                        End If
                        If Ds_Touch.Tables(0).Rows(i).Item(6) = True Then
                            PWBTProduto36.TranslucentStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle.Translucent2Style
                            PWBTProduto36.TranslucentLevel = 100
                            PWBTProduto36.TooltipText = "Não exibe no Cardápio (Venda)"
                        End If
                End Select
                'quando não usar observação ao lado do código já atinge 36 produtos por tela, portanto vai rodar para desenhar todas as teclas apenas 1 vez.
                If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
                    ' Both limits count rows, not slots. With gaps in the numbering, the last
                    ' counted row can fall past the final button.
                    If qtdProdutos = 36 Then : Exit For : End If
                Else
                    ' In the 24-button layout, the row loop ends on the 24th counted row. Example:
                    ' IndiceProdutos = 0 with rows at 1 to 30 and no gaps fills slots 1 to 24, and
                    ' the rows at 25 to 30 are not read on this pass.
                    If qtdProdutos = 24 Then : Exit For : End If
                End If
                ' After the first placed row, every row moves IndTouch on by one. This is what
                ' sends a repeated position to the next slot instead of overwriting the same
                ' button.
                If Duplicado Then : IndTouch = IndTouch + 1 : End If
            Next
            ' When a page past the first has no rows, the form steps back one page and reloads.
            ' This way a page emptied by moving products does not stay blank. It repeats until a
            ' page has rows or IndiceProdutos is no longer above 0. Example: in the 24-button
            ' layout, IndiceProdutos = 48 with nothing after position 48 drops to 24 and queries
            ' again.
            If qtdProdutos = 0 And IndiceProdutos > 0 Then
                ' Uses the same setting as the page limit above, so the step back matches the page
                ' size in force. IndiceProdutos stays a multiple of that size only if it already
                ' was one.
                If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
                    ' Example: IndiceProdutos = 72 with an empty page becomes 36. The label is
                    ' then reached again and the query runs for that page.
                    IndiceProdutos = IndiceProdutos - 36
                Else
                    ' Example: IndiceProdutos = 24 with an empty page becomes 0. At 0 the
                    ' step-back test fails, so an empty first page is refreshed and shown blank.
                    IndiceProdutos = IndiceProdutos - 24
                End If
                ' Disposed before the jump, since the jump assigns Ds_Touch a fresh query result.
                Ds_Touch.Dispose()
                ' Jumps back with IndiceProdutos lowered. The repetition ends because each jump
                ' lowers it by a whole page and the test needs it above 0.
                GoTo CarregaNovamente
            End If

            ' Runs only after any step-back has settled, so it acts on the page that stays on
            ' screen.
            FrmRefreshProduto()
            ' Releases the result of the pass whose page stays on screen. Earlier passes released
            ' theirs before the jump.
            If Not Ds_Touch Is Nothing Then : Ds_Touch.Dispose() : End If
            ' The caption depends on the mode: best-seller mode shows the removal caption, and
            ' subgroup mode shows the plain one.
            If Subgrupo = "" Then
                PbMaisVendidos.Text = "Exclui Mais Vendidos"
            Else
                PbMaisVendidos.Text = "Mais Vendidos"
            End If
        Catch ex As Exception
            ' Database errors and unreadable image files land here. Buttons already painted keep
            ' what they received, and the button caption is not updated.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
