' Drives the grid and toolbar of a report on products sold. Ticking a checkbox rebuilds the
' grouping of GridView2 through ConfiguraColuna. Right-clicking GridView2 or GridView5 toggles
' between expanding and collapsing all of its groups. The toolbar closes the form, prints, or
' exports the grid to Excel, HTML or TXT. ConfiguraColuna sets GridControl1.DataSource to Nothing
' and never restores it. Every handler except ConfiguraColuna silently swallows its exceptions.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Relatorio_Produto_Vendido_Data
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEL"
#End Region

#Region "AREA DO GRIDVIEW"

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' arzExpande2 tracks the state of GridView5 only, apart from arzExpande, and each
                ' right-click flips it. For example, when it is False the click expands all groups
                ' and sets it to True.
                If arzExpande2 = True Then
                    GridView5.CollapseAllGroups()
                    arzExpande2 = False
                Else
                    GridView5.ExpandAllGroups()
                    arzExpande2 = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Despite its name, this one handler serves the Loja, Grupo and Data checkboxes and regroups
    ''' the grid on any of their changes.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, chkGrupo.CheckedChanged, ChkData.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ConfiguraColuna()
        Try
            ' While LoadFrm is True no regrouping happens, but the Finally block still resets the
            ' label and cursor.
            If LoadFrm = False Then
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' DoEvents lets the wait label and cursor repaint before the slow regrouping
                ' starts.
                Application.DoEvents()
                GridControl1.DataSource = Nothing
                GridView2.ClearGrouping()

                ' indexGrupo assigns consecutive group levels in the fixed order Loja, Empresa,
                ' Data, Grupo, skipping unchecked options. For example, with only Data checked,
                ' Empresa gets level 0 and Data level 1.
                Dim indexGrupo As Integer = 0
                Dim visiblindex As Integer = 0

                If chkLoja.Checked = True Then
                    ' The column is made visible only for the Group call and then hidden again.
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = indexGrupo
                    ColLoja.Group()
                    ColLoja.Visible = False
                    indexGrupo = indexGrupo + 1
                Else
                    ColLoja.Visible = False
                End If


                ' Empresa is grouped unconditionally, so it is always the first level, or the
                ' second when Loja is checked.
                ColEmpresa.Visible = True
                ColEmpresa.GroupIndex = indexGrupo
                ColEmpresa.Group()
                ColEmpresa.Visible = False
                indexGrupo = indexGrupo + 1

                If ChkData.Checked = True Then
                    ColData.Visible = True
                    ColData.GroupIndex = indexGrupo
                    ColData.Group()
                    ColData.Visible = False
                    indexGrupo = indexGrupo + 1
                Else
                    ColData.Visible = False
                End If


                If chkGrupo.Checked = True Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = indexGrupo
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    indexGrupo = indexGrupo + 1
                Else
                    ColGrupo.Visible = False
                End If

                ' The remaining data columns take display positions 0, 1 and 2 as Codigo, Produto
                ' and Quantidade.
                ColCodigo.VisibleIndex = visiblindex
                visiblindex = visiblindex + 1
                ColProduto.VisibleIndex = visiblindex
                visiblindex = visiblindex + 1
                ColQuantidade.VisibleIndex = visiblindex
                visiblindex = visiblindex + 1
                GridView2.OptionsView.ShowGroupedColumns = False
                GridView2.RefreshData()
                Application.DoEvents()
            End If
        Catch ex As Exception
            ' The error is both shown to the user and recorded through MontaInsertErro.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub GridView2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView2.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' arzExpande tracks GridView2 only. The first right-click while it is False
                ' expands all groups.
                If arzExpande = True Then
                    GridView2.CollapseAllGroups()
                    arzExpande = False
                Else
                    GridView2.ExpandAllGroups()
                    arzExpande = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' Export runs only when GridView2 has at least one data row; otherwise a message is
            ' shown. The file name is a fixed prefix followed by ArmazenaDataExporta and
            ' ArmazenaLojaExporta.
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpregadoData" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            ' The HTML export uses the same row check, folder and name prefix as the Excel export.
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpregadoData" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' The TXT export follows the same pattern and adds an empty string and True as
                ' extra arguments.
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTTotalRefeicaoEmpregadoData" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                ComCLS.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
