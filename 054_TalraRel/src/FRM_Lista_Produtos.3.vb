' Builds the SQL for the product lookup list of this DevExpress form and loads the rows into
' GridControl1. PesquisaFiltraGrade reads shared form state to choose the text: TipoBusca,
' ProdutosInsumos, sCodigoFornecedor, ConfigLoja, the Row of GridView2, txtBuscaRapida and
' cbTipoBusca. It then passes that text to CarregaGridTotalLocal. User and supplier values are
' joined into the SQL as text. Values compared with "=" go through ValorNumericoSql, and LIKE
' patterns go through TextoLikeSql. Each query returns the same twelve columns, and the subgroup
' menu listing adds IAT and IPPT to them.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util

Partial Public Class FRM_Lista_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds one SELECT over Estoque for the current store (ConfigLoja), always leaving out add-on
    ''' items ([ExibirComoAdicional]= 0), and loads it into GridControl1. PorSubgrupo lists the
    ''' subgroup of the selected row. Otherwise the typed text is matched on the field chosen in
    ''' cbTipoBusca, or everything is listed when ALL is True. Errors are shown and logged, never
    ''' rethrown.
    ''' </summary>
    Private Sub PesquisaFiltraGrade(ByVal PorSubgrupo As Boolean, ByVal Foco As Boolean, Optional ByVal ALL As Boolean = False)
        ' mSql holds the text that reaches CarregaGridTotalLocal. Several branches below assign it
        ' in turn, and a later assignment overwrites an earlier one.
        Dim mSql As String
        ' opcao is set and read only in the free-text branch. The subgroup branch never looks at
        ' it.
        Dim opcao As Integer
        ' sComplemento carries the mode filter that is placed right after the search condition.
        ' Only the free-text branch uses it.
        Dim sComplemento As String

        Try

            ' This branch does not read txtBuscaRapida, cbTipoBusca or ALL. The empty-text check
            ' further down does not apply to it, so it runs even when the search box is blank.
            If PorSubgrupo = True Then
                ' Fractional menu mode hides non-menu items and requires [Permitir Venda
                ' Fracionada]=1.
                If TipoBusca = "Cardápio Fracionados" Then
                    ' The left join keeps products that have no EstoqueFornecedores link for this
                    ' supplier and store. For those rows Código Referência comes back NULL instead
                    ' of the product being dropped.
                    mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & "  where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0  and [Permitir Venda Fracionada]=1"
                Else
                    ' ProdutosInsumos False is the menu listing. It hides items marked [Não exibir
                    ' no cardápio], and it is the only query in this method that also returns IAT
                    ' and IPPT.
                    If ProdutosInsumos = False Then
                        mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, IAT, IPPT, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    Else
                        ' Compras leaves out composite products; Almoxarifado and the default only
                        ' exclude add-ons.
                        Select Case TipoBusca
                            Case "Compras"
                                mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Produto Composto]=0 and Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                            Case "Almoxarifado"
                                mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                            ' Any other TipoBusca value gets the same filter as Almoxarifado. That
                            ' includes Composto, Identificacao and Inventario, whose own queries
                            ' below then replace this one.
                            Case Else
                                mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        End Select
                        If TipoBusca = "Compras" Then
                        End If
                    End If

                    ' These checks run after the block above and replace whatever query it built,
                    ' including the menu one, so the mode filter wins over ProdutosInsumos.
                    If TipoBusca = "Composto" Then
                        ' Keeps only [Produto Composto]= 1, the opposite of the Compras filter.
                        ' Menu visibility is not checked.
                        mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [Produto Composto]= 1 and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    End If

                    If TipoBusca = "Identificacao" Then
                        ' Lists only products flagged [PERMITE_NUMIDENTIFICACAO]= 1. As with the
                        ' other overrides, no menu-visibility condition is applied.
                        mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where Subgrupo= " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) & " And [PERMITE_NUMIDENTIFICACAO]= 1  and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    End If

                    ' Inventory accepts plain products, and composite ones only once Processado =
                    ' 1.
                    If TipoBusca = "Inventario" Then
                        ' The parentheses around the OR keep it from binding past the following
                        ' ANDs. Without them, a processed composite product from another store
                        ' would match through the second branch of the OR and ignore the Loja
                        ' test.
                        mSql = "SELECT [Código Produto], [Nome Produto], Grupo, Subgrupo, [Preço Compra], [Preço Venda], [Unidade], [Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] " &
                             "FROM Estoque " &
                             "left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) &
                             " WHERE Subgrupo = " & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Row, "Subgrupo")) &
                             " AND ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) and [ExibirComoAdicional]= 0  AND [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                    End If

                End If

            Else
                ' Starts empty, so only the menu clause or one of the mode clauses set below can
                ' fill it.
                sComplemento = ""

                ' This text goes into the ON clause of the INNER join, not into WHERE. It limits
                ' which supplier links are joined rather than which products are kept.
                Dim sComplementoFornecedor As String = ""

                ' Only the exact "Cardápio" mode drops the supplier restriction; "Cardápio
                ' Fracionados" keeps it. This clause is used only by the reference search.
                If TipoBusca <> "Cardápio" Then
                    sComplementoFornecedor = " and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor)
                End If

                ' An empty box is allowed only for the ALL listing; otherwise the user is told and
                ' focus returns to the box.
                If txtBuscaRapida.Text.Trim() = "" And ALL = False Then
                    MontaMsgBox("Digite algum critério de busca !", 2, Configuracoes.Config.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    ' Leaves before mSql is built, so no grid load happens and GridControl1 keeps
                    ' the rows it already had.
                    Exit Sub
                End If

                ' Combo index maps to the searched field: 0 code, 1 name, 2 group, 3 subgroup, 4
                ' supplier reference, 5 everything. ALL forces 5 whatever the combo shows.
                opcao = 0
                If ALL = True Then
                    opcao = 5
                Else
                    ' SelectedIndex is -1 when nothing is selected in the combo. That value falls
                    ' into Case Else in every Select below.
                    opcao = cbTipoBusca.SelectedIndex
                End If

                ' In fractional menu mode the query is built here once, with the menu filter and
                ' the [Permitir Venda Fracionada]=1 filter written into the text. sComplemento is
                ' still empty at this point, so appending it adds nothing.
                If TipoBusca = "Cardápio Fracionados" Then
                    Select Case opcao
                        Case 0
                            ' The typed code passes through Formata_Numerico_Dados and then
                            ' ValorNumericoSql. A result that parses as a number goes in bare, and
                            ' anything else goes in as a quoted literal.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Código Produto]=" & ValorNumericoSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & sComplemento & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0 and [Permitir Venda Fracionada]=1"
                        Case 1
                            ' The name is matched anywhere inside [Nome Produto]. For example,
                            ' typing pão gives like '%pão%'.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Nome Produto] like '%" & TextoLikeSql(txtBuscaRapida.Text) & "%'" & sComplemento & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0 and [Permitir Venda Fracionada]=1"
                        Case 2
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & "where [Grupo] like '%" & TextoLikeSql(txtBuscaRapida.Text) & "%'" & sComplemento & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0 and [Permitir Venda Fracionada]=1"
                        Case 3
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Subgrupo] like '%" & TextoLikeSql(txtBuscaRapida.Text) & "%'" & sComplemento & " And [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0 and [Permitir Venda Fracionada]=1"
                        ' No query is built here. The second pass further down covers index 4 in
                        ' this mode, because its condition also admits opcao = 4.
                        Case 4 'Por referencia
                        Case 5 'ALL
                            ' Lists every fractional menu item of the store, with no text
                            ' condition.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & " And [Não exibir no cardápio]= 0 and [ExibirComoAdicional]= 0 and [Permitir Venda Fracionada]=1"
                        Case Else
                    End Select
                Else


                    ' The complement starts with " And " so it can follow any search condition
                    ' directly.
                    If ProdutosInsumos = False Then
                        ' When ProdutosInsumos is True nothing is set here. Unless a mode clause
                        ' below fills the complement, it stays empty and later becomes the (1=1)
                        ' filler.
                        sComplemento = " And ([Não exibir no cardápio])= 0 "
                    End If

                    Select Case opcao
                        Case 0
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Código Produto]=" & ValorNumericoSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & sComplemento & " and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 1
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Nome Produto] like '%" & TextoLikeSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & "%'" & sComplemento & " and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 2
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Grupo] like '%" & TextoLikeSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & "%'" & sComplemento & " and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 3
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Subgrupo] like '%" & TextoLikeSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & "%'" & sComplemento & " and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 4 'Por referencia
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],b.[CodigoFornecedor_FK] AS [Código Fornecedor] From Estoque INNER join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK " & sComplementoFornecedor & " where b.[CodigoReferencia]=" & ValorNumericoSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & sComplemento & " and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 5 'ALL
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Loja]= " & Formata_Numerico_Dados(ConfigLoja) & "and [ExibirComoAdicional]= 0"
                        Case Else


                    End Select

                End If

                ' At most one of these matches, since TipoBusca holds one value; each one replaces
                ' sComplemento, including the menu clause set above.
                If TipoBusca = "Composto" Then
                    sComplemento = " And ([Produto Composto])= 1 "
                End If

                If TipoBusca = "Identificacao" Then
                    sComplemento = " And ([PERMITE_NUMIDENTIFICACAO])= 1 "
                End If

                If TipoBusca = "Compras" Then
                    sComplemento = " And ([Produto Composto])= 0 "
                End If

                If TipoBusca = "Inventario" Then
                    ' This is the complement with the most nesting. For ALL, the Replace turns the
                    ' leading " And (" into " (". The inner "AND Processado" has no "(" right
                    ' after it, so it passes through unchanged.
                    sComplemento = " And ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) "
                End If

                ' Keeps the complement non-empty so the ALL query, which strips the leading "And
                ' (" to open its WHERE, still has a condition: " And (1=1) " becomes "where  (1=1)
                ' and ...".
                If Len(sComplemento) = 0 Then sComplemento = " And (1=1) "

                ' This pass rebuilds mSql for indices 0 to 5 with the mode complement chosen
                ' above (in "Cardápio Fracionados" mode only the reference search, so the
                ' fractional query stays); its result is the text passed to CarregaGridTotalLocal.
                If TipoBusca <> "Cardápio Fracionados" OrElse opcao = 4 Then
                    Select Case opcao
                        Case 0
                            ' The complement sits right after the code condition. For example,
                            ' with Composto and a formatted code of 15, the WHERE reads [Código
                            ' Produto]=15 And ([Produto Composto])= 1  and [ExibirComoAdicional]=
                            ' 0 And [Loja]= followed by the store.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Código Produto]=" & ValorNumericoSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & sComplemento & " and [ExibirComoAdicional]= 0 And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 1
                            ' TextoLikeSql only doubles quotes. A name such as Pão d'água gives
                            ' like '%Pão d''água%', and any % or _ the user types still acts as a
                            ' wildcard.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Nome Produto] like '%" & TextoLikeSql(txtBuscaRapida.Text) & "%'" & sComplemento & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 2
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Grupo] like '%" & TextoLikeSql(txtBuscaRapida.Text) & "%'" & sComplemento & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case 3
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where [Subgrupo] like '%" & TextoLikeSql(txtBuscaRapida.Text) & "%'" & sComplemento & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        ' INNER join lists only products with a supplier link whose CodigoReferencia
                        ' equals the typed value, one row per matching link. The supplier code comes
                        ' from that link, so in Cardápio mode matches from every supplier appear.
                        Case 4 'Por referencia
                            ' The reference is compared with = after ValorNumericoSql. A reference
                            ' such as 7A goes in as '7A', while 123 goes in as the bare number.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],b.[CodigoFornecedor_FK] AS [Código Fornecedor] From Estoque INNER join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK " & sComplementoFornecedor & " where b.[CodigoReferencia]=" & ValorNumericoSql(Formata_Numerico_Dados(txtBuscaRapida.Text)) & sComplemento & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        ' Replace acts on every occurrence, so a complement may carry "And (" only at
                        ' its start. Example: " And ([Produto Composto])= 1 " becomes " ([Produto
                        ' Composto])= 1 ".
                        Case 5 'ALL
                            ' For example, in Cardápio mode with ProdutosInsumos False the
                            ' complement is the menu clause. " And ([Não exibir no cardápio])= 0 "
                            ' becomes " ([Não exibir no cardápio])= 0 ", which opens the WHERE
                            ' directly.
                            mSql = "Select [Código Produto],[Nome Produto],Grupo,Subgrupo,[Preço Compra],[Preço Venda],[Unidade],[Unidade Compra], Tributo, Imposto, b.CodigoReferencia AS [Código Referência],[Código Fornecedor] From Estoque left join EstoqueFornecedores b on [Estoque].[Código Produto] = b.CodigoProduto_FK and [Estoque].[Loja] = b.CodigoLoja_FK and b.CodigoFornecedor_FK = " & ValorNumericoSql(sCodigoFornecedor) & " where " & Replace(sComplemento, "And (", "(") & " and [ExibirComoAdicional]= 0  And [Loja]= " & Formata_Numerico_Dados(ConfigLoja)
                        Case Else


                    End Select
                End If

            End If

            ' On load failure the user gets a message and focus is not moved.
            If CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl1, (mSql), ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                ' The load result alone decides this message. An empty result set is not treated
                ' as a failure here.
                MontaMsgBox("Erro ao carregar os dados da lista !", 3, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' Processes pending window messages so the grid handles the new data before it takes
            ' focus.
            Application.DoEvents()

            ' With Foco False the list is refreshed while focus stays where it was.
            If Foco = True Then
                GridControl1.Focus()
            End If


        Catch ex As Exception
            ' The sub returns normally after an exception, so the caller gets no signal that the
            ' list was not loaded. Only ex.Message is passed on, not the stack trace.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Formats a value for direct SQL concatenation. Text that parses as an invariant-culture
    ''' number goes in bare ("12.5" gives 12.5). Anything else is quoted with its quotes doubled:
    ''' "7A" gives '7A', "O'B" gives 'O''B', and "1,5" gives '1,5' because Float does not accept a
    ''' comma. Null or empty is returned as it is.
    ''' </summary>
    Private Function ValorNumericoSql(ByVal valor As String) As String
        ' numero is only the target of the parse and its value is discarded. The original text is
        ' returned, so 12.50 stays 12.50 and is not normalized.
        Dim numero As Double
        ' NumberStyles.Float allows surrounding white space, a leading sign, a decimal point and
        ' an exponent. So " -3 " and 1e3 go in bare, while 1.000,5, which needs a thousands
        ' separator, is quoted.
        If String.IsNullOrEmpty(valor) OrElse Double.TryParse(valor, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, numero) Then
            Return valor
        End If
        Return "'" & valor.Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Only single quotes are doubled. %, _ and [ in the input keep their LIKE meaning. Nothing is
    ''' returned as Nothing.
    ''' </summary>
    Private Function TextoLikeSql(ByVal valor As String) As String
        ' The Nothing check keeps Replace from being called on a null reference. When the caller
        ' joins Nothing into its string, Visual Basic treats it as empty text, so the pattern
        ' becomes '%%'.
        If valor Is Nothing Then Return valor
        ' Example: Pão d'água becomes Pão d''água, which keeps the quote inside the LIKE literal.
        Return valor.Replace("'", "''")
    End Function

End Class
