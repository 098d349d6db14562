' Reacts to the report's filter checkboxes, rebuilds the grid's grouping and column order, and
' runs the menu actions: close, print and export to Excel, HTML or text. Both checkbox handlers
' call ConfiguraColunas first and then adjust the other filters and inputs. ConfiguraColunas reads
' the checkbox states and the multistore licence flag to decide which columns show and in what
' order. The three export handlers build the same file name from the stored Armazena fields and
' export only when GridView2 has rows.
Imports ClassesDraveDex.ClasseFuncoesGerais
Partial Public Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variaveis"
#End Region
#Region "Controles"
#End Region
#Region "Load FRM e Verificação do Usuário"
    Private Sub chkExcluidas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExcluidas.CheckedChanged
        Try
            ConfiguraColunas()
            ' Checking this box unchecks the late, open and paid filters, so only one of these
            ' filters stays on. Unchecking it changes nothing else.
            If chkExcluidas.Checked Then
                ChkAtrasadas.Checked = False
                chkAbertas.Checked = False
                chkPagas.Checked = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Switches the range inputs between number fields and date fields. It clears the number fields
    ''' both ways, resets the tab order so the visible start field comes first, and focuses that
    ''' field.
    ''' </summary>
    Private Sub chkControle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControle.CheckedChanged
        Try
            ConfiguraColunas()
            If chkControle.Checked Then
                ' Only the late filter is cleared here; the other filters keep their state.
                ChkAtrasadas.Checked = False
                txtNumeroFim.Text = "" : txtNumeroFim.Visible = True
                txtNumeroInicio.Text = "" : txtNumeroInicio.Visible = True
                txtDataFim.Visible = False : txtDataInicio.Visible = False
                txtNumeroInicio.TabIndex = 0 : txtNumeroFim.TabIndex = 1
                txtNumeroInicio.Focus()
            Else
                txtNumeroFim.Text = "" : txtNumeroFim.Visible = False
                txtNumeroInicio.Text = "" : txtNumeroInicio.Visible = False
                txtDataFim.Visible = True : txtDataInicio.Visible = True
                txtDataInicio.TabIndex = 0 : txtDataFim.TabIndex = 1
                txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Procedimentos"
    ''' <summary>
    ''' Clears the grid's data source and grouping, then rebuilds the layout from zero. Afterwards
    ''' the grid shows no rows until a data source is assigned again.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor paint before the layout work starts.
            Application.DoEvents()
            GridControl2.DataSource = Nothing
            GridView2.ClearGrouping()
            ' Two counters hand out group levels and visible positions in sequence, so any column
            ' that is skipped leaves no gap.
            Dim vContagemGroup As Integer = 0
            Dim vContagemNotGroup As Integer = 0
            ' With the multistore licence, Loja takes group level 0, Plano1 level 1 and Plano2
            ' level 2. Without it, Plano1 is 0 and Plano2 is 1.
            If FuncoesDados.Licenca_Multilojas Then
                ' The column is shown briefly to group on it and then hidden. ShowGroupedColumns
                ' is also set false further down, so the column appears only as a group header.
                Col_Loja.Visible = True
                Col_Loja.GroupIndex = vContagemGroup
                Col_Loja.Group()
                Col_Loja.Visible = False
                vContagemGroup = vContagemGroup + 1
            Else
                Col_Loja.Visible = False
            End If
            Col_Plano1.Visible = True
            Col_Plano1.GroupIndex = vContagemGroup
            Col_Plano1.Group()
            Col_Plano1.Visible = False
            vContagemGroup = vContagemGroup + 1
            Col_Plano2.Visible = True
            Col_Plano2.GroupIndex = vContagemGroup
            Col_Plano2.Group()
            Col_Plano2.Visible = False
            vContagemGroup = vContagemGroup + 1
            ' The fixed columns take positions 0 to 6, from Compensado through DtEmissao.
            Col_Compensado.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            Col_Vencimento.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            Col_NControle.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            Col_Credor.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            Col_ValorTotal.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            Col_Documento.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            Col_DtEmissao.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            ' When the open or late filter is checked, both payment columns are hidden. Otherwise
            ' ValorPgto takes 7 and DtPgto takes 8, so Historico lands at 9, or at 7 if they are
            ' hidden.
            If chkAbertas.Checked Or ChkAtrasadas.Checked Then
                Col_ValorPgto.Visible = False
            Else
                Col_ValorPgto.VisibleIndex = vContagemNotGroup
                Col_ValorPgto.Visible = True
                vContagemNotGroup = vContagemNotGroup + 1
            End If
            If chkAbertas.Checked Or ChkAtrasadas.Checked Then
                Col_DtPgto.Visible = False
            Else
                Col_DtPgto.VisibleIndex = vContagemNotGroup
                Col_DtPgto.Visible = True
                vContagemNotGroup = vContagemNotGroup + 1
            End If
            Col_Historico.VisibleIndex = vContagemNotGroup
            vContagemNotGroup = vContagemNotGroup + 1
            ' The three deletion columns follow Historico, and only when the deleted filter is
            ' checked.
            If chkExcluidas.Checked Then
                Col_DataDelete.Visible = True
                Col_DataDelete.VisibleIndex = vContagemNotGroup
                vContagemNotGroup = vContagemNotGroup + 1
                Col_OperadorDelete.Visible = True
                Col_OperadorDelete.VisibleIndex = vContagemNotGroup
                vContagemNotGroup = vContagemNotGroup + 1
                Col_MotivoDelete.Visible = True
                Col_MotivoDelete.VisibleIndex = vContagemNotGroup
                vContagemNotGroup = vContagemNotGroup + 1
            Else
                Col_DataDelete.Visible = False
                Col_OperadorDelete.Visible = False
                Col_MotivoDelete.Visible = False
            End If
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            Application.DoEvents()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#Region "Menu"
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' An empty grid only shows the "no data" message, and no file is written.
            If GridView2.DataRowCount > 0 Then
                Dim textoAtrasado As String
                ' The file name joins a fixed prefix, the late text with its spaces removed, the
                ' chosen date text, the stored date and store parts, and the extension.
                textoAtrasado = Microsoft.VisualBasic.Replace(ArmazenaTextoAtrasado, " ", "")
                Dim nomeArquivo As String
                ' " - " is removed before single spaces. For example, "A - B" becomes "AB"; if
                ' spaces went first it would become "A-B".
                nomeArquivo = Microsoft.VisualBasic.Replace(Microsoft.VisualBasic.Replace(ArmazenaDtEscolhida, " - ", ""), " ", "")
                ' Excel export receives GridControl2, while the HTML and text exports receive
                ' GridView2.
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTContasPagar" & textoAtrasado & nomeArquivo & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            ' Same empty check and file naming as the Excel export, with the .html extension.
            If GridView2.DataRowCount > 0 Then
                Dim textoAtrasado As String
                textoAtrasado = Microsoft.VisualBasic.Replace(ArmazenaTextoAtrasado, " ", "")
                Dim nomeArquivo As String
                nomeArquivo = Microsoft.VisualBasic.Replace(Microsoft.VisualBasic.Replace(ArmazenaDtEscolhida, " - ", ""), " ", "")
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTContasPagar" & textoAtrasado & nomeArquivo & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same naming again, with the .txt extension.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                Dim textoAtrasado As String
                textoAtrasado = Microsoft.VisualBasic.Replace(ArmazenaTextoAtrasado, " ", "")
                Dim nomeArquivo As String
                nomeArquivo = Microsoft.VisualBasic.Replace(Microsoft.VisualBasic.Replace(ArmazenaDtEscolhida, " - ", ""), " ", "")
                ' Unlike the other exports, this call passes two more arguments: an empty string
                ' and True.
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RLTContasPagar" & textoAtrasado & nomeArquivo & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region
End Class
