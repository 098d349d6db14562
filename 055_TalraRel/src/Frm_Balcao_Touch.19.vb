' Touch-counter form actions: entering a table or card number, validating it, transferring it to
' another number, and the observation-button clicks that attach a note to the product just typed.
' EntraNaMesa and Transferencia both go through NumeroClosedOuGroup, which may replace
' txtMesa.Text with a group number before the later checks read it. Both then call CarregaCompleto
' to load the order. Each observation click first requires ProdutoFoiDigitado to hold. It then
' passes the button caption to VendeCondimento and shows it with TextoLabel only on success.
Imports System.Data.OleDb
Imports ClassesSelleRioNet
Imports System.Math
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form


#Region "Ações dos botões"

    ''' <summary>
    ''' Resets Tag and Text of observation buttons 1 through 18 to Nullo, but only while the setting
    ''' that turns off touch observations is not set; with it set, the buttons keep their contents.
    ''' Exceptions are swallowed with no message, so a failure midway can leave some buttons reset
    ''' and others not.
    ''' </summary>
    Private Sub FrmEraseBotaoObservação()

        Try

            If Not UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then

                PWBtObservacoes1.Tag = Nullo
                PWBtObservacoes1.Text = Nullo
                PWBtObservacoes2.Tag = Nullo
                PWBtObservacoes2.Text = Nullo
                PWBtObservacoes3.Tag = Nullo
                PWBtObservacoes3.Text = Nullo
                PWBtObservacoes4.Tag = Nullo
                PWBtObservacoes4.Text = Nullo
                PWBtObservacoes5.Tag = Nullo
                PWBtObservacoes5.Text = Nullo
                PWBtObservacoes6.Tag = Nullo
                PWBtObservacoes6.Text = Nullo
                PWBtObservacoes7.Tag = Nullo
                PWBtObservacoes7.Text = Nullo
                PWBtObservacoes8.Tag = Nullo
                PWBtObservacoes8.Text = Nullo
                PWBtObservacoes9.Tag = Nullo
                PWBtObservacoes9.Text = Nullo
                PWBtObservacoes10.Tag = Nullo
                PWBtObservacoes10.Text = Nullo
                PWBtObservacoes11.Tag = Nullo
                PWBtObservacoes11.Text = Nullo
                PWBtObservacoes12.Tag = Nullo
                PWBtObservacoes12.Text = Nullo
                PWBtObservacoes13.Tag = Nullo
                PWBtObservacoes13.Text = Nullo
                PWBtObservacoes14.Tag = Nullo
                PWBtObservacoes14.Text = Nullo
                PWBtObservacoes15.Tag = Nullo
                PWBtObservacoes15.Text = Nullo
                PWBtObservacoes16.Tag = Nullo
                PWBtObservacoes16.Text = Nullo
                PWBtObservacoes17.Tag = Nullo
                PWBtObservacoes17.Text = Nullo
                PWBtObservacoes18.Tag = Nullo
                PWBtObservacoes18.Text = Nullo

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs three checks in a fixed order: number format, then status and group, then the full
    ''' load. The first one that fails calls FrmErase(False), and Exit Function returns the preset
    ''' False. Fechamento and Recebimento go unchanged to CarregaCompleto. An exception shows its
    ''' message and also leaves the result False.
    ''' </summary>
    Private Function EntraNaMesa(ByVal Fechamento As Boolean, ByVal Recebimento As Boolean) As Boolean

        EntraNaMesa = False

        Try

            If Not UsarCLS.ValidaNumeroMC(txtMesa.Text, True, UsarCLS.FrmVenda) Then FrmErase(False) : Exit Function

            ' Both flags are False here, so a closed number is accepted and the group-list lookup
            ' with the client copy still runs.
            If Not NumeroClosedOuGroup(False, False) Then FrmErase(False) : Exit Function

            If Not CarregaCompleto(Fechamento, Recebimento) Then FrmErase(False) : Exit Function

            Return True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Function

    ''' <summary>
    ''' Sets the shared flag NumeroClosed and, outside a transfer, the fields arzLojaCliente and
    ''' arzCodigoCliente. Every Exit Function path returns the preset False. Reabertura rejects a
    ''' number that is not closed, and Transferencia rejects a closed one. With both False, either
    ''' state passes.
    ''' </summary>
    Private Function NumeroClosedOuGroup(ByVal Reabertura As Boolean, ByVal Transferencia As Boolean) As Boolean

        NumeroClosedOuGroup = False

        Try

            Dim Res As Boolean = True

            ' When the number belongs to a group, txtMesa.Text is overwritten with the returned
            ' value, so every later check and the caller see that number instead of the typed one.
            ' An empty result leaves the text as typed.
            Dim NumAgrup As String = UsarCLS.ValidaNumeroAgrupada(UsarCLS.ConexaoDados, txtMesa.Text)
            If Not NumAgrup = "" Then txtMesa.Text = NumAgrup

            ' The status check is skipped during a transfer, so for a transfer source only the
            ' closed test below applies.
            If Not Transferencia Then

                Res = UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False)

                If Not Res Then Return False

            End If

            ' Reached only after the status check passed, so a rejected number returns before
            ' FrmNullo runs.
            FrmNullo()

            NumeroClosed = UsarCLS.ValidaNumeroFechado(UsarCLS.ConexaoDados, txtMesa.Text)

            If NumeroClosed Then

                If Transferencia Then

                    MsgBox("Transferência inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                    Exit Function

                End If

            Else

                If Reabertura Then

                    MsgBox(UsarCLS.FrmVenda & " não está fechado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

                End If

            End If

            If Not Transferencia Then

                ' If PropertyNumeroLista fails, the function returns False and arzLojaCliente and
                ' arzCodigoCliente keep their previous values.
                If Not PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, GroupSimple) Then Exit Function

                arzLojaCliente = ModuloClienteLoja
                arzCodigoCliente = ModuloClienteCodigo

            End If

            Return True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Function

    ''' <summary>
    ''' Passes the current number and a destination typed on the touch keyboard to
    ''' TransfereNumeroNovo. The guards run in order: not a counter mode, number present and
    ''' non-zero, no order started, number not closed, some movement recorded, password accepted.
    ''' The Finally block also runs on the early Returns, so LimpaeFoco receives txtEntregarMesa on
    ''' every path.
    ''' </summary>
    Private Function Transferencia() As Boolean

        Transferencia = False

        Try

            'Colocar aqui na transferência de mesa, que se o usuário estiver em balcão nem exibe a rotina.

            If InStr(UsarCLS.FrmVenda, "Balcão") Then

                ' InStr gives the position of "Balcão" in FrmVenda, so any mode containing it
                ' yields a non-zero value and the routine ends quietly with False.
                Return False

            End If

            If Trim(txtMesa.Text) = "" Then Return False

            ' Exit Function after the message returns the preset False, the same result as the
            ' quiet blank-number exit above.
            If C_dblCampo(txtMesa.Text) = 0 Then MsgBox(UsarCLS.FrmVenda & " zero não é permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            If ComeçouPedido Then MsgBox("Pedido iniciado, encerre antes da transferência !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            If Not NumeroClosedOuGroup(False, True) Then Return False

            ' A counter value of zero or less is treated as no movement. The message depends on
            ' FrmVenda lowered and compared to "mesa"; any other mode is reported as a card.
            If C_dblCampo(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, txtMesa.Text)) <= 0 Then

                If LCase(UsarCLS.FrmVenda) = "mesa" Then

                    MsgBox("Mesa sem movimento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

                Else

                    MsgBox("Cartão sem movimento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

                End If

            End If

            ' The operator recorded for the transfer is read from ConfigUsuarioNomeProvisorio only
            ' after TelaPassword returns True.
            If Not TelaPassword(False, "TRANSFERÊNCIA DE MESA/CARTÃO", "Visualizar", True) Then Return False

            arzOperadorTransfere = UsarCLS.ConfigUsuarioNomeProvisorio

            ' TempoParado is zeroed and Timer2 stays disabled for the whole keyboard prompt, so no
            ' Tick fires while the destination is typed. It is re-enabled as soon as FrmTeclado
            ' returns.
            TempoParado = 0

            Timer2.Enabled = False

            FrmTeclado("", "Transferir para", txtEntregarMesa, True)

            Timer2.Enabled = True

            FrmEvento()

            ' An empty destination ends without calling TransfereNumeroNovo.
            If Trim(txtEntregarMesa.Text) = "" Then Return False

            If Not TransfereNumeroNovo(txtMesa.Text, txtEntregarMesa.Text) Then Return False

            ' The source number in txtMesa is reloaded with both flags False. If that load fails,
            ' FrmErase gets txtMesa.Text and False is returned, even though TransfereNumeroNovo
            ' already returned True.
            If Not CarregaCompleto(False, False) Then FrmErase(txtMesa.Text) : Exit Function

            Return True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        Finally

            LimpaeFoco(txtEntregarMesa, True)

        End Try

    End Function

    ''' <summary>
    ''' Fails only when FrmVenda does not contain "Balcão" and txtMesa is empty; every counter mode,
    ''' and any filled number, returns True. Example: FrmVenda "Cartão" with txtMesa "" shows the
    ''' card message and returns False. FrmVenda "Balcão" with txtMesa "" returns True. An exception
    ''' is swallowed and the result stays False.
    ''' </summary>
    Public Function ValidaNumeroEscolhido() As Boolean

        ValidaNumeroEscolhido = False

        Try

            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 And txtMesa.Text = "" Then

                ' FrmVenda equal to "Mesa" gets the table message; any other non-counter mode gets
                ' the card message.
                If UsarCLS.FrmVenda = "Mesa" Then

                    MsgBox("Escolha uma mesa para lançamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

                Else

                    MsgBox("Escolha um cartão para lançamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

                End If

            Else

                Return True

            End If

        Catch ex As Exception


        End Try

    End Function

#End Region


#Region "PWBtObservações"

    ''' <summary>
    ''' Observation button 1. Without a typed product, a message asks for one and nothing is added.
    ''' A button with empty Text does nothing. The caption goes to VendeCondimento with lstProduto
    ''' and an empty third argument. TextoLabel shows it only when that call returns True; False
    ''' gives an error message instead.
    ''' </summary>
    Private Sub PWBtObservacoes1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes1.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes1.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes1.Text, "") Then

                TextoLabel(PWBtObservacoes1.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 2, same order of checks: product typed, non-empty caption, then
    ''' VendeCondimento before TextoLabel.
    ''' </summary>
    Private Sub PWBtObservacoes2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes2.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes2.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes2.Text, "") Then

                TextoLabel(PWBtObservacoes2.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 3: its caption is added only after a product was typed, and it is shown
    ''' only if VendeCondimento succeeds.
    ''' </summary>
    Private Sub PWBtObservacoes3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes3.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes3.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes3.Text, "") Then

                TextoLabel(PWBtObservacoes3.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 4: an empty caption exits silently, while a missing product gets a
    ''' message.
    ''' </summary>
    Private Sub PWBtObservacoes4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes4.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes4.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes4.Text, "") Then

                TextoLabel(PWBtObservacoes4.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 5: a False from VendeCondimento reports an error and leaves the label
    ''' untouched.
    ''' </summary>
    Private Sub PWBtObservacoes5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes5.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes5.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes5.Text, "") Then

                TextoLabel(PWBtObservacoes5.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 6: any exception is shown with its message, and nothing further happens.
    ''' </summary>
    Private Sub PWBtObservacoes6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes6.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes6.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes6.Text, "") Then

                TextoLabel(PWBtObservacoes6.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 7: follows the same product-first rule before sending its caption to
    ''' VendeCondimento.
    ''' </summary>
    Private Sub PWBtObservacoes7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes7.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes7.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes7.Text, "") Then

                TextoLabel(PWBtObservacoes7.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 8: its caption is sent to VendeCondimento with an empty third argument,
    ''' as in the other handlers.
    ''' </summary>
    Private Sub PWBtObservacoes8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes8.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes8.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes8.Text, "") Then

                TextoLabel(PWBtObservacoes8.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 9: TextoLabel receives the caption only after VendeCondimento returns
    ''' True.
    ''' </summary>
    Private Sub PWBtObservacoes9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes9.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes9.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes9.Text, "") Then

                TextoLabel(PWBtObservacoes9.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 10: a button emptied to a blank caption does nothing when pressed after a
    ''' product.
    ''' </summary>
    Private Sub PWBtObservacoes10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes10.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes10.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes10.Text, "") Then

                TextoLabel(PWBtObservacoes10.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 11: the product check comes before the caption check, so an empty button
    ''' with no product still shows the message.
    ''' </summary>
    Private Sub PWBtObservacoes11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes11.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes11.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes11.Text, "") Then

                TextoLabel(PWBtObservacoes11.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

    ''' <summary>
    ''' Observation button 12: the last handler here, with the same checks and the same error
    ''' messages as buttons 1 to 11.
    ''' </summary>
    Private Sub PWBtObservacoes12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes12.Click

        Try

            If ProdutoFoiDigitado() Then

                If PWBtObservacoes12.Text = "" Then Exit Sub

            Else

                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                Exit Sub

            End If

            If VendeCondimento(lstProduto, PWBtObservacoes12.Text, "") Then

                TextoLabel(PWBtObservacoes12.Text)

            Else

                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly)

        End Try

    End Sub

#End Region

End Class
