' Lists employees for one or more stores in a DevExpress grid, with print preview and export to
' Excel, HTML and text. On load, PageLoadFRM uses the multi-store license to decide whether the
' store picker grid (GridView5) is filled or hidden. The Filter button runs CarregaRelatorio,
' which turns the checked stores into a WHERE clause and a file-name suffix, then loads the query
' into GridControl2. The print and export handlers run only when GridView1 has rows. They reuse
' ArmazenaLojaExporta, which is set during the most recent filter run.
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ClassesMisterChefNet
Imports DevExpress.Data

Public Class FRM_Listagem_Funcionario
#Region "Objetos e variaveis dos formularios"
    ''' <summary>
    ''' Toggle state for the mark/unmark-all button: it holds the value the next TickMarcadoOuNao
    ''' call writes into every Marcar cell, and it flips after each call.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are currently expanded, so a right click on the store grid
    ''' can toggle between collapse and expand.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store filter with the "I." column prefix, built in CarregaRelatorio; SelecaoLoja below is
    ''' the same text with the prefix removed.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    Dim CarregandoTela As Boolean = True
    Dim ArmazenaDataExporta As String
    ''' <summary>
    ''' Store suffix used in export file names and the print title, e.g. "LJ01-03" when stores 1 and
    ''' 3 are checked.
    ''' </summary>
    Dim ArmazenaLojaExporta As String
#End Region

    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' Chama o evento apos carregar 
            Dim ErroLoad As Boolean = PageLoadFRM()
            ' PageLoadFRM returns True only when every load step succeeded; on False the form
            ' closes itself instead of staying open half-initialised.
            If ErroLoad Then
                Application.DoEvents()
            Else
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        Dim RetornoFuncao As Boolean = False
        Try
            ' Labels this form in the shared error-context fields of ClasseFuncoesGerais before
            ' any step that can fail.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Listagem de Funcionarios"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaTxtTela()

            ' Limpa Botao Iniciando Foco no Fiiltrar
            FuncoesDados.LimpaeFoco(btFiltrar, False)

            ' With the multi-store license, the Loja column is shown and the store picker is
            ' filled. Without it, both are hidden and CarregaRelatorio filters by the configured
            ' store.
            If FuncoesDados.Licenca_Multilojas Then
                ColLoja.Visible = True
                ' Carrega Lojas 
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.Visible = False
                OutlookPanelLojas.Visible = False
            End If

            ' Marca ou desmarca todas como padrão
            TickMarcadoOuNao()

            Me.Cursor = Cursors.Default

            RetornoFuncao = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
        Return RetornoFuncao
    End Function

    Private Sub LimpaTxtTela()
        Try


        Catch ex As Exception
        End Try
    End Sub

#Region "Botao Filtrar"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        Dim RetornoFuncao As Boolean = False
        Dim Comando As String
        Dim I As Integer
        Dim NumeroReg As Integer
        Try
            ' Both filter strings are cleared on each run so stores from a previous filter are not
            ' carried over.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            ' ------------------------------------------------------------
            ' Seleciona Multiloja
            ' ------------------------------------------------------------
            Me.Cursor = Cursors.WaitCursor

            If FuncoesDados.Licenca_Multilojas = False Then
                ' Single-store case: for ConfigLoja 5 this gives "(I.Loja = 5" and suffix "LJ05";
                ' the closing parenthesis is added below.
                SelecaoLojaC = "(I.Loja = " & CLng(ClasseFuncoesGerais.ConfigLoja)
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else

                For I = 0 To GridView5.DataRowCount - 1
                    ' Only rows whose Marcar cell displays the text "Checked" count as selected.
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            ' The first checked row opens the clause and overwrites
                            ' ArmazenaLojaExporta. Later rows append OR terms and "-NN" parts,
                            ' e.g. stores 1 and 3 give "(I.Loja = 1 OR I.Loja = 3" and "LJ01-03".
                            SelecaoLojaC = "(I.Loja = " & CLng(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC &= " OR I.Loja = " & CLng(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            ArmazenaLojaExporta &= "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty clause means no store is checked. The user is told and focus moves to the
            ' store grid, and the function returns False without querying. The Finally block still
            ' resets the cursor.
            If SelecaoLojaC <> "" Then
                SelecaoLojaC &= ")"
            Else
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' The query below reads a single table with no alias, so the "I." prefix is removed:
            ' "(I.Loja = 1 OR I.Loja = 3)" becomes "(Loja = 1 OR Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "I.", "")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the "please wait" label and wait cursor paint before the blocking query starts.
            Application.DoEvents()

            Comando = "SELECT "
            Comando &= vbTab & "[Loja], "
            Comando &= vbTab & "[Setor], "
            Comando &= vbTab & "[Cargo], "
            Comando &= vbTab & "[Habilitado], "
            Comando &= vbTab & "[Nome Funcionário], "
            Comando &= vbTab & "[DDD], "
            Comando &= vbTab & "[Telefone], "
            Comando &= vbTab & "[Comissão] "
            Comando &= "FROM "
            Comando &= vbTab & "[Funcionários] "
            Comando &= "WHERE "
            Comando &= vbTab & SelecaoLoja & " "
            Comando &= "ORDER BY "
            Comando &= vbTab & "[Loja], "
            Comando &= vbTab & "[Nome Funcionário] "

            ' Writes the final SQL text to a fixed file path before it is run.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)


            ' Carrega grade
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, Comando, Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, Configuracoes.Config.paf_nome)
                ' On a load failure the function returns False. Finally hides the wait label and
                ' restores the cursor.
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is not treated as an error: the user is informed and the function
            ' still returns True.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(btFiltrar, False)
            End If

            RetornoFuncao = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return RetornoFuncao
    End Function
#End Region

#Region "Botoes MenuTools"
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Botao fecha tela com tecla ESC"
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Any grouping change, such as dragging a column to the group panel, leaves every group
    ''' expanded.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#Region "Botao Imprime"
    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        Dim RetornoFuncao As Boolean = False
        Dim CabecalhoRegistro As DevExpress.XtraPrinting.BrickGraphics
        Dim NumeroReg As Integer = 0
        Try
            ' Printing an empty grid is refused, and the same check guards each export below.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim link1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link1.Component = Me.GridControl2

            ' Podemos colocar qualquer valor no Titulo do relatório
            If FuncoesDados.Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Listagem de Funcionarios"
            Else
                ' Turns the suffix into readable text, e.g. "LJ01-03" gives the title "Listagem de
                ' Funcionarios Loja:01-03".
                FuncoesDados.TituloRelatorio = "Listagem de Funcionarios" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If


            ' The page header is drawn by a shared handler in FuncoesDados. TituloRelatorio and
            ' Figura are set on that shared object before CreateDocument runs the handler.
            AddHandler link1.CreateMarginalHeaderArea, New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea)

            Dim pageFooterArea2 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders, replaced with the current page
            ' number and the page total when the document is built.
            pageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim horzHeaderFooter2 As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea2)
            FuncoesDados.Figura = PictureBox1.Image
            link1.PageHeaderFooter = horzHeaderFooter2
            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Right = 5
            link1.Margins.Left = 5

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview window closes.
            link1.CreateDocument()
            link1.ShowPreviewDialog()
            link1.PrintingSystem.Dispose()
            link1.Dispose()

            RetornoFuncao = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
        Return RetornoFuncao
    End Function
#End Region

#Region "Botao Exporta"

#Region "Exporta Para Excel"
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' The file name carries the store suffix, e.g.
                ' "RLTListagemDeFuncionarioLJ01-03.xls".
                FuncoesDados.ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTListagemDeFuncionario" & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Exporta Para Html"
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' HTML and text exports are passed the view (GridView1), while the Excel export is
                ' passed the grid control.
                FuncoesDados.ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTListagemDeFuncionario" & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Exporta Para Txt"
    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTListagemDeFuncionario" & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#End Region

#Region "Botao Marca|Desmarca Todas"
    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each call writes the current flag into every store row, then flips the flag and relabels the
    ''' button so the next click does the opposite. For example, after load the first click checks
    ''' all stores and changes the label to "Desmarca Todas".
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Dim I As Integer
        Try
            ' Marca Desmarca opcoes de marca
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControlLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlLojas.MouseDown
        Try
            ' Only the right mouse button toggles grouping, so left clicks still reach the Marcar
            ' checkboxes.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
