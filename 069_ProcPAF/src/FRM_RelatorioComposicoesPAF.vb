' Lists every composite product of the configured store that is not yet processed, with its
' component products, quantities and unit, in a grid, and lets the user print or export that list.
' Loading the form only resets the screen. The filter button runs FrmCarrega, which builds the
' SQL, binds the result to GridControl2 and reports an empty result. Printing and the HTML, Excel
' and text exports all read the rows now loaded in GridView1, and each refuses to run when it has
' none. The public ComVND flag and the public FrmCarrega and FrmTexto let other code load and
' export the list without the empty-list message boxes.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Fiscal.Nota_Fiscal
Imports Link
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BusinessLayer.ComprasEstoque


Public Class FRM_RelatorioComposicoesPAF

    ''' <summary>
    ''' When True, FrmCarrega and FrmTexto skip their "no data" message boxes. The menu export
    ''' handlers ignore it and always show theirs.
    ''' </summary>
    Public ComVND As Boolean = False

#Region "Funções Ações Tela"


    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the skin assembly before loading, so the skins it contains are available to
        ' the form's controls.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            ' FrmLoad catches and reports its own errors and returns False, so a failed load
            ' closes the form instead of leaving it half-prepared.
            If FrmLoad() Then
                FuncoesAuxiliares.FrmEvento()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Function FrmLoad() As Boolean

        ' The function name serves as the result variable, so the result stays False unless every
        ' step before it succeeds.
        FrmLoad = False
        Try
            FrmClear()
            FuncoesAuxiliares.LimpaeFoco(btFiltrar, False)

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The cursor is reset on both success and failure.
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub FrmClear()

        Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' The Boolean result is not used here, because FrmCarrega already reports its own
            ' errors and empty results.
            FrmCarrega()
        Catch ex As Exception
        End Try
    End Sub
    Public Function FrmCarrega() As Boolean
        FrmCarrega = False

        Try
            ' The busy indicator and wait cursor stay on while the query runs. The Finally block
            ' hides them again on every exit, including the early Exit Function after a failed
            ' grid load.
            btnAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor

            FuncoesAuxiliares.FrmEvento()

            Dim Comando As String

            ' ESTOQUE is joined twice: E is the composite's own row and U is the component's row,
            ' so each row pairs a composite with one component. For example, composite 100 with
            ' components 5 and 7 gives two rows, ordered 100/5 and then 100/7. DISTINCT drops
            ' repeated join rows. The Unidade column comes from E, so it is the composite's unit.
            Comando = "SELECT DISTINCT c.[Código Composto], "
            Comando = Comando & "    E.[Nome Produto] as [Nome Composto], "
            Comando = Comando & "    C.[Código Composição], "
            Comando = Comando & "    U.[Nome Produto] as [Nome Composição], "
            Comando = Comando & "    C.[Quantidade], "
            Comando = Comando & "    E.[Unidade] "
            Comando = Comando & "FROM "
            Comando = Comando & "    [COMPOSIÇÕES] C,"
            Comando = Comando & "    [ESTOQUE] E, "
            Comando = Comando & "    [ESTOQUE] U "
            Comando = Comando & "WHERE  "
            ' Only the configured store's composites with PRODUTO COMPOSTO = 1 and PROCESSADO = 0
            ' are listed. Components in U are matched by code within the same store.
            Comando = Comando & "    c.[LOJA] = " & Util.Conversoes.Converters.C_numCampo(ClasseFuncoesGerais.ConfigLoja, False)
            Comando = Comando & "    AND c.[LOJA] = e.[LOJA] "
            Comando = Comando & "    AND c.[CÓDIGO COMPOSTO] = e.[CÓDIGO PRODUTO] "
            Comando = Comando & "    AND e.[PRODUTO COMPOSTO] = 1 "
            Comando = Comando & "    AND e.[PROCESSADO] = 0 "
            Comando = Comando & "    AND C.[Código Composição] = U.[Código Produto] "
            Comando = Comando & "    AND U.[LOJA] = C.[LOJA] "
            Comando = Comando & "ORDER BY "
            Comando = Comando & "    c.[CÓDIGO COMPOSTO], "
            Comando = Comando & "    c.[CÓDIGO COMPOSIÇÃO] "

            ' The finished SQL text is written to a file before it is executed.
            Propriedades.cComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", Comando, True)

            ' GridLoadModulo runs the query on the configured data connection and fills
            ' GridControl2. On False the function returns False at once, and the Finally block
            ' still clears the busy state.
            If Not FuncoesAuxiliares.GridLoadModulo(Config.ConexaoDados, GridControl2, Comando, Config.TemWEB) Then
                FrmCarrega = False
                Exit Function
            End If

            With GridView1

                Me.Cursor = Cursors.Default
                btnAguarde.Visible = False

                ' The message appears only when the grid is empty and ComVND is False. Focus then
                ' returns to the filter button so the user can try again.
                If .DataRowCount = 0 And Not ComVND Then
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesAuxiliares.LimpaeFoco(btFiltrar, False)
                End If

            End With

            FrmCarrega = True

        Catch exp As Exception
            MsgBox(exp.Message)
        Finally
            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape goes through the same FrmClose as the Fim menu item.
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try

            ' After each regrouping, all groups are expanded so no rows stay collapsed.
            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try


    End Sub
    Private Sub PbMenuImprime_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Function FrmImprime() As Boolean
        FrmImprime = False

        Try

            ' With no rows there is nothing to preview, so the method returns False without
            ' creating a document.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The link renders GridControl2 through a new PrintingSystem. Both are disposed only
            ' after the preview dialog returns.
            Dim link As New PrintableComponentLink(New PrintingSystem)

            Dim Header As PageHeaderFooter

            Dim footerArea As PageFooterArea


            link.Component = GridControl2

            ' TituloRelatorio and Figura are shared values on FuncoesAuxiliares that the header
            ' handler reads while the document is built. They must therefore be set before
            ' CreateDocument.
            FuncoesAuxiliares.TituloRelatorio = "Listagem de Composições"


            AddHandler link.CreateInnerPageHeaderArea, AddressOf FuncoesAuxiliares.Link_CreateInnerPageHeaderArea

            footerArea = New PageFooterArea()
            ' [Page #] is the page number and [Pages #] the page count, so page 3 of 12 prints as "Página 3
            ' of 12".
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' The header part is Nothing, so only the page-number footer comes from here. The
            ' title area comes from the inner page header handler.
            Header = New PageHeaderFooter(Nothing, footerArea)

            FuncoesAuxiliares.Figura = PictureBox1.Image

            link.PageHeaderFooter = Header
            link.Margins.Bottom = 70
            link.Margins.Top = 110

            link.CreateDocument()

            ' ShowPreviewDialog is modal, so the disposal calls that follow run only after the
            ' user closes the preview.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()
            FrmImprime = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Public so other code can export the list as text. It passes an extra target file and False
    ''' to ExportaRelatoriosTXT, whereas the menu text export passes an empty path and True.
    ''' </summary>
    Public Sub FrmTexto()

        Try

            If GridView1.DataRowCount <> 0 Then

                FuncoesAuxiliares.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "C:\Ms\SelleRioNet\TabComposto.txt", False)

            Else
                If Not ComVND Then
                    MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' The Fim menu item closes the form the same way the Escape key does.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            FrmClose()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ' The print result is not used, because FrmImprime shows its own messages.
            FrmImprime()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExporteHtml_itemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try

            If GridView1.DataRowCount <> 0 Then
                ' The HTML and text exports are given GridView1, while the Excel export is given
                ' GridControl2.
                FuncoesAuxiliares.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemComposicoes.html", "Arquivos html (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            If GridView1.DataRowCount <> 0 Then
                FuncoesAuxiliares.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "ListagemComposicoes.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick

        Try

            If GridView1.DataRowCount <> 0 Then
                ' Unlike FrmTexto, this export shows the empty-list message regardless of ComVND
                ' and passes no extra target file.
                FuncoesAuxiliares.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
