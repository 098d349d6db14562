' Drives an inventory-count screen. On load it fills the stock-location lookup, clears the fields
' and sets checkbox defaults from a client INI setting. Counted products become rows added through
' LinhaInventarioADD, and the grid shows dsI.Tables(0). Those rows come either one at a time from
' the product fields or all at once from a saved pending inventory. Printing renders the grid
' itself, so it briefly switches the visible columns to a counting-sheet layout and then back.
' InventarioAtual holds the name of the loaded pending inventory and is cleared on every reset.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region " PREPARAÇÃO INICIAL DA TELA "
    ''' <summary>
    ''' Registers the custom skin assembly before LoadFrm runs. If LoadFrm returns False, the form
    ''' closes at once instead of staying half prepared. Any exception raised here is discarded.
    ''' </summary>
    Private Sub FRM_Inventario_Load( _
                ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles MyBase.Load
        Try
            'muda a cor do formulario para o padrão do sistema
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
            If LoadFrm() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step finishes. If an exception occurs, the message is shown,
    ''' the result stays False and the Load handler closes the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The stock lookup must be filled before the combo's ItemIndex is set below.
            ' PreparaDatasetEstoque always puts "ESTOQUE CENTRAL" first, so index 0 selects it.
            PreparaDatasetEstoque()
            ' This runs CancelaTxtTela, which reads chkDataOntem to choose the date. That happens
            ' before the INI branch below sets the checkbox, so on first load the date follows the
            ' checkbox's initial state.
            CancelaTxtInventario()
            'setar os combos
            cboEstoque.ItemIndex = 0

            'não visualizar as enquanto não selecionar as colunas desejadas
            ColInventarioQuantidade.Visible = False

            ''define o combo como dropdownlist
            FuncoesDados.LimpaeFoco(cboMotivoInventario, False)

            lblBarraRodape.Text = "  F2 - Pesquisar Grupo, Subgrupo e Periodo  |  F3 - Salvar para Continuação Posterior |  F5 - Gravar Inventario e Atualizar Estoque |  F8 - Cancelar "
            ' In multi-store mode the caption also shows the default store's name.
            If Licenca_Multilojas = False Then Me.Text = "Inventário" Else Me.Text = "Inventário - Loja: " & ComCLS.ConfigLojaPadraoTexto

            'verifica a configuração do cliente
            If ComCLS.CampoRetornoINI("Dados do Cliente", "Peltebex", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then
                ' When the INI key reads "1", the date defaults to yesterday and the purchase-unit
                ' option is hidden. Both branches leave that option unchecked and report success.
                chkDataOntem.Checked = True
                chkPorUNDCompra.Visible = False
                chkPorUNDCompra.Checked = False
                gbProduto.Text = " Produto"
                LoadFrm = True
            Else
                chkDataOntem.Checked = False
                chkPorUNDCompra.Visible = True
                chkPorUNDCompra.Checked = False
                gbProduto.Text = "  Produto"
                LoadFrm = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Clears the product and inventory fields and unbinds the grid, but leaves the combos and
    ''' checkboxes alone. CancelaTxtInventario also resets those. The date is today, or yesterday
    ''' when chkDataOntem is checked. DateAdd rolls across month and year boundaries, so on the
    ''' first day of a month yesterday is the last day of the previous month.
    ''' </summary>
    Private Sub CancelaTxtTela()
        Try
            If chkDataOntem.Checked = False Then
                txtDataCotacao.Text = Now().Date
            Else
                txtDataCotacao.Text = DateAdd(DateInterval.Day, -1, Now).Date
            End If
            chkEncerrada.Enabled = False
            txtCodigoInventario.Text = VazioTxt
            txtResponsavel.Text = Config.ConfigUsuarioNome
            'tabela inventario
            GridControl1.DataSource = Nothing
            Me.GridView2.ClearColumnsFilter()
            Me.GridView2.OptionsView.ColumnAutoWidth = True
            txtQuantidadeAtual.Text = ""
            txtQuantidadeContada.Text = VazioTxt
            txtNomeProduto.Text = VazioTxt
            txtGrupo.Text = VazioTxt
            txtSubgrupo.Text = VazioTxt
            txtFornecedor.Text = VazioTxt
            txtPrecoCompra.Text = VazioTxt
            txtUnidadeCompra.Text = VazioTxt
            txtFator.Text = VazioTxt
            txtPeriodicidade.Text = VazioTxt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads a saved pending inventory by name and date for the current store. Each pending row
    ''' is joined to Estoque to get group, subgroup and supplier. Returns False, after a message,
    ''' when nothing matches or the query fails. On success the name is kept in InventarioAtual.
    ''' </summary>
    Private Function CarregaInventarioPendente(ByVal Inventario As String, _
                                                ByVal Data_Inventario As String) As Boolean
        CarregaInventarioPendente = False
        Try
            Dim Cmd As String
            Dim Consulta As System.Data.DataSet

            Cmd = "SELECT "
            Cmd = Cmd & "    E.[Grupo], "
            Cmd = Cmd & "    E.[Subgrupo], "
            Cmd = Cmd & "    I.[Código Produto], "
            Cmd = Cmd & "    I.[Nome Produto], "
            Cmd = Cmd & "    I.[Inventário] as [Quantidade Contada], "
            Cmd = Cmd & "    I.[Estoque] as [Quantidade Atual], "
            Cmd = Cmd & "    I.[Preço Compra] as [Preço Unitário], "
            Cmd = Cmd & "    E.[Fornecedor], "
            Cmd = Cmd & "    I.[Valor], "
            Cmd = Cmd & "    I.[Unidade], "
            ' The difference is computed in SQL as counted minus recorded stock. For example, 12
            ' counted against 15 in stock gives -3.
            Cmd = Cmd & "    I.[Inventário] - I.[Estoque] as [Diferença], "
            Cmd = Cmd & "    I.[Preço Compra], "
            Cmd = Cmd & "    I.[Dividido Por], "
            Cmd = Cmd & "    I.[Un Compra] as [Por Unidade Compra], "
            Cmd = Cmd & "    I.[Motivo], "
            Cmd = Cmd & "    I.[Código Estoque] "
            Cmd = Cmd & "FROM "
            Cmd = Cmd & "    [Inventario Pendente] I "
            Cmd = Cmd & "INNER JOIN [Estoque] E ON E.[CÓDIGO PRODUTO] = I.[CÓDIGO PRODUTO] "
            Cmd = Cmd & "WHERE "
            ' Values are placed into the SQL text through the crtTexto, crtNumero and crtData
            ' helpers. Space(1) keeps the name value apart from the following AND.
            Cmd = Cmd & "    I.[Nome Inventario] = " & crtTexto(Inventario) & Space(1)
            Cmd = Cmd & "    AND E.[loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja)
            Cmd = Cmd & "    AND I.[Data] = " & crtData(Data_Inventario)
            Cmd = Cmd & "ORDER BY "
            Cmd = Cmd & "    I.[Código Produto]"
            Consulta = ComCLS.RetornaDataSet(Config.ConexaoDados, Cmd, Config.TemWEB, True)
            ' An empty result leaves the grid and combos untouched.
            If Consulta.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum produto encontrado para este inventário !", MsgBoxStyle.Information, Config.paf_nome)
                Return False
            End If

            Dim x As Integer
            For x = 0 To Consulta.Tables(0).Rows.Count - 1
                ' The same Unidade column is passed for both unit arguments, and a null supplier
                ' becomes "". The final True marks these rows as loaded from a pending inventory,
                ' while manual entry passes False.
                LinhaInventarioADD(Consulta.Tables(0).Rows(x).Item("Código Produto"), _
                                    Consulta.Tables(0).Rows(x).Item("Nome Produto"), _
                                    Consulta.Tables(0).Rows(x).Item("Grupo"), _
                                    Consulta.Tables(0).Rows(x).Item("SubGrupo"), _
                                    Consulta.Tables(0).Rows(x).Item("Preço Compra"), _
                                    Consulta.Tables(0).Rows(x).Item("Unidade"), _
                                    Consulta.Tables(0).Rows(x).Item("Unidade"), _
                                    Consulta.Tables(0).Rows(x).Item("Quantidade Contada"), _
                                    Consulta.Tables(0).Rows(x).Item("Quantidade Atual"), _
                                    Consulta.Tables(0).Rows(x).Item("Diferença"), _
                                    IIf(IsDBNull(Consulta.Tables(0).Rows(x).Item("Fornecedor")), "", Consulta.Tables(0).Rows(x).Item("Fornecedor")), _
                                    Consulta.Tables(0).Rows(x).Item("Dividido Por"), _
                                    Consulta.Tables(0).Rows(x).Item("Valor"), _
                                    Consulta.Tables(0).Rows(x).Item("Preço Unitário"), _
                                    Consulta.Tables(0).Rows(x).Item("Por Unidade Compra"), _
                                    True)
                ' The grid is bound only once, on the first pass, after the first row has been
                ' added.
                If x = 0 Then GridControl1.DataSource = dsI.Tables(0)
            Next
            ' The motive and the stock location are read from the first row only, so the rows of
            ' one pending inventory are expected to share them.
            cboMotivoInventario.Text = Consulta.Tables(0).Rows(0).Item("Motivo")

            ' Stock code 0 stands for the central stock, the same "0" row that
            ' PreparaDatasetEstoque adds. Any other code is looked up by name. If the lookup finds
            ' nothing or returns an empty name, the combo keeps its current text.
            If Consulta.Tables(0).Rows(0).Item("Código Estoque") <> 0 Then
                If ComCLS.ProcuraCampoBD1("Nome Estoque", Config.ConexaoDados, "Select * from [Estoque Cadastro] where [Código Estoque]=" & Consulta.Tables(0).Rows(0).Item("Código Estoque"), Config.TemWEB, True) = True Then
                    If ComCLS.Retorno1 <> "" Then
                        'preenche o combo de estoque
                        cboEstoque.Text = ComCLS.Retorno1
                    End If
                End If
            Else
                cboEstoque.Text = "ESTOQUE CENTRAL"
            End If

            InventarioAtual = Inventario
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the fields before closing.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            CancelaTxtTela()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Full reset for a new inventory. It clears the fields, re-enables the combos and the grid,
    ''' and returns the stock to central and the motive to its first item. Clearing InventarioAtual
    ''' means no pending inventory is loaded any more.
    ''' </summary>
    Private Sub CancelaTxtInventario()
        Try
            CancelaTxtTela()
            GridControl1.Enabled = True
            chkEncerrada.Enabled = False
            chkEncerrada.Checked = False
            chkPorUNDCompra.Enabled = True
            chkPorUNDCompra.Checked = False
            txtCodigoProduto.Text = ""
            cboMotivoInventario.Focus()
            cboMotivoInventario.Enabled = True
            cboEstoque.Enabled = True
            cboEstoque.Text = "ESTOQUE CENTRAL"
            cboMotivoInventario.SelectedIndex = 0
            InventarioAtual = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group as soon as grouping ends, so grouped rows are never hidden.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            'deixa o grupo expandido
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region 'PREPARAÇÃO INICIAL DA TELA

#Region " IMPRIMIR TABELA "

    ''' <summary>
    ''' Prints the grid as it currently looks. Impresso chooses between the printer dialog and a
    ''' preview. When Pergunta_Imp_Exp_Contagem is on, the counting layout is applied either
    ''' directly (PerguntaContagem False) or only after the user answers Yes (PerguntaContagem
    ''' True). Returns False when the grid is empty or an error is logged.
    ''' </summary>
    Private Function PrintInventario(ByVal Impresso As Boolean, ByVal PerguntaContagem As Boolean) As Boolean
        PrintInventario = False
        Try
            Dim DimensionouPrint As Boolean = False
            ' DataRowCount counts data rows only, so an unbound or empty grid stops here before
            ' any layout change.
            If GridView2.DataRowCount <> 0 Then
                Cursor.Current = Cursors.WaitCursor
            Else
                MsgBox("Não há dados na lista para imprimir !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            'aqui add o codigo para perguntar qual modelo de impressao
            If Pergunta_Imp_Exp_Contagem = True Then
                If PerguntaContagem = False Then 'se foi impresso pela tela de contagem não perguntar se quer imprimir a tela de contagem
                    If Dimensiona_Tela("INVENTARIO") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Else
                        DimensionouPrint = True
                    End If
                Else
                    If MsgBox("Deseja imprimir o relatório para contagem de inventário? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        If Dimensiona_Tela("INVENTARIO") = False Then
                            MsgBox("Erro ao dimensionar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Else
                            DimensionouPrint = True
                        End If
                    End If
                End If
            End If
            ' The link prints GridControl1 itself. That is why the column swap has to happen
            ' before CreateDocument.
            Dim _printing As DevExpress.XtraPrinting.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem()
            Dim link1 As DevExpress.XtraPrinting.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(_printing)

            link1.Component = GridControl1

            'select, para definir qual titulo o relatório vai ter

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Inventario"
            Else
                TituloRelatorio = "Inventario Loja: " & ClasseFuncoesGerais.ConfigLoja & " - " & ComCLS.ConfigLojaPadraoTexto
            End If

            ' TituloRelatorio and Figura are set before CreateDocument, so they are in place when
            ' the document and its header area are built.
            AddHandler link1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footer As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders, filled with the current page
            ' number and the total page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim pageHF As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            Figura = PictureBox1.Image

            link1.PageHeaderFooter = pageHF

            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Left = 10
            link1.Margins.Right = 10
            link1.Landscape = False

            link1.PrintingSystem.ShowMarginsWarning = False

            link1.CreateDocument()
            'impressão direta na impressora
            If Impresso = False Then
                link1.ShowPreviewDialog()
            Else
                ' Printing directly needs a chosen printer. Without one, the preview is shown even
                ' when Impresso is True.
                If ImpressoraEscolhida <> "" Then
                    link1.PrintDlg()
                Else
                    link1.ShowPreviewDialog()
                End If
            End If
            ' The dialogs are modal, so the printing objects are disposed only after the user
            ' closes them.
            _printing.Dispose()
            link1.Dispose()
            ' Only when the counting layout was applied is the full layout restored, so the screen
            ' ends up as it was before printing.
            If DimensionouPrint = True Then
                If Dimensiona_Tela("CONTAGEM") = False Then
                    MsgBox("Erro ao dimensionar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Else
                    DimensionouPrint = False
                End If
            End If
            PrintInventario = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            'libera o cursor do mouse
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Switches the grid between two column sets. "INVENTARIO" shows the counted-quantity column
    ''' and hides quantity, supplier, difference and value. "CONTAGEM" reverses that and puts the
    ''' columns back at fixed positions. Any other Tipo changes nothing and still returns True.
    ''' </summary>
    Private Function Dimensiona_Tela(ByVal Tipo As String) As Boolean
        Try
            Dimensiona_Tela = False
            Select Case Tipo
                Case "INVENTARIO"
                    ColInventarioQuantidade.Visible = True
                    ColInventarioQuantidade.VisibleIndex = 2
                    ColQuantidade.Visible = False
                    ColFornecedor.Visible = False
                    ColDiferenca.Visible = False
                    ColValor.Visible = False
                Case "CONTAGEM"
                    ColInventarioQuantidade.Visible = False
                    ColQuantidade.Visible = True
                    ColQuantidade.VisibleIndex = 2
                    ColFornecedor.Visible = True
                    ColFornecedor.VisibleIndex = 8
                    ColDiferenca.Visible = True
                    ColDiferenca.VisibleIndex = 4
                    ColValor.Visible = True
                    ColValor.VisibleIndex = 7
            End Select
            Dimensiona_Tela = True
        Catch ex As Exception
        End Try
    End Function

#End Region 'IMPRIMIR TABELA

#Region " INVENTÁRIO "
    ''' <summary>
    ''' Rebuilds the stock-location list from scratch every time it runs. The list has a code column
    ''' and a name column and is bound to cboEstoque, which shows the name and returns the code.
    ''' </summary>
    Private Function PreparaDatasetEstoque() As Boolean
        PreparaDatasetEstoque = False
        Try
            Dim x As Integer
            dsE = New System.Data.DataSet
            dtE = New System.Data.DataTable
            dsE.Tables.Clear()
            dtE.TableName = "Tabela"
            ColunaDatasetADD(dtE, "Código Estoque", 2)
            ColunaDatasetADD(dtE, "Nome Estoque", 2)
            dsE.Tables.Add(dtE)
            Dim ConsultaCadastro As New DataSet
            ConsultaCadastro = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB, True)
            ' The central stock row is added before the store's own locations. That keeps it at
            ' index 0, the index LoadFrm selects.
            LinhaEstoqueADD("0", "ESTOQUE CENTRAL")
            If ConsultaCadastro.Tables(0).Rows.Count > 0 Then
                For x = 0 To ConsultaCadastro.Tables(0).Rows.Count - 1
                    LinhaEstoqueADD(ConsultaCadastro.Tables(0).Rows(x).Item("Código Estoque"), _
                                    ConsultaCadastro.Tables(0).Rows(x).Item("Nome Estoque"))
                Next
            End If
            cboEstoque.Properties.DataSource = dsE.Tables(0)
            cboEstoque.Properties.DisplayMember = "Nome Estoque"
            cboEstoque.Properties.ValueMember = "Código Estoque"

            PreparaDatasetEstoque = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds the product in the entry fields as one grid row with the difference already computed.
    ''' The empty strings fill the value and unit-price positions that the pending-inventory load
    ''' supplies. The last argument, False, marks the row as entered by hand.
    ''' </summary>
    Private Sub CoditoProdutoADD()
        Try
            ' Difference here is counted minus current stock, so 10 in stock and 8 counted gives
            ' -2.
            If GridView2.DataRowCount <> 0 Then
                'apos a leitura, carrega a linha do produto na tela
                LinhaInventarioADD(txtCodigoProduto.Text,
                                   txtNomeProduto.Text,
                                   txtGrupo.Text,
                                   txtSubgrupo.Text,
                                   txtPrecoCompra.Text,
                                   txtUnidadeCompra.Text,
                                   txtUnidadeVenda.Text,
                                   txtQuantidadeContada.Text,
                                   txtQuantidadeAtual.Text,
                                   Util.Conversoes.Converters.CDbl2(txtQuantidadeContada.Text) - Util.Conversoes.Converters.CDbl2(txtQuantidadeAtual.Text),
                                   txtFornecedor.Text,
                                   txtFator.Text, "", "",
                                   chkPorUNDCompra.Checked, False)
            Else
                ' When the grid has no rows, for example after a reset unbound it, a fresh dataset
                ' is created. This keeps the row from being appended to the previous inventory's
                ' data. The grid is then bound to it below.
                dsI = New System.Data.DataSet
                LinhaInventarioADD(txtCodigoProduto.Text,
                                   txtNomeProduto.Text,
                                   txtGrupo.Text,
                                   txtSubgrupo.Text,
                                   txtPrecoCompra.Text,
                                   txtUnidadeCompra.Text,
                                   txtUnidadeVenda.Text,
                                   txtQuantidadeContada.Text,
                                   txtQuantidadeAtual.Text,
                                   FuncoesDados.CDbl2(txtQuantidadeContada.Text) - FuncoesDados.CDbl2(txtQuantidadeAtual.Text),
                                   txtFornecedor.Text,
                                   txtFator.Text, "", "",
                                   chkPorUNDCompra.Checked, False)
                GridControl1.DataSource = dsI.Tables(0)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region 'INVENTÁRIO

End Class
