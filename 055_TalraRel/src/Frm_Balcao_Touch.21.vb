' Runs the closing, paging, observation-removal and payment steps of a touch sales screen that
' works either as a counter sale or as a table/card account, chosen by whether UsarCLS.FrmVenda
' contains "Balcão". Touching any listed button clears TempoParado, which Timer2 raises every five
' seconds until it passes 60 and calls FrmSenha. FrmClose sets AllowClose2 before calling Close,
' and the Closing handler cancels any close without it. FrmRecebimento checks the order, passes
' the totals to the modal FRM1 and keeps them in step through Timer3; FrmTM then refreshes the
' people and ticket-average buttons from the local cash tables.
Imports ClassesMisterChefNet
Imports Pelvatra.PowerTouch
Imports Util.Numero
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With Alerta False, closing is refused while an order is open and then needs a Yes answer;
    ''' with Alerta True every check and prompt is skipped. Returns True only after the form is
    ''' released and closed.
    ''' </summary>
    Private Function FrmClose(ByVal Alerta As Boolean) As Boolean

        On Error GoTo TrataErro
        FrmClose = False
        If Alerta = False Then
            ' Table and card modes count an order as open when txtMesa holds a nonzero number;
            ' counter mode uses the item list or the item counter instead.
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                If C_dblCampo(txtMesa.Text) <> 0 Then
                    MsgBox("Encerre o pedido primeiro...", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                If lstProduto.Items.Count <> 0 Or C_dblCampo(txtContadorInteiros.Text) <> 0 Then
                    MsgBox("Encerre o pedido primeiro...", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            ' Style 36 is a Yes/No question box, so No leaves the form open.
            If MsgBox("Encerrar essa tela ?", 36, UsarCLS.paf_nome) = MsgBoxResult.No Then
                FrmClose = False
                Exit Function
            End If
        End If

        ' The Closing handler cancels the close unless this flag is set, so it must be raised
        ' before Me.Close.
        AllowClose2 = True

        ' Clearing FrmVenda removes the sale mode, so mode checks made after this no longer see
        ' "Balcão" or a table name.
        UsarCLS.FrmVenda = Nothing
        Timer1.Enabled = False
        FrmClose = True
        Me.Close()

        Exit Function
TrataErro:
    End Function
    ''' <summary>
    ''' Returns True only when no order is in progress and the fiscal printer and session are
    ''' usable. A lost user session force-closes the form through FrmClose(True).
    ''' </summary>
    Private Function ValidaEmDigitacao() As Boolean
        On Error GoTo TrataErro

        ValidaEmDigitacao = False
        ' The printer fault only blocks work when the printer is in use and TemBNF returns False.
        If UsarCLS.UsandoECF And ECF_OK = False And TemBNF() = False Then
            MsgBox("Operação não permitida, ECF com problema !", 48, "Mister Chet.net")
            Exit Function
        End If

        If Not usuarioConectado(True, True) Then
            FrmClose(True)
            Exit Function
        End If
        ' Unlike FrmClose, only the exact text "Balcão Touch" gets the counter-mode check here;
        ' any other mode falls to the table-number check.
        Select Case UsarCLS.FrmVenda
            Case "Balcão Touch"
                If lstProduto.Items.Count <> 0 Or C_dblCampo(txtContadorInteiros.Text) <> 0 Then
                    MsgBox("Encerre o pedido primeiro...", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
            Case Else
                If C_dblCampo(txtMesa.Text) <> 0 Then
                    MsgBox("Encerre o pedido primeiro...", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
        End Select

        ValidaEmDigitacao = True
        Exit Function
TrataErro:
    End Function

    ''' <summary>
    ''' Every tap on a product, group, observation, list or function button lands here, so any touch
    ''' restarts the idle count kept by Timer2.
    ''' </summary>
    Private Sub PWBTProduto1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PWBTProduto1.MouseDown, PWBTProdutoDesce.MouseDown, PWBTProdutoSobe.MouseDown, PWBTProduto24.MouseDown, PWBTProduto23.MouseDown, PWBTProduto22.MouseDown, PWBTProduto21.MouseDown, PWBTProduto20.MouseDown, PWBTProduto19.MouseDown, PWBTProduto18.MouseDown, PWBTProduto17.MouseDown, PWBTProduto16.MouseDown, PWBTProduto15.MouseDown, PWBTProduto14.MouseDown, PWBTProduto13.MouseDown, PWBTProduto11.MouseDown, PWBTProduto10.MouseDown, PWBTProduto9.MouseDown, PWBTProduto8.MouseDown, PWBTProduto6.MouseDown, PWBTProduto5.MouseDown, PWBTProduto4.MouseDown, PWBTProduto3.MouseDown, PWBTProduto2.MouseDown, _
                PWBtGrupoDesce.MouseDown, PWBtGrupoSobe.MouseDown, PWBtGrupo12.MouseDown, PWBtGrupo11.MouseDown, PWBtGrupo10.MouseDown, PWBtGrupo9.MouseDown, PWBtGrupo8.MouseDown, PWBtGrupo7.MouseDown, PWBtGrupo6.MouseDown, PWBtGrupo5.MouseDown, PWBtGrupo4.MouseDown, PWBtGrupo3.MouseDown, PWBtGrupo2.MouseDown, PWBtGrupo1.MouseDown, _
                PWBtObservacoesDesce.MouseDown, PWBtObservacoesSobe.MouseDown, PWBtObservacoes14.MouseDown, PWBtObservacoes7.MouseDown, PWBtObservacoes13.MouseDown, PWBtObservacoes6.MouseDown, PWBtObservacoes12.MouseDown, PWBtObservacoes5.MouseDown, PWBtObservacoes18.MouseDown, PWBtObservacoes11.MouseDown, PWBtObservacoes4.MouseDown, PWBtObservacoes17.MouseDown, PWBtObservacoes10.MouseDown, PWBtObservacoes3.MouseDown, PWBtObservacoes16.MouseDown, PWBtObservacoes9.MouseDown, PWBtObservacoes2.MouseDown, PWBtObservacoes15.MouseDown, PWBtObservacoes8.MouseDown, PWBtObservacoes1.MouseDown, _
                PWBTProduto12.MouseDown, PWBtListaSobe.MouseDown, PWBtListaDesce.MouseDown, PWBtMais1.MouseDown, PWBtMais2.MouseDown, PWBtMenos2.MouseDown, PWBtMenos1.MouseDown, PbRecebimento.MouseDown, PbMudaOperador_FechaConta.MouseDown, PbCardapio.MouseDown, PbFuncao.MouseDown, PbDesconto.MouseDown, PbPedido_IdentificaCliente.MouseDown, PbCancelaTudo.MouseDown, PbCancelaItem.MouseDown, PbCancelaUltimo.MouseDown, PbFim.MouseDown, PbTrocaProduto.MouseDown, _
                PWBTProduto7.MouseDown, btMudaOpTela.MouseDown, PwBtObservacaoDigitada.MouseDown, PWBtNPessoas.MouseDown, PWBtTicketMedio.MouseDown
        On Error Resume Next
        TempoParado = 0
    End Sub
    ''' <summary>
    ''' TempoParado gains 5 per tick, so with the 5000 ms interval set in Finally the 13th idle tick
    ''' (65 &gt; 60), about a minute later, stops the timer and shows the password screen. Whatever
    ''' restarts Timer2 starts a fresh count.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            TempoParado = TempoParado + 5
            If TempoParado > 60 Then
                Timer2.Enabled = False
                TempoParado = 0
                FrmSenha()
                Exit Sub
            End If
            Exit Sub
        Catch
        Finally
            ' Finally also runs after the Exit Sub lines inside Try, so the interval is reset on
            ' every tick.
            Timer2.Interval = 5000
        End Try
    End Sub

#Region " GRUPO "


    ''' <summary>
    ''' Pages the product buttons back by 36 when the observation panel is turned off in config and
    ''' by 24 otherwise. The offset is clamped at zero: from 24 with a page of 36, 24 - 36 &lt;= 0
    ''' gives 0.
    ''' </summary>
    Private Sub PWBTProdutoSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProdutoSobe.Click
        On Error GoTo TrataErro
        If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
            If IndexProduto - 36 <= 0 Then
                IndexProduto = 0
            Else
                IndexProduto = IndexProduto - 36
            End If
        Else
            If IndexProduto - 24 <= 0 Then
                IndexProduto = 0
            Else
                IndexProduto = IndexProduto - 24
            End If
        End If

        CarregaProduto(txtSubgrupoSelect.Text)
        Exit Sub
TrataErro:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Moving forward has no upper bound here; CarregaProduto receives the raised IndexProduto
    ''' together with the selected subgroup.
    ''' </summary>
    Private Sub PWBTProdutoDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProdutoDesce.Click
        On Error GoTo TrataErro
        If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then
            IndexProduto = IndexProduto + 36
        Else
            IndexProduto = IndexProduto + 24
        End If
        CarregaProduto(txtSubgrupoSelect.Text)
        Exit Sub
TrataErro:
    End Sub

    ''' <summary>
    ''' Observation pages hold 18 buttons; going back stops at offset zero.
    ''' </summary>
    Private Sub PWBtObservacoesSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBtObservacoesSobe.Click
        On Error GoTo TrataErro


        If ObservaçãoIndex - 18 <= 0 Then
            ObservaçãoIndex = 0
        Else
            ObservaçãoIndex = ObservaçãoIndex - 18
        End If

        ' With no subgroup selected, the panel pages through the best-selling observations instead
        ' of those of the subgroup.
        If txtSubgrupoSelect.Text = "" Then
            CarregaObservaçãoMaisVendidos()
            Exit Sub
        End If

        CarregaObservação(False, "")
        Exit Sub
TrataErro:
        MsgBox(Err.Description)
    End Sub

    Private Sub PWBtObservacoesDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBtObservacoesDesce.Click
        On Error GoTo TrataErro


        ObservaçãoIndex = ObservaçãoIndex + 18

        If txtSubgrupoSelect.Text = "" Then
            CarregaObservaçãoMaisVendidos()
            Exit Sub
        End If

        CarregaObservação(False, "")
        Exit Sub
TrataErro:
    End Sub

    ''' <summary>
    ''' Group buttons page 12 at a time and reload through CarregaSubgrupo; going back stops at
    ''' zero.
    ''' </summary>
    Private Sub PWBtGrupoSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBtGrupoSobe.Click
        On Error GoTo TrataErro
        If GroupIndex - 12 <= 0 Then
            GroupIndex = 0
        Else
            GroupIndex = GroupIndex - 12
        End If
        CarregaSubgrupo()
        Exit Sub
TrataErro:
        MsgBox(Err.Description)
    End Sub

    Private Sub PWBtGrupoDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBtGrupoDesce.Click
        On Error GoTo TrataErro

        GroupIndex = GroupIndex + 12
        CarregaSubgrupo()
        Exit Sub
TrataErro:
    End Sub

#End Region


#Region " Lista "

    ''' <summary>
    ''' Decides from the image index of the last list row whether that row is a product entered on
    ''' the order. An empty list returns False.
    ''' </summary>
    Private Function ProdutoFoiDigitado() As Boolean
        On Error GoTo TrataErro
        Dim Count As String
        ProdutoFoiDigitado = False

        ' Count is declared as String but holds the last row index, so each use converts it back
        ' with CInt.
        Count = lstProduto.Items.Count - 1
        If lstProduto.Items.Count = 0 Then
            ProdutoFoiDigitado = False
            Exit Function
        End If
        ' Counter mode treats only image 2 as not entered. Other modes reject images 0 and 1, and
        ' image 2 when column 3 is not numeric.
        If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
            If GetLstImage(lstProduto, CInt(Count)) = 2 Then
                ProdutoFoiDigitado = False
                Exit Function
            End If
        Else
            If GetLstImage(lstProduto, CInt(Count)) = 0 Or GetLstImage(lstProduto, CInt(Count)) = 1 Then
                ProdutoFoiDigitado = False
                Exit Function
            End If
            If Not IsNumeric(GetLstTexto(lstProduto, CInt(Count), 3)) And GetLstImage(lstProduto, CInt(Count)) = 2 Then
                ProdutoFoiDigitado = False
                Exit Function
            End If
        End If

        ProdutoFoiDigitado = True

        Exit Function
TrataErro:
        MsgBox(Err.Description)
    End Function

    ''' <summary>
    ''' A row is a separator when its third column contains "---".
    ''' </summary>
    Private Function YesUmSeparador(ByVal iCount As Integer) As Boolean
        On Error GoTo TrataErro
        YesUmSeparador = False

        If InStr(GetLstTexto(lstProduto, iCount, 3), "---") <> 0 Then YesUmSeparador = True : Exit Function
        YesUmSeparador = False

        Exit Function
TrataErro:
        MsgBox(Err.Description)
    End Function


    ''' <summary>
    ''' Removes the observation itemCondimento from the product that owns list row ItemNumero.
    ''' Either it rewrites the stored observation text through ProdutoCondimentoUpdate or it only
    ''' edits the pending text in lblObservacao. Returns False when a database step fails.
    ''' </summary>
    Private Function ProdutoCondimentoErase(ByVal itemCondimento As String, ByVal ItemNumero As Integer, ByVal mEsa As String, ByVal CodigoCondimento As String, ByVal ComADD As Boolean) As Boolean
        On Error GoTo TrataErro

        Dim TextoProd As String


        Dim ItemCondimentoQuer As String
        Dim CodigoProduto As String
        Dim i As Integer
        ProdutoCondimentoErase = False


        ' Scans upward from the clicked row to the nearest product row, stopping at a separator.
        ' If neither is found, ItemCondimentoQuer and CodigoProduto stay Nothing.
        For i = ItemNumero To 0 Step -1

            If YesUmSeparador(i) = True Then Exit For

            If YesUmProduto(i) = True Then
                ItemCondimentoQuer = GetLstTexto(lstProduto, i, 3)
                CodigoProduto = GetLstTexto(lstProduto, i, 6)
                Exit For
            End If

        Next i

        ' A nonzero condiment code means the observation is also stored as a special-sale row,
        ' which is deleted by product code, item counter and table.
        If C_dblCampo(CodigoCondimento) <> 0 Then
            With UsarCLS
                If .QueryExecuteBD(UsarCLS.ConexaoDados, "DELETE FROM [Vendas Especiais] WHERE [Código Produto] = " & UsarCLS.C_numCampo(CodigoCondimento) & " AND [Contador Inteiros] = " & UsarCLS.C_numCampo(ItemCondimentoQuer) & " AND [Mesa] = " & UsarCLS.C_numCampo(mEsa)) = False Then
                    ProdutoCondimentoErase = False
                    Exit Function
                End If
            End With
        End If


        ' The stored text is edited when adding, when the pending label is blank, when a condiment
        ' code is given, or when the owning item comes before the last counted item. Otherwise the
        ' observation is still only in lblObservacao.
        If ComADD = True Or Trim(lblObservacao.Text) = "" Or C_dblCampo(CodigoCondimento) <> 0 Or C_dblCampo(ItemCondimentoQuer) < C_dblCampo(ItemContadorLast(False)) Then
            TextoProd = "Execute Produto_Seleciona_Observacao " & UsarCLS.C_numCampo(mEsa)
            TextoProd = TextoProd & "," & UsarCLS.C_numCampo(ItemCondimentoQuer)
            TextoProd = TextoProd & "," & UsarCLS.C_numCampo(CodigoProduto)
        Else

            ' Drops the "> " marker and adds a trailing space so the whole word is removed. "> SEM
            ' SAL" becomes "SEM SAL ", and the label "SEM SAL COM GELO " becomes "COM GELO ". The
            ' label is also left upper-cased.
            itemCondimento = Replace(itemCondimento, "> ", "") & Space(1)

            lblObservacao.Text = Replace(UCase(lblObservacao.Text), itemCondimento, "")

            ProdutoCondimentoErase = True
            Exit Function

        End If



        ' The stored procedure returns the item's current observation in the "Observação" column,
        ' which is read afterward through UsarCLS.Retorno1.
        If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, TextoProd, False, True, "Observação") Then
            ProdutoCondimentoErase = False
            Exit Function
        End If
        If ComADD = True Then
            itemCondimento = itemCondimento & Space(1)
        Else
            itemCondimento = Replace(itemCondimento, "> ", "") & Space(1)
        End If

        ' When the upward scan found no product, there is nothing to rewrite and the call still
        ' reports success.
        If IsNothing(CodigoProduto) Or IsNothing(ItemCondimentoQuer) Then
            ProdutoCondimentoErase = True
            Exit Function
        End If

        ' Writes back the stored observation with the condiment text removed, for example "SEM SAL
        ' COM GELO " minus "SEM SAL " gives "COM GELO ".
        If ProdutoCondimentoUpdate(mEsa, ItemCondimentoQuer, Replace(UsarCLS.Retorno1, itemCondimento, ""), CodigoProduto, False) = True Then
            ProdutoCondimentoErase = True
        Else
            ProdutoCondimentoErase = False
        End If
        Exit Function
TrataErro:
        MsgBox(Err.Description)
    End Function

#End Region

    Private Sub Frm_Balcao_Touch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        On Error GoTo TrataErro

        ' Without AllowClose2 the close is cancelled, so every close must pass through FrmClose.
        ' An allowed close also stops both timers.
        If AllowClose2 Then
            Timer1.Enabled = False
            Timer2.Enabled = False
            e.Cancel = False
        Else
            e.Cancel = True
        End If


        Exit Sub
TrataErro:
    End Sub

    ''' <summary>
    ''' Opens the names dialog in the mode given by FrmNome. Success for "ListaPendentes" means a
    ''' coupon was chosen (CupomTelaBalcao); any other mode needs a name (NomeTelaBalcao).
    ''' </summary>
    Function TelaNomePendente(ByVal FrmNome As String) As Boolean
        On Error GoTo LocalErr
        TelaNomePendente = False

        Dim FRM2 As New FRM_Vendas_Balcao_Nomes
        FRM2.TpTela = FrmNome
        FRM2.ShowDialog()
        If FrmNome = "ListaPendentes" Then
            If UsarCLS.CupomTelaBalcao = "" Then Exit Function
        Else
            If UsarCLS.NomeTelaBalcao = "" Then Exit Function
        End If
        TelaNomePendente = True
        Exit Function
LocalErr:
        MsgBox(Err.Description)
    End Function

    ''' <summary>
    ''' Each call has its own Try, so a failure in TelaEvitaErro still lets payment run. FrmTM
    ''' refreshes the ticket-average buttons whether or not payment completed.
    ''' </summary>
    Private Sub PbRecebimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbRecebimento.Click
        Try
            TelaEvitaErro()
        Catch
        End Try

        Try
            FrmRecebimento()
            FrmTM()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs only while FRM1 is open as a modal dialog, copying its discount and total back onto
    ''' this screen.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        On Error GoTo TrataErro
        txtDesconto.Text = FRM1.txtDesconto.Text
        txtTotal.Text = FRM1.txtTotal.Text
        Exit Sub
TrataErro:
    End Sub
    ''' <summary>
    ''' Returns True once the payment dialog has been shown, whether or not payment was completed.
    ''' Any failed check shows a message and returns False.
    ''' </summary>
    Private Function FrmRecebimento() As Boolean
        FrmRecebimento = False
        Try
            If UsarCLS.Config_Conta_NaoPermitir_Fechamento_F5 = True Then
                MsgBox("Não permitido !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The user must hold the "RECEBER CONTA" permission; denial returns without a message
            ' here.
            If Not UsarCLS.acessoConfirma("RECEBER CONTA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) Then
                FrmRecebimento = False
                Exit Function
            End If


            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                If lstProduto.Items.Count = 0 Then
                    MsgBox("Nenhum produto na lista !", 48, "Pagamento")
                    Exit Function
                End If
                If UsarCLS.Config_Balcao_Perguntar_Nomes_Recebimento Then
                    If TelaNomePendente("Nome_Recebimento") Then
                        FrmEvento()
                    Else
                        Exit Function
                    End If
                End If
            Else
                ' Table and card payment needs a full-license terminal, a chosen number, items on
                ' the account and the account already closed (NumeroClosed).
                If Licenca_Terminal_Lancamento = True Then
                    MsgBox("Esta licença não permite esse tipo de operação !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
                If SeVazio(txtMesa.Text) Then
                    If InStr(UsarCLS.FrmVenda, "Mesa") <> 0 Then
                        MsgBox("Escolha o numero da mesa para o recebimento !", 48, UsarCLS.paf_nome)
                    Else
                        MsgBox("Escolha o numero do cartão para o recebimento !", 48, UsarCLS.paf_nome)
                    End If
                    Exit Function
                End If
                If lstProduto.Items.Count = 0 Then
                    MsgBox(UsarCLS.FrmVenda & " sem movimento !", 48, "Pagamento")
                    Exit Function
                End If
                If NumeroClosed = False Then
                    MsgBox("A conta ainda não foi fechada !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' Card accounts may be received with a zero total; other modes may not.
            If InStr(UsarCLS.FrmVenda, "Cartão") = 0 Then
                If C_dblCampo(txtTotal.Text) = 0 Then
                    MsgBox("Valor não pode ser igual a zero !", 48, "Pagamento")
                    Exit Function
                End If
            End If


            ' A nonzero arzParteFracao means a fractioned item still has parts to enter.
            If arzParteFracao > 0 Then
                MsgBox("Pedido incompleto !", 48, "Pagamento")
                Exit Function
            End If

            ' A pending observation in lblObservacao is saved to the last item before payment.
            ' With none pending, payment is refused if the last product requires one.
            If lblObservacao.Text.Length = 0 Then
                If arzExigeCondimento = True Then
                    MsgBox("O último produto da lista exige observação !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If
            Else
                If Not ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), lblObservacao.Text, ItemCodigoLast(False, True), True) Then
                    FrmRecebimento = False
                    Exit Function
                End If
                EmBranco(lblObservacao)
                arzExigeCondimento = False
            End If

            ' The idle timer is stopped so the password screen cannot appear during payment.
            TempoParado = 0
            Timer2.Enabled = False

            If TextoLado = "DESTRO" Then
                FRM1.TelaCanhoto = True
            Else
                FRM1.TelaCanhoto = False
            End If
            '' -----------TESTE DE TEXTO MESA--------------------
            ArmazenaTextoMesa = Nullo
            FRM1.txtExibeMesa.Text = Nullo
            FRM1.arzNumero = txtMesa.Text
            FRM1.txtSubtotal.Text = FormataPreco(CStr(C_dblCampo(txtSubtotal.Text) + ValorComplementoConsumo))
            FRM1.txtServico.Text = FormataPreco(txtServico.Text)
            FRM1.txtDesconto.Text = txtDesconto.Text
            ' The total adds service and the consumption complement and subtracts the discount.
            ' Subtotal 100, discount 10, service 10 and complement 5 give 105, and FRM1 shows a
            ' subtotal of 105.
            FRM1.txtTotal.Text = FormataPreco(CStr(C_dblCampo(txtSubtotal.Text) - C_dblCampo(txtDesconto.Text) + C_dblCampo(txtServico.Text) + ValorComplementoConsumo))
            ' Timer3 is started before the modal ShowDialog so its ticks can mirror changes made
            ' in FRM1; Finally stops it again on every exit.
            Timer3.Enabled = True
            FRM1.ShowDialog()
            Timer3.Enabled = False


            ' The idle timer is restarted only in counter mode.
            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                Timer2.Enabled = True
            End If

            ' When FRM1 reports the payment done, FrmErase clears the order from the screen.
            If PedidoRecebidoOk Then
                FrmErase(False)

            End If

            FrmRecebimento = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            Timer3.Enabled = False
        End Try
    End Function
    ''' <summary>
    ''' Shows or hides the people and ticket-average buttons from config and fills them by query.
    ''' Any exception is discarded, and a query failure shows "ERRO" on both buttons.
    ''' </summary>
    Private Sub FrmTM()

        Dim TextoPessoas As String
        Dim TituloPessoas As String = "Pessoas"
        Try
            If UsarCLS.Config_Controle_Ticket_Medio_Na_Tela = False Then
                PWBtTicketMedio.Visible = False
                PWBtNPessoas.Visible = False
                Exit Sub
            End If

            PWBtTicketMedio.Visible = True
            PWBtNPessoas.Visible = True
            ' Default mode divides the value of non-composition items on this cash register by the
            ' people recorded in Caixa Local. NULLIF turns a zero divisor into null, so ISNULL
            ' shows 0; 300 over 4 people gives 75.
            If UsarCLS.Config_Controle_Contabilizar_Ticket_Medio_Produto = False Then
                TextoPessoas = "SELECT ISNULL((SELECT SUM([Número Pessoas]) FROM [Caixa Local] Where [Nº Caixa] = " & banco(UsarCLS.CaixaNumero) & "), 0) 'Pessoas', "
                TextoPessoas = TextoPessoas & "ISNULL(SUM(R.Quantidade * R.[Preço]) / NULLIF((SELECT SUM([Número Pessoas]) FROM [Caixa Local] Where [Nº Caixa] = " & banco(UsarCLS.CaixaNumero) & "), 0), 0) 'Valor TM' "
                TextoPessoas = TextoPessoas & "FROM [Produto Local] R "
                TextoPessoas = TextoPessoas & "WHERE R.[Composição] = 0 And"
                TextoPessoas = TextoPessoas & "[Nº Caixa] = " & banco(UsarCLS.CaixaNumero)
            Else
                ' Product mode counts plates, meaning quantities of items whose Estoque row has
                ' Contabilizar_Ticket_medio = 1, joined by product code and store. The ticket is
                ' the cash register's non-composition total divided by that count, with zero
                ' plates giving 0.
                TituloPessoas = "Pratos "
                TextoPessoas = "SELECT " & vbCrLf
                TextoPessoas = TextoPessoas & "  Isnull(SUM(P.[Quantidade]),0) 'Pessoas', " & vbCrLf
                TextoPessoas = TextoPessoas & "  Isnull((Select SUM(R.[Quantidade] * R.[Preço]) From [Produto Local] R WHERE R.[Composição] = 0 And R.[Nº Caixa]=" & banco(UsarCLS.CaixaNumero) & ") / case When SUM(P.[Quantidade])=0 then null Else SUM(P.[Quantidade]) end,0) 'Valor TM' " & vbCrLf
                TextoPessoas = TextoPessoas & "FROM" & vbCrLf
                TextoPessoas = TextoPessoas & "    [Produto Local] P" & vbCrLf
                TextoPessoas = TextoPessoas & "INNER JOIN" & vbCrLf
                TextoPessoas = TextoPessoas & "    [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.Estoque E" & vbCrLf
                TextoPessoas = TextoPessoas & "ON" & vbCrLf
                TextoPessoas = TextoPessoas & "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                TextoPessoas = TextoPessoas & "WHERE " & vbCrLf
                TextoPessoas = TextoPessoas & "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                TextoPessoas = TextoPessoas & "    P.[Composição] = 0 And" & vbCrLf
                TextoPessoas = TextoPessoas & "    P.[Nº Caixa] = " & banco(UsarCLS.CaixaNumero) & vbCrLf

            End If
            ' CampoOptional returns the two named columns in Retorno1 and Retorno2, which are read
            ' below.
            If UsarCLS.CampoOptional(Util.Banco.redeLocal, TextoPessoas, False, True, "Pessoas", "Valor TM") = False Then
                PWBtNPessoas.Text = "Numero Prato " & vbCrLf & "ERRO:.."
                PWBtTicketMedio.Text = "Ticket Medio" & vbCrLf & "ERRO:.."
                Exit Sub
            End If
            PWBtNPessoas.Text = TituloPessoas & vbCrLf & CStr(CDbl2(UsarCLS.Retorno1))
            PWBtTicketMedio.Text = "Ticket Medio" & vbCrLf & Util.Numero.moeda(UsarCLS.Retorno2)

        Catch ex As Exception

        End Try
    End Sub
End Class
