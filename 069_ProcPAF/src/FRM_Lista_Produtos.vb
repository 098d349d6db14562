' Product picker with two grids: the subgroup grid (GridControl2) lists the distinct subgroups of
' the Estoque table for the configured store, and the product grid (GridControl1) lists products.
' The product grid is filled either from the subgroup focused in the subgroup grid or from text
' typed in txtBuscaRapida, matched on the field chosen in cbTipoBusca. The caller sets
' IndiceBusca, TipoBusca, ProdutosInsumos and CodReferencia before showing the form. PageLoad uses
' TipoBusca and ProdutosInsumos to pick the extra WHERE conditions for both grids and to set up
' columns and focus. Both grids are loaded by passing a built SQL string to CarregaGridTotalLocal.
' Choosing a product writes its code and name into Propriedades.ArmazenaCodigoCardapio and
' ArmazenaProdutoCardapio and closes the form, which is how the result reaches the caller.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports Util
Imports Util.Conversoes
Imports DevExpress

Public Class FRM_Lista_Produtos

    ''' <summary>
    ''' Index put into cbTipoBusca when the form loads: 0 product code, 1 name, 2 group, 3 subgroup,
    ''' 4 reference code. For the two Cardápio modes, the value read from the ini file replaces it.
    ''' </summary>
    Public IndiceBusca As Integer
    ''' <summary>
    ''' Mode chosen by the caller. PageLoad and PesquisaFiltraGrade compare it with 'Compras',
    ''' 'Almoxarifado', 'Composto', 'Inventario', 'Cardápio' and 'Cardápio Fracionados', and any
    ''' other value falls to the Case Else branches.
    ''' </summary>
    Public TipoBusca As String
    ''' <summary>
    ''' Read only in 'Compras' mode. If it is not empty on load, it is typed into the search box and
    ''' searched at once with the current search type, then cleared so it is used only once.
    ''' </summary>
    Public CodReferencia As String
    ''' <summary>
    ''' False selects menu products: the subgroup query and the subgroup-filtered product query
    ''' exclude rows flagged [Não exibir no cardápio]. True switches to the TipoBusca-specific stock
    ''' queries.
    ''' </summary>
    Public ProdutosInsumos As Boolean

    ''' <summary>
    ''' Row handle in the subgroup grid, stored by SelecionaLinhaGrid. PesquisaFiltraGrade reads the
    ''' Subgrupo cell of this row, so it must be set before a subgroup search.
    ''' </summary>
    Dim Row As Integer
    ''' <summary>
    ''' Subgroup text of the last subgroup row selected. CloseFRM sets it to an empty string and
    ''' PageLoad resets it to Nothing.
    ''' </summary>
    Public TextoSelecionado As String
    Public TipoTela As String

    Private SelecaoBusca As String
    ''' <summary>
    ''' Column of the subgroup grid whose display text goes into TextoSelecionado; PageLoad sets it
    ''' to Subgrupo.
    ''' </summary>
    Private NomeColuna As String
    Private FiltraBusca As String
    ''' <summary>
    ''' Lets the Paint handler set the initial focus on the first paint only; PageLoad resets it to
    ''' False.
    ''' </summary>
    Private FocoInicialDefinido As Boolean

    ''' <summary>
    ''' Registers the custom skin assembly, then runs PageLoad. When PageLoad returns False the form
    ''' is closed before it is shown. Exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        Try

            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form: builds and loads the subgroup query, selects the starting search type,
    ''' adjusts columns and focus for TipoBusca, and sets the live-search checkbox. Returns True
    ''' only when every step finished. A failed subgroup load or any exception returns False, which
    ''' makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            TextoSelecionado = Nothing
            FocoInicialDefinido = False
            ' Cleared so that a caller reading ArmazenaCodigoCardapio after the form closes gets
            ' Nothing unless SelecionaItem stored a product.
            Propriedades.ArmazenaCodigoCardapio = Nothing

            ' Chooses the subgroup query. The If blocks after this Select override it for
            ' 'Composto', 'Inventario' and 'Cardápio Fracionados', whatever ProdutosInsumos is.
            ' For example, TipoBusca 'Composto' with ProdutosInsumos False ends with the [Produto
            ' Composto] = 1 query, not the menu one.
            If Not ProdutosInsumos Then
                ' Menu mode: only subgroups that have at least one product of the configured store
                ' not flagged [Não exibir no cardápio].
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " AND [Não exibir no cardápio] = 0 ORDER BY [Subgrupo]"
            Else
                Select Case TipoBusca

                    Case "Compras"
                        ' Purchases list only subgroups holding non-composite products ([Produto
                        ' Composto] = 0).
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Produto Composto] = 0 AND [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " ORDER BY [Subgrupo]"
                    Case "Almoxarifado"
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " ORDER BY [Subgrupo]"
                    Case Else
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " ORDER BY [Subgrupo]"

                End Select
            End If

            NomeColuna = "Subgrupo"

            If TipoBusca = "Composto" Then
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " AND [Produto Composto] = 1 ORDER BY [Subgrupo]"
            End If

            If TipoBusca = "Inventario" Then
                ' Inventory takes non-composite products plus composite products already marked
                ' Processado.
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja & " AND ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) ORDER BY [Subgrupo]"
            End If

            If TipoBusca = "Cardápio Fracionados" Then
                ' Fractional menu: products shown in the menu and also allowed for fractional
                ' sale.
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " AND [Não Exibir no Cardápio] = 0 AND [Permitir Venda Fracionada] = 1 ORDER BY [Subgrupo]"
            End If

            ' A failed load ends PageLoad with False. An empty subgroup list still counts as a
            ' successful load.
            If Carrega_Grade(SelecaoBusca) = False Then
                Exit Function
            End If

            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so
            ' TrocaTextoBusca is called directly to match the search box format and length to the
            ' index.
            cbTipoBusca.SelectedIndex = IndiceBusca
            TrocaTextoBusca()

            Select Case TipoBusca

                Case "Cardápio Fracionados"
                    SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " AND [Não Exibir no Cardápio] = 0 AND [Permitir Venda Fracionada] = 1 ORDER BY [Subgrupo]"
                    Me.ColCodigo.OptionsFilter.AllowFilter = False
                    Me.ColProduto.OptionsFilter.AllowFilter = False
                    Me.ColPrecoCompra.OptionsFilter.AllowFilter = False
                    Me.ColPrecoVenda.OptionsFilter.AllowFilter = False
                    Me.ColUnidade.OptionsFilter.AllowFilter = False
                    Me.ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColPrecoCompra.Visible = False
                    ColunaIAT.Visible = False
                    ColunaIPPT.Visible = False
                    ' A GroupIndex of -1 removes grouping by these columns, so products appear as
                    ' a flat list.
                    Me.ColSubgrupo.GroupIndex = -1
                    Me.ColGrupo.GroupIndex = -1
                    Me.GridControl2.Focus()
                    Try
                        ' The menu modes take the starting search type from the Telas/Cardapio key
                        ' of the ini file, default "0". If the value cannot be converted or is
                        ' outside the combo's range, the Catch falls back to index 0, code search.
                        cbTipoBusca.SelectedIndex = CInt(Config.LeDadoArquivoIni("Telas", "Cardapio", "0", "c:\ms\sellerionet\sellerionet.ini"))
                        TrocaTextoBusca()
                    Catch exC As Exception
                        cbTipoBusca.SelectedIndex = 0
                        TrocaTextoBusca()
                    End Try

                Case "Cardápio"
                    Me.ColCodigo.OptionsFilter.AllowFilter = False
                    Me.ColProduto.OptionsFilter.AllowFilter = False
                    Me.ColPrecoCompra.OptionsFilter.AllowFilter = False
                    Me.ColPrecoVenda.OptionsFilter.AllowFilter = False
                    Me.ColUnidade.OptionsFilter.AllowFilter = False
                    Me.ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColPrecoCompra.Visible = False
                    ' Unlike 'Cardápio Fracionados', plain 'Cardápio' shows the IAT and IPPT
                    ' columns.
                    ColunaIAT.Visible = True
                    ColunaIPPT.Visible = True
                    Me.ColSubgrupo.GroupIndex = -1
                    Me.ColGrupo.GroupIndex = -1
                    Me.GridControl2.Focus()

                    Try
                        cbTipoBusca.SelectedIndex = CInt(Config.LeDadoArquivoIni("Telas", "Cardapio", "0", "c:\ms\sellerionet\sellerionet.ini"))
                        TrocaTextoBusca()
                    Catch exC As Exception
                        cbTipoBusca.SelectedIndex = 0
                        TrocaTextoBusca()
                    End Try

                Case "Compras"

                    ' A preset reference is searched with PesquisaFiltraGrade(False, True): a text
                    ' search that moves focus to the product grid if anything is found.
                    If CodReferencia <> "" Then
                        txtBuscaRapida.Text = CodReferencia
                        PesquisaFiltraGrade(False, True)
                        CodReferencia = ""
                    End If

                    txtBuscaRapida.Focus()
                Case "Almoxarifado"
                    txtBuscaRapida.Focus()
                Case Else

                    ' All other modes hide purchase price, purchase unit, IAT and IPPT and turn
                    ' off column filtering. 'Compras' and 'Almoxarifado' keep the columns as
                    ' designed.
                    ColPrecoCompra.Visible = False
                    ColCodigo.OptionsFilter.AllowFilter = False
                    ColProduto.OptionsFilter.AllowFilter = False
                    ColPrecoCompra.OptionsFilter.AllowFilter = False
                    ColPrecoVenda.OptionsFilter.AllowFilter = False
                    ColUnidade.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColunaIAT.Visible = False
                    ColunaIPPT.Visible = False
            End Select

            lblRodaPe.Text = "  F2 - Seleciona Produto  |  F6 - Tipo Busca  |  F7 - Busca"

            ' chkSeleciona enables search-as-you-type on the name field (see
            ' txtBuscaRapida_TextChanged). It starts unchecked when Config.TemWEB is set and
            ' checked otherwise.
            If Config.TemWEB Then
                chkSeleciona.Checked = False
            Else
                chkSeleciona.Checked = True
            End If

            PageLoad = True

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Form-level shortcuts: Escape closes without a selection, F7 moves to the search box and F6
    ''' to the search-type combo.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F7 Then
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If

            If e.KeyCode = Keys.F6 Then
                Me.cbTipoBusca.Focus()
                Exit Sub
            End If


        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without choosing a product. TextoSelecionado is emptied, and ArmazenaCodigoCardapio
    ''' keeps the Nothing that PageLoad stored.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            TextoSelecionado = ""

            Me.Close()

            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the subgroup grid from Selecao. It returns False only when CarregaGridTotalLocal
    ''' fails, after showing an error message. An empty list returns True and focuses the search
    ''' box; otherwise focus goes to the subgroup grid.
    ''' </summary>
    Private Function Carrega_Grade(Selecao As String) As Boolean

        Carrega_Grade = False

        Try

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, Selecao, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 3, Config.paf_nome)
                Exit Function
            End If

            Carrega_Grade = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            ' DoEvents lets pending window messages, such as the grid's repaint, run before focus
            ' moves.
            System.Windows.Forms.Application.DoEvents()

            Me.GridControl2.Focus()

            Exit Function

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Takes the focused subgroup row, stores its handle in Row and its Subgrupo text in
    ''' TextoSelecionado, and reloads the product grid for that subgroup. Foco decides whether focus
    ''' then moves to the product grid. With no data row focused (a negative handle, as for an empty
    ''' grid or a group row), it returns False and loads nothing.
    ''' </summary>
    Private Function SelecionaLinhaGrid(ByVal Foco As Boolean) As Boolean

        SelecionaLinhaGrid = False

        Try

            Row = Me.GridView2.FocusedRowHandle

            If Row < 0 Then
                SelecionaLinhaGrid = False
                Exit Function
            End If

            TextoSelecionado = Me.GridView2.GetRowCellDisplayText(Row, NomeColuna)

            ' Row must be stored first because PesquisaFiltraGrade reads the subgroup from
            ' GridView2 at Row.
            PesquisaFiltraGrade(True, Foco)

            SelecionaLinhaGrid = True

            Exit Function

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Double-click loads the subgroup's products and moves focus to them.
    ''' </summary>
    Private Sub GridView2_DoubleClick(sender As Object, e As EventArgs) Handles GridView2.DoubleClick

        Try

            SelecionaLinhaGrid(True)

            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds the product query and loads it into the product grid. PorSubgrupo True filters by the
    ''' Subgrupo of the stored Row; False searches the text box on the field chosen in cbTipoBusca.
    ''' ALL True skips the empty-text check and uses index 5, which adds no field condition. Foco
    ''' moves focus to the product grid when rows are found.
    ''' </summary>
    Private Sub PesquisaFiltraGrade(ByVal PorSubgrupo As Boolean, ByVal Foco As Boolean, Optional ALL As Boolean = False)

        Dim SelecaoPrincipal As String

        Try
            Dim FiltraBusca As String

            'SE VERDADEIRO, APENAS FILTRA O GRID QUANDO SELECIONADO O SUBGRUPO NA PRIMEIRA GRID
            If PorSubgrupo Then

                ' Subgroup branch: TipoBusca and ProdutosInsumos pick the extra conditions in the
                ' same way as the subgroup query in PageLoad. The 'Composto' and 'Inventario'
                ' blocks below override the result again.
                If TipoBusca = "Cardápio Fracionados" Then
                    SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " And [Não exibir no cardápio]= 0 And [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"

                ElseIf ProdutosInsumos = False Then
                    SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, IAT, IPPT,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " And [Não exibir no cardápio]= 0 And [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                Else
                    Select Case TipoBusca
                        Case "Compras"
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Produto Composto]=0 and Subgrupo= " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " And [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case "Almoxarifado"
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " And [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case Else
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " And [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    End Select

                End If

                If TipoBusca = "Composto" Then
                    SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " And [Produto Composto]= 1 And [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                End If

                If TipoBusca = "Inventario" Then
                    SelecaoPrincipal = "SELECT [Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade], [Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] FROM Estoque WHERE Subgrupo = " & Conversoes.Converters.Formata_Texto_Dados(Me.GridView2.GetRowCellDisplayText(Me.Row, "Subgrupo")) & " AND ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) AND [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                End If


            Else 'SENAO, FILTRA A GRID DE PRODUTOS LISTADOS NA PESQUISA, SE OPCAO COLOCADA ASSIM NO CARDAPIO.INI
                '---------------------------------------------------------------------
                'TIPOS DE BUSCAS
                'y Código Produto
                'Código Referencia
                'y Nome Produto
                'y Grupo
                'y Subgrupo
                '-----------------------------------------------------------------------

                'se o produto não passa pelo paf-ecf exibe todos ELSE somente os exibidos no cardápio
                FiltraBusca = ""

                ' An empty box stops the search with a message unless ALL is set. Because of Trim,
                ' text made only of spaces counts as empty.
                If Me.txtBuscaRapida.Text.Trim = "" And ALL = False Then
                    MontaMsgBox("Digite algum critério de busca !", 2, Config.paf_nome)
                    LimpaeFoco(Me.txtBuscaRapida, False)
                    Exit Sub
                End If

                ' IndiceCb values: 0 product code, 1 name, 2 group, 3 subgroup, 4 reference code,
                ' 5 no field condition.
                Dim IndiceCb As Integer = 0

                If ALL Then
                    IndiceCb = 5
                Else
                    IndiceCb = Me.cbTipoBusca.SelectedIndex
                End If

                ' FiltraBusca joins the field condition to [Loja]. With index 5 there is no field
                ' condition, so it stays empty here.
                If IndiceCb <> 5 Then
                    FiltraBusca = " And "
                End If

                ' 'Cardápio Fracionados' keeps only products shown in the menu and allowed for
                ' fractional sale. This Select has no Case 4; a reference-code search in this mode
                ' is built by the second Select further down.
                If TipoBusca = "Cardápio Fracionados" Then
                    Select Case IndiceCb
                        Case 0
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Produto]=" & Conversoes.Converters.Formata_Numerico_Dados(Me.txtBuscaRapida.Text) & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 1
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Nome Produto] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 2
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Grupo] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 3
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Subgrupo] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 5
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where " & Replace(FiltraBusca, "And (", "(") & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                    End Select
                Else

                    ' For every mode other than 'Cardápio Fracionados', the query built in this
                    ' Select is replaced by the second Select below. Only the FiltraBusca value
                    ' set here carries over.
                    If ProdutosInsumos = False Then
                        FiltraBusca = " And ([Não exibir no cardápio])= 0 And "
                    End If

                    Select Case IndiceCb
                        Case 0
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Produto]=" & Conversoes.Converters.Formata_Numerico_Dados(Me.txtBuscaRapida.Text) & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case 1
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Nome Produto] like '%" & Replace(Conversoes.Converters.Formata_Numerico_Dados(Me.txtBuscaRapida.Text), "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case 2
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Grupo] like '%" & Replace(Conversoes.Converters.Formata_Numerico_Dados(Me.txtBuscaRapida.Text), "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case 3
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Subgrupo] like '%" & Replace(Conversoes.Converters.Formata_Numerico_Dados(Me.txtBuscaRapida.Text), "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case 4
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Referência] like '% " & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                        Case 5
                            SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where " & Replace(FiltraBusca, "And (", "(") & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    End Select

                End If

                ' These assignments replace FiltraBusca outright. For 'Composto', 'Compras' or
                ' 'Inventario', the [Não exibir no cardápio] condition set above is dropped, and
                ' only the mode's own condition sits between the field test and [Loja].
                If TipoBusca = "Composto" Then
                    FiltraBusca = " And ([Produto Composto])= 1 And "
                End If

                If TipoBusca = "Compras" Then
                    FiltraBusca = " And ([Produto Composto])= 0 And "
                End If

                If TipoBusca = "Inventario" Then
                    FiltraBusca = " And ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) And "
                End If

                ' Builds the final query for all modes except 'Cardápio Fracionados', and also for
                ' that mode's reference-code search (index 4). Example: TipoBusca 'Compras', index
                ' 1 and text Arroz give WHERE [Nome Produto] like '%Arroz%' And ([Produto
                ' Composto])= 0 And [Loja]= followed by the store.
                If TipoBusca <> "Cardápio Fracionados" OrElse IndiceCb = 4 Then
                Select Case IndiceCb
                    Case 0
                        SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Produto]=" & Conversoes.Converters.Formata_Numerico_Dados(Me.txtBuscaRapida.Text) & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    Case 1
                        SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Nome Produto] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    Case 2
                        SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Grupo] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    Case 3
                        SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Subgrupo] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    Case 4
                        SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Referência] like '%" & Replace(Me.txtBuscaRapida.Text, "'", "''") & "%'" & FiltraBusca & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                    ' Case 5 example: FiltraBusca ' And ([Produto Composto])= 1 And ' becomes '
                    ' ([Produto Composto])= 1 And ' once Replace drops the leading 'And ', so the
                    ' WHERE starts with the mode condition and ends with [Loja]. FiltraBusca is
                    ' empty only when ProdutosInsumos is True and TipoBusca sets no condition;
                    ' then only [Loja] remains.
                    Case 5
                        SelecaoPrincipal = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where " & Replace(FiltraBusca, "And (", "(") & " [Loja]= " & Conversoes.Converters.Formata_Numerico_Dados(ClassesSelleRioNet.ClasseFuncoesGerais.ConfigLoja)
                End Select
                End If

            End If

            ' The query built above fills the product grid. A load failure shows an error message
            ' and ends the search.
            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl1, SelecaoPrincipal, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados da lista !", 3, Config.paf_nome)
                Exit Sub
            End If

            ' With no rows, a message appears and focus returns to the search box, whatever Foco
            ' says.
            If Me.GridView1.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Focuses the first product, so Enter or the select menu command picks it directly.
            Me.GridView1.FocusedRowHandle = 0

            System.Windows.Forms.Application.DoEvents()

            If Foco Then
                Me.GridControl1.Focus()
            End If


        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the search box runs the text search and moves focus to the results.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                PesquisaFiltraGrade(False, True)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A single click loads the subgroup's products but leaves focus on the subgroup grid.
    ''' </summary>
    Private Sub GridView2_Click(sender As Object, e As EventArgs) Handles GridView2.Click

        Try

            SelecionaLinhaGrid(False)

            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hands the focused product back: its code and name go into ArmazenaCodigoCardapio and
    ''' ArmazenaProdutoCardapio, and the form closes. An empty product grid shows a warning. With no
    ''' focused data row it returns False and keeps the form open.
    ''' </summary>
    Private Function SelecionaItem() As Boolean

        SelecionaItem = False
        Try

            If Me.GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum produto válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Me.GridView1.FocusedRowHandle < 0 Then
                SelecionaItem = False
                Exit Function
            End If

            Propriedades.ArmazenaCodigoCardapio = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Produto")
            Propriedades.ArmazenaProdutoCardapio = Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Nome Produto")
            SelecionaItem = True

            Me.Close()

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Enter on the product grid chooses the focused product.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SelecionaItem()
                e.Handled = False
                Exit Sub
            End If

            Exit Sub

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' On KeyUp an arrow key has already moved the focused row, so the products shown match the
    ''' newly focused subgroup. Arrows reload without moving focus; Enter reloads and moves focus to
    ''' the product grid.
    ''' </summary>
    Private Sub GridView2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid(True)
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                SelecionaLinhaGrid(False)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Raised only by user changes to the combo; it keeps the search box format in step with the
    ''' chosen type.
    ''' </summary>
    Private Sub cbTipoBusca_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbTipoBusca.SelectionChangeCommitted

        Try

            TrocaTextoBusca()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Configures the search box for the chosen search type. Index 0 (product code) uses normal
    ''' format and 14 characters; indices 1 to 4 use left-aligned format and 50 characters; any
    ''' other index keeps the current settings. The box is always cleared, so text typed for the
    ''' previous type is dropped.
    ''' </summary>
    Private Sub TrocaTextoBusca()

        Try

            Select Case cbTipoBusca.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    txtBuscaRapida.MaxLength = 14
                    txtBuscaRapida.Focus()
                Case 1, 2, 3, 4

                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Formatação_Esquerda
                    txtBuscaRapida.MaxLength = 50
                    txtBuscaRapida.Focus()
            End Select

            ' Clearing raises TextChanged, which returns at once because the text is empty.
            txtBuscaRapida.Text = ""

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Right arrow on the combo jumps to the search box.
    ''' </summary>
    Private Sub cbTipoBusca_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyDown

        Try

            If e.KeyCode = Keys.Right Then

                Me.txtBuscaRapida.Focus()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets the initial focus on the first paint, when the controls are on screen. The two menu
    ''' modes start on the subgroup grid; all other modes start on the search box. The flag stops
    ''' later repaints from taking focus back.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        If FocoInicialDefinido Then Exit Sub
        FocoInicialDefinido = True

        Select Case TipoBusca

            Case "Cardápio Fracionados"
                GridControl2.Focus()
            Case "Cardápio"
                GridControl2.Focus()
            Case "Compras"
                txtBuscaRapida.Focus()
            Case Else
                Me.txtBuscaRapida.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Double-click on a product chooses it, like Enter.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As System.EventArgs) Handles GridView1.DoubleClick

        SelecionaItem()


    End Sub

    ''' <summary>
    ''' Search-as-you-type works only for name search (index 1) with chkSeleciona checked. Each
    ''' change reruns the text search without moving focus, so typing can continue. Empty text is
    ''' skipped, which also avoids the empty-criteria message.
    ''' </summary>
    Private Sub txtBuscaRapida_TextChanged(sender As Object, e As System.EventArgs) Handles txtBuscaRapida.TextChanged

        If cbTipoBusca.SelectedIndex = 1 Then

            Try
                If Me.txtBuscaRapida.Text = "" Then Exit Sub

                If chkSeleciona.Checked Then
                    PesquisaFiltraGrade(False, False)
                End If


            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Exit button closes without a selection.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            CloseFRM()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Menu command that chooses the focused product, like Enter or a double-click on the product
    ''' grid.
    ''' </summary>
    Private Sub btnMenuOperacoesSeleciona_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick

        Try

            SelecionaItem()

        Catch ex As Exception

        End Try

    End Sub

End Class
