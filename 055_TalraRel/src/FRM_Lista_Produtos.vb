' Lets the user pick a product from the Estoque table for the configured store. The left grid
' (GridControl2) lists the distinct subgroups for the mode in TipoBusca, and selecting one loads
' that subgroup's products into the right grid (GridControl1). The quick search box instead builds
' a product query from the search type chosen in cbTipoBusca: code, name, group, subgroup or
' reference. Choosing a product writes its code and name into ArmazenaCodigoCardapio and
' ArmazenaProdutoCardapio and closes the form. The caller must set TipoBusca, ProdutosInsumos,
' IndiceBusca and CodReferencia before the form loads, because PageLoad reads them once.
Option Strict Off
Option Explicit On 

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports FuncoesDados
Imports FuncoesDados.UsarCLS

Public Class FRM_Lista_Produtos
#Region "Variaveis Publicas"
    ''' <summary>
    ''' Index that the search-type combo starts on. It is applied at load after the subgroup grid
    ''' fills, and the two menu modes then replace it with the value saved in the INI file.
    ''' </summary>
    Public IndiceBusca As Integer
    ''' <summary>
    ''' Mode string compared against "Compras", "Almoxarifado", "Composto", "Inventario", "Cardápio"
    ''' and "Cardápio Fracionados". Any other value follows the Case Else branches.
    ''' </summary>
    Public TipoBusca As String
    ''' <summary>
    ''' Read only in "Compras" mode at load. If it is not empty, it is searched at once and then
    ''' cleared.
    ''' </summary>
    Public CodReferencia As String
    ''' <summary>
    ''' When False, the subgroup and product queries exclude items marked not to show on the menu.
    ''' When True, the mode-specific branches build the queries instead.
    ''' </summary>
    Public ProdutosInsumos As Boolean
    ''' <summary>
    ''' Handle of the subgroup row last selected in GridView2. SelecionaLinhaGrid must set it before
    ''' PesquisaFiltraGrade reads it for the subgroup filter.
    ''' </summary>
    Dim Row As Integer
    ''' <summary>
    ''' Display text of the last selected subgroup row. It is reset to Nothing at load and to an
    ''' empty string when the form is closed with Escape or the close button.
    ''' </summary>
    Public TextoSelecionado As String
    Public TipoTela As String
#End Region

#Region "Variaveis Privadas"
    ''' <summary>
    ''' Subgroup query built once in PageLoad and reused unchanged by btRestaurar.
    ''' </summary>
    Private SelecaoBusca As String
    ''' <summary>
    ''' Column whose text SelecionaLinhaGrid copies into TextoSelecionado. It is fixed to "Subgrupo"
    ''' at load.
    ''' </summary>
    Private NomeColuna As String
    Private FiltraBusca As String
    ''' <summary>
    ''' Set on the first Paint so that the initial focus is applied only once.
    ''' </summary>
    Private FocoInicialFeito As Boolean
#End Region

#Region "Rotinas Componentes"

    ''' <summary>
    ''' If PageLoad returns False, whether from a failed subgroup load or an exception it caught,
    ''' the form closes immediately.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        ' The result stays False unless every step completes, so an exception caught below also
        ' makes the load handler close the form.
        PageLoad = False
        RotinaErro = "PageLoad"
        Try
            FormularioProgramaErro = "Lista Produtos"
            ExeProgramaErro = "Mister Chef Principal"
            TextoSelecionado = Nothing
            ' Cleared so that closing without choosing a product leaves no code from an earlier
            ' use of the form.
            ArmazenaCodigoCardapio = Nothing


            ' Base subgroup query. For example, "Compras" lists only subgroups that contain
            ' non-composite products, while "Almoxarifado" and other modes list every subgroup in
            ' the store.
            If Not ProdutosInsumos Then 'códigos agrupados por subgrupo e sem repetições
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Formata_Numerico_Dados(ConfigLoja) & " AND [Não exibir no cardápio] = 0 ORDER BY [Subgrupo]"
            Else

                Select Case TipoBusca
                    Case "Compras"
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Produto Composto] = 0 AND [Loja] = " & Formata_Numerico_Dados(ConfigLoja) & " ORDER BY [Subgrupo]"
                    Case "Almoxarifado"
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Formata_Numerico_Dados(ConfigLoja) & " ORDER BY [Subgrupo]"
                    Case Else
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Formata_Numerico_Dados(ConfigLoja) & " ORDER BY [Subgrupo]"
                End Select

            End If

            NomeColuna = "Subgrupo"

            ' These mode checks run after the base query and replace it. For "Composto",
            ' "Inventario" and "Cardápio Fracionados", ProdutosInsumos therefore has no effect on
            ' the subgroup list.
            If TipoBusca = "Composto" Then 'Produto Composto= Pratos Quentes, Frios e etc
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Formata_Numerico_Dados(ConfigLoja) & " AND [Produto Composto] = 1 ORDER BY [Subgrupo]"
            End If

            ' Lists subgroups holding non-composite products, or composite products flagged
            ' Processado.
            If TipoBusca = "Inventario" Then 'Produtos de Compra + Produtos Compostos Processados
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " + ConfigLoja + " AND ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) ORDER BY [Subgrupo]"
            End If

            ' Fractional menu mode lists only the subgroups that have fractional sales.
            If TipoBusca = "Cardápio Fracionados" Then
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & Formata_Numerico_Dados(ConfigLoja) & " AND [Não Exibir no Cardápio] = 0 AND [Permitir Venda Fracionada] = 1 ORDER BY [Subgrupo]"
            End If

            ' A failed subgroup load aborts with False. An empty result still counts as success.
            If Carrega_Grade(SelecaoBusca) = False Then
                PageLoad = False
                Exit Function
            End If

            ' The index is set before TrocaTextoBusca so the search box gets the format and length
            ' that match it.
            cbTipoBusca.SelectedIndex = IndiceBusca
            Call TrocaTextoBusca()
            ' Per-mode column setup. Both menu modes disable column filters, hide the purchase
            ' columns and remove grouping by subgroup and group (GroupIndex -1). IAT and IPPT are
            ' shown only in "Cardápio".
            Select Case TipoBusca
                Case "Cardápio Fracionados"
                    ColCodigo.OptionsFilter.AllowFilter = False
                    ColProduto.OptionsFilter.AllowFilter = False
                    ColPrecoCompra.OptionsFilter.AllowFilter = False
                    ColPrecoVenda.OptionsFilter.AllowFilter = False
                    ColUnidade.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColPrecoCompra.Visible = False
                    ColunaIAT.Visible = False
                    ColunaIPPT.Visible = False
                    ColSubgrupo.GroupIndex = -1
                    ColGrupo.GroupIndex = -1
                    GridControl2.Focus()
                    Try
                        ' The saved search type replaces IndiceBusca. If reading, converting or
                        ' applying it throws, the catch falls back to index 0.
                        cbTipoBusca.SelectedIndex = CInt(UsarCLS.LeDadoArquivoIni("Telas", "Cardapio", "0", "c:\ms\misterchefnet\misterchefnet.ini"))
                        Call TrocaTextoBusca()
                    Catch ex As Exception
                        cbTipoBusca.SelectedIndex = 0
                        Call TrocaTextoBusca()
                    End Try
                Case "Cardápio"
                    ColCodigo.OptionsFilter.AllowFilter = False
                    ColProduto.OptionsFilter.AllowFilter = False
                    ColPrecoCompra.OptionsFilter.AllowFilter = False
                    ColPrecoVenda.OptionsFilter.AllowFilter = False
                    ColUnidade.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColPrecoCompra.Visible = False
                    ColunaIAT.Visible = True
                    ColunaIPPT.Visible = True
                    ColSubgrupo.GroupIndex = -1
                    ColGrupo.GroupIndex = -1
                    GridControl2.Focus()
                    Try
                        cbTipoBusca.SelectedIndex = CInt(UsarCLS.LeDadoArquivoIni("Telas", "Cardapio", "0", "c:\ms\misterchefnet\misterchefnet.ini"))
                        Call TrocaTextoBusca()
                    Catch ex As Exception
                        cbTipoBusca.SelectedIndex = 0
                        Call TrocaTextoBusca()
                    End Try
                Case "Compras"
                    ' Done after TrocaTextoBusca, which empties the box; in the reverse order the
                    ' preset code would be wiped. It is cleared afterwards so the search runs only
                    ' once.
                    If CodReferencia <> "" Then
                        txtBuscaRapida.Text = CodReferencia
                        PesquisaFiltraGrade(False, True)
                        CodReferencia = ""
                    End If
                    txtBuscaRapida.Focus()
                Case "Almoxarifado"
                    txtBuscaRapida.Focus()
                ' Other modes also hide the purchase columns and IAT/IPPT and disable column
                ' filters, but keep the grouping set in the designer.
                Case Else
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

            PbRodape.Text = "  F2 - Seleciona Produto  |  F6 - Tipo Busca  |  F7 - Busca"

            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Form-level keys. Escape closes without a selection, F7 focuses the search box and F6 focuses
    ''' the search-type combo.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        RotinaErro = "FRM_Lista_Produtos_KeyDown"
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If


            If e.KeyCode = Keys.F7 Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            If e.KeyCode = Keys.F6 Then
                cbTipoBusca.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves TextoSelecionado empty when the form is cancelled. The product globals keep whatever
    ''' PageLoad or SelecionaItem set.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            TextoSelecionado = ""
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the subgroup grid from Selecao and returns True once the load succeeds, even when it
    ''' returns no rows.
    ''' </summary>
    Private Function Carrega_Grade(ByVal Selecao As String) As Boolean
        Carrega_Grade = False
        RotinaErro = "Carrega_Grade1"
        Try
            If CarregaGridTotalLocal(ConexaoDados, GridControl2, Selecao, TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 3, paf_nome)
                Carrega_Grade = False
                Exit Function
            Else
                Carrega_Grade = True
            End If

            ' With no subgroups, focus goes to the quick search box. Otherwise DoEvents lets
            ' pending UI messages run before the grid takes focus.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            System.Windows.Forms.Application.DoEvents()
            GridControl2.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reloads only the subgroup list; the product grid is not touched.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            Carrega_Grade(SelecaoBusca)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused subgroup, stores its text and loads its products. A True Foco moves focus
    ''' to the product grid. A negative handle, meaning no row or a group row, returns False without
    ''' loading. Callers ignore the return value.
    ''' </summary>
    Private Function SelecionaLinhaGrid(ByVal Foco As Boolean) As Boolean
        SelecionaLinhaGrid = False
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then SelecionaLinhaGrid = False : Exit Function
            TextoSelecionado = GridView2.GetRowCellDisplayText(Row, NomeColuna)
            PesquisaFiltraGrade(True, Foco)

            SelecionaLinhaGrid = True

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Double-click loads the products and moves focus to them. A single click (GridView2_Click)
    ''' loads them but leaves focus on the subgroup list.
    ''' </summary>
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            Call SelecionaLinhaGrid(True)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Builds one product query and loads it into GridControl1. With PorSubgrupo True, it filters
    ''' by the subgroup in row Row plus the mode's conditions. With PorSubgrupo False, it runs the
    ''' quick search chosen by the combo index: 0 matches the code exactly, 1 to 3 use a contains
    ''' match on name, group or subgroup, and 4 searches the reference.
    ''' </summary>
    Private Sub PesquisaFiltraGrade(ByVal PorSubgrupo As Boolean, ByVal Foco As Boolean)
        RotinaErro = "PesquisaFiltraGrade1"
        Try

            Dim Selecao As String
            Dim Filtro As String

            If PorSubgrupo Then
                'Filtro comum Busca compras/inventario/prevda

                If TipoBusca = "Cardápio Fracionados" Then
                    ' The fractional subgroup query also requires the product to be visible on the
                    ' menu and allowed for fractional sale.
                    Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Não exibir no cardápio]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                Else
                    If Not ProdutosInsumos Then
                        Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, IAT, IPPT,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Não exibir no cardápio]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    Else
                        Select Case TipoBusca
                            Case "Compras"
                                Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Produto Composto]=0 and Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                            Case "Almoxarifado"
                                Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                            Case Else
                                Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        End Select

                    End If
                End If

                ' As in PageLoad, these later assignments replace the ones above for their modes.
                If TipoBusca = "Composto" Then
                    Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Produto Composto]= 1 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                End If

                If TipoBusca = "Inventario" Then

                    Selecao = "SELECT [Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade], [Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] FROM Estoque WHERE Subgrupo = " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " AND ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) AND [Loja]= " & Formata_Numerico_Dados(ConfigLoja)

                End If

            Else
                'Filtro Local da busca rapida

                Filtro = ""
                ' Empty search text shows a prompt, calls LimpaeFoco on the box and runs no query.
                If txtBuscaRapida.Text.Trim = "" Then
                    MontaMsgBox("Digite algum critério de busca !", 2, paf_nome)
                    Call LimpaeFoco(txtBuscaRapida, False)
                    Exit Sub
                End If
                ' In fractional mode, indexes 0 to 3 add the menu-visible and fractional-sale
                ' conditions directly. Filtro stays empty here.
                If TipoBusca = "Cardápio Fracionados" Then
                    Select Case cbTipoBusca.SelectedIndex
                        Case 0 'Código
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Produto]=" & Formata_Numerico_Dados(txtBuscaRapida.Text) & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 1 'Produto
                            ' Single quotes are doubled so the typed text stays inside one SQL
                            ' literal. The % on both sides makes it a contains match.
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Nome Produto] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 2 'Grupo
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Grupo] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 3 'Subgrupo
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Subgrupo] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                    End Select
                Else
                    ' Filtro may be replaced by the mode overrides below.
                    If Not ProdutosInsumos Then
                        Filtro = " And [Não exibir no cardápio]= 0"
                    End If

                    Select Case cbTipoBusca.SelectedIndex
                        Case 0 'Código
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Produto]=" & Formata_Numerico_Dados(txtBuscaRapida.Text) & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 1 'Produto
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Nome Produto] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 2 'Grupo
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Grupo] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 3 'Subgrupo
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Subgrupo] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 4 'código referência
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Referência] like '% " & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    End Select
                End If

                ' These mode filters replace the menu filter. For example, "Compras", index 1 and
                ' text "arroz" give: where [Nome Produto] like '%arroz%' And [Produto Composto]= 0
                ' And [Loja]= followed by the formatted store.
                If TipoBusca = "Composto" Then Filtro = " And [Produto Composto]= 1"
                If TipoBusca = "Compras" Then Filtro = " And [Produto Composto]= 0"
                If TipoBusca = "Inventario" Then Filtro = " And ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1))"

                ' Outside fractional menu mode (there only for the reference search, which that mode
                ' does not build), this block assigns Selecao again for indexes 0 to 4, replacing
                ' whatever the blocks above built, so this is the query that actually runs.
                If TipoBusca <> "Cardápio Fracionados" OrElse cbTipoBusca.SelectedIndex = 4 Then
                    ' In fractional mode with index 4, Filtro is still empty, so the reference
                    ' query there restricts only by store.
                    Select Case cbTipoBusca.SelectedIndex
                        Case 0 'Código
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Produto]=" & Formata_Numerico_Dados(txtBuscaRapida.Text) & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 1 'Produto
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Nome Produto] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 2 'Grupo
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Grupo] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 3 'Subgrupo
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Subgrupo] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 4 'código referência
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto,[Código Referência],[Código Fornecedor] From Estoque where [Código Referência] like '%" & txtBuscaRapida.Text.Replace("'", "''") & "%'" & Filtro & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    End Select
                End If
            End If

            ' A failed load shows an error and returns without touching focus.
            If CarregaGridTotalLocal(ConexaoDados, GridControl1, Selecao, TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista !", 3, paf_nome)
                Exit Sub
            End If

            ' No match shows a message and returns focus to the search box. Otherwise the first
            ' row is focused, and Foco decides whether the grid takes focus; False lets the user
            ' keep typing.
            If GridView1.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            Else
                GridView1.FocusedRowHandle = 0
                System.Windows.Forms.Application.DoEvents()
                If Foco = True Then GridControl1.Focus()
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the quick search and moves focus to the results.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PesquisaFiltraGrade(False, True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            PesquisaFiltraGrade(False, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A single click loads the subgroup's products without moving focus.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            Call SelecionaLinhaGrid(False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click
        Try
            Call SelecionaItem()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks the focused product: it writes the displayed code and name into ArmazenaCodigoCardapio
    ''' and ArmazenaProdutoCardapio, then closes. An empty grid shows a message, and a negative
    ''' handle (a group row) does nothing. Callers ignore the return value.
    ''' </summary>
    Private Function SelecionaItem() As Boolean

        SelecionaItem = False

        Try
            If GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum produto válido !", MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            Else
                If GridView1.FocusedRowHandle < 0 Then
                    SelecionaItem = False
                    Exit Function
                End If
                ArmazenaCodigoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")
                ArmazenaProdutoCardapio = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nome Produto")
                SelecionaItem = True
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Enter on the product grid selects the focused product.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call SelecionaItem()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handled on KeyUp, so the focused row has already moved when an arrow key is read. Enter
    ''' loads the products and moves focus to them; Up and Down reload without moving focus, running
    ''' one query per key press.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If e.KeyCode = Keys.Enter Then
                Call SelecionaLinhaGrid(True)
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                Call SelecionaLinhaGrid(False)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbTipoBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectionChangeCommitted
        Try
            Call TrocaTextoBusca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 makes the box numeric with at most 13 characters, and indexes 1 to 4 make it free
    ''' text with at most 50. The text is always cleared, which fires TextChanged with empty text,
    ''' and that runs no search.
    ''' </summary>
    Private Sub TrocaTextoBusca()
        Try
            Select Case cbTipoBusca.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    txtBuscaRapida.MaxLength = 13
                    txtBuscaRapida.Focus()
                Case 1, 2, 3, 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoLivre
                    txtBuscaRapida.MaxLength = 50
                    txtBuscaRapida.Focus()
            End Select
            txtBuscaRapida.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Right arrow moves from the combo to the search box.
    ''' </summary>
    Private Sub cbTipoBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyDown
        Try
            If e.KeyCode = Keys.Right Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This handler sets focus to the subgroup list or the search box only on the first paint,
    ''' so later repaints leave focus where the user put it.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If FocoInicialFeito Then Exit Sub
        FocoInicialFeito = True
        ' The two menu modes start on the subgroup list; every other mode starts on the search
        ' box.
        Select Case TipoBusca
            Case "Cardápio Fracionados"
                GridControl2.Focus()
            Case "Cardápio"
                GridControl2.Focus()
            Case "Compras"
                txtBuscaRapida.Focus()
            Case Else
                txtBuscaRapida.Focus()
        End Select
    End Sub

    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Double-click selects the product, the same as Enter.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        SelecionaItem()
    End Sub

    Private Sub cbTipoBusca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectedIndexChanged

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    ''' <summary>
    ''' Search-as-you-type only for product name (index 1). Each change reruns the query without
    ''' taking focus. Empty text is skipped so that clearing the box does not show the
    ''' empty-criteria prompt.
    ''' </summary>
    Private Sub txtBuscaRapida_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscaRapida.TextChanged

        If cbTipoBusca.SelectedIndex = 1 Then

            Try
                If txtBuscaRapida.Text = "" Then
                    Exit Sub
                Else
                    PesquisaFiltraGrade(False, False)
                End If
            Catch ex As Exception
            End Try

        End If

    End Sub
#End Region

End Class
