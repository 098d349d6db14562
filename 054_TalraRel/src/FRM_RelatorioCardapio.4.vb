' Builds and manages a product report grid. AjustaGrid rebuilds GridView1's grouping and column
' order from the options checklist. The button and menu handlers load the report, save or restore
' the grid layout as XML, print in 40 or 80 column formats, export to Excel, HTML or text, and
' toggle the Marcar cell of every row in GridView5. Both layout-restore handlers apply the layout
' before calling CarregaRelatorio(False), so the data shows in the restored layout. The three
' exports build their file names from ArmazenaDataExporta and ArmazenaLojaExporta, and
' MarcaLojaDesmarca keeps ArmazenaMarcado and the button caption in step across clicks.
#Region "IMPORTS"

Imports ClassesMisterChefNet
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.RegistryKey
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports Microsoft.Win32
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.Utils.Win


#End Region

Partial Public Class FRM_RelatorioCardapio
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DECLARACOES"


#End Region

#Region "FUNCOES"

    ''' <summary>
    ''' Detaches the data and resets grouping, then walks the checklist in a fixed order. Items 0
    ''' and 1 become grouping levels. Items 2 to 67 each place their column after the ones already
    ''' placed when checked, and hide it when unchecked.
    ''' </summary>
    Private Function AjustaGrid() As Boolean

        AjustaGrid = False

        Try

            ' With the data source set to Nothing, the grid has no rows after this method runs
            ' until data is bound to it again.
            GridControl2.DataSource = Nothing

            ' FrmEvento is called here and again after RefreshData, so the whole column rework
            ' sits between the two calls; keep that pairing if steps are added or moved.
            FrmEvento()

            ' i is the next free VisibleIndex and Grupo the next free GroupIndex; each placed
            ' column or grouping level advances its counter by one, so both sequences stay
            ' contiguous from 0.
            Dim i As Integer = 0
            Dim Grupo As Integer = 0

            ' Clearing first keeps repeated runs from stacking on the previous grouping; every
            ' GroupIndex below is reassigned starting from 0 on each call.
            GridView1.ClearGrouping()

            ' When Licenca_Multilojas is set, ColLoja is always the outermost group. Example: flag
            ' on with items 0 and 1 checked gives Loja 0, Grupo 1, Subgrupo 2; flag off with only
            ' item 1 checked gives Subgrupo 0.
            If Licenca_Multilojas Then

                ' The column is made visible only for the Group() call and hidden right after, so
                ' it serves as a grouping level and never takes a VisibleIndex from i.
                ColLoja.Visible = True
                ColLoja.GroupIndex = Grupo
                ColLoja.Group()
                ColLoja.Visible = False

                Grupo = Grupo + 1
            Else
                ColLoja.Visible = False
            End If

            ' Checklist items 0 and 1 only add grouping levels and place no data column, which is
            ' why column placement starts at item 2.
            If chklstOpcoes.GetItemChecked(0) = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = Grupo
                ColGrupo.Group()
                ColGrupo.Visible = False
                Grupo = Grupo + 1
            Else
                ColGrupo.Visible = False
            End If
            If chklstOpcoes.GetItemChecked(1) = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = Grupo
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                Grupo = Grupo + 1
            Else
                ColSubgrupo.Visible = False
            End If


            ' Codigo and Produto are shown whatever the checklist says, and always take positions
            ' 0 and 1.
            ColCodigo.Visible = True
            ColCodigo.VisibleIndex = i
            i = i + 1

            ColProduto.Visible = True
            ColProduto.VisibleIndex = i
            i = i + 1

            ' Item 5 is handled before items 2, 4 and 3, so the first optional columns do not
            ' follow checklist order: with items 2, 3 and 5 checked the result is Codigo 0,
            ' Produto 1, Impressao 2, Total 3, Imposto 4.
            If chklstOpcoes.GetItemChecked(5) = True Then
                ColImpressao.Visible = True
                ColImpressao.VisibleIndex = i
                i = i + 1
            Else
                ColImpressao.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(2) = True Then
                ColTotal.Visible = True
                ColTotal.VisibleIndex = i
                i = i + 1
            Else
                ColTotal.Visible = False
            End If

            ' Item 4 is handled before item 3, so Tributo lands left of Imposto when both are
            ' checked.
            If chklstOpcoes.GetItemChecked(4) = True Then
                ColTributo.Visible = True
                ColTributo.VisibleIndex = i
                i = i + 1
            Else
                ColTributo.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(3) = True Then
                ColImposto.Visible = True
                ColImposto.VisibleIndex = i
                i = i + 1
            Else
                ColImposto.Visible = False
            End If

            ' From item 6 onwards checklist index and column order agree: each checked item is
            ' appended right of all earlier ones, and an unchecked item leaves no gap because i is
            ' not advanced.
            If chklstOpcoes.GetItemChecked(6) = True Then
                ColDataAtualização.Visible = True
                ColDataAtualização.VisibleIndex = i
                i = i + 1
            Else
                ColDataAtualização.Visible = False
            End If
            If chklstOpcoes.GetItemChecked(7) = True Then
                ColOperador.Visible = True
                ColOperador.VisibleIndex = i
                i = i + 1
            Else
                ColOperador.Visible = False
            End If
            ' Each block ties one fixed checklist index to one column, so inserting, removing or
            ' reordering checklist items shifts every later mapping; the list and these indices
            ' have to change together.
            If chklstOpcoes.GetItemChecked(8) = True Then
                ColQuantidadeEstoque.Visible = True
                ColQuantidadeEstoque.VisibleIndex = i
                i = i + 1
            Else
                ColQuantidadeEstoque.Visible = False
            End If
            If chklstOpcoes.GetItemChecked(9) = True Then
                ColProdutoComposto.Visible = True
                ColProdutoComposto.VisibleIndex = i
                i = i + 1
            Else
                ColProdutoComposto.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(10) = True Then
                ColPrecoCompra.Visible = True
                ColPrecoCompra.VisibleIndex = i
                i = i + 1
            Else
                ColPrecoCompra.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(11) = True Then
                ColFornecedor.Visible = True
                ColFornecedor.VisibleIndex = i
                i = i + 1
            Else
                ColFornecedor.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(12) = True Then
                ColDataultimaCompra.Visible = True
                ColDataultimaCompra.VisibleIndex = i
                i = i + 1
            Else
                ColDataultimaCompra.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(13) = True Then
                ColDivididoPor.Visible = True
                ColDivididoPor.VisibleIndex = i
                i = i + 1
            Else
                ColDivididoPor.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(14) = True Then
                ColUnCompra.Visible = True
                ColUnCompra.VisibleIndex = i
                i = i + 1
            Else
                ColUnCompra.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(15) = True Then
                ColTeclaTerminal.Visible = True
                ColTeclaTerminal.VisibleIndex = i
                i = i + 1
            Else
                ColTeclaTerminal.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(16) = True Then
                ColPesavel.Visible = True
                ColPesavel.VisibleIndex = i
                i = i + 1
            Else
                ColPesavel.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(17) = True Then
                ColProcessado.Visible = True
                ColProcessado.VisibleIndex = i
                i = i + 1
            Else
                ColProcessado.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(18) = True Then
                ColCodigoReferencia.Visible = True
                ColCodigoReferencia.VisibleIndex = i
                i = i + 1
            Else
                ColCodigoReferencia.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(19) = True Then
                ColCobrarServico.Visible = True
                ColCobrarServico.VisibleIndex = i
                i = i + 1
            Else
                ColCobrarServico.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(20) = True Then
                ColCobrarConsumacao.Visible = True
                ColCobrarConsumacao.VisibleIndex = i
                i = i + 1
            Else
                ColCobrarConsumacao.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(21) = True Then
                ColPontos.Visible = True
                ColPontos.VisibleIndex = i
                i = i + 1
            Else
                ColPontos.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(22) = True Then
                ColSetor.Visible = True
                ColSetor.VisibleIndex = i
                i = i + 1
            Else
                ColSetor.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(23) = True Then
                ColValidade1.Visible = True
                ColValidade1.VisibleIndex = i
                i = i + 1
            Else
                ColValidade1.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(24) = True Then
                ColValidade2.Visible = True
                ColValidade2.VisibleIndex = i
                i = i + 1
            Else
                ColValidade2.Visible = False
            End If


            ' With every item checked, items 2 to 5 fill positions 2 to 5 in the order 5, 2, 4, 3,
            ' and each item from 6 up sits at the position equal to its index, so this column is
            ' at 25.
            If chklstOpcoes.GetItemChecked(25) = True Then
                ColReceita.Visible = True
                ColReceita.VisibleIndex = i
                i = i + 1
            Else
                ColReceita.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(26) = True Then
                ColDescricaoProduto.Visible = True
                ColDescricaoProduto.VisibleIndex = i
                i = i + 1
            Else
                ColDescricaoProduto.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(27) = True Then
                ColMargemLucro.Visible = True
                ColMargemLucro.VisibleIndex = i
                i = i + 1
            Else
                ColMargemLucro.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(28) = True Then
                ColTextoFiscal.Visible = True
                ColTextoFiscal.VisibleIndex = i
                i = i + 1
            Else
                ColTextoFiscal.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(29) = True Then
                ColTextoBotaoTouch.Visible = True
                ColTextoBotaoTouch.VisibleIndex = i
                i = i + 1
            Else
                ColTextoBotaoTouch.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(30) = True Then
                ColPermitirVendaFracionada.Visible = True
                ColPermitirVendaFracionada.VisibleIndex = i
                i = i + 1
            Else
                ColPermitirVendaFracionada.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(31) = True Then
                ColEstoqueOnLine.Visible = True
                ColEstoqueOnLine.VisibleIndex = i
                i = i + 1
            Else
                ColEstoqueOnLine.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(32) = True Then
                ColImprimirBoqueta.Visible = True
                ColImprimirBoqueta.VisibleIndex = i
                i = i + 1
            Else
                ColImprimirBoqueta.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(33) = True Then
                ColImprimirTickets1a1.Visible = True
                ColImprimirTickets1a1.VisibleIndex = i
                i = i + 1
            Else
                ColImprimirTickets1a1.Visible = False
            End If


            ' A column's position is 2 plus the number of checked column items handled before it;
            ' for example with only items 10 and 34 checked, PrecoCompra is at 2 and Complemento
            ' at 3.
            If chklstOpcoes.GetItemChecked(34) = True Then
                ColComplemento.Visible = True
                ColComplemento.VisibleIndex = i
                i = i + 1
            Else
                ColComplemento.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(35) = True Then
                ColDescontoAutomatico.Visible = True
                ColDescontoAutomatico.VisibleIndex = i
                i = i + 1
            Else
                ColDescontoAutomatico.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(36) = True Then
                ColCFOP.Visible = True
                ColCFOP.VisibleIndex = i
                i = i + 1
            Else
                ColCFOP.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(37) = True Then
                ColCST.Visible = True
                ColCST.VisibleIndex = i
                i = i + 1
            Else
                ColCST.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(38) = True Then
                ColIPI.Visible = True
                ColIPI.VisibleIndex = i
                i = i + 1
            Else
                ColIPI.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(39) = True Then
                ColReducaoICMS.Visible = True
                ColReducaoICMS.VisibleIndex = i
                i = i + 1
            Else
                ColReducaoICMS.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(40) = True Then
                ColExigeObservacao.Visible = True
                ColExigeObservacao.VisibleIndex = i
                i = i + 1
            Else
                ColExigeObservacao.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(41) = True Then
                ColTributoCompra.Visible = True
                ColTributoCompra.VisibleIndex = i
                i = i + 1
            Else
                ColTributoCompra.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(42) = True Then
                ColTempoEntregaAdicional.Visible = True
                ColTempoEntregaAdicional.VisibleIndex = i
                i = i + 1
            Else
                ColTempoEntregaAdicional.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(43) = True Then
                ColInventarionoFechamento.Visible = True
                ColInventarionoFechamento.VisibleIndex = i
                i = i + 1
            Else
                ColInventarionoFechamento.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(44) = True Then
                ColIntegracaoDigitot.Visible = True
                ColIntegracaoDigitot.VisibleIndex = i
                i = i + 1
            Else
                ColIntegracaoDigitot.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(45) = True Then
                ColMedidorFluxoDigitot.Visible = True
                ColMedidorFluxoDigitot.VisibleIndex = i
                i = i + 1
            Else
                ColMedidorFluxoDigitot.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(46) = True Then
                ColIntegracaoChoppControl.Visible = True
                ColIntegracaoChoppControl.VisibleIndex = i
                i = i + 1
            Else
                ColIntegracaoChoppControl.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(47) = True Then
                ColProdutoHappyHour.Visible = True
                ColProdutoHappyHour.VisibleIndex = i
                i = i + 1
            Else
                ColProdutoHappyHour.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(48) = True Then
                ColAbateProdutoHappyHour.Visible = True
                ColAbateProdutoHappyHour.VisibleIndex = i
                i = i + 1
            Else
                ColAbateProdutoHappyHour.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(49) = True Then
                ColCodigoHappyHour.Visible = True
                ColCodigoHappyHour.VisibleIndex = i
                i = i + 1
            Else
                ColCodigoHappyHour.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(50) = True Then
                ColMenordeIdade.Visible = True
                ColMenordeIdade.VisibleIndex = i
                i = i + 1
            Else
                ColMenordeIdade.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(51) = True Then
                ColTextoBotaoPocket.Visible = True
                ColTextoBotaoPocket.VisibleIndex = i
                i = i + 1
            Else
                ColTextoBotaoPocket.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(52) = True Then
                ColBloquearPreco.Visible = True
                ColBloquearPreco.VisibleIndex = i
                i = i + 1
            Else
                ColBloquearPreco.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(53) = True Then
                ColAtualizacaoPreco.Visible = True
                ColAtualizacaoPreco.VisibleIndex = i
                i = i + 1
            Else
                ColAtualizacaoPreco.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(54) = True Then
                ColNovoPreco.Visible = True
                ColNovoPreco.VisibleIndex = i
                i = i + 1
            Else
                ColNovoPreco.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(55) = True Then
                ColIAT.Visible = True
                ColIAT.VisibleIndex = i
                i = i + 1
            Else
                ColIAT.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(56) = True Then
                ColIPPT.Visible = True
                ColIPPT.VisibleIndex = i
                i = i + 1
            Else
                ColIPPT.Visible = False
            End If
            ' Items 57 and 58 each drive their own column; checking one leaves the other's
            ' visibility untouched.
            If chklstOpcoes.GetItemChecked(57) = True Then
                ColDataAtualizacaoNaoExibirnoCardapio.Visible = True
                ColDataAtualizacaoNaoExibirnoCardapio.VisibleIndex = i
                i = i + 1
            Else
                ColDataAtualizacaoNaoExibirnoCardapio.Visible = False
            End If


            If chklstOpcoes.GetItemChecked(58) = True Then
                ColAtualizacaoNaoExibirnoCardapio.Visible = True
                ColAtualizacaoNaoExibirnoCardapio.VisibleIndex = i
                i = i + 1
            Else
                ColAtualizacaoNaoExibirnoCardapio.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(59) = True Then
                ColPeriodicidadeInventario.Visible = True
                ColPeriodicidadeInventario.VisibleIndex = i
                i = i + 1
            Else
                ColPeriodicidadeInventario.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(60) = True Then
                ColOrdemTouch.Visible = True
                ColOrdemTouch.VisibleIndex = i
                i = i + 1
            Else
                ColOrdemTouch.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(61) = True Then
                ColMaisVendidos.Visible = True
                ColMaisVendidos.VisibleIndex = i
                i = i + 1
            Else
                ColMaisVendidos.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(62) = True Then
                ColOrdemMaisVendidos.Visible = True
                ColOrdemMaisVendidos.VisibleIndex = i
                i = i + 1
            Else
                ColOrdemMaisVendidos.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(63) = True Then
                ColPlanodeContas.Visible = True
                ColPlanodeContas.VisibleIndex = i
                i = i + 1
            Else
                ColPlanodeContas.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(64) = True Then
                ColPlanodeContas2.Visible = True
                ColPlanodeContas2.VisibleIndex = i
                i = i + 1
            Else
                ColPlanodeContas2.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(65) = True Then
                ColImprimirMonitor.Visible = True
                ColImprimirMonitor.VisibleIndex = i
                i = i + 1
            Else
                ColImprimirMonitor.Visible = False
            End If

            If chklstOpcoes.GetItemChecked(66) = True Then
                ColNaoExibirnoCardapio.Visible = True
                ColNaoExibirnoCardapio.VisibleIndex = i
                i = i + 1
            Else
                ColNaoExibirnoCardapio.Visible = False
            End If

            ' Item 67 is the last index read, so the checklist needs at least 68 items; with
            ' everything checked this column takes VisibleIndex 67, for 68 visible columns in all.
            If chklstOpcoes.GetItemChecked(67) = True Then
                ColNaoVendavel.Visible = True
                ColNaoVendavel.VisibleIndex = i
                i = i + 1
            Else
                ColNaoVendavel.Visible = False
            End If

            ' Redraws the view with the new grouping and column layout; since the source was set
            ' to Nothing above, there are no rows to show yet.
            GridView1.RefreshData()

            FrmEvento()


        Catch ex As Exception
            ' Any exception stops the walk where it occurs: the message is shown, columns not yet
            ' reached keep their earlier visibility and position, and the data source stays
            ' detached.
            MsgBox(ex.Message)
        End Try

        Return AjustaGrid

    End Function

#End Region

#Region "BOTOES"

    ''' <summary>
    ''' Loads the report with True; the layout-restore handlers call the same method with False
    ''' right after applying a layout, and in this file that flag is the only difference between the
    ''' two paths.
    ''' </summary>
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click

        Try

            CarregaRelatorio(True)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub btSalvaLeiaute_Click(sender As System.Object, e As System.EventArgs) Handles btSalvaLeiaute.Click

        Try

            ' The save dialog starts in the layout folder with RelatórioCardapio as the suggested
            ' name and only .xml offered; an empty result saves nothing.
            Dim Arquivo As String = ProcuraArquivoSalvar("RelatórioCardapio", "C:\Ms\Misterchefnet\Relatorios\Leiaute", "Arquivos XML (*.xml)|*.xml")

            If SeVazio(Arquivo) = False Then

                ' The chosen full path goes in the third argument with an empty name and False,
                ' whereas the default save passes a name, a folder and True; on failure no message
                ' is shown and the handler just exits.
                If SaveLeiauteRelatorio(GridView1, "", Arquivo, False) Then
                    MsgBox("Leiaute salvo com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
                Else
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btSalvaPadrao_Click(sender As System.Object, e As System.EventArgs) Handles btSalvaPadrao.Click

        Try

            ' Writes the default layout under a fixed folder and name; btFiltrarPadrao reads that
            ' same folder and name joined into one path, so the two must change together.
            If SaveLeiauteRelatorio(GridView1, "RelatórioCardapio.xml", "C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\", True) Then
                MsgBox("Leiaute salvo com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btFiltrarSelecionaLeiaute_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrarSelecionaLeiaute.Click

        Try

            ' Uses the same folder and .xml filter as the layout save, so files saved there can be
            ' picked here.
            Dim Arquivo As String = ProcuraArquivo("RelatórioCardapio", "C:\Ms\Misterchefnet\Relatorios\Leiaute", "Xml files (*.xml)|*.xml")

            If SeVazio(Arquivo) = False Then

                ' The layout is applied before the report loads so the data appears in the
                ' restored grouping and columns; if applying fails, the report is not loaded at
                ' all.
                If RestoreLeiauteRelatorio(GridView1, Arquivo, False) = False Then
                    MsgBox("Erro ao atribuir leiaute !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Sub
                End If

                Me.CarregaRelatorio(False)

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btFiltrarPadrao_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrarPadrao.Click

        Try

            ' Fixed path of the default layout written by btSalvaPadrao; the report loads only
            ' when this restore returns True.
            If RestoreLeiauteRelatorio(GridView1, "C:\Ms\MisterChefNet\Relatorios\Leiaute\Padrão\RelatórioCardapio.xml", False) = False Then
                MsgBox("Erro ao atribuir leiaute !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If

            Me.CarregaRelatorio(False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checks every item of the options list from index 0 to the last, so the next AjustaGrid run
    ''' adds both grouping levels and every optional column.
    ''' </summary>
    Private Sub StiButton1_Click(sender As System.Object, e As System.EventArgs)

        Try

            For i As Integer = 0 To chklstOpcoes.Items.Count - 1

                chklstOpcoes.SetItemChecked(i, True)

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            ' Errors raised while closing are caught without a message, unlike most handlers here.
            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprime40Coluna_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime40Coluna.ItemClick

        Try

            ' Passes False, while the menu item with Codigo in its name calls the same method with
            ' True; the 80-column print takes no argument.
            Imprime40Colunas(False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnMenuImprime80Coluna_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime80Coluna.ItemClick

        Try

            Imprime80Colunas()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprime40ColunaCodigo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime40ColunaCodigo.ItemClick

        Try

            Imprime40Colunas(True)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            ' DataRowCount counts data rows, not group rows, so an empty result is refused with a
            ' warning instead of exported. The file name is RLTCardapio, then ArmazenaDataExporta
            ' and ArmazenaLojaExporta, then the extension, shared by all three exports.
            If GridView1.DataRowCount > 0 Then
                ' Excel export receives the grid control, while the HTML and text exports receive
                ' GridView1.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCardapio" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try

            ' Same empty check and file name rule as the Excel export, but here errors are caught
            ' without a message.
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCardapio" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick

        Try

            ' The text export passes two more arguments than the HTML export, an empty string and
            ' True, after its filter.
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCardapio" & Me.ArmazenaDataExporta & Me.ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click

        Try

            ' Only delegates; MarcaLojaDesmarca owns the flag and the caption, and its errors are
            ' discarded here.
            MarcaLojaDesmarca()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Writes the current ArmazenaMarcado into the Marcar cell of every data row of GridView5, then
    ''' flips the flag and sets the caption to the action the next click performs. Example: with the
    ''' flag True, all rows become True, the caption reads Desmarca Todas and the flag becomes
    ''' False, so the next click clears them.
    ''' </summary>
    Private Sub MarcaLojaDesmarca()

        Try

            ' Row handles 0 to DataRowCount - 1 cover the data rows; with no rows the loop is
            ' skipped, but the flag and caption still flip below.
            For i As Integer = 0 To GridView5.DataRowCount - 1

                GridView5.SetRowCellValue(i, "Marcar", Me.ArmazenaMarcado)

            Next

            ' The caption follows the flag's value before the flip, so text and flag stay paired:
            ' Desmarca Todas goes with False, Marca Todas with True.
            If Me.ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                Me.ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                Me.ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
