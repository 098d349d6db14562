' Sums the product list of a counter-sale form into subtotal, total and service, and handles
' entering, transferring and annotating a table or card sale. PropertyCalcula walks lstProduto row
' by row, pulls per-row discounts from the Movimentação table, and switches between a plain
' quantity-times-price sum and a mode where each fractional group is charged at its highest price.
' EntraNaMesa and Transferencia both call NumeroClosedOuGroup first and CarregaCompleto after it,
' and they read or set shared form state such as txtMesa, GuidVendaGravar and vendaAberta. The
' erase helpers reset the touch buttons for subgroups and observations.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports Controles
Imports System.Text.RegularExpressions

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the whole calculation finishes; any exception is logged and the
    ''' function returns False, possibly after some text boxes were already written.
    ''' </summary>
    Public Function PropertyCalcula() As Boolean
        PropertyCalcula = False

        Try
            Dim Acumula As Decimal = 0

            Dim Inteiro As Integer
            ' Holds the Col_Item text of the previous fractional row, so the next row can tell
            ' whether it starts a new fraction group.
            Dim InteiroAnt As String = 0

            ' dblValorTemp builds the subtotal, dblValorTemp2 holds the highest price of the open
            ' fraction group, dblValorTemp3 sums those group prices, and dblItemTemp sums the
            ' fractional rows' own Col_Valor.
            Dim dblValorTemp As Decimal = 0
            Dim dblValorTemp2 As Decimal = 0
            Dim dblValorTemp3 As Decimal = 0
            Dim dblValorRateioServico As Decimal = 0
            Dim dblItemTemp As Decimal = 0
            Dim dblAcrescimoFrac As Decimal = 0
            Dim dblDescontoFrac As Decimal = 0

            Dim strSocioTorcedor = "0"

            Dim dblItemSoma As Integer = 0, dblItemSomaId As Integer = 0

            For Inteiro = 0 To lstProduto.Items.Count - 1

                ' Rows without an image, and rows whose text starts with "----", are left out of
                ' every total.
                If lstProduto.Items(Inteiro).ImageIndex <> -1 Then
                    If lstProduto.Items(Inteiro).Text.StartsWith("----") = False Then

                        ' --------------------------------------------------------------------------------
                        ' socio torcedor

                        If ComCLS.VerificarSocioTorcedor() Then
                            Try
                                ' Looks up the partner-fan discount for this row by table,
                                ' attendant, product code and item counter; the second requested
                                ' field arrives in Retorno2.
                                ComCLS.ProcuraCampoBD("Nome Produto",
                                                      "descontoSocioTorcedor",
                                                      Config.ConexaoDados,
                                                      "SELECT [Nome Produto], [descontoSocioTorcedor] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(txtMesa.Text) &
                                                      " AND [Garçom] = " & crtNumero(PbAtendenteCodigo.Text) &
                                                      " AND [Código Produto] = " & crtNumero(lstProduto.Items(Inteiro).SubItems("ColCodigo").Text) &
                                                      " AND [Contador Inteiros] = " & crtNumero(lstProduto.Items(Inteiro).SubItems("Col_Item").Text), False)

                                ' An empty lookup result counts as a zero discount.
                                strSocioTorcedor = IIf(ComCLS.Retorno2.Length = 0, "0", ComCLS.Retorno2)
                            Catch ex As Exception
                                ' On failure the row gets no partner discount, a message is shown,
                                ' and the loop goes on to the next row.
                                strSocioTorcedor = "0"
                                FuncoesDados.MontaMsgBox("Erro ao recuperar desconto do sócio torcedor: " & ex.Message, 0, Config.NomeApp)
                            End Try
                        End If

                        ' --------------------------------------------------------------------------------

                        Dim strGet As String = "SELECT ISNULL([ID_FRACAO],0) AS [ID_FRACAO], [Valor Desconto] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(txtMesa.Text) &
                                               " AND [Contador Inteiros] = " & crtNumero(lstProduto.Items(Inteiro).SubItems("Col_Item").Text)

                        ' This query matches only by table and item counter; ID_FRACAO comes back
                        ' as 0 when NULL (Retorno1), and the row's stored discount comes back in
                        ' Retorno2.
                        ComCLS.ProcuraCampoBD("ID_FRACAO", "Valor Desconto", Config.ConexaoDados, strGet, False)

                        dblItemSomaId = C_dblCampo(ComCLS.Retorno1)

                        'Verificar no banco o valor do desconto
                        dblDescontoFrac = C_dblCampo(ComCLS.Retorno2)

                        'Se estiver no setor não quero os valores, pois somar na finalização
                        If GlobaisSetores.SetorSelecionado IsNot Nothing Then dblValorRateioServico = 0

                        ' The configuration picks the pricing mode: a plain sum of every row, or
                        ' charging each fraction group at its highest price.
                        If Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False Then

                            ' Rows flagged in Col_ItemExcluido add nothing in either mode.
                            If Convert.ToBoolean(lstProduto.Items(Inteiro).SubItems("Col_ItemExcluido").Text) = False Then

                                ' Quantity times price is passed through FormataPreco before
                                ' conversion, so rounding follows that formatter; e.g. 2 × 10.50 =
                                ' 21.00, minus a 1.00 partner discount and 0 fraction discount,
                                ' adds 20.00.
                                dblValorTemp = dblValorTemp + Convert.ToDecimal(FuncoesDados.FormataPreco(
                                                                                CStr(CDbl(lstProduto.Items(Inteiro).SubItems("Col_QtdeDecimal").Text) *
                                                                                Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Preco").Text)))) -
                                                                                (Convert.ToDecimal(strSocioTorcedor) + dblValorRateioServico + dblDescontoFrac)

                            End If

                        Else

                            If Convert.ToBoolean(lstProduto.Items(Inteiro).SubItems("Col_ItemExcluido").Text) = False Then


                                'Tenho que separar os itens que podem ser fracionados do restante dos itens

                                If IsDBNull(lstProduto.Items(Inteiro).SubItems("Col_Item").Text) Or IsDBNull(lstProduto.Items(Inteiro).SubItems("Col_Fracionado").Text) Then
                                    ' Computes the row the same way as the plain mode: formatted
                                    ' quantity times price, less the partner, service-share and
                                    ' fraction discounts.
                                    dblValorTemp = dblValorTemp + Convert.ToDecimal(FuncoesDados.FormataPreco(
                                                                                    CStr(Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_QtdeDecimal").Text) *
                                                                                    Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Preco").Text)))) -
                                                                                    (Convert.ToDecimal(strSocioTorcedor) + dblValorRateioServico + dblDescontoFrac)

                                Else

                                    ' A non-fractional row uses quantity times price when it has a
                                    ' partner discount; otherwise it adds its Col_Valor unchanged.
                                    If lstProduto.Items(Inteiro).SubItems("Col_Fracionado").Text = 0 Then

                                        If strSocioTorcedor > 0 Then
                                            dblValorTemp = dblValorTemp + Convert.ToDecimal(FuncoesDados.FormataPreco(
                                                                                            CStr(Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_QtdeDecimal").Text) *
                                                                                            Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Preco").Text)))) -
                                                                                            (Convert.ToDecimal(strSocioTorcedor) + dblValorRateioServico + dblDescontoFrac)
                                        Else

                                            'Senão é produto não fracionado
                                            dblValorTemp = dblValorTemp + Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Valor").Text)
                                        End If
                                    Else

                                        ' A new group starts when both the item counter and the
                                        ' tracked fraction id differ from the previous row. The
                                        ' price held for the finished group is then added once,
                                        ' less the partner discount, and the new group opens with
                                        ' the value in subitem 8.
                                        If Not (Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Item").Text) = Convert.ToDecimal(InteiroAnt)) And Not (dblItemSoma = dblItemSomaId) Then

                                            dblValorTemp = dblValorTemp + dblValorTemp2 - Convert.ToDecimal(strSocioTorcedor)

                                            ' Keeps a separate running total of group prices so
                                            ' that it can later be compared with what the rows
                                            ' themselves list.
                                            dblValorTemp3 = dblValorTemp3 + dblValorTemp2

                                            dblValorTemp2 = Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems(8).Text)

                                        ElseIf Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Preco").Text) > dblValorTemp2 Then

                                            ' Within the same group only the highest price
                                            ' survives. For example, if subitem 8 of the first
                                            ' half held 30 and the second half's price is 40, the
                                            ' group ends holding 40.
                                            dblValorTemp2 = Convert.ToDecimal(lstProduto.Items(Inteiro).SubItems("Col_Preco").Text)

                                        End If


                                        ' A blank Col_Valor is read as zero, so a fractional row
                                        ' with no listed value adds nothing to dblItemTemp.
                                        dblAcrescimoFrac = Convert.ToDecimal(IIf(lstProduto.Items(Inteiro).SubItems("Col_Valor").Text.ToString = "", "0", lstProduto.Items(Inteiro).SubItems("Col_Valor").Text.ToString))
                                        dblItemTemp = dblItemTemp + dblAcrescimoFrac
                                    End If
                                    ' Runs for every row in this branch, fractional or not, so a
                                    ' plain row between two halves still splits their groups.
                                    InteiroAnt = lstProduto.Items(Inteiro).SubItems("Col_Item").Text
                                    ' Add-on rows do not move dblItemSoma, so they do not change
                                    ' which fraction group is tracked.
                                    If lstProduto.Items(Inteiro).SubItems("Col_Adicional").Text = False Then
                                        dblItemSoma = FuncoesDados.C_dblCampo(dblItemSomaId)
                                    End If
                                End If
                            End If

                        End If

                    End If
                End If

            Next

            ' The last open group is never closed inside the loop, so its held price is added here
            ' to both totals.
            dblValorTemp = dblValorTemp + dblValorTemp2
            dblValorTemp3 = dblValorTemp3 + dblValorTemp2

            ' The subtotal is formatted first and then read back, so the total uses the same
            ' rounded value that is on screen.
            txtSubtotal.Text = FuncoesDados.FormataPreco(dblValorTemp)

            ' Total = subtotal − discount + stored service; e.g. 100.00 − 5.00 + 10.00 shows
            ' 110.00.
            txtTotal.Text = FuncoesDados.FormataPreco(Convert.ToDecimal(txtSubtotal.Text) - Convert.ToDecimal(txtDesconto.Text) + Convert.ToDecimal(ArmazenaServicoFuncao))

            ' In highest-price mode the gap between the group prices and the rows' listed values
            ' is shown as an extra charge. For example, groups totalling 40 against row values of
            ' 15 + 20 give 5, which is added to the stored service.
            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And dblValorTemp3 <> 0 And dblItemTemp <> 0 Then
                Acumula = dblValorTemp3 - dblItemTemp

                If Acumula <> 0 Then
                    txtServico.Text = FuncoesDados.FormataPreco(Acumula + Convert.ToDecimal(ArmazenaServicoFuncao))
                    ' Tells the screen whether a fractional surcharge is in effect, so the display
                    ' can follow it.
                    trataAcrescimoFracTela(True)
                Else
                    txtServico.Text = FuncoesDados.FormataPreco(ArmazenaServicoFuncao)
                    trataAcrescimoFracTela(False)
                End If
            Else
                txtServico.Text = FuncoesDados.FormataPreco(ArmazenaServicoFuncao)
                trataAcrescimoFracTela(False)
            End If

            PropertyCalcula = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function
    ''' <summary>
    ''' Writes a condiment/observation text onto a product already on the table and returns True
    ''' only when the update succeeds.
    ''' </summary>
    Private Function ProdutoCondimentoUpdate(mEsa As String, arzCount As String, itemCondimento As String, arzCodigo As String, arzCompleta As Boolean) As Boolean
        ProdutoCondimentoUpdate = False
        Try

            'Se existir observação, pega pra salvar junto
            If arzCompleta Then
                ' When arzCompleta is set, the existing observation is fetched through a stored
                ' procedure keyed by table, item counter and product code, so the new text is
                ' added to it instead of replacing it.
                Dim vSql1 = "Execute Produto_Seleciona_Observacao "

                vSql1 += Util.Conversoes.Converters.C_numCampo(mEsa, False)
                vSql1 += "," & Util.Conversoes.Converters.C_numCampo(arzCount, False)
                vSql1 += "," & Util.Conversoes.Converters.C_numCampo(arzCodigo, False)

                If Not ComCLS.CampoOptional(Config.ConexaoDados, vSql1, False, True, "Observação",
                                            "", "", "", "", "", "", "", "", "", "",
                                            "", "", "", "", "", "", "", "", "", "",
                                            "", "", "", "", "", "", "", "", "", "",
                                            "", "", "", "", "", "", "", "", "", "",
                                            "", "", "", "", "", "", "", "", "", "",
                                            "", "", "", "", "", "", "", "", "") Then
                    ' If the observation lookup fails, nothing is updated and the function returns
                    ' False.
                    Exit Function
                Else
                    If Not SeVazio(ComCLS.Retorno1) Then
                        ' The existing observation goes in front, separated by one space; e.g. "no
                        ' onion" plus "well done" becomes "no onion well done".
                        itemCondimento = Trim(ComCLS.Retorno1) & Space(1) & itemCondimento
                    End If
                End If
            End If

            'Solicitado que caso existe já, fazer o UPDATE e dar espaço na outra linha.
            '22/03/2007

            If ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, mEsa, arzCodigo, arzCount, itemCondimento) = True Then
                ' Only after a successful update are the observation label cleared and the
                ' condiment requirement flag reset.
                ProdutoCondimentoUpdate = True
                EmBranco(lblObservacao)
                arzExigeCondimento = False
            Else
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical, Config.paf_nome)
            End If

        Catch ex As Exception
            ' Exceptions are shown to the user and the function returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the subgroup selection and all twelve subgroup buttons, but only when touch code
    ''' typing is off.
    ''' </summary>
    Private Sub FrmEraseBotaoSubgrupo()
        Try
            If Config_Balcao_Digitacao_Codigo_Touch = False Then

                txtSubgrupoSelect.Text = Nothing

                ' Each button goes to whichever overload matches its declared type.
                FrmEraseBotaoSubgrupo(btnGrupo1)
                FrmEraseBotaoSubgrupo(btnGrupo2)
                FrmEraseBotaoSubgrupo(btnGrupo3)
                FrmEraseBotaoSubgrupo(btnGrupo4)
                FrmEraseBotaoSubgrupo(btnGrupo5)
                FrmEraseBotaoSubgrupo(btnGrupo6)
                FrmEraseBotaoSubgrupo(btnGrupo7)
                FrmEraseBotaoSubgrupo(btnGrupo8)
                FrmEraseBotaoSubgrupo(btnGrupo9)
                FrmEraseBotaoSubgrupo(btnGrupo10)
                FrmEraseBotaoSubgrupo(btnGrupo11)
                FrmEraseBotaoSubgrupo(btnGrupo12)

            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Overload for the library's SimpleButton: blanks Tag and Text with Nullo and removes the
    ''' image.
    ''' </summary>
    Private Sub FrmEraseBotaoSubgrupo(ByVal objBotao As DevExpress.XtraEditors.SimpleButton)
        Try
            objBotao.Tag = Nullo
            objBotao.Text = Nullo
            objBotao.Image = Nothing
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Overload for BotaoTouch, which exposes its own TagBotao, TextoBotao and Imagem properties
    ''' instead.
    ''' </summary>
    Private Sub FrmEraseBotaoSubgrupo(ByVal objBotao As BotaoTouch)
        Try
            objBotao.TagBotao = Nullo
            objBotao.TextoBotao = Nullo
            objBotao.Imagem = Nothing
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks all eighteen observation buttons unless the configuration turns touch observations
    ''' off.
    ''' </summary>
    Private Sub FrmEraseBotaoObservacao()
        Try
            If Config_Balcao_Nao_Usar_Observacao_Touch = False Then
                FrmEraseBotaoObservacao(btnObservacoes1)
                FrmEraseBotaoObservacao(btnObservacoes2)
                FrmEraseBotaoObservacao(btnObservacoes3)
                FrmEraseBotaoObservacao(btnObservacoes4)
                FrmEraseBotaoObservacao(btnObservacoes5)
                FrmEraseBotaoObservacao(btnObservacoes6)
                FrmEraseBotaoObservacao(btnObservacoes7)
                FrmEraseBotaoObservacao(btnObservacoes8)
                FrmEraseBotaoObservacao(btnObservacoes9)
                FrmEraseBotaoObservacao(btnObservacoes10)
                FrmEraseBotaoObservacao(btnObservacoes11)
                FrmEraseBotaoObservacao(btnObservacoes12)
                FrmEraseBotaoObservacao(btnObservacoes13)
                FrmEraseBotaoObservacao(btnObservacoes14)
                FrmEraseBotaoObservacao(btnObservacoes15)
                FrmEraseBotaoObservacao(btnObservacoes16)
                FrmEraseBotaoObservacao(btnObservacoes17)
                FrmEraseBotaoObservacao(btnObservacoes18)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only Tag and Text; any image on the button is left as it is.
    ''' </summary>
    Private Sub FrmEraseBotaoObservacao(ByVal objBotao As DevExpress.XtraEditors.SimpleButton)
        Try

            objBotao.Tag = Nullo
            objBotao.Text = Nullo
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an existing table or card. Any failure in number validation, closed/group checks or
    ''' full loading resets the form and returns False.
    ''' </summary>
    Private Function EntraNaMesa(Fechamento As Boolean, Recebimento As Boolean) As Boolean
        EntraNaMesa = False
        Try
            If ComCLS.ValidaNumeroMC(txtMesa.Text, True, ComCLS.FrmVenda) = False Then
                FrmErase(False)
                Exit Function
            End If
            If NumeroClosedOuGroup(False, False) = False Then
                FrmErase(False)
                Exit Function
            End If
            If CarregaCompleto(Fechamento, Recebimento) = False Then
                FrmErase(False)
                Exit Function
            End If

            ' For tables and cards, decides whether the sale counts as already open and fetches
            ' its sale GUID; other sale types keep the current GuidVendaGravar.
            If UCase(ComCLS.FrmVenda) = UCase("Mesa") Or _
                UCase(ComCLS.FrmVenda) = UCase("Cartão") Then

                If lstProduto.Items.Count <= 0 Then
                    vendaAberta = False
                    GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))
                Else
                    ' With one or two items the sale is open only if no row has eIngresso = 1. For
                    ' example, two rows, one of them an entry ticket, leaves vendaAberta False.
                    If lstProduto.Items.Count <= 2 Then
                        Dim mesaIngresso = ComCLS.GetDataTable(Config.ConexaoDados, "Select ISNULL(eIngresso, 0) as eIngresso FROM [Movimentação] WHERE Mesa = " & crtNumero(txtMesa.Text) & " AND ISNULL(eIngresso, 0) = 1", True)

                        vendaAberta = False

                        If mesaIngresso.Rows.Count = 0 Then
                            vendaAberta = True
                        End If

                        GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))
                    Else
                        vendaAberta = True
                        GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))
                    End If
                End If
            End If

            Dim strGuid As String = GuidVendaGravar.ToString()
            Dim tipoBalcao As Boolean = ModoContingencia
            Dim contadorItem As Integer = lstProduto.Items.Count
            Dim balcaoAPP As Boolean = False

            ' Passes the sale GUID, contingency mode and item count to the loyalty CPF handling
            ' before the partner-fan CPF lookup.
            FidelidadeWeb.TrataCpfFidelidade(strGuid, tipoBalcao, contadorItem, balcaoAPP, True)

            IntegrarSocioTorcedor.GetCpfSocioTorcedor(vendaAberta, txtMesa.Text, Me)

            ' Set before the comanda payment check, so the function also returns True when the
            ' comanda already paid and the form is reset.
            EntraNaMesa = True

            If FuncoesDados.ProcessarRecebimentoComanda(GuidVendaGravar, txtMesa.Text, txtTotal.Text, txtSubtotal.Text, txtServico.Text, txtDesconto.Text,
                                                        ComCLS.GetAcrescimoFracionado(GuidVendaGravar.ToString())) = True Then
                MessageBox.Show(Me, " Pagamento foi realizado pela comanda! " & vbCrLf & " Os comprovantes estão sendo emitidos!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FrmErase(False)
                Exit Function
            End If

            ' If receiving has already begun for this sale, the receiving screen opens right away.
            If ComCLS.RecebimentoIniciado(GuidVendaGravar) Then
                FrmRecebimento()
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks a table/card number for reopening or transfer and returns True when it can be used.
    ''' It may replace txtMesa with its group number and sets the NumeroClosed field.
    ''' </summary>
    Private Function NumeroClosedOuGroup(ByVal Reabertura As Boolean, Transferencia As Boolean) As Boolean
        NumeroClosedOuGroup = False
        Try
            Dim blnPropertyGroup As Boolean = True
            ' Força numero Group
            Dim strGroup As String = ComCLS.ValidaNumeroAgrupada(Config.ConexaoDados, txtMesa.Text)

            ' A grouped number is swapped for its group number, so every later check works on the
            ' group.
            If strGroup <> "" Then txtMesa.Text = strGroup

            ' The status check by terminal runs only when this is not a transfer.
            If Transferencia Then
            Else

                If ComCLS.ValidaStatusNumero(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero, ComCLS.FrmVenda, True, False) = False Then
                    Exit Function
                End If

            End If

            FrmNullo()

            NumeroClosed = ComCLS.ValidaNumeroFechado(Config.ConexaoDados, txtMesa.Text)

            ' A closed number cannot be a transfer source, and an open number cannot be reopened.
            If NumeroClosed Then
                If Transferencia Then
                    MsgBox("Transferência inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            Else
                If Reabertura Then
                    MsgBox(ComCLS.FrmVenda & " não está fechado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            If Transferencia Then
            Else
                ' Outside transfers, loads the grouped-number list and copies the current client
                ' store and code into the form fields.
                If Not PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, GroupSimple) Then Exit Function
                arzLojaCliente = ModuloClienteLoja
                arzCodigoCliente = ModuloClienteCodigo
            End If

            NumeroClosedOuGroup = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Moves a table/card's items to another number typed by the operator, and returns True only
    ''' when both the move and the reload succeed.
    ''' </summary>
    Private Function Transferencia() As Boolean
        Transferencia = False


        Try
            ' InStr gives a non-zero position when the sale type contains "Balcão", and counter
            ' sales cannot be transferred.
            If InStr(ComCLS.FrmVenda, "Balcão") Then
                Transferencia = False
                Exit Function
            End If

            If Trim(Me.txtMesa.Text) = "" Then
                Transferencia = False
                Exit Function
            End If

            If C_dblCampo(txtMesa.Text) = 0 Then
                MsgBox(ComCLS.FrmVenda & " zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If ComeçouPedido Then
                MsgBox("Pedido iniciado, encerre antes da transferência !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If NumeroClosedOuGroup(False, True) = False Then
                Transferencia = False
                Exit Function
            End If

            ' A maximum counter of zero or less means the number has no items, so there is nothing
            ' to transfer.
            If C_dblCampo(ComCLS.ValidaContadorMaximo(Config.ConexaoDados, txtMesa.Text)) <= 0 Then

                If LCase(ComCLS.FrmVenda) = "mesa" Then
                    MsgBox("Mesa sem movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Else
                    MsgBox("Cartão sem movimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                Exit Function
            End If

            ' When a password is required, the name recorded for the transfer is the provisional
            ' user who typed it rather than the logged-in user.
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Pedir_Senha_Transferencia_Item Then
                If TelaPassword(False, "TRANSFERÊNCIA DE MESA/CARTÃO", "Visualizar", True) = False Then
                    Transferencia = False
                    Exit Function
                Else
                    arzOperadorTransfere = ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNomeProvisorio

                    ' Resets TempoParado and keeps Timer2 stopped while the on-screen keyboard
                    ' collects the destination number.
                    TempoParado = 0
                    Timer2.Enabled = False
                    FrmTeclado("", "Transferir para", txtEntregarMesa, True, "")
                    Timer2.Enabled = True
                    FrmEvento()
                End If
            Else
                arzOperadorTransfere = ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome

                TempoParado = 0
                Timer2.Enabled = False
                FrmTeclado("", "Transferir para", txtEntregarMesa, True, "")
                Timer2.Enabled = True
                FrmEvento()
            End If
            ' Cancelling or leaving the destination blank ends the transfer with False.
            If Trim(txtEntregarMesa.Text) = "" Then
                Transferencia = False
                Exit Function
            End If


            ' Moves the items under the current sale GUID; afterwards the source number is
            ' reloaded to show what remains.
            If TransfereNumeroNovo(txtMesa.Text, txtEntregarMesa.Text, GuidVendaGravar.ToString) = False Then
                Transferencia = False
                Exit Function
            End If

            If CarregaCompleto(False, False) = False Then
                FrmErase(txtMesa.Text)
                Exit Function
            End If

            Transferencia = True
            Exit Function

        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            ' Runs on every exit, including early returns and errors, so the destination box never
            ' carries over to the next transfer.
            LimpaeFoco(txtEntregarMesa, True)
        End Try
    End Function

End Class
