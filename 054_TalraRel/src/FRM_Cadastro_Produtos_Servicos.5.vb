' Screen routines for the product and service registration form: they clear every field to a
' blank-record state, switch the toolbar between browsing and insert mode, set which panels are
' expanded, start an insert and finish a save. ComecaUpdate begins an insert only when insere is
' True. It sets gravando, switches the toolbar with ToolBarDisabled, unlocks and clears the form
' through FrmErase, and disables the supplier panel. FinalizaGravacao reverses this: it clears
' gravando, restores the toolbar, reloads the saved record by its code, locks the code field and
' refocuses the matching grid row. Shared state includes insere, gravando, finaliza,
' TributoAnterior, TributoCompraAnterior and the Previous* fields.
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports ClassesMisterChefNet
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet.Ibpt
Imports System.Drawing.Imaging
Imports Controles.Classes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas de Tela"

    ''' <summary>
    ''' Puts every input into the state of a new, empty record, including the fiscal user control
    ''' and the entry-side tax fields. Any exception is shown in a message box, and every reset
    ''' after the failing line is skipped, so the form can be left partly cleared.
    ''' </summary>
    Private Sub FrmErase()
        Try
            Me.chkCodigoBarras.Checked = False
            txtCfopCompra.Text = ""
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            Me.txtCodigoProduto.Text = ""
            Me.txtCodigoReferencia.Text = ""
            Me.txtNomeProduto.Text = ""
            Me.btnTouch.Text = ""
            Me.btnTouch.Image = Nothing
            Me.PctProduto.Image = Nothing
            Me.txtDescricaoProduto.Text = ""
            ' Money fields get the comma-decimal literal "0,00" here, while the later fiscal
            ' fields use FormataPreco(0) instead.
            Me.txtPrecoCompra.Text = "0,00"
            Me.txtPrecoSaida.Text = "0,00"
            Me.txtPrecoVenda.Text = "0,00"
            Me.txtMargemLucro.Text = "0"
            Me.txtGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.cbLocalImpressao.SelectedIndex = 0
            Me.txtFornecedor.Text = ""
            Me.txtFornecedor.Tag = ""
            Me.chkNaoExibirCardapio.Checked = False
            Me.chkPesavel.Checked = False
            Me.chkProdutoComposto.Checked = False
            Me.chkProcessado.Checked = False
            Me.chkExibiComoAdicional.Checked = False
            Me.txtEstoque.Text = "0"
            Me.txtEstoqueTotal.Text = "0"
            Me.txtUnidadeVenda.Text = ""
            ' The factor starts at 1 rather than 0, unlike the quantity fields around it. The
            ' Integer reaches Text through implicit conversion.
            Me.txtFator.Text = 1
            Me.txtQuantidadeEstoque.Text = "0"
            Me.txtUnidadeCompra.Text = ""
            Me.txtQuantidadeMinima.Text = 0
            Me.txtDataUltimaCompra.Text = ""
            Me.txtQuantidadeEncomendada.Text = "0"
            Me.txtPeriodicidadeInventario.Text = ""
            Me.txtQuantidadeMaximaVenda.Text = ""
            Me.txtTeclaTerminal.Text = ""
            Me.txtPontosFidelidade.Text = "0,00"
            Me.txtCreditosPromoter.Text = "0,00"

            Me.chkAuditoria.Checked = False
            Me.ChkComplemento.Checked = False
            Me.ChkDescontoAutomatico.Checked = False
            Me.chkExigeObservacao.Checked = False
            Me.chkPermitirVendaFracionada.Checked = False
            ' These five flags default to checked, so a blank record starts with service and
            ' consumption charging and all three print options on.
            Me.chkCobrarServico.Checked = True
            Me.chkCobrarConsumacao.Checked = True
            Me.chkImprimir_Boqueta.Checked = True
            Me.chkImprimirMonitor.Checked = True
            Me.chkImprimir_Ticket_1a1.Checked = True
            Me.chkContabilizarTicketMedio.Checked = False

            UcDadosFiscais1.txtTextoFiscal.Text = ""
            UcDadosFiscais1.txtImposto.Text = "0,00"
            UcDadosFiscais1.cbTributo.SelectedIndex = 0
            Me.cbTributoCompra.SelectedIndex = 0

            Me.txtSetor.Text = ""
            Me.txtReceita.Text = ""
            Me.txtValidade1.Text = ""
            Me.txtValidade2.Text = ""
            Me.txtTextoBotao.Text = ""
            Me.txtQuantidadeMaximaAdicionais.Text = 0

            ' The three colour editors get fixed defaults: two explicit RGB values and the named
            ' colour Navy.
            Me.ColorEdit1.Color = Color.FromArgb(67, 97, 161)
            Me.ColorEdit2.Color = Color.FromArgb(135, 206, 250)
            Me.ColorEdit3.Color = Color.FromName("Navy")

            Me.txtOrdemSubgrupo.Text = ""
            ' Each Previous* field is cleared together with its edit, so the pair starts equal on
            ' a blank record.
            PreviousOrdemSubgrupo = ""

            Me.chkMaisVendido.Checked = False
            PreviousMaisVendido = False
            Me.txtOrdemMaisVendido.Text = ""
            PreviousOrdemMaisVendido = ""

            Me.txtCST.Text = ""
            Me.txtCSOSN.Text = ""
            txtIPI.Text = FormataPreco(0)
            Me.txtReducaoICMS.Text = FormataPreco(0)
            chkProdutoMarkentig.Checked = False
            txtnDiasProdutoMarketing.Text = 0
            txtTempoEntregaAdicional.Text = 0
            chkNaoEstoqueOnLine.Checked = False
            chkInventario.Checked = False
            chkDigitot.Checked = False
            txtDigitotMedidor.Text = ""


            chkChoppControl.Checked = False
            txtLinhaWisr.Text = ""
            txtCodigoExportacao.Text = ""
            chkProdutoHappyHour.Checked = False
            chkAbateProdutoHappyHour.Checked = False
            txtCodigoHappyHour.Text = ""
            chkMenorIdade.Checked = False
            btnTouch.Text = ""

            txtTextoPocket.Text = ""

            txtPontoDesconto.Text = FormataPreco(0)

            chkBloquearPreco.Checked = False

            txtDataAtualizacaoPreco.Text = ""
            txtNovoPreco.Text = ""


            txtDataAtualizacaoNaoExibirnoCardapio.Text = ""
            chkAtualizacaoNaoExibirCardapio.Checked = False

            ' Price, new-price and margin edits and the margin button are unlocked here, so a
            ' cleared form is editable whatever state the previously shown record left them in.
            txtPrecoVenda.ReadOnly = False
            txtDataAtualizacaoPreco.ReadOnly = False
            txtNovoPreco.ReadOnly = False
            txtMargemLucro.ReadOnly = False
            btCalcularMargemLucro.Enabled = True
            ' These two combos default to index 2, unlike the other combos here, which go to index
            ' 0.
            UcDadosFiscais1.cbIAT.SelectedIndex = 2
            UcDadosFiscais1.cbIPPT.SelectedIndex = 2

            ' Both previous-tax markers restart at "I" together with the tax combos reset above.
            TributoAnterior = "I"
            TributoCompraAnterior = "I"


            txtPlano1.Text = ""
            txtPlano2.Text = ""

            chkNaoVendavel.Checked = False

            chkPromoHabilitado.Checked = False
            ' Promotion dates, times and price are emptied through EmBranco rather than by
            ' assigning Text directly.
            EmBranco(txtPromoDataInicio)
            EmBranco(txtPromoDataFim)
            EmBranco(txtPromoHoraInicio)
            EmBranco(txtPromoHoraFim)
            chkPromoDomingo.Checked = False
            chkPromoSegunda.Checked = False
            chkPromoTerca.Checked = False
            chkPromoQuarta.Checked = False
            chkPromoQuinta.Checked = False
            chkPromoSexta.Checked = False
            chkPromoSabado.Checked = False
            EmBranco(txtPromoPreco)
            chkPromoPercentual.Checked = False
            chkVenderEmPromocao.Checked = False
            chkExibeAdicional.Checked = False
            chkAdicionalApenasCascata.Checked = False
            chkApenasUmAdicional.Checked = False
            chkNaoVenderAdicional.Checked = False
            UcDadosFiscais1.txtNCM.Text = ""
            UcDadosFiscais1.txtAliquotaPISPer.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaPISValor.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaCOFINSPer.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaCOFINSValor.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaPISPerMultiplos.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaPISValorMultiplos.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaCOFINSPerMultiplos.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaCOFINSValorMultiplos.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaIPIPerMultiplos.Text = FormataPreco(0)
            UcDadosFiscais1.txtAliquotaIPIValorMultiplos.Text = FormataPreco(0)
            UcDadosFiscais1.cbTipoCalculoIPIMultiplos.SelectedIndex = 0
            UcDadosFiscais1.txtInicioVigenciaPISMultiplos.Text = ""
            UcDadosFiscais1.txtFimVigenciaPISMultiplos.Text = ""
            UcDadosFiscais1.txtInicioVigenciaCOFINSMultiplos.Text = ""
            UcDadosFiscais1.txtFimVigenciaCOFINSMultiplos.Text = ""
            Me.txtQuantidadeMinimaAdicionais.Text = 0

            ' The item type is chosen by its value "00", not by position.
            UcDadosFiscais1.cbTipoItem.SelectedValue = "00"

            finaliza = False


            UcDadosFiscais1.txtCstPIS.Text = ""
            UcDadosFiscais1.txtCstPISMultiplos.Text = ""
            ' PIS and COFINS calculation-type combos and rate fields start disabled.
            ' FinalizaGravacao re-enables only the combos, and only when the matching CST is "49"
            ' or "99".
            UcDadosFiscais1.cbTipoCalculoPIS.Enabled = False
            UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = 0
            UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = False
            UcDadosFiscais1.cbTipoCalculoPISMultiplos.SelectedIndex = 0
            UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
            UcDadosFiscais1.txtAliquotaPISValor.Enabled = False
            UcDadosFiscais1.txtCstCOFINS.Text = ""
            UcDadosFiscais1.txtCstCOFINSMultiplos.Text = ""
            UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = False
            UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = 0
            UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = False
            UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.SelectedIndex = 0
            UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
            UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False


            UcDadosFiscais1.txtRedBaseICMS.Text = FormataPreco(0)
            UcDadosFiscais1.txtCFOP_Entrada.Text = ""
            UcDadosFiscais1.cbCST_DadosFiscais.SelectedIndex = 0
            UcDadosFiscais1.cbCSOSN_DadosFiscais.SelectedIndex = 0

            '-Aba Produtos/Dados Fiscais - Entrada
            txtCSTPISEntrada.Text = ""
            ' The entry-side PIS/COFINS controls follow the same pattern: combos and rate fields
            ' disabled, combos at index 0 and rates zeroed.
            cbTipoCalculoPisEntrada.Enabled = False
            cbTipoCalculoPisEntrada.SelectedIndex = 0
            txtAliquotaPISPerEntrada.Enabled = False
            txtAliquotaPISValorEntrada.Enabled = False
            txtCSTCOFINSEntrada.Text = ""
            cbTipoCalculoCofinsEntrada.Enabled = False
            cbTipoCalculoCofinsEntrada.SelectedIndex = 0
            txtAliquotaCOFINSPerEntrada.Enabled = False
            txtAliquotaCOFINSValorEntrada.Enabled = False
            txtAliquotaPISPerEntrada.Text = FormataPreco(0)
            txtAliquotaPISValorEntrada.Text = FormataPreco(0)
            txtAliquotaCOFINSPerEntrada.Text = FormataPreco(0)
            txtAliquotaCOFINSValorEntrada.Text = FormataPreco(0)

            '-Aba Preço por Setor
            chkPermitirIdentificacao.Checked = False
            txtPrecoSetor.Text = FormataPreco(0)
            txtPorcentagemSetor.Text = FormataPreco(0)
            ' The sector price grid is unbound here. The PIS and COFINS grids in the fiscal
            ' control are unbound at the end, so no rows from the previous record stay visible.
            GridPrecoSetores.DataSource = Nothing
            chkExibirHappyHour.Checked = False

            UcDadosFiscais1.txtNaturezaReceita.Text = ""
            UcDadosFiscais1.txtCodigoServicoAbrasf.Text = ""
            UcDadosFiscais1.txtExigibilidadeIss.Text = ""
            UcDadosFiscais1.chkIndicadorIncentivoFiscal.Checked = False

            UcDadosFiscais1.gcPIS.DataSource = Nothing
            UcDadosFiscais1.gcCOFINS.DataSource = Nothing
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Applies MudaCorFundoTxt to six fields, from the product code to the ordered quantity.
    ''' Exceptions are swallowed, so a failure silently leaves the remaining fields unchanged.
    ''' </summary>
    Private Sub CorFundo()
        Try
            Call MudaCorFundoTxt(Me.txtCodigoProduto)
            Call MudaCorFundoTxt(Me.txtGrupo)
            Call MudaCorFundoTxt(Me.txtSubgrupo)
            Call MudaCorFundoTxt(Me.txtQuantidadeEstoque)
            Call MudaCorFundoTxt(Me.txtDataUltimaCompra)
            Call MudaCorFundoTxt(Me.txtQuantidadeEncomendada)
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Insert-mode toolbar. The New button's caption becomes "Gravar Nova Ficha". Cancel is enabled
    ''' on F4. Save and Delete are disabled, and Save loses its shortcut. Declared as a Function but
    ''' returns no value.
    ''' </summary>
    Private Function ToolBarDisabled()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = 0
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.Enabled = False

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Browsing-mode toolbar, the mirror of ToolBarDisabled. It restores the New caption, disables
    ''' Cancel and removes its F4 shortcut, and re-enables Save on F5 and Delete.
    ''' </summary>
    Private Function ToolBarEnabled()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = 0
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.Enabled = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Expands every listed panel except the stock panel, which is collapsed. Exceptions are
    ''' ignored.
    ''' </summary>
    Private Sub panelCollapsed()
        Try
            OutlookPanelProducao.Collapsed = False
            OutlookPanelEstoque.Collapsed = True
            OutlookPanelGeral.Collapsed = False
            OutlookPanelFiscal.Collapsed = False
            OutlookPanelBalanca.Collapsed = False
            OutlookPanelTouch.Collapsed = False
            OutlookPanelComposicao.Collapsed = False
            OutlookPanelEstoqueAux.Collapsed = False
            OutlookPanelFoto.Collapsed = False
            OutlookPanelSintegra.Collapsed = False
            OutlookPanelIntegracao.Collapsed = False
            OutlookPanelEntrega.Collapsed = False
            otlpnlPromocao.Collapsed = False
            OutlookPanelHappyHour.Collapsed = False
            OutlookPanelPocket.Collapsed = False
            OutlookPanelAjustaPreco.Collapsed = False
            OutlookPrecoSetor.Collapsed = False
            OutlookForncedor.Collapsed = False

        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts an insert only when insere is True. Otherwise it shows "Acesso negado !", unless
    ''' arzLoad is True, which suppresses the message for calls made during loading.
    ''' </summary>
    Private Sub ComecaUpdate(ByVal arzLoad As Boolean)
        Try
            If insere = True Then
                gravando = True
                ToolBarDisabled()
                Me.txtCodigoProduto.ReadOnly = False
                FrmErase()
                ' The code field is unlocked before clearing, so the user can type the code of the
                ' new record.
                LimpaeFoco(Me.txtCodigoProduto, False)
                If insere = True Then
                    ' The supplier panel stays disabled during an insert. It is re-enabled only
                    ' when FinalizaGravacao reaches its success line.
                    OutlookForncedor.Enabled = False
                    OutlookForncedor.Collapsed = False
                End If
                CarregaFornecedores()
            Else
                If arzLoad = False Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when execution reaches the success line after the grid refresh. Any
    ''' exception, a failed GradePreenche, or the Config.TemWEB branch leaves ret False.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Dim ret As Boolean = False
        Try
            gravando = False
            ToolBarEnabled()
            ' Reloads the just-saved record by the code in the field, then locks that field again
            ' so the key cannot be edited while browsing.
            SelecionaRegistro(Me.txtCodigoProduto.Text, False)
            Me.txtCodigoProduto.ReadOnly = True
            If Config.TemWEB Then
                ' With Config.TemWEB set, the grid is unbound and the jump skips the success line.
                ' The function then returns False and the supplier panel stays disabled.
                Me.GridControl2.DataSource = Nothing
                GoTo final
            Else
                ' If GradePreenche reports failure, the function returns False before any row is
                ' focused.
                If GradePreenche() = False Then
                    ret = False
                    GoTo final
                End If
                If GridView2.RowCount = 0 Then
                Else
                    Dim ct As Integer
                    ' Linear scan over the display text of the "Código Produto" column. The first
                    ' match gets focus; for example, if code "105" is in row 3, FocusedRowHandle
                    ' becomes 3. No match leaves the focus unchanged.
                    For ct = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(ct, "Código Produto") = Me.txtCodigoProduto.Text Then
                            GridView2.FocusedRowHandle = ct
                            Exit For
                        End If
                    Next
                End If
            End If
            ret = True
            OutlookForncedor.Enabled = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            ' The Finally block runs on every path, including exceptions and both jumps to final.
            ' It re-enables each calculation-type combo whose CST is "49" or "99". It never
            ' disables one, so combos left enabled stay enabled.
            If Me.UcDadosFiscais1.txtCstPIS.Text = "49" Or Me.UcDadosFiscais1.txtCstPIS.Text = "99" Then
                Me.UcDadosFiscais1.cbTipoCalculoPIS.Enabled = True
            End If

            If Me.UcDadosFiscais1.txtCstCOFINS.Text = "49" Or Me.UcDadosFiscais1.txtCstCOFINS.Text = "99" Then
                Me.UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = True
            End If

            If Me.UcDadosFiscais1.txtCstPISMultiplos.Text = "49" Or Me.UcDadosFiscais1.txtCstPISMultiplos.Text = "99" Then
                Me.UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = True
            End If

            If Me.UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "49" Or Me.UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "99" Then
                Me.UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = True
            End If
        End Try
' Both early exits land here. Return comes after the Try block, so the Finally block has already
' run.
final:
        Return ret
    End Function

#End Region

End Class
