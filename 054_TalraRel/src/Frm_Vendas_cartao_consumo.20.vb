' Menu actions and helpers for a sales form that works by card or table. Most handlers first check
' ValidaEmDigitacao, then open a screen, print a report or change the open account, and end by
' returning focus to txtInputDado through LimpaeFoco. The heavier routines print the open-movement
' summary through the fiscal printer or a print file, find a customer's card number, and sell
' ingredient removals and extras for the last listed item through FRM_Especial. FRM_Especial is
' used through its properties: they are set before ShowDialog, read back after it closes, and
' reset in a Finally block. frmAlerta sets the alert label and the conference and X-reading
' buttons from the ECF state and the NF-e homologation flag.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


#Region "ResumoMovimento"
    ''' <summary>
    ''' Three routes after confirmation: a direct ECF report for one exact model string, a print
    ''' file in NFCe or SAT mode, or a management report on the fiscal printer. Every normal exit
    ''' calls LimpaeFoco; an exception only shows its message.
    ''' </summary>
    Private Sub ResumoMovimentoECF()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' DefaultButton2 makes No the default answer, so pressing Enter cancels the print.
            If MsgBox("Imprime resumo de movimento ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The model comparison is an exact, case-sensitive string match, so any other model
            ' name goes through the generic text route below.
            If ComCLS.UsandoECF And Config.Config_Perifericos_Modelo_ECF = "BEMATECH RESTAURANTE" Then
                UsarECF.RelatorioMovimentoAbertoECF(Config.Config_Perifericos_Modelo_ECF)
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' When EmiteMovimentoAbertoMC succeeds, the summary text is read afterwards from
            ' ComCLS.TextoCaixaECF; when it fails, nothing is printed and no message is shown.
            If ComCLS.EmiteMovimentoAbertoMC(Config.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", ComCLS.FrmVenda, Config.Config_Perifericos_Modelo_ECF) Then
                ' In NFCe or SAT mode the text goes to a print file instead of the fiscal printer.
                ' Blank or whitespace-only text skips both branches.
                If (Config.MODO_SISTEMA = ModoSistema.NFCe Or Config.MODO_SISTEMA = ModoSistema.SAT) And Not Trim(ComCLS.TextoCaixaECF) = "" Then
                    ComCLS.CriarArquivoImpressao(Config.ConexaoDadosLocal, "CAIXA", ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini", "", False)
                ElseIf Trim(ComCLS.TextoCaixaECF) <> "" Then
                    ' A failed management report only raises a warning; focus is still reset
                    ' below.
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Informativos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") = False Then
                        MsgBox("Erro ao gerar impresso de resumo de movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If
                End If
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "ProcuraCartao"
    ''' <summary>
    ''' Exceptions are discarded here, and the Boolean result of TelaProcuraCartao is not used.
    ''' </summary>
    Private Sub btnMenuProcuraCartaoPessoa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProcuraCartaoPessoa.ItemClick
        Try
            TelaProcuraCartao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the input box is empty and the operation label reads "Cartão" or "Mesa". The
    ''' Finally block calls LimpaeFoco on every path, including each early Return.
    ''' </summary>
    Private Function TelaProcuraCartao() As Boolean
        Try
            If txtInputDado.Text = "" Then
                txtInputDado.Enabled = False
            Else
                Return False
            End If
            If Not lblOperacoes.Text = "Cartão" And Not lblOperacoes.Text = "Mesa" Then
                Return False
            End If
            If TelaPesquisaCliente("", ClasseFuncoesGerais.ConfigLoja, True, "", "") = False Then
                Return False
            End If
            ' With the Sodexho setting on and a card number already held in
            ' Config.CartaoNumeroCFG, that number is used as is and the database card lookup is
            ' skipped.
            If Config.Config_Geral_Sodexho And Not Config.CartaoNumeroCFG = "" Then
                txtInputDado.Text = Config.CartaoNumeroCFG
                ' DoEvents lets the form process the messages raised by the text change before the
                ' function returns True.
                Application.DoEvents()
                Return True
            End If
            ' The lookup uses the store in Config.ClienteLojaCFG; on success the card number is
            ' read from ComCLS.Retorno1. Exit Function here returns the default False.
            If ComCLS.ClienteProcuraCartao(Config.ConexaoDados, ClasseFuncoesGerais.ConfigLoja, Config.ClienteLojaCFG, False) = False Then
                MsgBox("O cartão do cliente não foi encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            txtInputDado.Text = ComCLS.Retorno1
            Application.DoEvents()
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function
#End Region

#Region "ProdutoAgrupado"
    Private Sub btnMenuExibeProdutoAgrupado_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExibeProdutoAgrupado.ItemClick
        Try
            ' Acts only in "Código" mode, passing the current table and the totals text to the
            ' grouped-products screen. Focus is reset whatever that screen returns.
            If lblOperacoes.Text = "Código" Then
                If TelaProdutoAgrupado(txtMesa.Text, txtSubtotal.Text, txtServico.Text, txtTotal.Text) = False Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LeituraX"
    Private Sub btnMenuFiscalLeituraX_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLeituraX.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The X reading gets the input box itself, not its text.
            RelatorioLeituraX(txtInputDado)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "BotaoConfiguracao"
    Private Sub btnMenuConfiguracaoGeral_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracaoGeral.ItemClick
        Try
            BotaoDeConfiguracao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the settings screen confirms and PageLoad(False) reloads the
    ''' configuration. A failed reload shows a message and falls through to the default False.
    ''' </summary>
    Private Function BotaoDeConfiguracao() As Boolean
        Try
            If ValidaEmDigitacao(False) = False Then
                Return False
            End If
            If TelaConfiguracoesGeral() = False Then
                Return False
            End If
            If PageLoad(False) Then
                Return True
            End If
            MsgBox("Erro ao recarregar as configurações !", MsgBoxStyle.Exclamation, "Mister")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function
#End Region

#Region "BotaoTelaAjusteNumeroBNF"
    Private Sub btnMenuConfiguracaoBNFNumero_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracaoBNFNumero.ItemClick
        Try
            ' Any exception from the numbering screen is discarded; the Finally still resets
            ' focus.
            TelaAjustaNumeroBNF()
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub
#End Region

#Region "BotaoDesbloqueio"
    Private Sub btnMenuConfiguracaoBNFDesbloqueio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracaoBNFDesbloqueio.ItemClick
        Try
            ' Same pattern as the numbering button: errors are ignored and focus is always
            ' restored.
            DesbloqueiaNumeroBNF(True)
        Catch ex As Exception
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub
#End Region

#Region "CancelaConta"
    ''' <summary>
    ''' Cancels the open account of txtMesa, with a fixed reason, the current user, store, cash date
    ''' and CStr(Now), which is formatted by the current culture. If the cancel fails, the form is
    ''' erased and the result is False.
    ''' </summary>
    Private Function deleteConta() As Boolean
        Try
            If ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, txtMesa.Text, "ERRO NO FECHAMENTO DE CONTA", Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, CStr(Now), Config.ConfigDataCaixa, True, Config.CaixaNumero, ComCLS.FrmVenda, True, Nothing, "", "") = False Then
                FrmErase(txtMesa.Text, Config.TerminalNumero)
                Exit Function
            End If
            ' Outside "Cartão" mode the form is left as it is for the caller. In "Cartão" mode it
            ' is erased and the function ends without a Return, so it yields False.
            If lblOperacoes.Text <> "Cartão" Then
                Return True
            End If
            FrmErase(txtMesa.Text, Config.TerminalNumero)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "BotaoLicencaSobre"
    Private Sub btnMenuConfiguracaoLicenca_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracaoLicenca.ItemClick
        Try
            TelaLicenca()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuConfiguracaoSobre_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracaoSobre.ItemClick
        Try
            TelaSobre()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "TextoAbreECF"
    ''' <summary>
    ''' Builds the opening line for the fiscal printer. Example: with txtMesa " 12 ", the text ends
    ''' in "Abertura de " &amp; ComCLS.FrmVenda &amp; ": 12".
    ''' </summary>
    Private Function TextoAbreECF() As String
        Dim Texto As String = Nullo
        Try
            ' UCase makes the model check case-insensitive; matching models get an extra space and
            ' line break before the opening text.
            If InStr(UCase(Config.Config_Perifericos_Modelo_ECF), "BEMATECH") <> 0 Then
                Texto = Texto & Space(1) & vbCrLf
            End If
            Texto = Texto & "Abertura de " & ComCLS.FrmVenda & ": " & Trim(txtMesa.Text)
        Catch ex As Exception
        End Try
        Return Texto
    End Function
#End Region

#Region "BotaoRetiradaCaixa"
    Private Sub btnMenuRetiradaCaixa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRetiradaCaixa.ItemClick
        Try
            ' Cash withdrawal is refused in contingency mode. In ECFMisterChef mode it also needs
            ' ValidaLigadoECF to confirm the printer, and shows the same message otherwise.
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If
            If Config.MODO_SISTEMA = ModoSistema.ECFMisterChef Then
                If UsarECF.ValidaLigadoECF(Config_Perifericos_Modelo_ECF, False, True) = False Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, paf_nome)
                    Exit Sub
                End If
            End If
            CaixaRemove()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True only when no entry is being typed and TelaCaixaRemove confirms; focus is reset on every
    ''' path.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        Try
            If ValidaEmDigitacao(False) = False Then
                Return False
            End If
            If TelaCaixaRemove() = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function
#End Region

#Region "ProdutosVendidosHora"
    Private Sub btnMenuVisualiza_Produtos_Vendidos_Hora_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualiza_Produtos_Vendidos_Hora.ItemClick
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The screen is opened with True; any exception in this handler is discarded.
            TelaVisualizaProdutoHora(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "LiquidaPontoCliente"
    Private Sub btnMenuLiquidaPontoCliente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLiquidaPontoCliente.ItemClick
        Try
            ' Input is disabled first; the Finally block re-runs LimpaeFoco even when the points
            ' routine succeeds and exits early.
            txtInputDado.Enabled = False
            ' Points are settled only when a customer code is held in ArmazenaCodigoCliente, using
            ' the matching ArmazenaLojaCliente.
            If SeVazio(ArmazenaCodigoCliente) = False Then
                If VerificaLiquidaPonto(Config.ConexaoDados, ArmazenaCodigoCliente, ArmazenaLojaCliente, False) Then
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Sub
#End Region

#Region "EscolheComplemento"

    ''' <summary>
    ''' Opens FRM_Especial for the last sold item, then writes its choices back. Unmarked rows of
    ''' GridView2 become negative-quantity removals plus a "S/ name" condiment note, and nonzero
    ''' rows of GridView1 are sold as extras. Any failed insert stops the loop and returns False;
    ''' rows already written are not undone.
    ''' </summary>
    Private Function EscolheComplemento(ByVal emCascata As Boolean, ByVal itemSubgrupo As Boolean, ByVal itemCodigo As String, ByVal itemNome As String, Optional ByVal QuantidadeItem As String = "") As Boolean
        Dim contadorVendidos As Integer
        Try
            Dim QuantidadeOriginal, CodigoAdicional As String
            Dim NaoVenderAdicional As Boolean
            Dim NomeAdicional, QuantidadeAdicional As String
            Dim i As Integer

            ' With an empty list, the keyboard block is released and the user is told to enter a
            ' product first.
            If lstProduto.Items.Count = 0 Then
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            ' The last row must show image 4 or 2 and hold a numeric value in column 6; otherwise
            ' it is not an item that can take extras.
            If Not ((GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 4 Or GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 2) And Not GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 3 And IsNumeric(GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 6))) Then
                MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            FRM_Especial.QuantidadeVendidaItem = QuantidadeItem
            ' For a subgroup the caller's code and name are used and cascade mode is forced on;
            ' otherwise all three come from the last item in the list.
            If itemSubgrupo Then
                FRM_Especial.EspecialCascata = True
                FRM_Especial.FinalizouEspecial = False
                FRM_Especial.CodigoProduto = itemCodigo
                FRM_Especial.NomeProduto = itemNome
                ClasseFuncoesGerais.KeyBloqueado(False)
                FRM_Especial.ShowDialog()
            Else
                FRM_Especial.EspecialCascata = ItemEspecialLast()
                FRM_Especial.FinalizouEspecial = False
                FRM_Especial.CodigoProduto = ItemCodigoLast(False, False)
                FRM_Especial.NomeProduto = ItemNomeLast()
                ClasseFuncoesGerais.KeyBloqueado(False)
                FRM_Especial.ShowDialog()
            End If

            ' If the dialog was closed without finishing and the user asked to cancel the previous
            ' item, AnalisaMenos removes it; either way nothing is sold.
            If FRM_Especial.FinalizouEspecial = False Then
                If FRM_Especial.CancelaItemAnterior Then
                    AnalisaMenos()
                End If
                Return False
            End If

            ' Called only for its side effect; the returned code is discarded.
            ItemCodigoLast(True, False)
            FrmEvento()
            QuantidadeOriginal = ArmazenaQuantidade

            For i = 0 To FRM_Especial.GridView2.DataRowCount - 1
                ' A fractional quantity containing "/" is converted by ConverteQTDE, and the
                ' second argument is True only on the first row.
                If ArmazenaQuantidade.IndexOf("/") <> -1 Then
                    ArmazenaQuantidade = ComCLS.ConverteQTDE(ArmazenaQuantidade, i = 0)
                End If
                If FRM_Especial.GridView2.GetRowCellDisplayText(i, "Marcado") = "" Then
                    ' The removal quantity is the negated ingredient quantity times the item
                    ' quantity. Example: ingredient quantity 2 and item quantity 3 give "-6".
                    If ComCLS.VendaEspecialInsert(Config.ConexaoDados, txtMesa.Text, FRM_Especial.GridView2.GetRowCellDisplayText(i, "Código Produto"), CStr(-C_dblCampo(FRM_Especial.GridView2.GetRowCellDisplayText(i, "Quantidade")) * C_dblCampo(ArmazenaQuantidade)), txtNumeroItens.Text, Config.TerminalNumero, False, False, "") = False Then
                        Return False
                    End If
                    FrmEvento()
                    itemCondimento = "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(i, "Nome Produto") & Space(1)
                End If
                ' Any condiment text pending at this point is attached to the last item's counter
                ' and code, then cleared, so the next row starts empty.
                If Trim(itemCondimento) <> "" Then
                    If ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), itemCondimento, ItemCodigoLast(False, True), True) Then
                        FrmEvento()
                        itemCondimento = ""
                    Else
                        Return False
                    End If
                End If
            Next

            For i = 0 To FRM_Especial.GridView1.DataRowCount - 1
                If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade")) <> 0 Then
                    QuantidadeAdicional = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade")
                    NomeAdicional = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Nome Produto")
                    CodigoAdicional = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Código Adicional")
                    ' ArmazenaObservacao is set before VendeItemEspecial, so each extra is sold
                    ' with its own row's observation.
                    NaoVenderAdicional = CBool(FRM_Especial.GridView1.GetRowCellValue(i, "Nao Vender Adicional"))
                    ArmazenaObservacao = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Observação")
                    ' Each extra is sold with CampoLast(i) and the parent product code from
                    ' FRM_Especial. contadorVendidos counts the extras sold.
                    If VendeItemEspecial(FRM_Especial.GridView1.GetRowCellDisplayText(i, "Código Adicional"), FRM_Especial.GridView1.GetRowCellDisplayText(i, "Nome Produto"), FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade"), CampoLast(i), FRM_Especial.CodigoProduto, "") Then
                        contadorVendidos += 1
                        FrmEvento()
                    Else
                        Return False
                    End If
                End If
            Next

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, so leftover condiment text and the dialog's grids never carry
            ' over to the next item.
            itemCondimento = ""
            FRM_Especial.FrmErase()
        End Try
    End Function
#End Region

#Region "PBExibicao"
    Private Sub PBExibicao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblExibicao.TextChanged
        ' Keeps the second display label in step with every text change of the main one.
        lblExibicao2.Text = lblExibicao.Text
    End Sub
#End Region

#Region "Alerta"
    Private Sub FRM_Vendas_Cartao_Consumo_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAlerta()
    End Sub

    ''' <summary>
    ''' Three states. Without ECF, the alert is shown only for NF-e homologation. With the ECF
    ''' ready, the alert is hidden. Otherwise the alert is shown when getPed returns False, and
    ''' nothing changes when it returns True.
    ''' </summary>
    Private Sub frmAlerta()
        Try
            If ComCLS.UsandoECF = False Then
                lblAlerta.Visible = False
                btnMenuConferenciaMesa.Enabled = True
                btnMenuFiscalLeituraX.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                ' The homologation check runs only when ComCLS.nfe_Emite is set,
                ' Licenca_Terminal_Lancamento is not, and the mode is neither NFCe nor SAT; in all
                ' other cases the method ends with the alert hidden.
                If ComCLS.nfe_Emite And Not Licenca_Terminal_Lancamento And Not Config.MODO_SISTEMA = ModoSistema.NFCe And Not Config.MODO_SISTEMA = ModoSistema.SAT Then
                    ' AndAlso stops at the first False. A non-numeric store skips the query, whose
                    ' SQL is built by concatenating the store value, and an empty Retorno1 never
                    ' reaches CBool.
                    If IsNumeric(ClasseFuncoesGerais.ConfigLoja) AndAlso ComCLS.ProcuraCampoBD("Homologacao", "", ConexaoFuncoesDados, "SELECT Homologacao FROM NFe WHERE [Loja] = " & ClasseFuncoesGerais.ConfigLoja, False) AndAlso ComCLS.Retorno1 <> "" AndAlso CBool(ComCLS.Retorno1) Then
                        lblAlerta.Visible = True
                        lblAlerta.Text = "Nota fiscal eletrônica em modo de Homologação."
                        btnMenuConferenciaMesa.Enabled = False
                        btnMenuFiscalLeituraX.Enabled = False
                    End If
                    Exit Sub
                End If
            ElseIf ECF_OK Then
                lblAlerta.Visible = False
                btnMenuConferenciaMesa.Enabled = True
                btnMenuFiscalLeituraX.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ElseIf getPed() = False Then
                lblAlerta.Visible = True
                btnMenuConferenciaMesa.Enabled = False
                btnMenuFiscalLeituraX.Enabled = False
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub
#End Region

End Class
