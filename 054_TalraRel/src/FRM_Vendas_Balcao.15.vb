' Holds helper routines and menu handlers of the sale form. The helpers read and move the
' selection in lstProduto, classify rows by the text in column 11, and write item observations to
' the database and to the list. Most menu handlers first call ValidaEmDigitacao, then open another
' screen, print a report or close the form. The paths that close the form set ComCLS.FrmVenda and
' disable Timer1, and OnClosed clears GlobaisSetores.SetorSelecionado on every close.
' TrataItensFidelidadeWeb runs loyalty redemption: optional customer identification, offer
' selection, selling or recording each offer, then recalculating the form's totals.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RalreTix.Models
Imports RenroNex

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True when no row after itemCount in FRM_Especial.GridView1 has a nonzero Quantidade
    ''' display value. Example: itemCount 2 with 5 rows checks rows 3 and 4 only. If itemCount is
    ''' already the last index, the loop never runs and the result stays True. An error shows a
    ''' message and returns the value reached so far.
    ''' </summary>
    Private Function CampoLast(ByVal itemCount As Integer) As Boolean
        Dim result As Boolean = True
        Try
            For lx = itemCount + 1 To FRM_Especial.GridView1.DataRowCount - 1
                If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(lx, "Quantidade")) <> 0 Then
                    result = False
                    Return result
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Scans lstProduto from the last row upward and returns column 6 of the first row that
    ''' YesUmProduto accepts, which is the bottom-most row whose column 11 reads "0". If no row
    ''' qualifies, or the list is empty, the empty string is returned.
    ''' </summary>
    Private Function ItemContadorLast(ByVal EmQTDE As Boolean) As String
        Dim result As String = ""
        Try
            Dim ix As Integer = 0
            For ix = lstProduto.Items.Count - 1 To 0 Step -1
                If YesUmProduto(ix) Then
                    result = GetLstTexto(lstProduto, ix, 6)
                    Return result
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Writes an observation to an item and mirrors it in lstProduto. When arzCompleta is set,
    ''' Produto_Seleciona_Observacao runs first with mEsa, arzCount and arzCodigo as numbers. Any
    ''' non-empty first return value is put in front of itemCondimento, joined by one space. A
    ''' failed lookup returns False before the database row is touched. The function returns True
    ''' only when ComCLS.ProdutoCondimentoUpdate succeeds.
    ''' </summary>
    Private Function ProdutoCondimentoUpdate(ByVal mEsa As String, ByVal arzCount As String, ByVal itemCondimento As String, ByVal arzCodigo As String, ByVal arzCompleta As Boolean) As Boolean
        Dim result As Boolean = False
        Try
            If arzCompleta Then
                Dim strSql As String
                strSql = "Execute Produto_Seleciona_Observacao "
                strSql = strSql & Util.Conversoes.Converters.C_numCampo(mEsa, False)
                strSql = strSql & "," & Util.Conversoes.Converters.C_numCampo(arzCount, False)
                strSql = strSql & "," & Util.Conversoes.Converters.C_numCampo(arzCodigo, False)

                If Not ComCLS.CampoOptional(Config.ConexaoDados, strSql, False, True, "Observação") Then
                    result = False
                    Return result
                End If
                If Not SeVazio(ComCLS.Retorno1) Then
                    ' itemCondimento is passed ByVal, so the prefixed text reaches only this
                    ' call's update and list rows, not the caller's variable.
                    itemCondimento = Trim(ComCLS.Retorno1) & Space(1) & itemCondimento
                End If
            End If
            If ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, mEsa, arzCodigo, arzCount, itemCondimento) Then
                ' Every list row whose Col_Item text equals arzCount gets the new observation and
                ' image 4. Rows whose first column starts with "---" are skipped before that
                ' comparison, and the loop does not stop at the first match.
                For lstIndex As Integer = 0 To lstProduto.Items.Count - 1
                    If Not lstProduto.Items(lstIndex).SubItems.Item(0).Text.StartsWith("---") Then
                        If lstProduto.Items(lstIndex).SubItems.Item(ColunasLista.Col_Item).Text = arzCount.ToString Then
                            lstProduto.Items(lstIndex).SubItems.Item(ColunasLista.Col_Observacao).Text = itemCondimento
                            lstProduto.Items(lstIndex).ImageIndex = 4
                        End If
                    End If
                Next
                result = True
            Else
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function


    ''' <summary>
    ''' True only when column 11 of row iCount reads exactly "0". YesUmComplemento below runs the
    ''' same test for "1", so a row holding any other value passes neither.
    ''' </summary>
    Private Function YesUmProduto(ByVal iCount As Integer) As Boolean
        Dim result As Boolean = False
        Try
            If GetLstTexto(lstProduto, iCount, 11) = "0" Then
                result = True
            Else
                result = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function

    Private Function YesUmComplemento(ByVal iCount As Integer) As Boolean
        Dim result As Boolean = False
        Try
            If GetLstTexto(lstProduto, iCount, 11) = "1" Then
                result = True
            Else
                result = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Returns the index of the first selected row. With no selection, or on error, the Integer
    ''' default 0 is returned, which is the same value as a selected first row.
    ''' </summary>
    Private Function ListaIndexGet() As Integer
        Dim result As Integer
        Try
            Dim lst As New ListViewItem
            For Each lst In lstProduto.Items
                If lstProduto.Items(lst.Index).Selected Then
                    result = lst.Index
                    Return result
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Selects row Index when the list is not empty and Index is at most the last index. A larger
    ''' Index is ignored but still returns True. False comes only from an exception, such as a
    ''' negative Index.
    ''' </summary>
    Private Function ListaIndexSet(ByVal Index As Integer) As Boolean
        Dim result As Boolean = False
        Try
            If lstProduto.Items.Count > 0 Then
                If Index <= lstProduto.Items.Count - 1 Then
                    lstProduto.Items(Index).Selected = True
                End If
            End If
            result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Moves the selection up one row. From the top row, or with nothing selected, it selects the
    ''' last row.
    ''' </summary>
    Private Sub ListaSobeItem()
        Try
            Dim lst As New ListViewItem
            Dim ilst As Integer = -1
            For Each lst In lstProduto.Items
                If lstProduto.Items(lst.Index).Selected Then
                    ilst = lst.Index
                    Exit For
                End If
            Next
            If ilst - 1 >= 0 Then
                lstProduto.EnsureVisible(ilst - 1)
                lstProduto.Items(ilst - 1).Selected = True
                Util.Formulario.evento()
            Else
                ' On an empty list this call changes nothing, because ListaIndexSet checks Count >
                ' 0 before selecting.
                ListaIndexSet(lstProduto.Items.Count - 1)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' True when the trimmed content that UsarTEF.Localiza_Conteudo_TEF returns for field "011-000"
    ''' matches one of three fixed codes. Any other value, or an exception while reading the field,
    ''' gives False.
    ''' </summary>
    Private Function ImpCancADM() As Boolean
        Try
            Dim strTEF_ImpCancADM As String = UsarTEF.Localiza_Conteudo_TEF("011-000")
            If Trim(strTEF_ImpCancADM) = "35" Or Trim(strTEF_ImpCancADM) = "54" Or Trim(strTEF_ImpCancADM) = "55" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub PctProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PctProduto.Click

        ' Each click swaps between CenterImage and Zoom. Any other SizeMode is left as it is, so
        ' clicks have no effect until one of those two modes is set.
        If PctProduto.SizeMode = PictureBoxSizeMode.CenterImage Then
            PctProduto.SizeMode = PictureBoxSizeMode.Zoom
        ElseIf PctProduto.SizeMode = PictureBoxSizeMode.Zoom Then
            PctProduto.SizeMode = PictureBoxSizeMode.CenterImage
        End If

    End Sub

    ''' <summary>
    ''' menu1 receives ComCLS, UsarECF and ECF_OK before validation, so they are set on every popup,
    ''' even when ValidaEmDigitacao fails. Errors are logged with the last GravaLogErro argument
    ''' False, unlike the other handlers here, which pass True.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            menu1.ExibirItensECF = ECF_OK

            If Not ValidaEmDigitacao(True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalRelatorioComissoesECF_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRelatorioComissoesECF.ItemClick
        Try
            ' User code "9999" skips the access check; every other user needs the right for this
            ' report.
            If Config.ConfigUsuarioCodigo <> "9999" Then
                If ComCLS.ChecaDireitoAcesso("RELATÓRIO DE COMISSÕES NO ECF", Config.ConfigUsuarioCodigo, 1, "0", "0", "0", "1") = False Then
                    MontaMsgBox("Acesso negado. Verifique os direitos de acesso com o Gerente !", 2, Config.paf_nome)
                    Exit Sub
                End If
            End If
            ' The default period is the whole previous month. Run during March, DataMesAnterior
            ' falls in February and the string puts day 01 before "02/yyyy". Parsed day-first,
            ' that gives 1 February. Adding one month and subtracting one day then gives the last
            ' day of February, 28 or 29. TelaEscolhePeriodo may change both dates, and a False
            ' return cancels.
            Dim DataMesAnterior As Date = DateAdd(DateInterval.Month, -1, Now)
            Dim dtDiaInicialMes As Date = CDate("01/" & DataMesAnterior.ToString("MM/yyyy"))
            Dim dtDiaFinalMes As Date = dtDiaInicialMes.AddMonths(1).AddDays(-1)
            If Not TelaEscolhePeriodo(dtDiaInicialMes, dtDiaFinalMes) Then
                Exit Sub
            End If
            FrmEvento()
            ' The report prints only when an ECF is in use or the system runs in the ECFICMS or
            ' NFCEICMS mode. Otherwise the handler ends silently after the period choice.
            If ComCLS.UsandoECF Or Config.MODO_SISTEMA = Configuracoes.ModoSistema.ECFICMS Or Config.MODO_SISTEMA = Configuracoes.ModoSistema.NFCEICMS Then
                If Not ImprimeRelatorioComissoesECF(Config.ConexaoDados, Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF) Then
                    MsgBox("Erro ao imprimir Relatório de Comissões !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Exit Sub
    End Sub

    Private Sub btnMenuCancela_Item_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Item.ItemClick
        AnalisaDeleteGrade()
    End Sub

    Private Sub btnMenuTelaContingencia_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaContingencia.ItemClick
        ClickTelaContigencia()
    End Sub

    ''' <summary>
    ''' Stores in ComCLS.FrmVenda the mode opposite to the current one: "Balcão" when
    ''' ModoContingencia is set, "Contingência" otherwise. It then turns off touch use and Timer1
    ''' and hides and closes the form. Exceptions are discarded without a message.
    ''' </summary>
    Private Sub ClickTelaContigencia()
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            If ModoContingencia Then
                ComCLS.FrmVenda = "Balcão"
            Else
                ComCLS.FrmVenda = "Contingência"
            End If

            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Hide()
            Close()

        Catch ex As Exception

        End Try
    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        ' Runs whenever the form closes, whichever path closed it, so the sector held in
        ' GlobaisSetores is cleared on every close.
        GlobaisSetores.SetorSelecionado = Nothing
        MyBase.OnClosed(e)
    End Sub

    Private Sub btnMenuTrocarSetor_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTrocarSetor.ItemClick
        ' The sale type is saved before the selector runs, so a change can be detected afterward.
        Dim strVendaAnterior As String = ComCLS.FrmVenda
        If Not ValidaEmDigitacao(False) Then
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If
        ' The form is reloaded with FrmLoad(False) and repainted only when TelaSeletorVenda
        ' succeeds and the sale type is unchanged. A different type leaves this handler with no
        ' further action.
        If TelaSeletorVenda(True, Me, True, Nothing) Then
            If strVendaAnterior = ComCLS.FrmVenda Then
                If Not FrmLoad(False) Then
                    ' A failed reload sets AllowClose, clears FrmVenda, Timer1 and the sector,
                    ' then closes the form.
                    AllowClose = True
                    ComCLS.FrmVenda = Nothing
                    Timer1.Enabled = False
                    GlobaisSetores.SetorSelecionado = Nothing
                    Me.Close()
                    Exit Sub
                End If
                PintaTela()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires ValidaEmDigitacao and then TelaPassword for manual note entry. It then copies the
    ''' current sector to GlobaisSetores, sets ComCLS.FrmVenda to "LancamentoManual" and closes the
    ''' form.
    ''' </summary>
    Private Sub btnMenuLancarNotaManual_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLancarNotaManual.ItemClick
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Not TelaPassword(False, "LANÇAMENTO NOTA MANUAL", "Incluir", True) Then
                Exit Sub
            End If
            GlobaisSetores.SetorSelecionado = SetorSelecionado

            Me.Hide()
            ComCLS.FrmVenda = "LancamentoManual"
            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves itemCondimento as the observation of the item given by arzMesa, Codigo and Contador.
    ''' It then shows the text upper-cased in column 9 of the last list row, with image 2 when it
    ''' equals VazioTxt and image 4 otherwise. Nothing happens on an empty list. No return value is
    ''' assigned, so callers receive Nothing.
    ''' </summary>
    Public Function AjustaObservacaoSemAdicional()
        If lstProduto.Items.Count > 0 Then
            If Not ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, arzMesa, Codigo, Contador, itemCondimento) Then
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)
            Else
                lstProduto.Items.Item(lstProduto.Items.Count - 1).SubItems(9).Text = UCase(itemCondimento)
                If itemCondimento = VazioTxt Then
                    System.Threading.Thread.Sleep(100)
                    lstProduto.Items(lstProduto.Items.Count - 1).ImageIndex = 2
                Else
                    System.Threading.Thread.Sleep(100)
                    lstProduto.Items(lstProduto.Items.Count - 1).ImageIndex = 4
                End If
                ''Ajusta o campo [Observação]
                Dim strSql As String = String.Empty
                ' The observation is also written to the Movimentação row with the highest
                ' [contador unico] for Mesa = arzMesa, in the text as passed, not upper-cased. A
                ' non-numeric maximum, such as when no rows match, skips the update. A failed
                ' query or update throws, and with no Try here the exception reaches the caller.
                strSql = "  SELECT max([contador unico]) AS contador FROM [Movimentação] "
                strSql = strSql & " WHERE [Mesa]=" & Util.Numero.banco(arzMesa, False)
                If Not ComCLS.ProcuraCampos1("contador", Config.ConexaoDados, strSql, False) Then
                    Throw New System.Exception
                End If
                If IsNumeric(ComCLS.Retorno1) Then
                    strSql = "  UPDATE [Movimentação] "
                    strSql = strSql & "  SET [Observação] = " & Util.Texto.banco(itemCondimento, 0, False)
                    strSql = strSql & "  WHERE [Mesa] = " & Util.Numero.banco(arzMesa, False)
                    strSql = strSql & "    AND [contador unico]= " & ComCLS.Retorno1
                    If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strSql, Config.TemWEB) Then
                        Throw New System.Exception
                    End If
                End If
            End If
        End If
    End Function
    Private Sub btnMenuDesperdicio_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesperdicio.ItemClick
        If Not ValidaEmDigitacao(False) Then
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        TelaSaidaAlmoxarifado(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuInutilizarNotasNFCe_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuInutilizarNotasNFCe.ItemClick

        If Not ValidaEmDigitacao(False) Then
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        ' The "INUTILIZAR NOTAS NFC-E" right is checked for every user, with no bypass for any
        ' user code. The inutilization screen then opens as a modal dialog.
        If Not ComCLS.ChecaDireitoAcesso("INUTILIZAR NOTAS NFC-E", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) Then
            MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        Dim objInutilizar As New FRM_Inutilizacao_Notas_NFCe
        objInutilizar.ShowDialog()

    End Sub

    Private Sub btnMenuImprimirSaldoFidelidade_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirSaldoFidelidade.ItemClick
        ' A failed validation returns at once, without calling LimpaeFoco as the other handlers
        ' do.
        If Not ValidaEmDigitacao(False) Then Return
        FidelidadeWeb.ConsultaPontosFidelidade(True, "", True)
    End Sub

    Private Sub btnMenuVisualizaEnvioPontoPendente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaEnvioPontoPendente.ItemClick
        Try
            ' Here a failed validation only focuses txtInputDado instead of calling LimpaeFoco.
            ' Errors in this handler are discarded silently.
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaPendenciaEnvioPontoFidelidade(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuFidelidadeWeb_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFidelidadeWeb.ItemClick
        TrataItensFidelidadeWeb(True)
    End Sub

    ''' <summary>
    ''' Nothing happens without the FidelidadeWeb licence. With exibirMensagem True, an empty list
    ''' or lblOperacoes other than "Código" stops with "Pedido não iniciado!". Called with
    ''' exibirMensagem False on an empty list, control falls to the final Else and shows "Função não
    ''' disponível!". With items present, the flow is: optional customer identification, permission
    ''' check, offer selection, one sale or record per offer, then total recalculation.
    ''' </summary>
    Private Sub TrataItensFidelidadeWeb(exibirMensagem As Boolean)
        If Config.Licenca_FidelidadeWeb Then
            If (lstProduto.Items.Count = 0 Or lblOperacoes.Text <> "Código") And exibirMensagem = True Then
                MessageBox.Show(Me, "Pedido não iniciado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf lstProduto.Items.Count > 0 Then
                ' Identification is offered only while no CPF is set. If TrataCpfFidelidade leaves
                ' a CPF, it is saved for the open table through
                ' Fidelidade_Identificar_Cliente_Mesa_Aberta. Its CPF-on-receipt flag stays set
                ' only when no ECF is in use.
                If String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Then
                    If MessageBox.Show("Deseja identificar o cliente?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString, ModoContingencia, 0, False, Not ComCLS.UsandoECF)
                        If Not String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Then
                            ClienteEcfNfe.CpfNoCupomFiscal = ClienteEcfNfe.CpfNoCupomFiscal And Not ComCLS.UsandoECF
                            Dim strSql As String = "Fidelidade_Identificar_Cliente_Mesa_Aberta " & Util.Numero.banco(arzMesa, False)
                            strSql += "," & Util.Texto.banco(ClienteEcfNfe.CPF, 0, False)
                            strSql += "," & Util.Booleano.banco(ClienteEcfNfe.CpfNoCupomFiscal)
                            strSql += "," & Util.Booleano.banco(ClienteEcfNfe.PontosFidelidade)
                            ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strSql, False, True, False)
                        End If
                    End If
                End If
                If FidelidadeWeb.VerificarPermissao(ClienteEcfNfe.CPF, exibirMensagem) Then
                    If FidelidadeWeb.AbrirTelaSelecaoOfertaFidelidade(exibirMensagem, GuidVendaGravar, txtTotal.Text, False) Then
                        ' Offers with CodigoProduto > 0 are sold as items, and each redemption is
                        ' recorded with the counter from ContadorUnicoRetorna, read after the
                        ' sale. A failed sale shows a message and skips the remaining offers.
                        ' Other offers are recorded with counter 0, and the combo discount is
                        ' recalculated when that record succeeds. The totals are then recomputed
                        ' after each of these offers.
                        For Each oferta In FidelidadeWeb.listaOfertasFidelidade
                            If oferta.CodigoProduto > 0 Then
                                If Not VendeItemProduto(True, True, False, 0, False, "", "", oferta) Then
                                    MessageBox.Show(Me, "Erro ao realizar a venda do produto!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Exit Sub
                                End If

                                FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar,
                                oferta.ID,
                                ComCLS.ContadorUnicoRetorna(Config.ConexaoDados, arzMesa),
                                oferta.PontoTroca,
                                oferta.DescontoTroca,
                                oferta.ValorTroca)
                            Else
                                If (FidelidadeWeb.FidelidadeWebResgateInsert(
                                GuidVendaGravar,
                                oferta.ID,
                                0,
                                oferta.PontoTroca,
                                oferta.DescontoTroca,
                                oferta.ValorTroca)) Then
                                    FuncoesDados.CalculaDescontoCombo(comboDesconto,
                                                                  lstProduto,
                                                                  0,
                                                                  0,
                                                                  0,
                                                                  0,
                                                                  Me.lblDesconto,
                                                                  Me.txtDesconto,
                                                                  Me.txtTotal.Text,
                                                                  GuidVendaGravar)
                                End If

                                ' If recomputing the totals fails, the screen is reset with
                                ' ZeraTela(arzBalcaoPendente) and the remaining offers are not
                                ' processed.
                                If Not FuncoesDados.PropertyCalculaNumero(arzMesa,
                                   txtSubtotal,
                                   txtServico,
                                   txtDesconto,
                                   txtTotal,
                                   txtContadorInteiros,
                                   ComCLS.FrmVenda,
                                   txtTaxaEntrega,
                                   0,
                                   comboDesconto.Resumo.ValorCombos,
                                   ComCLS.DescontoNormal,
                                   0,
                                   False,
                                   ComCLS.DescontoTrocaFidelidade
                                  ) Then
                                    ZeraTela(arzBalcaoPendente)
                                    Exit Sub
                                End If
                            End If

                        Next
                    End If

                    ' When FidelidadeWeb.DescontoZerado is set, the totals are recomputed once
                    ' more after the loop, with the same arguments and the same reset on failure.
                    ' This also runs when offer selection returned False.
                    If FidelidadeWeb.DescontoZerado Then
                        If Not FuncoesDados.PropertyCalculaNumero(arzMesa,
                               txtSubtotal,
                               txtServico,
                               txtDesconto,
                               txtTotal,
                               txtContadorInteiros,
                               ComCLS.FrmVenda,
                               txtTaxaEntrega,
                               0,
                               comboDesconto.Resumo.ValorCombos,
                               ComCLS.DescontoNormal,
                               0,
                               False,
                               ComCLS.DescontoTrocaFidelidade
                              ) Then
                            ZeraTela(arzBalcaoPendente)
                            Exit Sub
                        End If
                    End If
                End If
            Else
                MessageBox.Show(Me, "Função não disponível!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

End Class
