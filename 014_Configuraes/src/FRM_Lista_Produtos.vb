' Shows a two-level product picker over the Estoque table, limited to the configured store
' (ClasseFuncoesGerais.ConfigLoja). The left grid (GridControl2/GridView2) lists distinct
' subgroups. Clicking, arrowing or pressing Enter on a subgroup loads its products into the right
' grid (GridControl1/GridView1). The quick-search box with cbTipoBusca (index 0 code, 1 name, 2
' group, 3 subgroup) replaces that list with matching products. The caller sets IndiceBusca,
' TipoBusca and ProdutosInsumos before the form loads, and these choose the query filters, the
' visible columns and where focus starts. Choosing a product stores its code in produtoCodigo and
' closes the form, while Escape or the exit button clears TextoSelecionado before closing.
Imports ClassesMisterChefNet
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Reflection
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports Util

Public Class FRM_Lista_Produtos
#Region "Variáveis Públicas"
    ''' <summary>
    ''' Index put into cbTipoBusca during load, so the caller picks the starting search field (0
    ''' code, 1 name, 2 group, 3 subgroup).
    ''' </summary>
    Public IndiceBusca As Integer
    ''' <summary>
    ''' Mode string compared literally against "Cardápio Fracionados", "Cardápio", "Compras" and
    ''' "Composto"; any other value takes the Case Else path in PageLoad and the general filters in
    ''' PesquisaFiltraGrade.
    ''' </summary>
    Public TipoBusca As String
    ''' <summary>
    ''' When False, every query adds [Não exibir no cardápio]= 0, hiding products marked off the
    ''' menu; when True those products are listed too.
    ''' </summary>
    Public ProdutosInsumos As Boolean
#End Region

#Region "Variáveis Privadas"
    ''' <summary>
    ''' Focused subgroup row handle, written by SelecionaLinhaGrid and read by PesquisaFiltraGrade,
    ''' so it must be set before a subgroup query is built.
    ''' </summary>
    Private Row As Integer
    ''' <summary>
    ''' Display text of the subgroup last picked in GridView2; FechaTela empties it, so after Escape
    ''' the caller sees an empty string.
    ''' </summary>
    Public TextoSelecionado As String
    Public TipoTela As String
    ''' <summary>
    ''' Subgroup-list query kept so btRestaurar can reload the left grid with the same filter.
    ''' </summary>
    Private SelecaoBusca As String
    ''' <summary>
    ''' Column of GridView2 whose text is copied into TextoSelecionado.
    ''' </summary>
    Private NomeColuna As String
    Private FiltraBusca As String
    ''' <summary>
    ''' Set once by the first Paint so the initial focus choice is not repeated on every repaint.
    ''' </summary>
    Private FocoInicialDefinido As Boolean
#End Region

#Region "Local_Form_Load"

    Private Sub FRM_Lista_Produtos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly before any control content is loaded.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' A False result, whether from a failed grid load or a caught exception, closes the
            ' form at once.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim RetFuncao As Boolean = False
        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Lista Produtos"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            TextoSelecionado = ""
            produtoCodigo = ""
            ' Reset here so the first Paint after loading chooses the starting focus again.
            FocoInicialDefinido = False
            ' The subgroup list follows the same menu-visibility rule as the product queries, so
            ' hidden-only subgroups are not offered when ProdutosInsumos is False.
            If ProdutosInsumos = False Then
                SelecaoBusca = "Select Distinct(Subgrupo) From Estoque where [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0"
            Else
                SelecaoBusca = "Select Distinct(Subgrupo) From Estoque where [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
            End If
            NomeColuna = "Subgrupo"

            ' Composto mode replaces both earlier queries and keeps only subgroups that contain
            ' composite products, without the menu-visibility filter.
            If TipoBusca = "Composto" Then
                SelecaoBusca = "Select Distinct(Subgrupo) From Estoque where [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Produto Composto]= 1"
            End If

            ' Returns False only when gradeCarrega fails; an empty result still counts as loaded,
            ' so the form stays open for a quick search.
            If Carrega_Grade(SelecaoBusca) = False Then
                RetFuncao = False
                Return RetFuncao
            End If

            ' Applied after the subgroup grid is filled.
            cbTipoBusca.SelectedIndex = IndiceBusca

            Select Case TipoBusca
                Case "Cardápio Fracionados"
                    ' This query is assigned after Carrega_Grade has already run, so the initial
                    ' list uses the earlier query and this fractional-sale filter only takes
                    ' effect when btRestaurar reloads SelecaoBusca.
                    SelecaoBusca = "Select Distinct(Subgrupo) From Estoque where [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                    ColCodigo.OptionsFilter.AllowFilter = False
                    ColProduto.OptionsFilter.AllowFilter = False
                    ColPrecoCompra.OptionsFilter.AllowFilter = False
                    ColPrecoVenda.OptionsFilter.AllowFilter = False
                    ColUnidade.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColPrecoCompra.Visible = False

                    ' Removing the group index ungroups Subgrupo and Grupo, so rows are shown
                    ' flat.
                    ColSubgrupo.GroupIndex = -1
                    ColGrupo.GroupIndex = -1
                    GridControl2.Focus()

                Case Is = "Cardápio"
                    ColCodigo.OptionsFilter.AllowFilter = False
                    ColProduto.OptionsFilter.AllowFilter = False
                    ColPrecoCompra.OptionsFilter.AllowFilter = False
                    ColPrecoVenda.OptionsFilter.AllowFilter = False
                    ColUnidade.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
                    ColPrecoCompra.Visible = False

                    ColSubgrupo.GroupIndex = -1
                    ColGrupo.GroupIndex = -1
                    GridControl2.Focus()
                ' Purchase mode keeps every column and filter as designed and only sends focus to
                ' the search box.
                Case Is = "Compras"
                    txtBuscaRapida.Focus()
                ' Any other mode hides the purchase price and purchase unit and turns off column
                ' filters, like the menu modes, but keeps the designed grouping.
                Case Else
                    ColPrecoCompra.Visible = False

                    ColCodigo.OptionsFilter.AllowFilter = False
                    ColProduto.OptionsFilter.AllowFilter = False
                    ColPrecoCompra.OptionsFilter.AllowFilter = False
                    ColPrecoVenda.OptionsFilter.AllowFilter = False
                    ColUnidade.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.OptionsFilter.AllowFilter = False
                    ColUnidadeCompra.Visible = False
            End Select
            RetFuncao = True

        Catch ex As Exception
            ' Errors are shown and then logged through MontaInsertErro; RetFuncao stays False, so
            ' the Load handler closes the form.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return RetFuncao
    End Function

#End Region

#Region "Local_FechaTela"
    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape leaves through FechaTela, which clears TextoSelecionado first; F7 and F6 only
            ' move focus to the search box and the search-type combo.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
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
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing TextoSelecionado before Close lets the caller tell a cancelled screen from a picked
    ''' subgroup.
    ''' </summary>
    Private Sub FechaTela()
        Try
            TextoSelecionado = ""
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Local_Carrega_Grade"
    ''' <summary>
    ''' Loads the subgroup list into GridControl2 through Modulo.gradeCarrega, using the configured
    ''' data connection and web flag. It returns False only when that load fails or throws. With
    ''' zero rows it shows a notice, focuses the search box and still returns True.
    ''' </summary>
    Private Function Carrega_Grade(ByVal Selecao As String) As Boolean
        Dim RetFuncao As Boolean = False
        Try

            If Modulo.gradeCarrega(Configuracoes.Config.ConexaoDados, GridControl2, Selecao, Configuracoes.Config.TemWEB) = False Then
                MsgBox("Erro ao carregar os dados da lista!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                RetFuncao = False
                Return RetFuncao
            Else
                RetFuncao = True
            End If
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Return RetFuncao
            End If
            ' DoEvents lets the grid finish painting the new data before it takes focus.
            Application.DoEvents()
            GridControl2.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return RetFuncao
    End Function
#End Region

#Region "Local_GridView2_DoubleClick"
    ''' <summary>
    ''' Reloads the subgroup list with the query stored in SelecaoBusca, which also clears nothing
    ''' in the product grid.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            Carrega_Grade(SelecaoBusca)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused subgroup into Row and TextoSelecionado and then loads its products. A
    ''' negative handle means no data row is focused, so it returns False and leaves the product
    ''' grid as it was. Foco is passed on to decide whether focus moves to the product grid.
    ''' </summary>
    Private Function SelecionaLinhaGrid(ByVal Foco As Boolean) As Boolean
        Dim RetFuncao As Boolean = False
        Try

            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                RetFuncao = False
                Return RetFuncao
            End If
            TextoSelecionado = GridView2.GetRowCellDisplayText(Row, NomeColuna)

            ' PorSubgrupo True makes PesquisaFiltraGrade read the subgroup from Row, set just
            ' above.
            PesquisaFiltraGrade(True, Foco)

            RetFuncao = True
        Catch ex As Exception

        End Try
        Return RetFuncao
    End Function

    ''' <summary>
    ''' A double-click loads the subgroup's products and moves focus to them, unlike a single click,
    ''' which leaves focus on the subgroup list.
    ''' </summary>
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            SelecionaLinhaGrid(True)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Local_PesquisaFiltraGrade"
    ''' <summary>
    ''' Builds a product query and loads it into GridControl1. With PorSubgrupo True it filters by
    ''' the subgroup in row Row of GridView2; otherwise it filters by txtBuscaRapida according to
    ''' cbTipoBusca. TipoBusca and ProdutosInsumos add the same mode filters used for the subgroup
    ''' list. Failure or an empty result shows a message and returns early, so the focus steps at
    ''' the end are skipped.
    ''' </summary>
    Private Sub PesquisaFiltraGrade(ByVal PorSubgrupo As Boolean, ByVal Foco As Boolean)
        Try

            Dim Selecao As String = Nothing
            If PorSubgrupo Then
                ' Fractional mode adds both the menu-visibility filter and [Permitir Venda
                ' Fracionada]=1 regardless of ProdutosInsumos.
                If TipoBusca = "Cardápio Fracionados" Then
                    Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                    " From Estoque where Subgrupo= " & Texto.banco(GridView2.GetRowCellDisplayText(Row, "Subgrupo"), 0, False) & " And [Não exibir no cardápio]= 0" & _
                    " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                Else
                    If ProdutosInsumos = False Then
                        Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                        " From Estoque where Subgrupo= " & Texto.banco(GridView2.GetRowCellDisplayText(Row, "Subgrupo"), 0, False) & " And [Não exibir no cardápio]= 0" & _
                        " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    Else
                        Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                        " From Estoque where Subgrupo= " & Texto.banco(GridView2.GetRowCellDisplayText(Row, "Subgrupo"), 0, False) & _
                        " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    End If
                    ' Composto overwrites the query just built, so it drops the menu-visibility
                    ' filter and keeps only [Produto Composto]= 1.
                    If TipoBusca = "Composto" Then
                        Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                        " From Estoque where Subgrupo= " & Texto.banco(GridView2.GetRowCellDisplayText(Row, "Subgrupo"), 0, False) & " And [Produto Composto]= 1" & _
                        " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    End If
                End If

            Else
                ' Extra condition placed between the search condition and the store filter; it
                ' stays empty in fractional mode because that query already carries its own
                ' filters.
                Dim SelecaoEstoque As String = ""
                If TipoBusca = "Cardápio Fracionados" Then
                    ' Index 0 compares the code for equality, while indexes 1 to 3 use LIKE with
                    ' wildcards on both sides; for example, name mode with text "pizza" builds
                    ' [Nome Produto] like '%pizza%'.
                    Select Case cbTipoBusca.SelectedIndex
                        Case 0
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Código Produto]=" & Util.Numero.banco(txtBuscaRapida.Text, False) & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 1
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Nome Produto] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 2
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Grupo] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                        Case 3
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Subgrupo] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False) & " And [Não exibir no cardápio]= 0 and [Permitir Venda Fracionada]=1"
                    End Select
                Else
                    If ProdutosInsumos = False Then
                        SelecaoEstoque = " And [Não exibir no cardápio]= 0"
                    End If
                    Select Case cbTipoBusca.SelectedIndex
                        Case 0
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Código Produto]=" & Util.Numero.banco(txtBuscaRapida.Text, False) & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                        Case 1
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Nome Produto] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                        Case 2
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Grupo] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                        Case 3
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Subgrupo] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    End Select
                End If

                ' Applied after the branches above, so in Composto mode this query always wins;
                ' for example, index 2 with text "Bebidas" ends as [Grupo] like '%Bebidas%' And
                ' [Produto Composto]= 1 followed by the store filter.
                If TipoBusca = "Composto" Then 'se for essa opção ficar fixo o Produto Composto = 1
                    SelecaoEstoque = " And [Produto Composto]= 1"
                    Select Case cbTipoBusca.SelectedIndex
                        Case 0
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Código Produto]=" & Util.Numero.banco(txtBuscaRapida.Text, False) & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                        Case 1
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Nome Produto] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                        Case 2
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Grupo] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                        Case 3
                            Selecao = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra]" & _
                            " From Estoque where [Subgrupo] like '%" & TextoBuscaLike() & "%'" & SelecaoEstoque & " And [Loja]= " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    End Select
                End If
            End If
            If Modulo.gradeCarrega(Configuracoes.Config.ConexaoDados, GridControl1, Selecao, Configuracoes.Config.TemWEB) = False Then
                MsgBox("Erro ao carregar os dados da lista!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            If GridView1.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Focusing the first product lets Enter in GridView1 select it straight away.
            GridView1.FocusedRowHandle = 0
            Application.DoEvents()
            ' Foco is False while the user clicks or arrows through subgroups, so focus stays in
            ' the subgroup list and the next arrow key keeps browsing.
            If Foco Then
                GridControl1.Focus()
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the typed text stays inside the SQL string literal; for example,
    ''' D'Ouro becomes D''Ouro. The % and _ characters are left as they are, so they still act as
    ''' LIKE wildcards.
    ''' </summary>
    Private Function TextoBuscaLike() As String
        Return txtBuscaRapida.Text.Replace("'", "''")
    End Function
#End Region

#Region "txtBuscaRapida_KeyDown"
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            ' Enter runs the quick search and moves focus to the results.
            If e.KeyCode = Keys.Enter Then
                PesquisaFiltraGrade(False, True)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "btFiltrar_Click"
    ''' <summary>
    ''' Same search as pressing Enter in the search box.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            PesquisaFiltraGrade(False, True)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Local_GridView_Eventos"

    ''' <summary>
    ''' A single click loads the clicked subgroup's products but keeps focus on the subgroup list.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try

            SelecionaLinhaGrid(False)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SelecionaItem()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the focused product of GridView1, stores its code display text in produtoCodigo and
    ''' closes the form. An empty product grid shows a warning. A negative focused handle, such as a
    ''' group row, returns False silently and leaves the form open.
    ''' </summary>
    Private Function SelecionaItem() As Boolean
        Dim RetFuncao As Boolean = False
        Try

            If GridView1.DataRowCount = 0 Then
                MsgBox("Selecione algum produto válido!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Return RetFuncao
            End If
            If (GridView1.FocusedRowHandle < 0) Then
                RetFuncao = False
                Return RetFuncao
            End If

            ' The caller reads the chosen code from produtoCodigo after the form closes;
            ' TextoSelecionado is not cleared on this path.
            produtoCodigo = GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Produto")
            RetFuncao = True
            Me.Close()
        Catch ex As Exception

        End Try
        Return RetFuncao
    End Function

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try

            ' Enter on a product selects it and closes the form.
            If e.KeyCode = Keys.Enter Then
                SelecionaItem()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has already moved its focused row, so the subgroup read is
    ''' the new one.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid(True)
                e.Handled = False
                Exit Sub
            End If
            ' Up and Down reload products for each subgroup passed over, without taking focus away
            ' from the list.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                SelecionaLinhaGrid(False)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub cbTipoBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectionChangeCommitted
        Try

            ' Only indexes 0 and 1 change the box formatting: code mode accepts digits only, up to
            ' 13, and name mode accepts free text, up to 50. Indexes 2 and 3 keep whatever
            ' formatting was last set.
            Select Case cbTipoBusca.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.somenteNumeros
                    txtBuscaRapida.MaxLength = 13
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
                    txtBuscaRapida.MaxLength = 50
            End Select
            ' The text is cleared so a value typed for one search field is not run against
            ' another.
            txtBuscaRapida.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbTipoBusca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyDown
        Try
            ' Right arrow jumps from the search-type combo to the search box, matching the F6/F7
            ' shortcuts on the form.
            If e.KeyCode = Keys.Right Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the first paint after loading moves focus to the subgroup list or the search box;
    ''' later repaints leave it where the user put it.
    ''' </summary>
    Private Sub FRM_Lista_Produtos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' PageLoad resets the flag, so this runs once per load.
        If FocoInicialDefinido Then Exit Sub
        FocoInicialDefinido = True

        ' Both menu modes start in the subgroup list; purchase mode and every other mode start in
        ' the search box.
        Select Case TipoBusca
            Case "Cardápio Fracionados"
                GridControl2.Focus()
                Exit Sub
            Case "Cardápio"
                GridControl2.Focus()
                Exit Sub
            Case "Compras"
                txtBuscaRapida.Focus()
                Exit Sub
        End Select
        txtBuscaRapida.Focus()
    End Sub
    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' A double-click on a product selects it, like Enter or the menu's select button.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        SelecionaItem()
    End Sub
    Private Sub btnFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' The toolbar select button uses the same selection path as Enter and double-click.
    ''' </summary>
    Private Sub Btn_MenuOperacoesSeleciona_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            SelecionaItem()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The exit toolbar button closes through FechaTela, so TextoSelecionado is cleared just as
    ''' with Escape.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
End Class
