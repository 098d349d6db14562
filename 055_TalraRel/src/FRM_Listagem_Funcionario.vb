' Builds a staff listing for one or more stores. On load it hides or fills the store picker
' depending on the multi-store licence. The filter button turns the checked stores into a WHERE
' clause, runs the query into the main grid and remembers a store tag such as LJ01-03. Printing
' and the Excel, HTML and text exports all work from that loaded grid and reuse the remembered tag
' in titles and file names, so they only act once a filter has returned rows. The mark-all button
' and a mouse click on the store grid toggle check state and group expansion through two Boolean
' flags kept between calls.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Listagem_Funcionario

    ''' <summary>
    ''' Value that the next mark-all call writes into every store row; it flips after each call, so
    ''' it always names the opposite of the current bulk state.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' True while store groups are expanded; the store grid's mouse handler flips it together with
    ''' the grid.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store filter built on each run: SelecaoLojaC keeps the I. table prefix, and SelecaoLoja
    ''' holds the same text with every I. removed for the query.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    Dim CarregandoTela As Boolean = True
    Dim ArmazenaDataExporta As String
    ''' <summary>
    ''' Store tag such as LJ01 or LJ01-03, set by CarregaRelatorio and reused by printing and
    ''' export; it stays Nothing until a filter has run.
    ''' </summary>
    Dim ArmazenaLojaExporta As String

    Public Sub New()
        MyBase.New()

        'Chamada necessária para o Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' A False result from PageLoadFRM closes the form at once, so the form does not stay open half
    ''' set up.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoadFRM() = True Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        Dim Retorno As Boolean = False
        ' RotinaErro and the two fields below are set first so any error reported through UsarCLS
        ' during load is tagged with this routine and screen.
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Listagem de Funcionarios"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            LimpaTxtTela()
            LimpaeFoco(btFiltrar, False)
            ' Without the multi-store licence the store column and picker are hidden, and the
            ' store comes from configuration instead.
            If Licenca_Multilojas Then
                ColLoja.Visible = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.Visible = False
                OutlookPanelLojas.Visible = False
            End If
            ' Called here with the flag still False, so every store starts unchecked and the
            ' button reads Marca Todas.
            TickMarcadoOuNao()
            Cursor = Cursors.Default

            Retorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Cursor = Cursors.Default

        End Try

        Return Retorno

    End Function

    Private Sub LimpaTxtTela()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        Dim RetornoFuncao As Boolean = False
        Dim ComandoSQL As String
        Dim I As Integer

        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            SelecaoLoja = ""
            SelecaoLojaC = ""

            Cursor = Cursors.WaitCursor

            ' Single-store mode filters on the configured store; for store 5 this gives (I.Loja =
            ' 5 and the tag LJ05.
            If Not Licenca_Multilojas Then
                'Selecao Unica Loja
                SelecaoLojaC = "(I.Loja = " & CLng(UsarCLS.ConfigLoja)
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                'Selecao Multiloja
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(I.Loja = " & CLng(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR I.Loja = " & CLng(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            ' The closing parenthesis is added only when some store was chosen; with none, the
            ' user is sent back to the store grid and the function returns False without querying.
            If SelecaoLojaC <> "" Then
                SelecaoLojaC = SelecaoLojaC & ")"
            Else
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            ' Case-sensitive removal of every I. prefix, turning (I.Loja = 1 OR I.Loja = 3) into
            ' (Loja = 1 OR Loja = 3) for the single-table query.
            SelecaoLoja = Replace(SelecaoLojaC, "I.", "", 1, , vbBinaryCompare)

            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait image and cursor repaint before the query blocks the UI
            ' thread.
            Application.DoEvents()

            ComandoSQL = "SELECT "
            ComandoSQL = ComandoSQL & vbTab & "[Loja], "
            ComandoSQL = ComandoSQL & vbTab & "[Setor], "
            ComandoSQL = ComandoSQL & vbTab & "[Cargo], "
            ComandoSQL = ComandoSQL & vbTab & "[Habilitado], "
            ComandoSQL = ComandoSQL & vbTab & "[Nome Funcionário], "
            ComandoSQL = ComandoSQL & vbTab & "[DDD], "
            ComandoSQL = ComandoSQL & vbTab & "[Telefone], "
            ComandoSQL = ComandoSQL & vbTab & "[Comissão] "
            ComandoSQL = ComandoSQL & "FROM "
            ComandoSQL = ComandoSQL & vbTab & "[Funcionários] "
            ComandoSQL = ComandoSQL & "WHERE "
            ComandoSQL = ComandoSQL & vbTab & SelecaoLoja & " "
            ' Ordering by store, then name, keeps each store's staff together and alphabetical in
            ' the grid.
            ComandoSQL = ComandoSQL & "ORDER BY "
            ComandoSQL = ComandoSQL & vbTab & "[Loja], "
            ComandoSQL = ComandoSQL & vbTab & "[Nome Funcionário] "
            ' The finished SQL text is written to a fixed file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", ComandoSQL)
            ' Rows are loaded into GridControl2, whose view is GridView1; the row-count checks
            ' here and in the print and export handlers read that view.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, ComandoSQL, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.Default
            PbAguarde.Visible = False
            ' An empty result still counts as success; the user is told and focus returns to the
            ' filter button.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(btFiltrar, False)
            End If
            RetornoFuncao = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default

        End Try

        Return RetornoFuncao

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A key with code 27 closes the form; other keys are left untouched here.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = 27 Then
                CloseFRM()
                e.Handled = False
                Exit Sub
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

    ''' <summary>
    ''' Whenever the user changes grouping in the result grid, all groups are opened again so no
    ''' rows stay hidden.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()

        Catch ex As Exception
        End Try
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try
            ' Printing needs loaded rows; with none, the user is told and False is returned.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim link As New PrintableComponentLink(New PrintingSystem)
            link.Component = GridControl2
            If Not Licenca_Multilojas Then
                TituloRelatorio = "Listagem de Funcionarios"
            Else
                ' In multi-store mode the tag is folded into the title, so LJ01-03 yields Listagem
                ' de Funcionarios Loja:01-03.
                TituloRelatorio = "Listagem de Funcionarios" & Replace(ArmazenaLojaExporta, "LJ", " Loja:", 1, , vbBinaryCompare)
            End If
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' The footer shows page x of y aligned to the far side, while the header area is
            ' handed to Link_CreatePageHeaderArea.
            Dim pf As New PageFooterArea
            pf.Content.Add("Página [Page #] of [Pages #]")
            pf.LineAlignment = BrickAlignment.Far
            Dim phf As New PageHeaderFooter(Nothing, pf)
            ' TituloRelatorio and Figura are set before CreateDocument, so anything reading them
            ' while pages are built sees this report's values.
            Figura = CType(PictureBox1.Image, Bitmap)
            link.PageHeaderFooter = phf
            link.Margins.Bottom = 70

            link.Margins.Top = 110

            link.CreateDocument()
            link.ShowPreviewDialog()
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' the user closes it.
            link.PrintingSystem.Dispose()
            link.Dispose()
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default

        End Try
        Return Retorno

    End Function

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' Each export names its file after the tag, e.g.
                ' RLTListagemDeFuncionarioLJ01-03.xls; the Excel export takes the grid control
                ' while HTML and text take the view.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "RLTListagemDeFuncionario" & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLTListagemDeFuncionario" & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLTListagemDeFuncionario" & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current flag into every store row, then flips the flag and relabels the button to
    ''' offer the opposite action next time.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Dim I As Integer
        Try
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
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
            ' Only a button whose value equals this fixed flag toggles the store groups; other
            ' buttons do nothing here.
            If CType(e.Button, System.Int32) = CType(2097152, System.Int32) Then
                If ArmazenaExpandeLoja = True Then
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

End Class
