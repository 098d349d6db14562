' Fills the touch form's numbered product buttons with one page of products read from the
' [Estoque] table, either the store's best-sellers or the products of one subgroup. CarregaProduto
' calls FrmClearProduto once, runs the query, walks the sorted rows, and writes each placed row
' into a btnProduto button and its matching arzOrdem field, then calls FrmRefreshProduto. The
' IndiceProdutos field is the state it shares with the rest of the form: it is read as the page
' start, and it is lowered in place when the page it names turns out empty. Config supplies the
' page size and the data connection, and ClasseFuncoesGerais.ConfigLoja limits the rows to one
' store.
Imports RenroNex.Coleta.Formatacao.Descarte
Imports RenroNex.Coleta
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports RenroNex.Conexao
Imports RenroNex.MisterMath
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports RenroNex.RelatorioUtil
Imports RenroNex
Imports System.Web.Services.Protocols
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the product buttons of the current page. An empty Subgrupo loads the store's
    ''' best-sellers, and any other value loads that subgroup's products. The page starts after
    ''' IndiceProdutos. It moves in steps of 36 when Config_Balcao_Nao_Usar_Observacao_Touch is set
    ''' and 24 otherwise. Each product goes to the button whose number is its order value minus
    ''' IndiceProdutos, so a page shows order values IndiceProdutos + 1 upward. If the page comes
    ''' out empty and is not the first, IndiceProdutos drops one page and the whole load runs again.
    ''' Errors are shown in a message box, and the final refresh is then skipped.
    ''' </summary>
    Private Sub CarregaProduto(ByVal Subgrupo As String)

        ' Sql1 is built again on each pass through NovaPasso. A retry therefore rebuilds it from
        ' the same Subgrupo and store and gets the same query text; only IndiceProdutos differs
        ' between passes.
        Dim Sql1 As String
        ' Exibeu is a Long compared against the numeric order values read from column 5. It only
        ' rises, one step at a time, so the largest jump on one row is bounded by the cap checked
        ' after each step.
        Dim Exibeu As Long
        ' False means this pass has not yet met a row at or above the page start. It is reset at
        ' every pass, so after a step back the skip test is run again against the lower page
        ' start.
        Dim AtingiuNumero As Boolean
        Dim I As Integer
        ' MyData holds the query result for the current pass only. It is disposed before each
        ' retry and again after the refresh.
        Dim MyData As DataSet
        ' DescontaProduto is compared with exact equality to 24 or 36, so it must grow by exactly
        ' one for each placed row for the stop to fire.
        Dim DescontaProduto As Long
        ' ExisteSubGrupo is read only by the If that picks the query. The caption at the end tests
        ' Subgrupo directly instead.
        Dim ExisteSubGrupo As Boolean

        ' Buttons are cleared once, before any retry. Any field the loop does not set keeps its
        ' cleared state, including buttons left empty by gaps in the order values.
        FrmClearProduto()

        ' The Try wraps the whole load, including every retry. An exception on any pass, first or
        ' after a step back, ends the method with the message box.
        Try

' Each step back re-enters here. Everything from here down is recomputed from IndiceProdutos,
' while the button clearing above this label is not repeated.
NovaPasso:

            ' ExisteSubGrupo is True only when Subgrupo is empty, and that selects the best-seller
            ' query below.
            ExisteSubGrupo = False

            ' The VB string = operator treats Nothing as equal to an empty string, so a Nothing
            ' Subgrupo also selects best-seller mode.
            If Subgrupo = "" Then
                ExisteSubGrupo = True
            End If

            ' The branch only changes the text of Sql1. Everything after the query runs the same
            ' way in both modes.
            If ExisteSubGrupo Then
                ' Best-seller mode reads [Ordem Mais Vendidos] under the name [Ordem Touch] so
                ' column 5 holds the order value in both queries. Only rows with [Mais Vendidos] =
                ' 1 and a non-zero order are listed. The loop reads columns 0, 1, 5 and 6 by
                ' position, so both select lists must keep the same column order.
                Sql1 = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], [Ordem Mais Vendidos] AS [Ordem Touch], [Não Exibir no Cardápio] FROM [Estoque] WHERE [Loja] = " & ClasseFuncoesGerais.ConfigLoja & " AND " & "[Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 ORDER BY [Ordem Touch], [Nome Produto]"
            Else
                ' The subgroup name is upper-cased, and its single quotes are doubled so the name
                ' stays one SQL string literal. Rows with [Ordem Touch] = 0 are left out and never
                ' take a button. The ORDER BY gives the ascending order that the paging below
                ' depends on.
                Sql1 = "SELECT [Código Produto], [Texto Botão Touch], [Botao Touch Cor 1], [Botao Touch Cor 2], [Botao Touch Cor 3], isnull([Ordem Touch], 999999) as [Ordem Touch], [Não Exibir no Cardápio] FROM Estoque WHERE [Subgrupo] = '" & Replace(UCase(Subgrupo), "'", "''") & "' AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja & " AND [Ordem Touch] <> 0 ORDER BY [Ordem Touch], [Nome Produto]"
            End If

            ' Exibeu is the order value that the next free button stands for. It starts at the
            ' first order value of this page, so button number = Exibeu - IndiceProdutos. Example:
            ' in 36 mode on the second page, IndiceProdutos = 36 and Exibeu starts at 37, which
            ' maps to button 1.
            Exibeu = IndiceProdutos + 1
            ' DescontaProduto counts the rows placed on this page. It drives both the stop at the
            ' page size and the step back from an empty page.
            DescontaProduto = 0
            I = 0

            ' Resetting here on every pass matters after a step back. Without it, the flag would
            ' stay True from the empty pass and rows below the new page start would be placed.
            AtingiuNumero = False

            MyData = New DataSet
            ' The loop reads only Tables(0) of the returned DataSet. When that table has no rows,
            ' the For does not run, DescontaProduto stays 0, and the step-back check below decides
            ' whether to query again.
            MyData = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Sql1, Config.TemWEB, True)
            ' Rows are walked in the query's sort order. The skipping, the gaps and the stop all
            ' assume order values never decrease from one row to the next.
            For I = 0 To MyData.Tables(0).Rows.Count - 1

                ' Rows before the first one at or above Exibeu belong to earlier pages. They are
                ' skipped without being counted and without moving Exibeu. Once such a row is
                ' found, the check is not repeated, because the ascending sort keeps every later
                ' row at or above it.
                If Not AtingiuNumero Then
                    ' Example: IndiceProdutos = 24, so Exibeu = 25. A row with order 10 is below
                    ' 25 and is skipped. The first row with order 25 or more, say 28, sets the
                    ' flag and then goes through the gap steps below, landing on button 28 - 24 =
                    ' 4.
                    If FuncoesDados.CDbl2(MyData.Tables(0).Rows(I).Item(5)) >= Exibeu Then
                        ' From here on in this pass, the flag also lets Exibeu advance after each
                        ' row at NovoProduto.
                        AtingiuNumero = True
                    Else
                        ' Jumping to NovoProduto skips placement but still passes through the
                        ' page-limit check. DescontaProduto is still 0 at that point, so the check
                        ' never ends the loop for a skipped row.
                        GoTo NovoProduto
                    End If
                End If

' NovaVez is re-entered once for each step Exibeu takes toward the row's order value.
NovaVez:

                ' Gaps in the order values become empty buttons, because Exibeu is moved up to the
                ' row's order before the button is chosen. Example: IndiceProdutos = 24 and rows
                ' ordered 25 and 27. The first row lands on button 1 and Exibeu becomes 26. The
                ' second row moves Exibeu to 27 and lands on button 3. Button 2 keeps the state
                ' FrmClearProduto gave it.
                If FuncoesDados.CDbl2(MyData.Tables(0).Rows(I).Item(5)) > Exibeu Then
                    ' Example: Exibeu = 25 and the row's order is 30. Five trips through here
                    ' raise Exibeu to 30, and only then does the row fall through to button Exibeu
                    ' - IndiceProdutos. If column 5 reads as 25.5, one step to 26 ends the climb
                    ' and the row lands on 26.
                    Exibeu = Exibeu + 1
                    ' The 9999 cap bounds the upward jump. Rows arrive sorted by order, so the
                    ' first row whose order is above 9999 ends the loop, and neither it nor any
                    ' later row is placed on any page.
                    If Exibeu > 9999 Then Exit For
                    ' The jump back re-tests the same row I, because the For counter has not
                    ' moved. The climb ends once Exibeu is no longer below the row's order.
                    GoTo NovaVez
                End If

                ' This is the only place the counter grows, and skipped rows jump past it to
                ' NovoProduto. It therefore counts exactly the rows that reach the Select below.
                DescontaProduto = DescontaProduto + 1

                ' Equal order values are not dropped. A row whose order is below the current
                ' Exibeu skips the jump above and takes the next button. Example: IndiceProdutos =
                ' 0 and orders 3, 3, 4. The rows land on buttons 3, 4 and 5, and every later
                ' product moves one button right for each repeat before it. [Nome Produto] in the
                ' ORDER BY decides which of the equal rows comes first. Only buttons 1 to 36 have
                ' a case. A row whose button number would pass 36 matches none, but
                ' DescontaProduto has already counted it.
                Select Case (Exibeu - IndiceProdutos)

                    ' Each case fills its own button in the same way. The code goes into TagBotao
                    ' and the caption into TextoBotao, both passed through Primeira_Maiscula. A
                    ' DBNull code or caption leaves that field as FrmClearProduto set it.
                    Case 1

                        ' Example: the first page (IndiceProdutos = 0) puts order 1 here, and page
                        ' two holds order 25 in 24 mode or 37 in 36 mode. If no row has order
                        ' IndiceProdutos + 1, this button stays as cleared, because the first row
                        ' found is stepped forward to its own order before a case is chosen.
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto1.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        ' The caption is set independently of the code. A row with a DBNull code
                        ' but a caption still shows its text, while TagBotao keeps the value it
                        ' had before this row.
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto1.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        ' The photo and the order value are taken only when the button holds a
                        ' code. The image path is built from the code column as read, not from
                        ' TagBotao. The existence check comes first because Image.FromFile throws
                        ' on a missing file, and that exception would end the whole load in the
                        ' Catch.
                        If btnProduto1.TagBotao <> "" Then
                            ' The file name is the code column joined with .jpg, so a product
                            ' coded 123 looks for 123.jpg in the fixed images folder. The folder
                            ' comes from the literal here, not from Config.
                            Dim info1 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info1.Exists Then
                                ' Image.FromFile keeps the file open for as long as the returned
                                ' Image lives, so the jpg stays in use while the button holds that
                                ' image.
                                btnProduto1.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            ' arzOrdem1 keeps this button's order value as text. Each button has
                            ' its own arzOrdem field, matched by number.
                            arzOrdem1 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        ' Colours are applied only when all three colour columns hold a value. If
                        ' any one is DBNull, the button keeps the colours FrmClearProduto gave it.
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            ' CarregaCor receives the button and the three colour values exactly
                            ' as read from the row. No conversion is done before the call.
                            CarregaCor(btnProduto1, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        ' A product flagged with [Não Exibir no Cardápio] still takes its button
                        ' and still counts toward the page limit. Only the button is hidden and
                        ' given the tooltip, so the buttons after it do not shift.
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            ' This method only ever sets Visible to False. Whether a hidden button
                            ' shows again on another page depends on what FrmClearProduto does
                            ' with it.
                            btnProduto1.Visible = False
                            btnProduto1.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' With no repeated orders, button 2 takes order IndiceProdutos + 2: order 2 on
                    ' the first page, 26 on page two in 24 mode, 38 in 36 mode. After a repeat it
                    ' instead holds the second row of an equal pair. Example: first-page orders 1,
                    ' 1 put the second row here.
                    Case 2

                        ' Each case repeats the same steps on its own button and its own arzOrdem
                        ' field. A change to how one button is filled has to be made in all 36
                        ' cases, or buttons on the same page will behave differently.
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto2.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto2.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto2.TagBotao <> "" Then
                            Dim info2 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info2.Exists Then
                                btnProduto2.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            ' Example: first-page orders 1, 1 leave arzOrdem2 holding the text of
                            ' 1, the row's own order and not 2, because the value comes from
                            ' column 5 rather than from Exibeu.
                            arzOrdem2 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto2, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        ' Column 6 is compared with True in both modes. A best-seller carrying the
                        ' same flag is therefore hidden on the best-seller page as well.
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto2.Visible = False
                            btnProduto2.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 3 on the first page, 27 on page two in 24 mode, 39 in 36 mode. Example
                    ' with a gap: first-page orders 1 and 3 put the second row here and leave
                    ' button 2 as cleared.
                    Case 3

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto3.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto3.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        ' TagBotao is tested after it may have been set from column 0. The photo
                        ' and order steps are skipped only when TagBotao is still empty after that
                        ' assignment.
                        If btnProduto3.TagBotao <> "" Then
                            Dim info3 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info3.Exists Then
                                btnProduto3.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            ' arzOrdem3 is set only inside the TagBotao test. A row whose code is
                            ' DBNull leaves it as it was before this call, because this method
                            ' does not reset it anywhere.
                            arzOrdem3 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto3, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto3.Visible = False
                            btnProduto3.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 4 on the first page. On the third page in 24 mode IndiceProdutos = 48,
                    ' so this button holds order 52; on the third page in 36 mode (IndiceProdutos
                    ' = 72) it holds 76.
                    Case 4

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto4.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto4.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto4.TagBotao <> "" Then
                            Dim info4 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info4.Exists Then
                                btnProduto4.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem4 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto4, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto4.Visible = False
                            btnProduto4.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 5 on the first page, 29 on page two in 24 mode, 41 in 36 mode. Example
                    ' with a repeat: first-page orders 1, 2, 2, 4 go to buttons 1, 2, 3 and 4, so
                    ' button 5 is next for an order-5 row.
                    Case 5

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto5.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto5.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto5.TagBotao <> "" Then
                            Dim info5 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info5.Exists Then
                                btnProduto5.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem5 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto5, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto5.Visible = False
                            btnProduto5.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 6 on the first page, 30 or 42 on page two depending on the mode.
                    ' Example with a jump: first-page orders 1 and 6 go to buttons 1 and 6. Exibeu
                    ' climbs from 2 to 6 through NovaVez, and buttons 2 to 5 keep their cleared
                    ' state.
                    Case 6

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto6.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto6.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto6.TagBotao <> "" Then
                            Dim info6 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info6.Exists Then
                                btnProduto6.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem6 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto6, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto6.Visible = False
                            btnProduto6.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 7 on the first page, 31 on page two in 24 mode and 43 in 36 mode. The
                    ' same formula holds when IndiceProdutos is not a multiple of the page size:
                    ' IndiceProdutos = 10 puts order 17 here.
                    Case 7

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto7.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto7.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto7.TagBotao <> "" Then
                            Dim info7 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info7.Exists Then
                                btnProduto7.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem7 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto7, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto7.Visible = False
                            btnProduto7.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 8 on the first page, 32 or 44 on page two. In best-seller mode the
                    ' order value is [Ordem Mais Vendidos], so for the same page this button can
                    ' show a different product than in subgroup mode.
                    Case 8

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto8.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto8.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto8.TagBotao <> "" Then
                            Dim info8 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info8.Exists Then
                                btnProduto8.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem8 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto8, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto8.Visible = False
                            btnProduto8.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 9 on the first page. The third page gives order 57 in 24 mode and 81
                    ' in 36 mode.
                    Case 9

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto9.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto9.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto9.TagBotao <> "" Then
                            Dim info9 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info9.Exists Then
                                btnProduto9.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem9 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto9, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto9.Visible = False
                            btnProduto9.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 10 on the first page, 34 or 46 on page two. A hidden row at order 9
                    ' still moves Exibeu on, so order 10 lands here and not on button 9.
                    Case 10

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto10.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto10.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto10.TagBotao <> "" Then
                            Dim info10 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info10.Exists Then
                                btnProduto10.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem10 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto10, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto10.Visible = False
                            btnProduto10.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 11 on the first page, 35 or 47 on page two. Example with repeats:
                    ' first-page orders 1 to 9, with 5 appearing three times, form 11 rows on
                    ' buttons 1 to 11, so order 9 ends up here.
                    Case 11

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto11.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto11.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto11.TagBotao <> "" Then
                            Dim info11 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info11.Exists Then
                                btnProduto11.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem11 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto11, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto11.Visible = False
                            btnProduto11.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 12 on the first page, 36 or 48 on page two. In 24 mode, first-page
                    ' order 12 and second-page order 36 both map to this button.
                    Case 12

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto12.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto12.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto12.TagBotao <> "" Then
                            Dim info12 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info12.Exists Then
                                btnProduto12.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem12 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto12, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto12.Visible = False
                            btnProduto12.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 13 on the first page, 37 on page two in 24 mode, 49 on page two in 36
                    ' mode. On page two in 36 mode, order 37 goes to button 1 instead, so the same
                    ' order value sits on different buttons in the two modes.
                    Case 13

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto13.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto13.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto13.TagBotao <> "" Then
                            Dim info13 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info13.Exists Then
                                btnProduto13.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem13 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto13, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto13.Visible = False
                            btnProduto13.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 14 on the first page, 38 or 50 on page two. Example with a leading
                    ' gap: on page two in 24 mode, a lowest order of 30 lands on button 6 and
                    ' later rows count on from there, so order 38 still lands here.
                    Case 14

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto14.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto14.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto14.TagBotao <> "" Then
                            Dim info14 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info14.Exists Then
                                btnProduto14.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem14 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto14, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto14.Visible = False
                            btnProduto14.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 15 on the first page, 39 or 51 on page two. Both queries sort by [Nome
                    ' Produto] within equal order values, so products sharing an order reach this
                    ' button in name order.
                    Case 15

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto15.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto15.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto15.TagBotao <> "" Then
                            Dim info15 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info15.Exists Then
                                btnProduto15.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem15 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto15, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto15.Visible = False
                            btnProduto15.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 16 on the first page. Page two gives 40 in 24 mode and 52 in 36 mode;
                    ' page three gives 64 and 88.
                    Case 16

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto16.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto16.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto16.TagBotao <> "" Then
                            Dim info16 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info16.Exists Then
                                btnProduto16.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem16 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto16, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto16.Visible = False
                            btnProduto16.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 17 on the first page, 41 or 53 on page two. If only 17 rows reach the
                    ' page, this is the last button filled. DescontaProduto ends at 17, which is
                    ' above 0, so no step back follows.
                    Case 17

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto17.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto17.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto17.TagBotao <> "" Then
                            Dim info17 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info17.Exists Then
                                btnProduto17.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem17 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto17, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto17.Visible = False
                            btnProduto17.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 18 on the first page, 42 or 54 on page two. A fractional order is
                    ' placed at the first whole Exibeu not below it, so a column 5 value of 17.5
                    ' on the first page also lands here.
                    Case 18

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto18.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto18.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto18.TagBotao <> "" Then
                            Dim info18 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info18.Exists Then
                                btnProduto18.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem18 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto18, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto18.Visible = False
                            btnProduto18.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 19 on the first page, 43 or 55 on page two. In every case the code and
                    ' caption are read from columns 0 and 1 by position, while the colour columns
                    ' are read by name.
                    Case 19

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto19.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto19.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto19.TagBotao <> "" Then
                            Dim info19 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info19.Exists Then
                                btnProduto19.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem19 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto19, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto19.Visible = False
                            btnProduto19.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 20 on the first page, 44 or 56 on page two. Example: a subgroup
                    ' ordered 1 to 20 fills buttons 1 to 20. Asking for page two (IndiceProdutos =
                    ' 24) finds nothing, steps back to 0 and shows the same 20 products.
                    Case 20

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto20.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto20.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto20.TagBotao <> "" Then
                            Dim info20 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info20.Exists Then
                                btnProduto20.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem20 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto20, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto20.Visible = False
                            btnProduto20.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 21 on the first page, 45 or 57 on page two. In 24 mode, on a page
                    ' without gaps, it is the fourth button from the end.
                    Case 21

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto21.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto21.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto21.TagBotao <> "" Then
                            Dim info21 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info21.Exists Then
                                btnProduto21.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem21 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto21, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto21.Visible = False
                            btnProduto21.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 22 on the first page, 46 or 58 on page two. The third page in 24 mode
                    ' gives 70.
                    Case 22

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto22.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto22.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto22.TagBotao <> "" Then
                            Dim info22 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info22.Exists Then
                                btnProduto22.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem22 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto22, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto22.Visible = False
                            btnProduto22.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 23 on the first page, 47 or 59 on page two. Example in 24 mode:
                    ' first-page orders 1 to 23 and 25 fill buttons 1 to 23, leave 24 as cleared,
                    ' and put order 25 on button 25. That row is the 24th counted, so the loop
                    ' stops there.
                    Case 23

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto23.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto23.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto23.TagBotao <> "" Then
                            Dim info23 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info23.Exists Then
                                btnProduto23.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem23 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto23, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto23.Visible = False
                            btnProduto23.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 24 on the first page, 48 on page two in 24 mode, 60 on page two in 36
                    ' mode. In 24 mode this is the last button of a page without gaps. The row
                    ' placed here also brings DescontaProduto to 24 and ends the loop.
                    Case 24

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto24.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto24.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto24.TagBotao <> "" Then
                            Dim info24 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info24.Exists Then
                                btnProduto24.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem24 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto24, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto24.Visible = False
                            btnProduto24.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' In 36 mode this is order 25 on the first page or 61 on page two. In 24 mode
                    ' the case is reached only after at least one gap on the page, since 24
                    ' gap-free rows stop at button 24.
                    Case 25

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto25.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto25.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto25.TagBotao <> "" Then
                            Dim info25 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info25.Exists Then
                                btnProduto25.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem25 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto25, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto25.Visible = False
                            btnProduto25.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' In 36 mode this is order 26 on the first page or 62 on page two. In 24 mode
                    ' it needs two missing order values before the 24th row. Example: orders 1 to
                    ' 26 with 5 and 9 missing make 24 rows, and the last of them, order 26, lands
                    ' here.
                    Case 26

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto26.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto26.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto26.TagBotao <> "" Then
                            Dim info26 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info26.Exists Then
                                btnProduto26.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem26 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto26, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto26.Visible = False
                            btnProduto26.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' In 36 mode this is order 27 on the first page or 63 on page two. On page two
                    ' in 24 mode it is order 51, reached only after three gaps.
                    Case 27

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto27.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto27.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto27.TagBotao <> "" Then
                            Dim info27 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info27.Exists Then
                                btnProduto27.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem27 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto27, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto27.Visible = False
                            btnProduto27.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 28 on the first page in 36 mode, 64 on page two. Example: in 36 mode,
                    ' first-page orders 1 to 28 only leave buttons 29 to 36 cleared.
                    ' DescontaProduto ends at 28, and no step back happens.
                    Case 28

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto28.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto28.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto28.TagBotao <> "" Then
                            Dim info28 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info28.Exists Then
                                btnProduto28.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem28 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto28, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto28.Visible = False
                            btnProduto28.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 29 on the first page in 36 mode, 65 on page two. The third page in 36
                    ' mode gives 101.
                    Case 29

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto29.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto29.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto29.TagBotao <> "" Then
                            Dim info29 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info29.Exists Then
                                btnProduto29.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem29 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto29, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto29.Visible = False
                            btnProduto29.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 30 on the first page in 36 mode, 66 on page two. In 24 mode, six gaps
                    ' must come before the 24th row for a row to land here.
                    Case 30

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto30.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto30.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto30.TagBotao <> "" Then
                            Dim info30 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info30.Exists Then
                                btnProduto30.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem30 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto30, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto30.Visible = False
                            btnProduto30.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 31 on the first page in 36 mode, 67 on page two. A page start that is
                    ' not a multiple of 36 only shifts which orders reach this case:
                    ' IndiceProdutos = 12 puts order 43 here.
                    Case 31

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto31.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto31.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto31.TagBotao <> "" Then
                            Dim info31 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info31.Exists Then
                                btnProduto31.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem31 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto31, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto31.Visible = False
                            btnProduto31.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 32 on the first page in 36 mode, 68 on page two. Example with repeats
                    ' in 36 mode: orders 1 to 30, with order 10 appearing three times, make 32
                    ' rows, so order 30 lands here.
                    Case 32

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto32.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto32.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto32.TagBotao <> "" Then
                            Dim info32 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info32.Exists Then
                                btnProduto32.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem32 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto32, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto32.Visible = False
                            btnProduto32.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 33 on the first page in 36 mode, 69 on page two. If the page holds
                    ' only 33 rows, buttons 34 to 36 stay cleared, and the loop ends when the rows
                    ' run out, not at the limit.
                    Case 33

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto33.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto33.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto33.TagBotao <> "" Then
                            Dim info33 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info33.Exists Then
                                btnProduto33.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem33 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto33, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto33.Visible = False
                            btnProduto33.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 34 on the first page in 36 mode, 70 on page two. Page three gives 106.
                    Case 34

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto34.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto34.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto34.TagBotao <> "" Then
                            Dim info34 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info34.Exists Then
                                btnProduto34.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem34 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto34, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto34.Visible = False
                            btnProduto34.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 35 on the first page in 36 mode, 71 on page two. In 36 mode, on a page
                    ' without gaps, this is the second-last button.
                    Case 35

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto35.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto35.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto35.TagBotao <> "" Then
                            Dim info35 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info35.Exists Then
                                btnProduto35.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem35 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto35, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto35.Visible = False
                            btnProduto35.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                    ' Order 36 on the first page in 36 mode, 72 on page two. It is the highest
                    ' button number with a case. In 36 mode a gap-free page ends here, as
                    ' DescontaProduto reaches 36 at NovoProduto.
                    Case 36

                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(0)) Then btnProduto36.TagBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(0))
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item(1)) Then btnProduto36.TextoBotao = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(1))
                        If btnProduto36.TagBotao <> "" Then
                            Dim info36 As New System.IO.FileInfo("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            If info36.Exists Then
                                btnProduto36.Imagem = Image.FromFile("c:\ms\misterchefnet\imagens\" & MyData.Tables(0).Rows(I).Item(0) & ".jpg")
                            End If
                            arzOrdem36 = FuncoesDados.Primeira_Maiscula(MyData.Tables(0).Rows(I).Item(5))
                        End If
                        If Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2")) And Not IsDBNull(MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3")) Then
                            CarregaCor(btnProduto36, MyData.Tables(0).Rows(I).Item("Botao Touch Cor 1"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 2"), MyData.Tables(0).Rows(I).Item("Botao Touch Cor 3"))
                        End If
                        If MyData.Tables(0).Rows(I).Item(6) = True Then
                            btnProduto36.Visible = False
                            btnProduto36.ToolTipBotao = "Não exibe no Cardápio (Venda)"
                        End If

                End Select

' Both the fall-through from the Select and the jump for skipped rows arrive here, so the limit
' test and the Exibeu step run once for every row the loop visits.
NovoProduto:

                ' The page limit counts placed rows, not button numbers. When the order values
                ' have gaps, the last counted row can land on a button past the page size.
                ' Example: in 24 mode with one gap, the 24th product lands on button 25. The same
                ' setting chooses the step size used when an empty page steps back, so both sizes
                ' must change together or pages will overlap or skip products.
                If Config.Config_Balcao_Nao_Usar_Observacao_Touch Then
                    ' 36 mode. Example: with first-page orders 1 to 40, the loop stops after order
                    ' 36. Orders 37 to 40 are not read in this pass and appear when the page
                    ' starts at 36.
                    If DescontaProduto = 36 Then Exit For
                Else
                    ' 24 mode. Example: with first-page orders 1 to 30, the loop stops after order
                    ' 24, and the rest appear when IndiceProdutos is 24.
                    If DescontaProduto = 24 Then Exit For
                End If

                ' Exibeu moves only after this page's first row has been found. Skipped rows leave
                ' it at the page start, so the first placed row is measured from IndiceProdutos +
                ' 1.
                If AtingiuNumero Then Exibeu = Exibeu + 1

            Next

            ' DescontaProduto = 0 means no row reached this page. This happens when IndiceProdutos
            ' points past the highest order value. Example: 30 products ordered 1 to 30 in 24 mode
            ' with IndiceProdutos = 48. No order reaches 49, so IndiceProdutos drops to 24, and
            ' the reload places orders 25 to 30 on buttons 1 to 6. The buttons are not cleared
            ' again before the retry, since nothing was placed on them. On the first page
            ' (IndiceProdutos = 0) an empty result stays empty, which ends the retries.
            If DescontaProduto = 0 And IndiceProdutos > 0 Then
                ' The step back reads the same Config setting as the limit test above, so both the
                ' limit and the step back use one page size.
                If Config.Config_Balcao_Nao_Usar_Observacao_Touch Then
                    ' Example: IndiceProdutos = 72 in 36 mode becomes 36. If the list is empty on
                    ' every page, it goes 72, 36 and then 0, and the third query ends the retries
                    ' with the buttons left blank.
                    IndiceProdutos = IndiceProdutos - 36
                Else
                    ' Example: 48 becomes 24. The drop is one page per pass, so a start two pages
                    ' past the last row takes two retries to reach it.
                    IndiceProdutos = IndiceProdutos - 24
                End If
                ' The DataSet is released here because the jump back to NovaPasso replaces MyData
                ' with a fresh query result.
                MyData.Dispose()
                ' Control returns to NovaPasso without leaving the Try. The pass starts again with
                ' a new query, a reset Exibeu and zeroed counters.
                GoTo NovaPasso
            End If

            ' FrmRefreshProduto runs only once the page is final, after any step back. It is not
            ' reached when an exception is caught.
            FrmRefreshProduto()

            ' The check guards the Dispose call on the DataSet kept from the final pass.
            If Not MyData Is Nothing Then
                MyData.Dispose()
            End If

            ' The button caption follows the list just loaded. An empty Subgrupo means best-seller
            ' mode, and any other value means subgroup mode.
            If Subgrupo = "" Then
                btnMaisVendidos.Text = "Exclui Mais Vendidos"
            Else
                btnMaisVendidos.Text = "Mais Vendidos"
            End If

        Catch Ex As Exception
            ' Any failure, such as a query error or an image file that cannot be read, stops the
            ' load at the current row. Buttons already filled stay as they are, and
            ' FrmRefreshProduto is not called for this load.
            MsgBox(Ex.Message)
        End Try

    End Sub

End Class
