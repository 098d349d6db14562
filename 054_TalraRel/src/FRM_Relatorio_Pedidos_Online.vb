' Shows a report of online orders for a date range and, under a multi-store licence, for the
' stores checked in the GridView5 store grid. PageLoad fills and unmarks that store grid.
' CarregaRelatorio validates the period, builds the store list, runs the report procedure and
' loads GridControl1, whose GridView2 rows the print and export handlers check. CarregaRelatorio
' also fills ArmazenaDataExporta and ArmazenaLojaExporta, which the printed title and the export
' file names reuse, so those reflect the last filter run rather than the current screen values.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class FRM_Relatorio_Pedidos_Online

    ''' <summary>
    ''' Value that the next MarcandoGradeLoja pass writes into every Marcar cell; it flips after
    ''' each pass, so the button alternates between marking and unmarking all stores.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' True while GridView5 groups are expanded; a right click in the store grid flips both the
    ''' groups and this flag.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Comma-separated store codes sent to the procedure, for example "1,3"; rebuilt from scratch
    ''' on each filter run.
    ''' </summary>
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' File-name fragment: "DT", the start date digits without slashes, "a", then the end date
    ''' digits.
    ''' </summary>
    DIM ArmazenaDataExporta as String
    ''' <summary>
    ''' Store fragment for file names and the printed title; stores 1 and 12 give "LJ01-12". It
    ''' stays Nothing until the first filter run reaches the store selection.
    ''' </summary>
    DIM ArmazenaLojaExporta as String

#Region "Carrega formulário"

    ''' <summary>
    ''' Registers the skin assembly before building the screen; when PageLoad returns False the form
    ''' closes at once.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            'carrega o formulário
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private CarregandoTela As Boolean = True

    Private Function PageLoad() As Boolean

        Dim ret As Boolean = False

        Try
            ' Sets the screen and program labels first, so the error routines in the Catch below
            ' already have them.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatório de Vendas de Pedidos Online"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            'limpa as variaveis de texto 
            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date fields are disabled while the store grid is being filled and are enabled
            ' again afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence the store grid is filled; without it the store panel is
            ' hidden and CarregaRelatorio uses the configured store instead.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregandoTela = False

            ' This first pass writes False into every Marcar cell, so all stores start unchecked
            ' and the button reads "Marca Todas".
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default

            ret = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return ret

    End Function

    'limpa as variaveis de texto 
    Private Sub LimpaTxtTela()

        Try

            ' Both dates default to today; the short date string is converted back to a DateTime,
            ' so the time part becomes midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString


        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Carrega Relatório"

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            CarregaRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True once the grid has loaded, even when it has no rows; it returns False on an
    ''' invalid period, no store, a grid load failure or an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        Dim Comando As String
        Dim SelecaoEstadoInicio As String
        Dim SelecaoEstadoFim As String

        Dim ret As Boolean = False

        Try

            '----------------------------------------------------------------------
            'verifica o periodo digitado
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                ' Exit Try still passes through Finally, so the cursor and the wait label are
                ' restored on every early exit.
                LimpaeFoco(txtDataInicio, False)
                Exit Try
            End If

            SelecaoLoja = ""

            '----------------------------------------------------------------------
            Me.Cursor = Cursors.WaitCursor

            '----------------------------------------------------------------------
            'se não for licença multilojas apenas uma loja
            If Not Licenca_Multilojas Then

                SelecaoLoja = ClasseFuncoesGerais.ConfigLoja
                ' CDbl plus the "00" format pads single digits, so store "3" becomes "LJ03"; a
                ' non-numeric code throws and reaches the Catch.
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")


                'se for multilojas passa por todas as lojas selecionadas
            Else

                Dim i As Integer

                For i = 0 To GridView5.DataRowCount - 1

                    ' A store counts as selected only when the Marcar cell's display text is
                    ' exactly "Checked"; the first match starts both strings and later matches are
                    ' appended with "," and "-".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then

                        If SelecaoLoja = "" Then

                            SelecaoLoja = GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")

                        Else

                            SelecaoLoja = SelecaoLoja & "," & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")

                        End If

                    End If

                Next

            End If

            'verifica se a seleção deu certo
            If SelecaoLoja = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Try
            End If


            '----------------------------------------------------------------------
            'armazena as datas para uso na exportação
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Slashes are removed so the dates can appear in a file name.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            '----------------------------------------------------------------------
            'mostra o aguarde!
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' Lets the wait label and cursor repaint before the query blocks the UI thread.
            Application.DoEvents()

            '----------------------------------------------------------------------
            'formata as datas para usar no comando
            SelecaoEstadoInicio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            SelecaoEstadoFim = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)


            'monta o comando
            Comando = "EXEC [Proc_Rel_91_PedidosOnline] " & SelecaoEstadoInicio & "," & SelecaoEstadoFim & ",'" & Replace(SelecaoLoja, "'", "''") & "'"
            ' The command text is written to a text file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            '----------------------------------------------------------------------
            'carrega o grid
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Comando, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result only warns and returns focus to the start date; ret is still set to
            ' True below.
            If GridView2.DataRowCount = 0 Then

                MontaMsgBox("Nenhum registro encontrado !", 2, Config.paf_nome)

                LimpaeFoco(txtDataInicio, False)

            End If

            '----------------------------------------------------------------------
            ret = True


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally

            ' Runs on every exit path, including the Exit Try branches and exceptions.
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

        End Try

        Return ret

    End Function

#End Region

#Region "Fecha formulário"

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same routine as the close button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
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

#Region "Rotinas form"

    ''' <summary>
    ''' Expands again after every grouping change, so newly grouped rows stay visible in both grids.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(sender As Object, e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Imprimir Grade"

    Private Sub btnMenuImprime_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick

        Try
            'imprime o relatório

            PrintRelatorioFRM()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds a landscape print link over GridControl1 with a title header and a page-number
    ''' footer, then shows a modal preview. The printing system and the link are disposed after the
    ''' preview closes.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean

        Dim ret As Boolean = False

        Try

            '-------------------------------------------------------------------------------------------------
            'verifica se tem linhas na grade
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor
            '-------------------------------------------------------------------------------------------------

            Dim rptLink1 As DevExpress.XtraPrinting.PrintableComponentLink
            Dim pageHeaderFooter1 As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea

            rptLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            rptLink1.Component = GridControl1

            'titulo
            If Not Licenca_Multilojas Then
                TituloRelatorio = "Pedidos Online"
            Else
                ' Turns "LJ01-12" into "Pedidos Online Loja:01-12", using the stores from the last
                ' filter run.
                TituloRelatorio = "Pedidos Online" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler rptLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            pageFooterArea1 = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are print placeholders that are filled in for each page.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only a footer is supplied; the header side is left Nothing because the title comes
            ' from the marginal header handler.
            pageHeaderFooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            ''FIGURA
            Figura = CType(PictureBox1.Image, System.Drawing.Bitmap)

            rptLink1.PageHeaderFooter = pageHeaderFooter1

            rptLink1.Margins.Bottom = 5
            rptLink1.Margins.Top = 5
            rptLink1.Margins.Left = 5
            rptLink1.Margins.Right = 5
            rptLink1.Landscape = True

            rptLink1.PrintingSystem.ShowMarginsWarning = False

            rptLink1.CreateDocument()

            ' ShowPreviewDialog is modal, so the disposal lines below run only after the user
            ' closes the preview.
            rptLink1.ShowPreviewDialog()

            rptLink1.PrintingSystem.Dispose()
            rptLink1.Dispose()

            ret = True

            '-------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return ret

    End Function

#End Region

#Region "painel"


    Private FocoInicialFeito As Boolean = False

    ''' <summary>
    ''' Acts only on the first paint, putting focus on the start date; the flag stops later repaints
    ''' from moving the focus again.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialFeito Then Exit Try
            FocoInicialFeito = True
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Marca Loja"

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click

        Try

            MarcandoGradeLoja()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the current flag into every row first and then flips it together with the button
    ''' text, so the caption always names the next action.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try
            Dim i As Integer

            'marca todas as linhas conforme a Variável
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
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

    ''' <summary>
    ''' Any right click in the store grid toggles between collapsing and expanding all groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try
            'muda de colecionado para expandido ou ao inverso
            If e.Button = Windows.Forms.MouseButtons.Right Then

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

#End Region

    ''' <summary>
    ''' The file name joins the prefix, the date fragment and the store fragment, giving for example
    ''' "RLTPedidosOnlineDT…aLJ01-12.xls"; only the row count is checked before exporting.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTPedidosOnline" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try

            If GridView2.DataRowCount > 0 Then

                ' The HTML and text exports take the GridView2 view, while the Excel export takes
                ' GridControl1.
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTPedidosOnline" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")

            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try

            If GridView2.DataRowCount > 0 Then

                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTPedidosOnline" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else

                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

            End If

        Catch ex As Exception

        End Try

    End Sub


End Class
