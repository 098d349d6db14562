' Drives the menu report screen: it exports the grid to text, rebuilds which columns are grouped
' and shown from a checklist of options, and saves or restores grid layouts as XML files. Several
' buttons end in CarregaRelatorio. The filter button passes True. A layout restore passes False,
' and only after RestoreLeiauteRelatorio succeeds. AjustaGrid is where the column layout is
' decided: it detaches the data, regroups, and assigns visible positions in a fixed order between
' two FrmEvento calls. All members share GridView1, chklstOpcoes and the stored export date and
' store values.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "

#End Region
    
#Region " Variaveis do Form "

#End Region

#Region " PainelMenu "

    ''' <summary>
    ''' Exports the listing to a text file named after the stored date and store values. Any
    ''' exception message is shown to the user.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            ' Exports only when the view holds at least one data row. An empty list gets the
            ' warning box instead, since MsgBox style 48 is the exclamation icon.
            If GridView1.DataRowCount > 0 Then
                ' The file name is a plain concatenation of the prefix, ArmazenaDataExporta,
                ' ArmazenaLojaExporta and ".txt". Whatever those two values hold ends up in the
                ' name as is, with no separator between them.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCardapio" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", 48, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region " Paineis Direita Carrega "

    ''' <summary>
    ''' Rebuilds grouping and column order from the current license flag and checklist state; it can
    ''' be called repeatedly because it resets grouping first and reassigns every position from
    ''' zero.
    ''' </summary>
    Private Function AjustaGrid() As Boolean

        Dim ret As Boolean = False

        Try

            ' Detaches GridControl2's data before the columns are reshaped, so the grid is not
            ' redrawn against a half-changed layout.
            GridControl2.DataSource = Nothing

            ' The column changes sit between this FrmEvento call and the one after RefreshData.
            ' Code added to this method should stay between the two calls.
            FrmEvento()

            ' Two running counters, one for the next VisibleIndex and one for the next GroupIndex.
            ' Each column that is turned on takes the current value and then increments it, so
            ' positions come out contiguous from 0 with no gaps for unchecked options.
            Dim QuantidadeVisivel As Integer = 0
            Dim QuantidadeAgrupada As Integer = 0

            ' Clearing the old grouping is what lets GroupIndex restart at 0. Without it, a group
            ' level removed by unchecking an option would survive from the previous call.
            GridView1.ClearGrouping()

            ' In a single-line If, every colon-separated statement after Then runs only when the
            ' condition holds, and Else covers the whole line. The column is made visible, grouped
            ' at the next level, then hidden, so it appears only as a group row and not as a data
            ' column. The store level, when licensed, is always the outermost group.
            If Licenca_Multilojas = True Then ColLoja.Visible = True : ColLoja.GroupIndex = QuantidadeAgrupada : ColLoja.Group() : ColLoja.Visible = False : QuantidadeAgrupada += 1 Else ColLoja.Visible = False
            ' Worked example: multi-store license on, item 0 checked, item 1 unchecked. Loja gets
            ' GroupIndex 0 and Grupo gets 1. Subgrupo is only hidden, and it stays ungrouped
            ' because ClearGrouping already removed it.
            If chklstOpcoes.GetItemChecked(0) Then ColGrupo.Visible = True : ColGrupo.GroupIndex = QuantidadeAgrupada : ColGrupo.Group() : ColGrupo.Visible = False : QuantidadeAgrupada += 1 Else ColGrupo.Visible = False
            If chklstOpcoes.GetItemChecked(1) Then ColSubgrupo.Visible = True : ColSubgrupo.GroupIndex = QuantidadeAgrupada : ColSubgrupo.Group() : ColSubgrupo.Visible = False : QuantidadeAgrupada += 1 Else ColSubgrupo.Visible = False

            ' Code and product are always shown and, since the counter starts at 0, always take
            ' positions 0 and 1. Every optional column therefore starts at position 2.
            ColCodigo.Visible = True : ColCodigo.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1
            ColProduto.Visible = True : ColProduto.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1

            ' Screen order follows the order of these lines, not the checklist index. Items 5, 2,
            ' 4 and 3 are handled in that sequence. For example, with items 2, 3 and 5 checked,
            ' Impressao gets 2, Total gets 3 and Imposto gets 4.
            If chklstOpcoes.GetItemChecked(5) Then ColImpressao.Visible = True : ColImpressao.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColImpressao.Visible = False
            If chklstOpcoes.GetItemChecked(2) Then ColTotal.Visible = True : ColTotal.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTotal.Visible = False
            If chklstOpcoes.GetItemChecked(4) Then ColTributo.Visible = True : ColTributo.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTributo.Visible = False
            If chklstOpcoes.GetItemChecked(3) Then ColImposto.Visible = True : ColImposto.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColImposto.Visible = False
            ' From item 6 onward, each checklist index maps to exactly one column in ascending
            ' order. Adding or reordering checklist items shifts which column each index controls,
            ' so the checklist and these lines must change together.
            If chklstOpcoes.GetItemChecked(6) Then ColDataAtualização.Visible = True : ColDataAtualização.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColDataAtualização.Visible = False
            If chklstOpcoes.GetItemChecked(7) Then ColOperador.Visible = True : ColOperador.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColOperador.Visible = False
            If chklstOpcoes.GetItemChecked(8) Then ColQuantidadeEstoque.Visible = True : ColQuantidadeEstoque.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColQuantidadeEstoque.Visible = False
            If chklstOpcoes.GetItemChecked(9) Then ColProdutoComposto.Visible = True : ColProdutoComposto.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColProdutoComposto.Visible = False
            If chklstOpcoes.GetItemChecked(10) Then ColPrecoCompra.Visible = True : ColPrecoCompra.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPrecoCompra.Visible = False
            If chklstOpcoes.GetItemChecked(11) Then ColFornecedor.Visible = True : ColFornecedor.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColFornecedor.Visible = False
            If chklstOpcoes.GetItemChecked(12) Then ColDataultimaCompra.Visible = True : ColDataultimaCompra.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColDataultimaCompra.Visible = False
            If chklstOpcoes.GetItemChecked(13) Then ColDivididoPor.Visible = True : ColDivididoPor.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColDivididoPor.Visible = False
            If chklstOpcoes.GetItemChecked(14) Then ColUnCompra.Visible = True : ColUnCompra.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColUnCompra.Visible = False
            If chklstOpcoes.GetItemChecked(15) Then ColTeclaTerminal.Visible = True : ColTeclaTerminal.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTeclaTerminal.Visible = False
            If chklstOpcoes.GetItemChecked(16) Then ColPesavel.Visible = True : ColPesavel.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPesavel.Visible = False
            If chklstOpcoes.GetItemChecked(17) Then ColProcessado.Visible = True : ColProcessado.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColProcessado.Visible = False
            If chklstOpcoes.GetItemChecked(18) Then ColCodigoReferencia.Visible = True : ColCodigoReferencia.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColCodigoReferencia.Visible = False
            If chklstOpcoes.GetItemChecked(19) Then ColCobrarServico.Visible = True : ColCobrarServico.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColCobrarServico.Visible = False
            If chklstOpcoes.GetItemChecked(20) Then ColCobrarConsumacao.Visible = True : ColCobrarConsumacao.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColCobrarConsumacao.Visible = False
            If chklstOpcoes.GetItemChecked(21) Then ColPontos.Visible = True : ColPontos.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPontos.Visible = False
            If chklstOpcoes.GetItemChecked(22) Then ColSetor.Visible = True : ColSetor.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColSetor.Visible = False
            If chklstOpcoes.GetItemChecked(23) Then ColValidade1.Visible = True : ColValidade1.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColValidade1.Visible = False
            If chklstOpcoes.GetItemChecked(24) Then ColValidade2.Visible = True : ColValidade2.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColValidade2.Visible = False
            If chklstOpcoes.GetItemChecked(25) Then ColReceita.Visible = True : ColReceita.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColReceita.Visible = False
            If chklstOpcoes.GetItemChecked(26) Then ColDescricaoProduto.Visible = True : ColDescricaoProduto.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColDescricaoProduto.Visible = False
            If chklstOpcoes.GetItemChecked(27) Then ColMargemLucro.Visible = True : ColMargemLucro.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColMargemLucro.Visible = False
            If chklstOpcoes.GetItemChecked(28) Then ColTextoFiscal.Visible = True : ColTextoFiscal.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTextoFiscal.Visible = False
            If chklstOpcoes.GetItemChecked(29) Then ColTextoBotaoTouch.Visible = True : ColTextoBotaoTouch.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTextoBotaoTouch.Visible = False
            If chklstOpcoes.GetItemChecked(30) Then ColPermitirVendaFracionada.Visible = True : ColPermitirVendaFracionada.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPermitirVendaFracionada.Visible = False
            If chklstOpcoes.GetItemChecked(31) Then ColEstoqueOnLine.Visible = True : ColEstoqueOnLine.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColEstoqueOnLine.Visible = False
            If chklstOpcoes.GetItemChecked(32) Then ColImprimirBoqueta.Visible = True : ColImprimirBoqueta.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColImprimirBoqueta.Visible = False
            If chklstOpcoes.GetItemChecked(33) Then ColImprimirTickets1a1.Visible = True : ColImprimirTickets1a1.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColImprimirTickets1a1.Visible = False
            If chklstOpcoes.GetItemChecked(34) Then ColComplemento.Visible = True : ColComplemento.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColComplemento.Visible = False
            If chklstOpcoes.GetItemChecked(35) Then ColDescontoAutomatico.Visible = True : ColDescontoAutomatico.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColDescontoAutomatico.Visible = False
            If chklstOpcoes.GetItemChecked(36) Then ColCFOP.Visible = True : ColCFOP.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColCFOP.Visible = False
            If chklstOpcoes.GetItemChecked(37) Then ColCST.Visible = True : ColCST.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColCST.Visible = False
            If chklstOpcoes.GetItemChecked(38) Then ColIPI.Visible = True : ColIPI.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColIPI.Visible = False
            If chklstOpcoes.GetItemChecked(39) Then ColReducaoICMS.Visible = True : ColReducaoICMS.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColReducaoICMS.Visible = False
            If chklstOpcoes.GetItemChecked(40) Then ColExigeObservacao.Visible = True : ColExigeObservacao.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColExigeObservacao.Visible = False
            If chklstOpcoes.GetItemChecked(41) Then ColTributoCompra.Visible = True : ColTributoCompra.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTributoCompra.Visible = False
            If chklstOpcoes.GetItemChecked(42) Then ColTempoEntregaAdicional.Visible = True : ColTempoEntregaAdicional.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTempoEntregaAdicional.Visible = False
            If chklstOpcoes.GetItemChecked(43) Then ColInventarionoFechamento.Visible = True : ColInventarionoFechamento.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColInventarionoFechamento.Visible = False
            If chklstOpcoes.GetItemChecked(44) Then ColIntegracaoDigitot.Visible = True : ColIntegracaoDigitot.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColIntegracaoDigitot.Visible = False
            If chklstOpcoes.GetItemChecked(45) Then ColMedidorFluxoDigitot.Visible = True : ColMedidorFluxoDigitot.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColMedidorFluxoDigitot.Visible = False
            If chklstOpcoes.GetItemChecked(46) Then ColIntegracaoChoppControl.Visible = True : ColIntegracaoChoppControl.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColIntegracaoChoppControl.Visible = False
            If chklstOpcoes.GetItemChecked(47) Then ColProdutoHappyHour.Visible = True : ColProdutoHappyHour.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColProdutoHappyHour.Visible = False
            If chklstOpcoes.GetItemChecked(48) Then ColAbateProdutoHappyHour.Visible = True : ColAbateProdutoHappyHour.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColAbateProdutoHappyHour.Visible = False
            If chklstOpcoes.GetItemChecked(49) Then ColCodigoHappyHour.Visible = True : ColCodigoHappyHour.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColCodigoHappyHour.Visible = False
            If chklstOpcoes.GetItemChecked(50) Then ColMenordeIdade.Visible = True : ColMenordeIdade.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColMenordeIdade.Visible = False
            If chklstOpcoes.GetItemChecked(51) Then ColTextoBotaoPocket.Visible = True : ColTextoBotaoPocket.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColTextoBotaoPocket.Visible = False
            If chklstOpcoes.GetItemChecked(52) Then ColBloquearPreco.Visible = True : ColBloquearPreco.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColBloquearPreco.Visible = False
            If chklstOpcoes.GetItemChecked(53) Then ColAtualizacaoPreco.Visible = True : ColAtualizacaoPreco.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColAtualizacaoPreco.Visible = False
            If chklstOpcoes.GetItemChecked(54) Then ColNovoPreco.Visible = True : ColNovoPreco.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColNovoPreco.Visible = False
            If chklstOpcoes.GetItemChecked(55) Then ColIAT.Visible = True : ColIAT.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColIAT.Visible = False
            If chklstOpcoes.GetItemChecked(56) Then ColIPPT.Visible = True : ColIPPT.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColIPPT.Visible = False
            If chklstOpcoes.GetItemChecked(57) Then ColDataAtualizacaoNaoExibirnoCardapio.Visible = True : ColDataAtualizacaoNaoExibirnoCardapio.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColDataAtualizacaoNaoExibirnoCardapio.Visible = False
            If chklstOpcoes.GetItemChecked(58) Then ColAtualizacaoNaoExibirnoCardapio.Visible = True : ColAtualizacaoNaoExibirnoCardapio.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColAtualizacaoNaoExibirnoCardapio.Visible = False
            If chklstOpcoes.GetItemChecked(59) Then ColPeriodicidadeInventario.Visible = True : ColPeriodicidadeInventario.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPeriodicidadeInventario.Visible = False
            If chklstOpcoes.GetItemChecked(60) Then ColOrdemTouch.Visible = True : ColOrdemTouch.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColOrdemTouch.Visible = False
            If chklstOpcoes.GetItemChecked(61) Then ColMaisVendidos.Visible = True : ColMaisVendidos.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColMaisVendidos.Visible = False
            If chklstOpcoes.GetItemChecked(62) Then ColOrdemMaisVendidos.Visible = True : ColOrdemMaisVendidos.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColOrdemMaisVendidos.Visible = False
            If chklstOpcoes.GetItemChecked(63) Then ColPlanodeContas.Visible = True : ColPlanodeContas.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPlanodeContas.Visible = False
            If chklstOpcoes.GetItemChecked(64) Then ColPlanodeContas2.Visible = True : ColPlanodeContas2.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColPlanodeContas2.Visible = False
            If chklstOpcoes.GetItemChecked(65) Then ColImprimirMonitor.Visible = True : ColImprimirMonitor.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColImprimirMonitor.Visible = False
            If chklstOpcoes.GetItemChecked(66) Then ColNaoExibirnoCardapio.Visible = True : ColNaoExibirnoCardapio.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColNaoExibirnoCardapio.Visible = False
            ' The checklist must have at least 68 items, indexes 0 to 67. If an index is out of
            ' range, GetItemChecked throws and the exception goes to the handler below. Columns
            ' already set before that point keep their new settings.
            If chklstOpcoes.GetItemChecked(67) Then ColNaoVendavel.Visible = True : ColNaoVendavel.VisibleIndex = QuantidadeVisivel : QuantidadeVisivel += 1 Else ColNaoVendavel.Visible = False

            ' Re-evaluates the view with the new grouping and column positions before the closing
            ' FrmEvento call.
            GridView1.RefreshData()

            FrmEvento()

        Catch ex As Exception

            ' Errors are only shown to the user. The method still returns ret, so a caller cannot
            ' tell from the result whether the rebuild finished.
            MsgBox(ex.Message)

        End Try

        Return ret

    End Function

#End Region

#Region " Menu Botoes Paineis "

    ''' <summary>
    ''' The filter button is the one path here that calls CarregaRelatorio with True. The layout
    ''' restore handlers below call it with False after a layout has been applied.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btSalvaLeiaute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvaLeiaute.Click

        Try

            ' Lets the user choose where to save, starting in the layout folder and offering XML
            ' files. The save is skipped when SeVazio judges the returned name empty.
            Dim nome_arquivo As String = ProcuraArquivoSalvar("RelatórioCardapio", "C:\Ms\Misterchefnet\Relatorios\Leiaute", "Arquivos XML (*.xml)|*.xml")

            If Not SeVazio(nome_arquivo) Then
                ' The user-chosen path goes in the third argument with an empty second argument
                ' and False. The default-layout save below uses the opposite pattern: file name
                ' second, folder third, True. Keep each pattern with its own case.
                If SaveLeiauteRelatorio(GridView1, "", nome_arquivo, False) = True Then
                    ' Style 64 is the information icon. The success message appears only when
                    ' SaveLeiauteRelatorio returns True, so a False result ends the handler
                    ' silently.
                    MsgBox("Leiaute salvo com sucesso !", 64, UsarCLS.paf_nome)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btSalvaPadrao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvaPadrao.Click

        Try
            ' Writes the fixed default layout file, RelatórioCardapio.xml in the Padrão folder.
            ' This is the same file that btFiltrarPadrao_Click restores, so changing either the
            ' name or the folder here breaks that restore.
            If SaveLeiauteRelatorio(GridView1, "RelatórioCardapio.xml", "C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\", True) = True Then
                MsgBox("Leiaute salvo com sucesso !", 64, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btFiltrarSelecionaLeiaute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrarSelecionaLeiaute.Click

        Try

            ' Asks the user for a layout file to open, starting in the layout folder. An empty
            ' result skips both the restore and the reload.
            Dim Nome_Arquivo As String = ProcuraArquivo("RelatórioCardapio", "C:\Ms\Misterchefnet\Relatorios\Leiaute", "Xml files (*.xml)|*.xml")

            If Not SeVazio(Nome_Arquivo) Then
                ' If the layout cannot be applied, the user gets the critical-icon message (style
                ' 16) and the report is not reloaded. If it is applied, CarregaRelatorio(False)
                ' reloads the data under the restored layout.
                If RestoreLeiauteRelatorio(GridView1, Nome_Arquivo, False) = False Then
                    MsgBox("Erro ao atribuir leiaute !", 16, UsarCLS.paf_nome)
                    Exit Sub
                Else
                    CarregaRelatorio(False)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btFiltrarPadrao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrarPadrao.Click

        Try
            ' Restores the fixed default layout written by btSalvaPadrao_Click. The same failure
            ' path applies, so the report reloads only when the restore reports success.
            If RestoreLeiauteRelatorio(GridView1, "C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\RelatórioCardapio.xml", False) = False Then
                MsgBox("Erro ao atribuir leiaute !", 16, UsarCLS.paf_nome)
                Exit Sub
            Else
                CarregaRelatorio(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Checks every option in the checklist. After this, the next AjustaGrid run shows
            ' every optional column and groups by both group and subgroup. An empty checklist
            ' makes the loop run zero times.
            For i As Integer = 0 To chklstOpcoes.Items.Count - 1
                chklstOpcoes.SetItemChecked(i, True)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

End Class
