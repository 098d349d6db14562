' Lists the distinct product subgroups of the current store in a grid and lets the user pick one
' to filter products by. On load, PageLoad builds a SELECT from ProdutosInsumos and TipoBusca,
' fills the grid through Carrega_Grade, and then sets columns, focus, footer and menu state for
' that search type. Picking a row (double-click) stores the subgroup text in TextoSelecionado and
' runs PesquisaFiltraGrade. Escape and the Fim button close through CloseFRM, which clears
' TextoSelecionado first. TipoBusca, NomeColuna, SelecaoBusca and TextoSelecionado are fields
' shared by these methods, so PageLoad must run before any selection.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Partial Public Class FRM_Lista_Produtos
    Inherits DevExpress.XtraEditors.XtraForm



    Private Sub FRM_Lista_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The PAF menu is only added in PAF mode, and it is added before PageLoad, which later
        ' enables or disables it through cboMenuPaf.
        If Config.MODO_SISTEMA = ModoSistema.ModoPAF Then
            cboMenuPaf = Me.menu.AddMenuPaf(Me.barMenu, Me.bmrMenu, 2, 1)
        End If

        '========================================================================
        'Pré-Carregando o Skin Principal para Evitar Erros
        '========================================================================
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        '========================================================================
        Try
            ' PageLoad returns False when the grid fails to load or when any exception is caught,
            ' because its result starts as False. In either case the form closes before the user
            ' sees it.
            If PageLoad() = False Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Lista Produtos"
            ExeProgramaErro = "Mister Chef Principal"

            'Limpa texto de busca selecionado
            TextoSelecionado = Nothing

            'Limpa código do item selecionado no cardápio
            FuncoesDados.ArmazenaCodigoCardapio = Nothing

            ' The first query comes from ProdutosInsumos and, for insumos, from the Select Case on
            ' TipoBusca. The later If blocks for "Composto", "Identificacao", "Inventario" and
            ' "Cardápio Fracionados" replace it, so the last match wins. All variants share the
            ' store filter and the ExibirComoAdicional = 0 filter.
            If ProdutosInsumos = False Then
                'Carrega normal
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & " AND [Não exibir no cardápio] = 0  and [ExibirComoAdicional]= 0 ORDER BY [Subgrupo]"
            Else
                'Carrega Busca para ProcurarItem (Produtos Insumos)
                Select Case TipoBusca
                    Case "Compras"
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Produto Composto] = 0 AND [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & "  and [ExibirComoAdicional]= 0  ORDER BY [Subgrupo]"

                    Case "Almoxarifado"
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & " and [ExibirComoAdicional]= 0  ORDER BY [Subgrupo]"
                    Case Else
                        SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & " and [ExibirComoAdicional]= 0  ORDER BY [Subgrupo]"
                End Select
            End If
            ' SelecionaLinhaGrid reads the chosen value from this column, so it must match the
            ' column name returned by the queries.
            NomeColuna = "Subgrupo"

            If TipoBusca = "Composto" Then
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & " and [ExibirComoAdicional]= 0  AND [Produto Composto] = 1 ORDER BY [Subgrupo]"
            End If

            If TipoBusca = "Identificacao" Then
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & " and [ExibirComoAdicional]= 0  AND [PERMITE_NUMIDENTIFICACAO] = 1 ORDER BY [Subgrupo]"
            End If

            If Me.TipoBusca = "Inventario" Then
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & ConfigLoja & " AND ([Produto Composto] = 0 OR ([Produto Composto] = 1 AND Processado = 1)) and [ExibirComoAdicional]= 0  ORDER BY [Subgrupo]"
            End If

            If TipoBusca = "Cardápio Fracionados" Then
                SelecaoBusca = "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE [Loja] = " & FuncoesDados.Formata_Numerico_Dados(ConfigLoja) & " AND [Não Exibir no Cardápio] = 0 AND [Permitir Venda Fracionada] = 1  and [ExibirComoAdicional]= 0 ORDER BY [Subgrupo]"
            End If

            ' If the load fails, the function stops here. The column layout and focus below are
            ' then never applied.
            If Carrega_Grade(SelecaoBusca) = False Then
                Return False
            End If

            'Seleciona Index salvo (Demandas de Campo)
            cbTipoBusca.SelectedIndex = IndiceBusca

            Me.TrocaTextoBusca()

            ' The search-type index chosen above is kept for "Compras", "Almoxarifado" and other
            ' types. The two menu types overwrite it with the index read from the settings file.
            Select Case Me.TipoBusca
                Case "Cardápio Fracionados"
                    'Visual para configuração do sistema fracionados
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

                    ' A GroupIndex of -1 removes grouping by subgroup and group, so the list shows
                    ' flat rows.
                    ColSubgrupo.GroupIndex = -1
                    ColGrupo.GroupIndex = -1

                    GridControl2.Focus()

                    Try
                        ' The "Telas/Cardapio" setting defaults to "0". If the value cannot be
                        ' used as an index, the catch falls back to index 0. TrocaTextoBusca is
                        ' called on both paths so the search label stays in step with the combo.
                        cbTipoBusca.SelectedIndex = Config.LeDadoArquivoIni("Telas", "Cardapio", "0", "c:\ms\misterchefnet\misterchefnet.ini")
                        Me.TrocaTextoBusca()
                    Catch ex As Exception
                        cbTipoBusca.SelectedIndex = 0
                        Me.TrocaTextoBusca()
                    End Try



                ' Same layout as "Cardápio Fracionados", except that the IAT and IPPT columns stay
                ' visible here.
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
                        cbTipoBusca.SelectedIndex = Config.LeDadoArquivoIni("Telas", "Cardapio", "0", "c:\ms\misterchefnet\misterchefnet.ini")
                        Me.TrocaTextoBusca()
                    Catch ex As Exception
                        cbTipoBusca.SelectedIndex = 0
                        Me.TrocaTextoBusca()
                    End Try

                Case "Compras"
                    ' A preset reference code is typed into the quick search and filtered at once.
                    ' It is then cleared so that a later opening of the form does not repeat the
                    ' search.
                    If CodReferencia <> "" Then
                        txtBuscaRapida.Text = CodReferencia
                        PesquisaFiltraGrade(False, True, False)
                        CodReferencia = ""
                    End If
                    txtBuscaRapida.Focus()

                Case "Almoxarifado"
                    txtBuscaRapida.Focus()
                Case Else
                    ColPrecoCompra.Visible = False

                    'Esconder botões fazer pedido feio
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

            ' The menu is hidden on terminals that hold the entry license and shown on all others.
            If FuncoesDados.Licenca_Terminal_Lancamento = False Then
                menu.Visible = True
            Else
                menu.Visible = False
            End If

            ' The key hints are only shown outside query mode, and they match the keys handled in
            ' KeyDown.
            If ModoConsulta = False Then
                lblBarraRodape.Text = "  F2 - Seleciona Produto  |  F6 - Tipo Busca  |  F7 - Busca"
                If FuncoesDados.ComCLS.UsandoTouch Then
                    lblBarraRodape.Text &= " | Dois Toques no Produto para selecioná-lo"
                End If
            End If


            ' The selection checkbox starts unchecked when TemWEB is set and checked otherwise.
            If Config.TemWEB = True Then
                chkSeleciona.Checked = False
            Else
                chkSeleciona.Checked = True
            End If


            If Not cboMenuPaf Is Nothing Then
                cboMenuPaf.Enabled = BloqueiaMenuFiscal
            End If

            ' The product operations button is shown and enabled only when the supplier code,
            ' after trimming, is not "0".
            If sCodigoFornecedor.Trim <> "0" Then
                btnMenuOperacoesCadProdutos.Enabled = True
                btnMenuOperacoesCadProdutos.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                btnMenuOperacoesCadProdutos.Enabled = False
                btnMenuOperacoesCadProdutos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub FRM_Lista_Produtos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape closes through CloseFRM, so the selected text is cleared just as with the Fim
            ' button.
            If e.KeyCode = Keys.Escape Then
                Me.CloseFRM()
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

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            Me.CloseFRM()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' TextoSelecionado is cleared before closing, so a value stored by SelecionaLinhaGrid does not
    ''' outlive a cancel.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            TextoSelecionado = ""
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Function Carrega_Grade(ByVal Selecao As String) As Boolean
        Carrega_Grade = False
        Try
            ' The grid is filled from the given SELECT over the data connection, with TemWEB
            ' passed along. A False result shows an error box and ends the load.
            If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Selecao, Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 3, Config.paf_nome)
                Return False
            End If
            ' Success is set before checking the row count, so an empty subgroup list still counts
            ' as loaded. In that case focus goes to the quick search instead of the grid.
            Carrega_Grade = True

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            ' Pending window messages are processed after binding and before the grid takes focus.
            Application.DoEvents()

            GridControl2.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' The filter is re-run with the third argument set to True; the "Compras" preset call
            ' passes False there.
            Me.PesquisaFiltraGrade(False, True, True)
        Catch ex As Exception

        End Try
    End Sub


    Private Function SelecionaLinhaGrid(ByVal Foco As Boolean) As Boolean
        SelecionaLinhaGrid = False
        Try
            ' A negative handle means no data row has focus, for example an empty grid or a group
            ' row. In that case nothing is selected and False is returned.
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Return False
            End If
            ' The display text of the subgroup cell is what gets stored, not an underlying key.
            ' For example, a focused row showing "Bebidas" stores "Bebidas" before filtering.
            TextoSelecionado = GridView2.GetRowCellDisplayText(Row, NomeColuna)

            Call PesquisaFiltraGrade(True, Foco, False)

            Return True
        Catch ex As Exception


        End Try
    End Function

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            ' A double-click, or a double touch on touch screens as the footer says, selects the
            ' focused row and passes True as the focus flag to the filter.
            SelecionaLinhaGrid(True)

        Catch ex As Exception

        End Try
    End Sub


End Class
