' Drives the product and service registration form: on load it resets and styles the fields,
' applies license and configuration switches, fills the product grid and shows the selected
' product. It can also open straight into insert mode, prefilled from the module-level arz values
' when arzNewRowNFe is set. Insert mode and browse mode are toggled through the shared gravando
' flag, ComecaUpdate and FinalizaGravacao, which swap the toolbar state and the code field's
' ReadOnly flag. The linha field carries the grid row between the initial selection and later grid
' refills. Web installations skip the grid fill, field locking and configuration checks at load
' and clear the grid's DataSource after saving.
Imports System.Data.OleDb
Imports ClassesSelleRioNet
Imports TalraRel.Util
Imports VintaSoft.Twain
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Closes the form whenever FrmLoad reports failure; exceptions from the close itself are
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Revendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not FrmLoad() Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The result starts False and stays False on any exception, so an error shows a message box
    ''' and then the Load handler closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Field reset, background colours, panel layout and search mode are set before
            ' FrmLayout and before any record is selected.
            AjusteProduto()

            FrmErase()
            CorFundo()

            gravando = False

            panelCollapsed()
            cBoxPesquisa.SelectedIndex = 1

            If Not FrmLayout() Then
                FrmLoad = False
                Exit Function
            End If

            ' On web installations the function returns True here, so grid filling, NFe prefill
            ' and the lock settings below never run for them.
            If Not UsarCLS.TemWEB Then
                btRestaurar.Visible = True
            Else
                FrmLoad = True
                Exit Function
            End If

            If Not GradePreenche() Then
                FrmLoad = False
                Exit Function
            End If

            ' Stores the first selected row handle in linha; GradePreenche later uses it to
            ' restore focus, and its "Código Produto" text picks the record to display.
            If GridView2.RowCount <> 0 Then
                linha = GridView2.GetSelectedRows()(0)
                Call SelecionaRegistro(CStr(GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")), False)
            End If


            ' Without NFe prefill, an empty grid opens insert mode directly. ComecaUpdate(True)
            ' does nothing silently if insere is False.
            If Not arzNewRowNFe Then
                If GridView2.DataRowCount = 0 Then
                    ComecaUpdate(True)
                End If
            Else
                ' ComecaUpdate erases the fields first, so the prefill must come after it. The
                ' sale unit is filled from arzUnCompra, the same value as the purchase unit.
                Call ComecaUpdate(True)
                txtNomeProduto.Text = UCase(arzNomeProdutoNfe)
                txtCodigoReferencia.Text = UCase(arzCodigoRefNFe)
                txtFornecedor.Text = UCase(arzFornecedorNFe)
                txtFornecedor.Tag = UCase(arzCodFornecedorNFe)
                txtUnidadeCompra.Text = UCase(arzUnCompra)
                txtUnidadeVenda.Text = UCase(arzUnCompra)
            End If

            ' If this configuration read reports failure, FrmLoad returns False and the form
            ' closes; on success Retorno1 and Retorno2 hold the two lock flags read afterwards.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoMDB, "SELECT [Bloqueia Produto], [Bloqueia Especial] FROM [Configurações Controles]", False, True, "Bloqueia Produto", "Bloqueia Especial") Then

                ' User code "9999" bypasses both lock levels but still gets the focus on the code
                ' field.
                If UsarCLS.ConfigUsuarioCodigo = "9999" Then
                    LimpaeFoco(txtCodigoProduto, False)
                    FrmLoad = True
                    Exit Function
                End If

                If CBool2(UsarCLS.Retorno1) Then
                    FrmBloqueado()
                End If
                If CBool2(UsarCLS.Retorno2) Then
                    FrmBloqueadoE()
                End If
                LimpaeFoco(txtCodigoProduto, False)
                FrmLoad = True

            Else
                FrmLoad = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when every toggle below ran without an exception.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = False
        Try

            ' The promotion panel appears only when ComPromo returns True, so its fields are
            ' hidden rather than disabled otherwise.
            If ComPromo() Then
                otlpnlPromocao.Visible = True
            Else
                otlpnlPromocao.Visible = False
            End If

            If Not Licenca_Multilojas Then
                BloqueiaMenu(PbMenuCopiarEstoqueLoja)
            Else
                DesbloqueiaMenu(PbMenuCopiarEstoqueLoja, Shortcut.None)
            End If

            ' The block-price checkbox is usable only when the multi-store setting to not import
            ' sale prices is on.
            If UsarCLS.Config_MultiLojas_Nao_Importar_Preco_Venda Then
                chkBloquearPreco.Enabled = True
            Else
                chkBloquearPreco.Enabled = False
            End If

            FrmLayout = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A non-empty quick search text replaces the full reload with FiltraGrade and counts as
    ''' success without checking the filter result.
    ''' </summary>
    Private Function GradePreenche() As Boolean
        GradePreenche = False
        Try

            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                GradePreenche = True
                Exit Function
            End If

            ' The stored procedure receives the current store, formatted by C_numCampo, appended
            ' to the command text; a failed load makes the whole function return False.
            If GridLoadModulo(UsarCLS.ConexaoDados, Me.GridControl2, "Execute Produtos_Carrega_Grade " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB) Then
                GradePreenche = True
            Else
                GradePreenche = False
                Exit Function
            End If

            ' An empty grid moves focus to the quick search box so the user can type a search
            ' straight away.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
            Else

                GridControl2.Visible = True
                GridControl2.Focus()
                ' Any failure while restoring focus to the row stored in linha is ignored, so the
                ' refill still counts as successful.
                Try
                    GridView2.FocusedRowHandle = CInt(linha)
                Catch ex As Exception
                    'Erro de linha
                End Try
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applied when the first lock flag is set; it disables the New and Delete menus and most
    ''' identity, stock and sales fields. The sale price, tax and promotion fields are not touched
    ''' here.
    ''' </summary>
    Private Sub FrmBloqueado()
        Try

            PbMenuNovo.Enabled = False
            PbMenuNovo.Shortcut = Nothing

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Nothing

            txtCodigoProduto.Enabled = False
            txtNomeProduto.Enabled = False
            txtDescricaoProduto.Enabled = False
            txtPrecoCompra.Enabled = False
            txtGrupo.Enabled = False
            txtSubgrupo.Enabled = False

            ' The menu-visibility checkbox is locked only when the "Peltebex" key under "Dados do
            ' Cliente" reads "0"; a missing key also defaults to "0".
            If Util.ConfigFile.Ler("Dados do Cliente", "Peltebex", "0", UsarCLS.arqConfig) = "0" Then
                chkNaoExibirCardapio.Enabled = False
            End If

            chkPesavel.Enabled = False
            chkProdutoComposto.Enabled = False
            chkProcessado.Enabled = False
            txtEstoque.Enabled = False
            txtEstoqueTotal.Enabled = False
            txtUnidadeVenda.Enabled = False
            txtFator.Enabled = False
            txtQuantidadeEstoque.Enabled = False

            txtUnidadeCompra.Enabled = False
            txtDataUltimaCompra.Enabled = False
            txtQuantidadeEncomendada.Enabled = False
            txtPeriodicidadeInventario.Enabled = False

            txtQuantidadeMaximaVenda.Enabled = False

            txtTeclaTerminal.Enabled = False

            txtPontosFidelidade.Enabled = False
            txtCreditosPromoter.Enabled = False

            ChkComplemento.Enabled = False
            ChkDescontoAutomatico.Enabled = False
            chkExigeObservacao.Enabled = False
            chkPermitirVendaFracionada.Enabled = False
            chkCobrarServico.Enabled = False
            chkCobrarConsumacao.Enabled = False
            chkImprimir_Boqueta.Enabled = False
            chkImprimirMonitor.Enabled = False
            chkImprimir_Ticket_1a1.Enabled = False
            chkContabilizarTicketMedio.Enabled = False

            txtSetor.Enabled = False
            txtReceita.Enabled = False
            txtValidade1.Enabled = False
            txtValidade2.Enabled = False

            txtTextoBotao.Enabled = False
            txtQuantidadeMaximaAdicionais.Enabled = False

            ColorEdit1.Enabled = False
            ColorEdit2.Enabled = False
            ColorEdit3.Enabled = False

            txtOrdemSubgrupo.Enabled = False
            txtOrdemMaisVendido.Enabled = False

            chkMenorIdade.Enabled = False
            txtTextoPocket.Enabled = False
            txtPontoDesconto.Enabled = False

            chkNaoVendavel.Enabled = False

            txtDataAtualizacaoNaoExibirnoCardapio.Enabled = False
            chkAtualizacaoNaoExibirCardapio.Enabled = False

            txtLinhaWisr.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applied when the second lock flag is set, independently of FrmBloqueado; it locks only the
    ''' three add-on options.
    ''' </summary>
    Private Sub FrmBloqueadoE()
        Try
            chkAdicionalApenasCascata.Enabled = False
            chkApenasUmAdicional.Enabled = False
            chkNaoVenderAdicional.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Brings every control back to the defaults of a blank record; it runs at load and again each
    ''' time insert mode starts.
    ''' </summary>
    Private Sub FrmErase()

        Try
            txtCfopCompra.Text = ""
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtCodigoProduto.Text = ""
            txtCodigoReferencia.Text = ""
            txtNomeProduto.Text = ""
            PButtonTouch.Text = ""
            PButtonTouch.Image = Nothing
            txtDescricaoProduto.Text = ""
            ' Money fields use a comma as the decimal separator, matching FormataPreco elsewhere.
            txtPrecoCompra.Text = "0,00"
            txtPrecoVenda.Text = "0,00"
            txtMargemLucro.Text = "0"
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            cbLocalImpressao.SelectedIndex = 0
            txtFornecedor.Text = ""
            txtFornecedor.Tag = ""
            chkNaoExibirCardapio.Checked = False
            chkPesavel.Checked = False
            chkProdutoComposto.Checked = False
            chkProcessado.Checked = False
            txtEstoque.Text = "0"
            txtEstoqueTotal.Text = "0"
            txtUnidadeVenda.Text = ""
            txtFator.Text = 1
            txtQuantidadeEstoque.Text = "0"

            txtUnidadeCompra.Text = ""
            txtQuantidadeMinima.Text = 0
            txtDataUltimaCompra.Text = ""
            txtQuantidadeEncomendada.Text = "0"
            txtPeriodicidadeInventario.Text = ""

            txtQuantidadeMaximaVenda.Text = "0"

            txtTeclaTerminal.Text = ""

            txtPontosFidelidade.Text = "0,00"
            txtCreditosPromoter.Text = "0,00"

            chkAuditoria.Checked = False
            ChkComplemento.Checked = False
            ChkDescontoAutomatico.Checked = False
            chkExigeObservacao.Checked = False
            chkPermitirVendaFracionada.Checked = False
            ' These print and charge options start checked, so a new product is billed for service
            ' and cover charge and printed by default unless the user unticks them.
            chkCobrarServico.Checked = True
            chkCobrarConsumacao.Checked = True
            chkImprimir_Boqueta.Checked = True
            chkImprimirMonitor.Checked = True
            chkImprimir_Ticket_1a1.Checked = True
            chkContabilizarTicketMedio.Checked = False

            txtTextoFiscal.Text = ""
            txtImposto.Text = "0,00"
            cbTributo.SelectedIndex = 0
            cbTributoCompra.SelectedIndex = 0

            txtSetor.Text = ""
            txtReceita.Text = ""
            txtValidade1.Text = ""
            txtValidade2.Text = ""

            txtTextoBotao.Text = ""
            txtQuantidadeMaximaAdicionais.Text = 0

            ColorEdit1.Color = Color.FromArgb(67, 97, 161)
            ColorEdit2.Color = Color.FromArgb(135, 206, 250)
            ColorEdit3.Color = Color.FromName("Navy")

            txtOrdemSubgrupo.Text = ""
            ' Each Previous value is cleared together with its control so the stored previous
            ' state matches the blank record.
            PreviousOrdemSubgrupo = ""
            chkMaisVendido.Checked = False
            PreviousMaisVendido = False
            txtOrdemMaisVendido.Text = ""
            PreviousOrdemMaisVendido = ""

            txtCST.Text = ""
            txtIPI.Text = FormataPreco(0)
            txtReducaoICMS.Text = FormataPreco(0)

            chkProdutoMarkentig.Checked = False
            txtnDiasProdutoMarketing.Text = 0
            txtTempoEntregaAdicional.Text = 0
            chkNaoEstoqueOnLine.Checked = False
            chkInventario.Checked = False

            chkDigitot.Checked = False
            txtDigitotMedidor.Text = ""
            chkChoppControl.Checked = False
            txtLinhaWisr.Text = ""

            chkProdutoHappyHour.Checked = False
            chkAbateProdutoHappyHour.Checked = False
            txtCodigoHappyHour.Text = ""

            chkMenorIdade.Checked = False

            PButtonTouch.Text = ""
            txtTextoPocket.Text = ""
            txtPontoDesconto.Text = FormataPreco(0)

            chkBloquearPreco.Checked = False
            txtDataAtualizacaoPreco.Text = ""
            txtNovoPreco.Text = ""


            txtDataAtualizacaoNaoExibirnoCardapio.Text = ""
            chkAtualizacaoNaoExibirCardapio.Checked = False

            ' Price and margin editing is reopened here in case it was set read-only for a
            ' previously shown record.
            Me.txtPrecoVenda.ReadOnly = False
            Me.txtDataAtualizacaoPreco.ReadOnly = False
            Me.txtNovoPreco.ReadOnly = False
            Me.txtMargemLucro.ReadOnly = False
            Me.btCalcularMargemLucro.Enabled = True

            ' Both combos reset to index 2, and both remembered tax codes reset to "I" together
            ' with the tax combos.
            cbIAT.SelectedIndex = 2
            cbIPPT.SelectedIndex = 2
            TributoAnterior = "I"
            TributoCompraAnterior = "I"

            txtPlano1.Text = ""
            txtPlano2.Text = ""

            chkNaoVendavel.Checked = False

            chkPromoHabilitado.Checked = False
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

            txtNCM.Text = ""
            finaliza = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions are ignored, so a styling error never stops the form from loading.
    ''' </summary>
    Private Sub CorFundo()
        Try
            MudaCorFundoTxt(txtCodigoProduto)
            MudaCorFundoTxt(txtGrupo)
            MudaCorFundoTxt(txtSubgrupo)
            MudaCorFundoTxt(txtQuantidadeEstoque)

            MudaCorFundoTxt(txtDataUltimaCompra)
            MudaCorFundoTxt(txtQuantidadeEncomendada)
        Catch ex As Exception
            'Erro de Tela  Tecnico já sabe
        End Try
    End Sub

    ''' <summary>
    ''' Puts the toolbar in insert mode: the New item is relabelled "Gravar Nova Ficha", Cancel gets
    ''' F4, and Save and Delete are disabled. The function has no return value, so it returns
    ''' Nothing.
    ''' </summary>
    Private Function ToolBarDisabled()
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Nothing

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Restores browse mode, the reverse of ToolBarDisabled: Cancel loses F4, Save is enabled with
    ''' F5, and Delete is enabled again.
    ''' </summary>
    Private Function ToolBarEnabled()
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Nothing
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Of the sixteen panels, only the stock panel starts collapsed; all the others open expanded.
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

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enters insert mode only when insere is True. arzLoad True suppresses the "access denied"
    ''' message, so the automatic call from FrmLoad fails silently.
    ''' </summary>
    Private Sub ComecaUpdate(ByVal arzLoad As Boolean)
        Try
            If Not insere Then

                If Not arzLoad Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If

                Exit Sub
            Else

            End If

            gravando = True

            ' Order matters: the toolbar and code field change first, then FrmErase clears the
            ' record and the code field receives focus for typing the new product code.
            ToolBarDisabled()
            txtCodigoProduto.ReadOnly = False
            FrmErase()
            LimpaeFoco(txtCodigoProduto, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode and redisplays the product whose code is still in txtCodigoProduto,
    ''' before the code field becomes read-only again.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            gravando = False

            ToolBarEnabled()
            SelecionaRegistro(Me.txtCodigoProduto.Text, False)
            txtCodigoProduto.ReadOnly = True

            ' On web installations the grid DataSource is only cleared here, with no reload.
            If UsarCLS.TemWEB Then
                'Caso seja WEB o DataSource é atualizado pelo WebService
                GridControl2.DataSource = Nothing
            Else
                'Caso não seja WEB atualiza o DataSource pela BD

                If Not GradePreenche() Then
                    FinalizaGravacao = False
                    Exit Function
                End If

                If GridView2.RowCount <> 0 Then

                    ' Linear scan over the refilled grid, which may be filtered by the quick
                    ' search text; it focuses the first row whose code matches. If none matches,
                    ' focus stays on the linha row restored by GradePreenche.
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código Produto") = txtCodigoProduto.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If
            End If

            FinalizaGravacao = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Class
