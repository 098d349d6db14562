' Partial form code for the card/consumption sales screen. It handles several menu commands
' (special products, item cancel, sector change, production messages, waste, NFC-e number voiding,
' ECF commission report) and provides helpers that read the sale list lstProduto from the bottom
' up. In that list, column 11 marks a row as a product ("0") or an add-on ("1"), and rows with
' image index 3 are skipped by most scans. Selling a special item goes through the form-level
' fields ArmazenaPreco, ArmazenaUmTerco and ArmazenaCodigo. Those fields must hold the right
' values before VendeItemProduto runs, and are put back afterwards. Menu handlers usually first
' check ValidaEmDigitacao or access rights and stop early when a check fails.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraBars
Imports Util.Conversoes.Converters
Imports Util.Formulario
Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuProdutosEspeciais_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutosEspeciais.ItemClick
        Try
            ' Any error from EscolheComplemento is shown in a message box.
            EscolheComplemento(0, 0, 0, "", ArmazenaQuantidade)
        Catch ex As Exception
            ' The key lock is released before the message box, so the keyboard is usable again
            ' after the error.
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sells one special item by temporarily overriding the shared price and one-third flags, then
    ''' delegating to VendeItemProduto. Returns True only when that call succeeds.
    ''' </summary>
    Public Function VendeItemEspecial(ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal ItemLast As Boolean, ByVal CodigoAdicional As String, ByVal mensagemErro As String) As Boolean
        Dim TextBox As New TextBox()
        VendeItemEspecial = False
        Try
            Dim ArmazenaPrecoEspecial As String
            Dim ArmazenaKg As Boolean
            Dim sSql As String
            Dim dsItem As DataSet

            ' The caller's price and one-third flag are saved here and restored after the sale in
            ' both outcomes. A special item therefore never leaves its own price in the shared
            ' fields.
            ArmazenaPrecoEspecial = ArmazenaPreco
            ArmazenaKg = ArmazenaUmTerco
            ' The fractional surcharge is zeroed for every special item before the sale.
            acrescimoFracionadoItem = 0

            ' Only a numeric add-on code switches to the stock price. Example: CodigoAdicional
            ' "12" turns off the one-third flag and loads [preço venda] for Codigo in the
            ' configured store. CodigoAdicional "" keeps the current ArmazenaPreco.
            If IsNumeric(CodigoAdicional) Then
                ArmazenaUmTerco = False
                ' Codigo goes through Val then CLng, so "15abc" becomes 15 and a non-numeric code
                ' becomes 0.
                sSql = " select [preço venda] from estoque where [código produto]=" & CLng(Val(Codigo)) & " and loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                dsItem = New DataSet
                dsItem = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, sSql, False, True)
                ' With no stock row, or a NULL price, ArmazenaPreco keeps the value it had on
                ' entry.
                If dsItem.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(dsItem.Tables(0).Rows(0).Item("preço venda")) Then
                        ArmazenaPreco = dsItem.Tables(0).Rows(0).Item("preço venda")
                    End If
                End If
            End If

            ' VendeItemProduto works on ArmazenaCodigo, so the code must be set before that call.
            ArmazenaCodigo = Codigo
            If Not VendeItemProduto(0, ItemLast, 1, CodigoAdicional, Quantidade, Nothing, mensagemErro, False, Nothing) Then
                ArmazenaPreco = ArmazenaPrecoEspecial
                ArmazenaUmTerco = ArmazenaKg
                VendeItemEspecial = False
            Else
                ArmazenaPreco = ArmazenaPrecoEspecial
                ArmazenaUmTerco = ArmazenaKg
                VendeItemEspecial = True
            End If

        Catch ex As Exception
            ' When mensagemErro arrives empty, the error is shown in a message box after releasing
            ' the key lock. Otherwise no box is shown.
            If Not String.IsNullOrEmpty(mensagemErro) Then
                mensagemErro = ex.Message
            Else
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox(ex.Message)
            End If
        Finally
            TextBox.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns column 0 (the code) of the lowest list row that is a product, or an add-on when
    ''' SemADD is False, and whose image is not 3. Returns "" if no row qualifies.
    ''' </summary>
    Private Function ItemCodigoLast(ByVal EmQTDE As Boolean, Optional ByVal SemADD As Boolean = False) As String
        ItemCodigoLast = ""
        Try
            Dim iCount As Integer = 0
            For iCount = lstProduto.Items.Count - 1 To 0 Step -1
                ' SemADD filters only add-on rows; the image-3 test applies to product and
                ' add-on rows alike.
                If (YesUmProduto(iCount) Or (YesUmComplemento(iCount) And Not SemADD)) And GetLstImage(lstProduto, iCount) <> 3 Then
                    ItemCodigoLast = GetLstTexto(lstProduto, iCount, 0)
                    ' With EmQTDE set, column 2 of the same row is also copied into
                    ' ArmazenaQuantidade as a side effect.
                    If EmQTDE Then
                        ArmazenaQuantidade = GetLstTexto(lstProduto, iCount, 2)
                    End If
                    Exit Function
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Scans from the bottom for the last row whose column 6 is not empty and whose image is not 3,
    ''' and returns that row's column 1 text.
    ''' </summary>
    Private Function ItemNomeLast() As String
        ComCLS.EmBranco(ItemNomeLast)
        Try
            Dim iCount As Integer = 0
            For iCount = lstProduto.Items.Count - 1 To 0 Step -1
                If GetLstTexto(lstProduto, iCount, 6) <> "" And GetLstImage(lstProduto, iCount) <> 3 Then
                    ItemNomeLast = GetLstTexto(lstProduto, iCount, 1)
                    Exit Function
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tells whether the newest qualifying row is an add-on. It always returns False when
    ''' ComPromo() is False.
    ''' </summary>
    Private Function ItemEspecialLast() As Boolean
        ItemEspecialLast = False
        Try
            Dim iCount As Integer = 0
            If Not ComPromo() Then
                ItemEspecialLast = False
                Exit Function
            End If
            ' The first row from the bottom with an image other than 3 decides the result: a
            ' product gives False and an add-on gives True. Rows that are neither, or that have
            ' image 3, are skipped.
            For iCount = lstProduto.Items.Count - 1 To 0 Step -1
                If YesUmProduto(iCount) And GetLstImage(lstProduto, iCount) <> 3 Then
                    ItemEspecialLast = False
                    Exit Function
                End If
                If YesUmComplemento(iCount) And GetLstImage(lstProduto, iCount) <> 3 Then
                    ItemEspecialLast = True
                    Exit Function
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when every grid row after itemCount in FRM_Especial has a Quantidade of zero.
    ''' Example: itemCount 2 with 5 rows checks rows 3 and 4. If itemCount is the last row, the loop
    ''' does not run and the result is True.
    ''' </summary>
    Private Function CampoLast(ByVal itemCount As Integer) As Boolean
        CampoLast = True
        Try
            Dim iCount As Integer
            For iCount = itemCount + 1 To FRM_Especial.GridView1.DataRowCount - 1
                ' The displayed text is converted with C_dblCampo, so the check uses the formatted
                ' value shown in the cell, not the underlying data.
                If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(iCount, "Quantidade")) <> 0 Then
                    CampoLast = False
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns column 6 of the lowest product row (column 11 = "0"). Unlike the other scans, this
    ''' one does not skip image-3 rows.
    ''' </summary>
    Private Function ItemContadorLast(ByVal EmQTDE As Boolean) As String
        ItemContadorLast = ""
        Try
            Dim iCount As Integer = 0
            For iCount = lstProduto.Items.Count - 1 To 0 Step -1
                If YesUmProduto(iCount) Then
                    ItemContadorLast = GetLstTexto(lstProduto, iCount, 6)
                    Exit Function
                End If
            Next
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the observation text for a product on a table. When arzCompleta is set, the new text
    ''' is appended to the observation already stored.
    ''' </summary>
    Private Function ProdutoCondimentoUpdate(ByVal mEsa As String, ByVal arzCount As String, ByVal itemCondimento As String, ByVal arzCodigo As String, ByVal arzCompleta As Boolean) As Boolean
        ProdutoCondimentoUpdate = False
        Try
            If arzCompleta Then

                Dim sSql As String
                ' The stored procedure receives the table, counter and product code, each
                ' formatted through C_numCampo, to read the current [Observação].
                sSql = "Execute Produto_Seleciona_Observacao "
                sSql = sSql & C_numCampo(mEsa, False)
                sSql = sSql & "," & C_numCampo(arzCount, False)
                sSql = sSql & "," & C_numCampo(arzCodigo, False)
                ' If the lookup fails, the function returns False without saving anything.
                If Not ComCLS.CampoOptional(Config.ConexaoDados, sSql, False, True, "Observação") Then
                    Exit Function
                Else
                    ' The stored text goes first. Example: stored "sem cebola" with new "bem
                    ' passado" gives "sem cebola bem passado". A blank stored value leaves the new
                    ' text unchanged.
                    If Not SeVazio(ComCLS.Retorno1) Then
                        itemCondimento = Trim(ComCLS.Retorno1) & Space(1) & itemCondimento
                    End If
                End If
            End If

            ' A failed save releases the key lock, shows a critical message and returns False.
            If ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, mEsa, arzCodigo, arzCount, itemCondimento) Then
                ProdutoCondimentoUpdate = True
            Else
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("Erro ao alterar observação do produto !", 16, Config.paf_nome)
                Exit Function
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A row counts as a product only when column 11 is exactly "0". A row is either a product or
    ''' an add-on (see YesUmComplemento), never both. A row with any other value is neither.
    ''' </summary>
    Private Function YesUmProduto(ByVal iCount As Integer) As Boolean
        YesUmProduto = False
        Try
            If GetLstTexto(lstProduto, iCount, 11) = "0" Then
                YesUmProduto = True
                Exit Function
            End If
            YesUmProduto = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A row counts as an add-on only when column 11 is exactly "1".
    ''' </summary>
    Private Function YesUmComplemento(ByVal iCount As Integer) As Boolean
        YesUmComplemento = False
        Try
            If GetLstTexto(lstProduto, iCount, 11) = "1" Then
                YesUmComplemento = True
                Exit Function
            End If
            YesUmComplemento = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the index of the first selected row. With no selection the loop finds nothing and
    ''' the function ends without Return, so it yields Integer's default of 0, the same value as the
    ''' first row.
    ''' </summary>
    Private Function ListaIndexGet() As Integer
        Try
            Dim MinhaLista As New ListViewItem
            For Each MinhaLista In lstProduto.Items
                If lstProduto.Items(MinhaLista.Index).Selected = True Then
                    Return MinhaLista.Index

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Selects the row at Index when it lies inside the list. An empty list or an index past the
    ''' end returns True with nothing selected. False is returned only when an exception is caught,
    ''' for example for a negative index.
    ''' </summary>
    Private Function ListaIndexSet(Index As Integer) As Boolean
        ListaIndexSet = False
        Try
            If lstProduto.Items.Count > 0 Then
                If Index <= lstProduto.Items.Count - 1 Then
                    lstProduto.Items(Index).Selected = True
                End If
            End If
            ListaIndexSet = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Moves the selection up one row and runs evento() for the newly selected row. Every branch of
    ''' the Do loop exits the sub, so the body runs once.
    ''' </summary>
    Private Sub ListaSobeItem()
        Try
            ' From the top row, or with no row selected, the last row is selected. An empty list
            ' exits because -1 equals Count - 1.
            Do
                Dim MinhaLista As New ListViewItem
                Dim iIndice = -1
                For Each MinhaLista In lstProduto.Items
                    If lstProduto.Items(MinhaLista.Index).Selected = True Then
                        iIndice = MinhaLista.Index

                        Exit For
                    End If
                Next
                If iIndice - 1 >= 0 Then
                    lstProduto.EnsureVisible(iIndice - 1)
                    lstProduto.Items(iIndice - 1).Selected = True
                    evento()
                    Exit Sub
                ElseIf iIndice = lstProduto.Items.Count - 1 Then
                    Exit Sub
                Else
                    ListaIndexSet(lstProduto.Items.Count - 1)
                    Exit Sub
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the promoter stored for a generated card, or "" when the card is 0, the query fails,
    ''' or no promoter is set.
    ''' </summary>
    Private Function SelecionaPromotorCartao(ByVal pCartao As Integer) As String
        Dim sSql As String = ""
        SelecionaPromotorCartao = ""
        Try
            If pCartao = 0 Then Exit Function

            ' ISNULL turns a missing promoter into 0, which is then mapped to "". A NULL promoter
            ' and a promoter of 0 therefore both return "".
            sSql = " SELECT ISNULL([Promotor],0) AS Promotor " & _
                   " FROM [Cartoes Gerados]    " & _
                   " WHERE [Cartão] = " & pCartao

            Dim sRetorno As String
            Try
                ' A failure in this lookup is swallowed by the inner Try and returns "" without
                ' logging. Only later errors reach GravaLogErro.
                ComCLS.ProcuraCampos1("Promotor", ConexaoFuncoesDados, sSql, False)
            Catch e As Exception
                Return ""
            End Try

            sRetorno = ComCLS.Retorno1
            If sRetorno = "0" Then sRetorno = ""
            Return sRetorno

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reads the account setting that allows receiving payment without printing the check. Any
    ''' failure in the query leaves the default False.
    ''' </summary>
    Private Function Permitir_Receber_Sem_Imprimir_Conferencia() As Boolean
        Dim sSql As String = ""

        Permitir_Receber_Sem_Imprimir_Conferencia = False
        Try
            sSql = "Select IsNull([Permitir Receber Sem Imprimir Conferência],0) [Permitir Receber Sem Imprimir Conferência] From [Configurações Conta] "
            Dim sRetorno As String
            Try
                ComCLS.ProcuraCampos1("Permitir Receber Sem Imprimir Conferência", ConexaoFuncoesDados, sSql, False)
            Catch e As Exception
                Exit Function
            End Try

            sRetorno = ComCLS.Retorno1
            ' The value is compared as text, so both a bit column read as "1" and a Boolean read
            ' as "True" (in any letter case) turn the permission on. Anything else counts as off.
            If Trim(sRetorno) = "1" Or UCase(Trim(sRetorno)) = "TRUE" Then Permitir_Receber_Sem_Imprimir_Conferencia = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Evento gerado quando o menu do PAF está sendo exibido.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        ' Runs on every popup, so menu1 always reflects the current operation and printer state.
        Try
            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            ' ECF items are offered only in table or card operations, and only while ECF_OK is
            ' set.
            menu1.ExibirItensECF = (lblOperacoes.Text = "Cartão" Or lblOperacoes.Text = "Mesa") And ECF_OK
            ' AndAlso stops at the first False, so the printer is queried only when ECF_OK is
            ' False. EmetiuZ is True only when the printer is reachable and a Z reduction has
            ' already been issued today.
            menu1.EmetiuZ = (Not ECF_OK AndAlso UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, False) AndAlso UsarECF.VerificaJaHouveReducaoZNoDia(Config.Config_Perifericos_Modelo_ECF))

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalRelatorioComissoesECF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRelatorioComissoesECF.ItemClick
        Try

            ' User code "9999" skips the rights check. Every other user needs the commission
            ' report right.
            If Config.ConfigUsuarioCodigo <> "9999" Then
                If Not ComCLS.ChecaDireitoAcesso("RELATÓRIO DE COMISSÕES NO ECF", Config.ConfigUsuarioCodigo, 1, "0", "0", "0", "1") Then
                    MontaMsgBox("Acesso negado. Verifique os direitos de acesso com o Gerente !", 2, Config.paf_nome)
                    Exit Sub
                End If
            End If

            ' Define o período padrão da pesquisa como sendo o período do mês anterior ao atual.
            Dim datFinal = DateAdd(DateInterval.Month, -1, Now)
            ' The first day is built as the text "01/MM/yyyy" of the previous month. It parses as
            ' day 1 under a day-first culture. Example: run in mid-March, datInicio is 1 February
            ' and datFinal becomes 1 March minus one day, the last day of February.
            Dim datInicio = CDate("01/" & datFinal.ToString("MM/yyyy"))
            datFinal = datInicio.AddMonths(1).AddDays(-1)

            ' The printing steps below run only when TelaEscolhePeriodo returns True.
            If Not TelaEscolhePeriodo(datInicio, datFinal) Then Exit Sub

            FrmEvento()

            ' The report prints only when an ECF is in use or the system runs as a card generator
            ' or self-service. In other modes the handler ends after FrmEvento without printing.
            If ComCLS.UsandoECF Or Config.MODO_SISTEMA = ModoSistema.GeradorCartoes Or Config.MODO_SISTEMA = ModoSistema.AutoAtendimento Then

                If Not ImprimeRelatorioComissoesECF(Config.ConexaoDados, _
                                                    Config.Config_Perifericos_Modelo_ECF, _
                                                    Config.ConfigEstado, _
                                                    Config.Config_Perifericos_Serie_ECF, _
                                                    Config.ConexaoDadosLocal, _
                                                    Config.Config_Data_Movimento_ECF, _
                                                    Config.CaixaNumero, _
                                                    ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, _
                                                    Config.Config_Perifericos_Numero_ECF) Then
                    MsgBox("Erro ao imprimir Relatório de Comissões !", MsgBoxStyle.Critical, Config.paf_nome)
                End If

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Sub btnMenuCancela_Item_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Item.ItemClick

        Try

            ' Table and card operations fall into the empty Case, so this menu item does nothing
            ' there.
            Select Case lblOperacoes.Text
                Case "Mesa", "Cartão"

                Case Else
                    Dim bRemoverMesa As Boolean = False
                    ' Cancels the selected item in the list. If ProdutoCancelaVenda returns False,
                    ' the handler stops before any flags, discounts or totals are changed.
                    If Not ProdutoCancelaVenda(lstProduto _
                                               , txtMesa.Text _
                                               , Nothing _
                                               , Config.Config_Vendas_Pedir_Senha_Cancelamento _
                                               , True _
                                               , Nothing _
                                               , True _
                                               , Config.ConfigEstado, ComCLS.FrmVenda _
                                               , Nothing _
                                               , Nothing _
                                               , Config.Config_Cartao_Happy_Hour _
                                               , Nothing _
                                               , txtMesa.Text _
                                               , Nothing _
                                               , Nothing _
                                               , comboDesconto _
                                               , GuidVendaGravar.ToString _
                                               , bRemoverMesa _
                                               , True) Then Exit Sub

                    ' Flags that a product was removed, for code that reads ArmazenaDeleteProduto
                    ' later.
                    ArmazenaDeleteProduto = True

                    ' When bRemoverMesa is True after the cancel, an access-control XML is
                    ' generated for the table and its grouped tables, and the table's form data is
                    ' erased.
                    If bRemoverMesa Then
                        Dim retorno As List(Of String) = ComCLS.ObterMesasAgrupadas(txtMesa.Text)
                        FuncoesDados.ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(txtMesa.Text, False, retorno, False)
                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                    End If

                    ' Combo discounts are recalculated after the removal, before the totals are
                    ' recomputed, so the totals include the updated combo value.
                    CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)


                    If Not PropertyCalculaNumero(txtMesa.Text _
                                                 , txtSubtotal _
                                                 , txtServico _
                                                 , txtDesconto _
                                                 , txtTotal _
                                                 , txtNumeroItens _
                                                 , ComCLS.FrmVenda _
                                                 , txtTaxaEntrega _
                                                 , 0 _
                                                 , comboDesconto.Resumo.ValorCombos _
                                                 , 0 _
                                                 , 0 _
                                                 , False _
                                                 , ComCLS.DescontoTrocaFidelidade) Then

                        FrmErase(txtMesa.Text, Config.TerminalNumero)
                        Exit Sub
                    Else
                        ' The item count shown is the list count minus one.
                        txtNumeroItens.Text = lstProduto.Items.Count - 1
                    End If
            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub
    Private Sub btnMenuTrocarSetor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTrocarSetor.ItemClick
        ' The current sale form id is captured before the selector opens, so the code can tell
        ' afterwards whether the selector changed it.
        Dim sFrmVenda As String = ComCLS.FrmVenda

        If Not ValidaEmDigitacao(False) Then
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        If FuncoesDados.TelaSeletorVenda(True, Me, True, Nothing) Then
            ' The screen is reloaded only when the sale form stays the same. If PageLoad fails,
            ' the form closes itself: AllowClose is set, the sale form, the timer and the selected
            ' sector are cleared, then Close runs.
            If sFrmVenda = ComCLS.FrmVenda Then
                If Not PageLoad(False) Then
                    AllowClose = True
                    ComCLS.FrmVenda = Nothing
                    Timer1.Enabled = False
                    GlobaisSetores.SetorSelecionado = Nothing
                    Me.Close()
                Else
                    PintaTela()
                End If
            End If
        End If
    End Sub

    Private Sub btnMenuMsgPontoProducao_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMsgPontoProducao.ItemClick
        AbreTelaMsgPontoProducao()
    End Sub

    Private Sub AbreTelaMsgPontoProducao()
        Dim txtMesaValue As Integer = 0

        Try
            btnMenuMsgPontoProducao.ShortCut = Shortcut.None
            txtInputDado.Enabled = False

            ' A non-numeric table value is passed as 0.
            If IsNumeric(txtMesa.Text.Trim) Then txtMesaValue = Convert.ToInt32(txtMesa.Text.Trim)

            Dim atendente As String = ArmazenaNomeAtendente
            ' When no attendant is stored, the logged-in user's name is used instead.
            If String.IsNullOrEmpty(atendente) Then atendente = Config.ConfigUsuarioNome

            'Abre a tela de Mensagens do Ponto de Produção.
            FuncoesDados.TelaMsgPontoProducao(txtMesaValue, atendente, Config.CaixaNumero)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            btnMenuMsgPontoProducao.ShortCut = Shortcut.CtrlI
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try

    End Sub

    Private Sub btnMenuDesperdicio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesperdicio.ItemClick

        ' Waste entry opens only after ValidaEmDigitacao passes. Otherwise the input is cleared
        ' and refocused.
        If Not ValidaEmDigitacao(False) Then
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        FuncoesDados.TelaSaidaAlmoxarifado(False, Config.TemWEB)
    End Sub

    Private Sub btnMenuInutilizarNotasNFCe_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuInutilizarNotasNFCe.ItemClick
        If Not ValidaEmDigitacao(False) Then
            LimpaeFoco(txtInputDado, False)
            Exit Sub
        End If

        ' This rights check has no "9999" bypass. It applies to every user, including code "9999",
        ' and passes the user GUID.
        If Not ComCLS.ChecaDireitoAcesso("INUTILIZAR NOTAS NFC-E", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) Then
            MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Exit Sub
        End If

        Dim FormInutNFCe = New FRM_Inutilizacao_Notas_NFCe()
        ' The voiding form opens modally, so this screen waits until it closes.
        FormInutNFCe.ShowDialog()
    End Sub

End Class
