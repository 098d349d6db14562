' Runs the inventory screen for the current store: it fills the stock-location list, resets the
' fields, and reopens a saved pending inventory into the grid for more counting. The grid is bound
' to the shared table dsI, and its row count is the guard for the actions here: a pending
' inventory can be loaded and the screen closed only while the grid is empty, while printing and
' exporting need rows. For printing and export, Dimensiona_Tela switches the grid to the blank
' "INVENTARIO" counting-sheet layout and then back to "CONTAGEM", so the sheet hides stock and
' value figures. InventarioAtual holds the name of the loaded pending inventory and is blank after
' a reset.
Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any error during setup is swallowed here; a False from LoadFrm, including one caused by an
    ''' exception inside it, closes the form before it is shown.
    ''' </summary>
    Private Sub FRM_Inventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' chama metodo para carregamento das variaveis e do datagrid
            If Not LoadFrm() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only if every step below runs without an exception; an exception is shown in a
    ''' message box and leaves the result False.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Must run before CancelaTxtInventario and the SelectedIndex below, because both need
            ' cbEstoque to be bound already: the reset sets its text to "ESTOQUE CENTRAL", and
            ' index 0 is that placeholder row.
            Call PreparaDatasetEstoque()

            ' cancela texto iventario
            CancelaTxtInventario()

            Me.cbEstoque.SelectedIndex = 0

            ' The counted-quantity column is hidden on screen and shown only while
            ' Dimensiona_Tela("INVENTARIO") is in effect for printing or export.
            Me.ColInventarioQuantidade.Visible = False

            LimpaeFoco(Me.cbMotivoInventario, False)

            PbBarraRodape.Text = "  F2 - Pesquisar Grupo, Subgrupo e Periodo  |  F3 - Salvar para Continuação Posterior |  F5 - Gravar Inventario e Atualizar Estoque |  F8 - Cancelar "

            If Licenca_Multilojas = False Then
                Me.Text = "Inventário"
            Else
                Me.Text = "Inventário - Loja: " & UsarCLS.ConfigLojaPadraoTexto
            End If

            ' An INI flag equal to "1" makes the default date yesterday and hides the
            ' purchase-unit option. The date already shown was filled by CancelaTxtTela before
            ' this checkbox was set, so the new setting takes effect at the next reset.
            If UsarCLS.CampoRetornoINI("Dados do Cliente", "Peltebex", "0", UsarCLS.arqConfig) = "1" Then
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
    ''' Clears the product fields and unbinds the grid, so GridView2.DataRowCount drops to 0 and the
    ''' grid-empty guards in the menu handlers pass again.
    ''' </summary>
    Private Sub CancelaTxtTela()
        Try

            If chkDataOntem.Checked = False Then
                txtDataCotacao.Text = Now.Date
            Else
                ' Subtracts one day from now and keeps the date part: at 00:30 on the 10th this
                ' gives the 9th.
                txtDataCotacao.Text = DateAdd(DateInterval.Day, -1, Now).Date
            End If
            chkEncerrada.Enabled = False
            txtCodigoInventario.Text = VazioTxt

            txtResponsavel.Text = UsarCLS.ConfigUsuarioNome

            Me.GridControl1.DataSource = Nothing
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
    ''' A pending inventory can be loaded only into an empty grid; otherwise the rows being counted
    ''' would be mixed with the loaded ones.
    ''' </summary>
    Private Sub PbMenuOperacoesSelecionaInventarioPendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionaInventarioPendente.Click
        Try
            If GridView2.DataRowCount <= 0 Then

                If TelaEscolheInventario("InventarioPendente", "") Then
                    ' Passes the InventarioSelecionado and DataInventarioSelecionado values to the
                    ' loader. Focus moves to the product code only after the rows have loaded.
                    If CarregaInventarioPendente(InventarioSelecionado, DataInventarioSelecionado) Then
                        LimpaeFoco(txtCodigoProduto, False)
                    End If
                End If

            Else
                MsgBox("Salve ou cancele o inventário atual, antes de fazer uma nova consulta !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads one pending inventory by name and date for the configured store, rebuilds the grid
    ''' rows from it and restores its reason and stock location. Returns False when nothing matches
    ''' or an error occurs.
    ''' </summary>
    Private Function CarregaInventarioPendente(ByVal Inventario As String, ByVal Data_Inventario As String) As Boolean
        CarregaInventarioPendente = False

        Try
            Dim strS As String
            strS = "SELECT "

            strS = strS & "    E.[Grupo], "

            strS = strS & "    E.[Subgrupo], "

            strS = strS & "    I.[Código Produto], "

            strS = strS & "    I.[Nome Produto], "

            ' The counted quantity comes from the Inventário column. The same column is used again
            ' below to compute the difference.
            strS = strS & "    I.[Inventário] as [Quantidade Contada], "

            ' estoque já com fator
            strS = strS & "    I.[Estoque] as [Quantidade Atual], "

            strS = strS & "    I.[Preço Compra] as [Preço Unitário], "

            strS = strS & "    E.[Fornecedor], "

            strS = strS & "    I.[Valor], "

            strS = strS & "    I.[Unidade], "

            ' The difference is counted minus current stock: 8 counted against 10 in stock gives
            ' -2.
            strS = strS & "    I.[Inventário] - I.[Estoque] as [Diferença], "

            strS = strS & "    I.[Preço Compra], "

            strS = strS & "    I.[Dividido Por], "

            strS = strS & "    I.[Un Compra] as [Por Unidade Compra], "

            strS = strS & "    I.[Motivo], "

            strS = strS & "    I.[Código Estoque] "

            strS = strS & "FROM "

            strS = strS & "    [Inventario Pendente] I "

            ' The inner join drops pending lines whose product has no row in Estoque. The store
            ' filter below is applied on the Estoque side.
            strS = strS & "INNER JOIN [Estoque] E ON E.[CÓDIGO PRODUTO] = I.[CÓDIGO PRODUTO] "

            strS = strS & "WHERE "

            ' Space(1) keeps the quoted name apart from the AND that follows.
            strS = strS & "    I.[Nome Inventario] = " & crtTexto(Inventario) & Space(1)

            strS = strS & "    AND E.[loja] = " & crtNumero(UsarCLS.ConfigLoja)

            strS = strS & "    AND I.[Data] = " & crtData(Data_Inventario)

            strS = strS & "ORDER BY "

            strS = strS & "    I.[Código Produto]"

            Dim dsPendente As DataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, strS, UsarCLS.TemWEB)

            ' No matching rows means the name, date or store did not match. The grid is left
            ' untouched.
            If dsPendente.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum produto encontrado para este inventário !", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)

                CarregaInventarioPendente = False
                Exit Function
            End If

            Dim ncont As Integer
            For ncont = 0 To dsPendente.Tables(0).Rows.Count - 1

                ' Each pending row goes through LinhaInventarioADD, and Unidade is passed for both
                ' unit arguments.
                LinhaInventarioADD(dsPendente.Tables(0).Rows(ncont).Item("Código Produto"), dsPendente.Tables(0).Rows(ncont).Item("Nome Produto"), dsPendente.Tables(0).Rows(ncont).Item("Grupo"), dsPendente.Tables(0).Rows(ncont).Item("SubGrupo"), dsPendente.Tables(0).Rows(ncont).Item("Preço Compra"), dsPendente.Tables(0).Rows(ncont).Item("Unidade"), dsPendente.Tables(0).Rows(ncont).Item("Unidade"), dsPendente.Tables(0).Rows(ncont).Item("Quantidade Contada"), dsPendente.Tables(0).Rows(ncont).Item("Quantidade Atual"), dsPendente.Tables(0).Rows(ncont).Item("Diferença"), dsPendente.Tables(0).Rows(ncont).Item("Fornecedor"), dsPendente.Tables(0).Rows(ncont).Item("Dividido Por"), dsPendente.Tables(0).Rows(ncont).Item("Valor"), dsPendente.Tables(0).Rows(ncont).Item("Preço Unitário"), dsPendente.Tables(0).Rows(ncont).Item("Por Unidade Compra"), True)

                ' The grid is bound to the shared dsI table once, after the first row has been
                ' added, and that binding is not repeated for later rows.
                If ncont = 0 Then
                    Me.GridControl1.DataSource = dsI.Tables(0)
                End If
            Next ncont

            ' The reason and the stock location are read from the first row only, so all rows of
            ' one pending inventory are taken to share them.
            cbMotivoInventario.Text = dsPendente.Tables(0).Rows(0).Item("Motivo")

            ' Code 0 matches the "ESTOQUE CENTRAL" placeholder row that PreparaDatasetEstoque
            ' adds. For any other code, the name is looked up, and an empty result keeps the
            ' combo's current text.
            If dsPendente.Tables(0).Rows(0).Item("Código Estoque") <> 0 Then
                If UsarCLS.ProcuraCampoBD1("Nome Estoque", UsarCLS.ConexaoDados, "Select * from [Estoque Cadastro] where [Código Estoque]=" & dsPendente.Tables(0).Rows(0).Item("Código Estoque"), UsarCLS.TemWEB) Then
                    If Not UsarCLS.Retorno1 = "" Then
                        cbEstoque.Text = UsarCLS.Retorno1
                    End If
                End If
            Else
                cbEstoque.Text = "ESTOQUE CENTRAL"
            End If

            ' Recording the loaded name marks the screen as holding a reopened pending inventory.
            ' CancelaTxtInventario blanks it again.
            InventarioAtual = Inventario

            CarregaInventarioPendente = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function


    ''' <summary>
    ''' Closing is refused while rows are in the grid, so a count in progress is not dropped without
    ''' being saved or cancelled.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            If GridView2.DataRowCount <= 0 Then
                Call CloseFRM()
            Else
                MsgBox("Encerre o inventário antes de fechar a tela !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' The fields are reset before closing, and any error in either step is ignored.
            CancelaTxtTela()

            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Brings the screen back to the starting state for a new inventory: the reason and stock
    ''' selectors are enabled again and default to the first reason and the central stock.
    ''' </summary>
    Private Sub CancelaTxtInventario()
        Try
            CancelaTxtTela()

            Me.GridControl1.Enabled = True
            chkEncerrada.Enabled = False
            chkEncerrada.Checked = False
            chkPorUNDCompra.Enabled = True
            chkPorUNDCompra.Checked = False

            txtCodigoProduto.Text = ""

            Me.cbMotivoInventario.Focus()
            cbMotivoInventario.Enabled = True

            cbEstoque.Enabled = True
            cbEstoque.Text = "ESTOQUE CENTRAL"

            cbMotivoInventario.SelectedIndex = 0

            InventarioAtual = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group each time grouping ends, so grouped rows stay visible without manual
    ''' expanding.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The flag is raised only for the duration of this call, so PrintInventario asks whether to
    ''' print the counting layout. PrintInventario catches its own errors, so the flag is always
    ''' lowered afterwards.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            Pergunta_Imp_Exp_Contagem = True
            PrintInventario(False, True)
            Pergunta_Imp_Exp_Contagem = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Impresso False always opens a preview. Impresso True prints through the print dialog only
    ''' when ImpressoraEscolhida is set, and otherwise also falls back to a preview.
    ''' PerguntaContagem matters only while Pergunta_Imp_Exp_Contagem is True: False switches to the
    ''' counting layout without asking, and True asks first.
    ''' </summary>
    Private Function PrintInventario(ByVal Impresso As Boolean, ByVal PerguntaContagem As Boolean) As Boolean
        PrintInventario = False
        ' Names this routine for the error messages and error log written in the Catch below.
        UsarCLS.RotinaErro = "PrintInventario"
        Try
            Dim Reseta As Boolean = False

            ' An empty grid returns False before the wait cursor is set.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para imprimir !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            Else
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            End If

            If Pergunta_Imp_Exp_Contagem Then
                If Not PerguntaContagem Then
                    If Dimensiona_Tela("INVENTARIO") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        ' Reseta records that the layout was switched, so the normal columns are
                        ' restored once printing is done.
                        Reseta = True
                    End If
                Else
                    If MsgBox("Deseja imprimir o relatório para contagem de inventário? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        If Dimensiona_Tela("INVENTARIO") = False Then
                            MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Else
                            Reseta = True
                        End If
                    End If
                End If

            End If
            Dim pHeader_InvAtual As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pFooter_InvAtual As DevExpress.XtraPrinting.PageFooterArea

            ' Each call builds a fresh link and printing system over GridControl1. Both are
            ' disposed after the dialog closes.
            Dim p_InvAtual As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            p_InvAtual.Component = Me.GridControl1


            If Licenca_Multilojas = False Then
                ' TituloRelatorio and Figura are form-level values assigned before CreateDocument,
                ' which is when the link raises CreatePageHeaderArea for
                ' Link_CreatePageHeaderArea.
                TituloRelatorio = "Inventario"
            Else
                TituloRelatorio = "Inventario Loja: " & UsarCLS.ConfigLoja & " - " & UsarCLS.ConfigLojaPadraoTexto
            End If

            AddHandler p_InvAtual.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' Footer da Pagina
            pFooter_InvAtual = New DevExpress.XtraPrinting.PageFooterArea()
            ' The [Page #] and [Pages #] placeholders are filled in by the printing system on each
            ' page.
            pFooter_InvAtual.Content.Add("Página [Page #] of [Pages #]")
            pFooter_InvAtual.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header part is Nothing, so this object supplies only the footer; the header
            ' comes from the CreatePageHeaderArea handler.
            pHeader_InvAtual = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pFooter_InvAtual)
            Figura = Me.PictureBox1.Image

            p_InvAtual.PageHeaderFooter = pHeader_InvAtual

            p_InvAtual.Margins.Bottom = 70
            ' The top margin (110) is larger than the bottom margin (70) because the page header
            ' area is drawn inside the top margin.
            p_InvAtual.Margins.Top = 110
            p_InvAtual.Margins.Left = 10
            p_InvAtual.Margins.Right = 10

            p_InvAtual.Landscape = False

            p_InvAtual.PrintingSystem.ShowMarginsWarning = False

            p_InvAtual.CreateDocument()

            ' Visualiza ate que conseguir imprimir 
            If Not Impresso Then
                p_InvAtual.ShowPreviewDialog()
            Else
                If Not ImpressoraEscolhida = "" Then
                    p_InvAtual.PrintDlg()
                Else
                    p_InvAtual.ShowPreviewDialog()
                End If
            End If
            p_InvAtual.PrintingSystem.Dispose()
            p_InvAtual.Dispose()

            ' Restores the on-screen columns after a layout switch. A failed restore is reported
            ' but does not change the result.
            If Reseta Then
                If Dimensiona_Tela("CONTAGEM") = False Then
                    MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Else
                    Reseta = False
                End If
            End If

            PrintInventario = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try


    End Function

    ''' <summary>
    ''' "INVENTARIO" gives the blank counting sheet: the counted-quantity column goes to position 2,
    ''' and current stock, supplier, difference and value are hidden. "CONTAGEM" reverses this and
    ''' sets fixed positions 2, 4, 7 and 8. Any other value changes nothing and still returns True;
    ''' an exception returns False.
    ''' </summary>
    Private Function Dimensiona_Tela(ByVal Tipo As String) As Boolean
        Try
            Dimensiona_Tela = False
            Select Case Tipo
                Case "INVENTARIO"
                    Me.ColInventarioQuantidade.Visible = True
                    Me.ColInventarioQuantidade.VisibleIndex = 2
                    Me.ColQuantidade.Visible = False
                    Me.ColFornecedor.Visible = False
                    Me.ColDiferenca.Visible = False
                    Me.ColValor.Visible = False

                Case "CONTAGEM"
                    Me.ColInventarioQuantidade.Visible = False

                    Me.ColQuantidade.Visible = True
                    Me.ColQuantidade.VisibleIndex = 2
                    Me.ColFornecedor.Visible = True
                    Me.ColFornecedor.VisibleIndex = 8
                    Me.ColDiferenca.Visible = True
                    Me.ColDiferenca.VisibleIndex = 4
                    Me.ColValor.Visible = True
                    Me.ColValor.VisibleIndex = 7

            End Select
            Dimensiona_Tela = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The Excel, TXT and HTML exports share one pattern: optionally switch to the counting layout,
    ''' export, then restore. Answering No exports the grid as it is shown.
    ''' </summary>
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para exportar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            Else
                Dim Reseta As Boolean = False
                If MsgBox("Deseja exportar o relatório para contagem de inventário? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    If Dimensiona_Tela("INVENTARIO") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        Reseta = True
                    End If
                End If

                ' Excel export receives the grid control, while the TXT and HTML exports receive
                ' the view. The folder and file name passed here are the defaults offered to the
                ' export routine.
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "Inventario.xls", "Arquivos Excel (*.xls)|*.xls")

                If Reseta Then
                    If Dimensiona_Tela("CONTAGEM") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        Reseta = False
                    End If
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para exportar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            Else
                Dim Reseta As Boolean = False
                If MsgBox("Deseja exportar o relatório para contagem de inventário? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    If Dimensiona_Tela("INVENTARIO") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        Reseta = True
                    End If
                End If

                ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\SelleRioNet\Relatorios\", "Inventario.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

                If Reseta Then
                    If Dimensiona_Tela("CONTAGEM") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        Reseta = False
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para exportar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            Else
                Dim Reseta As Boolean = False
                If MsgBox("Deseja exportar o relatório para contagem de inventário? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    If Dimensiona_Tela("INVENTARIO") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        Reseta = True
                    End If
                End If

                ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\SelleRioNet\Relatorios\", "Inventario.html", "Arquivos Texto (*.html)|*.html")

                If Reseta Then
                    If Dimensiona_Tela("CONTAGEM") = False Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Else
                        Reseta = False
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two-column table that feeds cbEstoque. Row 0 is always the "0"/"ESTOQUE CENTRAL"
    ''' placeholder, followed by the store's registered stock locations. Returns False and logs the
    ''' error on any exception.
    ''' </summary>
    Private Function PreparaDatasetEstoque() As Boolean
        PreparaDatasetEstoque = False

        With UsarCLS

            ' The suffix is appended to the current routine name, so error messages show the
            ' calling routine followed by this one.
            .RotinaErro &= "_PreparaDatasetEstoque"

            Try

                ' New objects replace any earlier dsE and dtE each time this runs, so reloading
                ' does not duplicate rows.
                dsE = New DataSet
                dtE = New DataTable

                dsE.Tables.Clear()

                dtE.TableName = "Tabela"
                Call ColunaDatasetADD(dtE, "Código Estoque", 2)
                Call ColunaDatasetADD(dtE, "Nome Estoque", 2)

                dsE.Tables.Add(dtE)

                ' This local dsI shadows the shared dsI that the grid is bound to, so the stock
                ' query never touches the grid's table.
                Dim dsI As New DataSet

                dsI = .RetornaDataSet(.ConexaoDados, "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & .ConfigLoja, .TemWEB)

                ' The placeholder is added before the query rows so that it is index 0, which is
                ' what SelectedIndex = 0 in LoadFrm selects and what code 0 in
                ' CarregaInventarioPendente maps to.
                Call LinhaEstoqueADD("0", "ESTOQUE CENTRAL")

                If dsI.Tables(0).Rows.Count > 0 Then

                    Dim i As Integer

                    For i = 0 To dsI.Tables(0).Rows.Count - 1

                        Call LinhaEstoqueADD(dsI.Tables(0).Rows(i)("Código Estoque"), dsI.Tables(0).Rows(i)("Nome Estoque"))

                    Next

                End If

                ' The combo shows the stock name and carries the stock code as its value.
                Me.cbEstoque.DataSource = dsE.Tables(0)
                Me.cbEstoque.DisplayMember = "Nome Estoque"
                Me.cbEstoque.ValueMember = "Código Estoque"

                PreparaDatasetEstoque = True

            Catch ex As Exception

                .MontaMsgErro(ex.Message, True)
                .MontaInsertErro(ex.Message)

            End Try

        End With

    End Function

End Class
