' Runs the tender side of the payment form: choosing a Cortesia client, clearing a tender's
' captured details when its amount box is edited, recomputing the change or outstanding
' difference, copying that amount into a tender field, closing the form, and sizing the window on
' paint. The methods share the Escolheu* flags, QuantosF2, InfosCortesia(1) and
' ListViewCartaoTicket. Every amount box's TextChanged handler calls FrmTroco, and five of them
' then call their tender's delete routine, so editing an amount both refreshes the display and
' drops any detail captured for that tender. Closing is refused in Balcão mode while a cupom split
' is pending.
Option Strict Off
Option Explicit On

Imports ClassesSelleRioNet
Imports CalendarioSelleRioNet
Imports TalraRel.FuncoesCTF
Imports TalraRel.FuncoesDados
Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when a client was attached and FidelidadeUpdateClienteProduto succeeded.
    ''' The Crédito mode takes the client already held in ModuloClienteCodigo/ModuloClienteLoja,
    ''' while other modes go through the client selection screen.
    ''' </summary>
    Private Function Enter_Cortesia() As Boolean
        Enter_Cortesia = False
        UsarCLS.RotinaErro = "Enter_Cortesia"
        Try
            ' A Cortesia already chosen returns False at once, so the choice cannot be repeated
            ' until CortesiaDeleta clears the flag.
            If EscolheuCortesia = True Then Enter_Cortesia = False : Exit Function
            If UsarCLS.Config_Vendas_Senha_Para_Cortesia = True Then
                If Not TelaPassword(False, "LIBERAR CORTESIA", "Visualizar", True) Then
                    Enter_Cortesia = False : Exit Function
                End If
            End If
            If UsarCLS.FrmVenda = "Crédito" Then
                Dim StrP As String = ""
                ' The stored procedure call is built by concatenating the client code and store,
                ' each formatted by C_numCampo.
                StrP &= "Execute Visualiza_Cupons_Seleciona_Cliente " & UsarCLS.C_numCampo(ModuloClienteCodigo)
                StrP &= "," & UsarCLS.C_numCampo(ModuloClienteLoja)
                ' ProcuraCampoBD puts the Telefone and Nome Cliente columns into Retorno1 and
                ' Retorno2, which are read just below. On failure InfosCortesia is left untouched
                ' and False is returned.
                If UsarCLS.ProcuraCampoBD("Telefone", "Nome Cliente", UsarCLS.ConexaoDados, StrP) = False Then
                    Enter_Cortesia = False : Exit Function
                End If
                InfosCortesia(1).CortesiaCod = ModuloClienteCodigo
                InfosCortesia(1).CortesiaTel = UsarCLS.Retorno1
                InfosCortesia(1).CortesiaNome = UsarCLS.Retorno2
                InfosCortesia(1).CortesiaLjCliente = ModuloClienteLoja
            Else
                If Not TelaSelecionaClientePagamento("Cortesia", txtCortesia.Text) Then Enter_Cortesia = False : Exit Function
            End If
            ' The text boxes read slot 1 of InfosCortesia whichever branch ran above.
            txtCodigoCortesia.Text = InfosCortesia(1).CortesiaCod
            txtTelefoneCortesia.Text = InfosCortesia(1).CortesiaTel
            txtNomeCortesia.Text = InfosCortesia(1).CortesiaNome
            ' EscolheuCortesia is set in both outcomes, but only a True from the update reaches
            ' the True return; the other path exits with the default False.
            If UsarCLS.FidelidadeUpdateClienteProduto(UsarCLS.ConexaoDados, arzNumero, InfosCortesia(1).CortesiaCod, InfosCortesia(1).CortesiaLjCliente) = True Then
                EscolheuCortesia = True
            Else
                EscolheuCortesia = True : Exit Function
            End If
            Enter_Cortesia = True
        Catch ex As Exception
            ' Errors are shown and logged, and the function returns its default False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False when no cheque was chosen. Otherwise it clears the cheque array and flag, and
    ''' resets QuantosF2 only when the config asks for cheque data.
    ''' </summary>
    Private Function ChequeDeletaTxt() As Boolean
        ChequeDeletaTxt = False
        Try
            If EscolheuCheque = False Then ChequeDeletaTxt = False : Exit Function
            ChequeArrayDeleta()
            EscolheuCheque = False
            If UsarCLS.Config_Conta_Pedir_Dados_Cheque = True Then
                QuantosF2 = 0
            End If
            ChequeDeletaTxt = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With Varios_ECF set, nothing is cleared and False is returned, so the card detail survives
    ''' an amount edit.
    ''' </summary>
    Private Function CartaoDeletaTxt() As Boolean
        CartaoDeletaTxt = False
        Dim Laco As Integer
        Try
            If EscolheuCartao = False Then CartaoDeletaTxt = False : Exit Function
            If Varios_ECF = False Then CartaoArrayDeleta() Else CartaoDeletaTxt = False : Exit Function
' RemoveAt shifts the later rows down, so each removal restarts the scan from index 0. For
' example, with rows Cartão, Ticket, Cartão, the first pass removes row 0, the second removes the
' new row 1, and the third finds none. Rows with other text stay.
CartaoDe:
            For Laco = 0 To ListViewCartaoTicket.Items.Count - 1
                If ListViewCartaoTicket.Items.Item(Laco).Text.ToString = "Cartão" Then
                    ListViewCartaoTicket.Items.RemoveAt(Laco)
                    GoTo CartaoDe
                End If
            Next

            EscolheuCartao = False
            QuantosF2 = 0
            CartaoDeletaTxt = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the card routine, but for "Ticket" rows. Errors here are only shown in a
    ''' message box, not logged.
    ''' </summary>
    Private Function TicketEraseCampo() As Boolean
        TicketEraseCampo = False
        Dim Laco As Integer
        Try
            If EscolheuTicket = True Then
                TicketArrayDeleta()
            Else
                TicketEraseCampo = False : Exit Function
            End If
TicketE:
            For Laco = 0 To ListViewCartaoTicket.Items.Count - 1
                If ListViewCartaoTicket.Items.Item(Laco).Text.ToString = "Ticket" Then
                    ListViewCartaoTicket.Items.RemoveAt(Laco)
                    GoTo TicketE
                End If
            Next
            EscolheuTicket = False
            QuantosF2 = 0
            TicketEraseCampo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the three Assinada client boxes and the fiado array, then resets the flag and
    ''' QuantosF2. Returns False when nothing was chosen.
    ''' </summary>
    Private Function AssinadaDeletaTxt() As Boolean
        AssinadaDeletaTxt = False
        Try
            If EscolheuAssinada = False Then AssinadaDeletaTxt = False : Exit Function
            txtCodigoAssinada.Text = ""
            txtTelefoneAssinada.Text = ""
            txtNomeAssinada.Text = ""
            FiadoArrayDeleta()
            EscolheuAssinada = False
            QuantosF2 = 0
            AssinadaDeletaTxt = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clearing EscolheuCortesia lets Enter_Cortesia pick a client again.
    ''' </summary>
    Private Function CortesiaDeleta() As Boolean
        CortesiaDeleta = False
        Try
            If EscolheuCortesia = False Then CortesiaDeleta = False : Exit Function
            txtCodigoCortesia.Text = ""
            txtTelefoneCortesia.Text = ""
            txtNomeCortesia.Text = ""
            CortesiaArrayDeleta()
            EscolheuCortesia = False
            QuantosF2 = 0
            CortesiaDeleta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escape closes only while TelaBloqueada is False. The other two keys leave e.Handled False,
    ''' so the focused control still receives them.
    ''' </summary>
    Private Sub FRM_Tela_Pagamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape And TelaBloqueada = False Then
                CloseFrm()
                Exit Sub
            ElseIf e.KeyCode = Keys.Subtract Then
                Click_Fidelidade()
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Divide Then
                ValidaDividePeople()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub pbMenuFidelidadeWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuFidelidadeWeb.Click
        Try
            Click_Fidelidade_Web()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Click_Fidelidade_Web()
        Try
            ' Skipped without the fidelidade licence or in Crédito mode.
            If Licenca_Fidelidade = False Or UsarCLS.FrmVenda = "Crédito" Then Exit Sub
            FidelidadeWEB(arzNumero, UsarCLS.ConfigLoja)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the TEF type and operation and sets MultiplyPgto before finishing, so
    ''' FinallyPagamento runs with no TEF selection.
    ''' </summary>
    Private Sub Click_Divide_Cupom_Fiscal()
        Try
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = True
            FinallyPagamento(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwBtFim.Click
        Try
            CloseFrm()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Non-Balcão modes close at once. In Balcão mode the form closes only when the Divide Cupom
    ''' count for this table is zero, or when the count query itself fails. Each close path disables
    ''' Timer1 and sets AllowClose before Me.Close.
    ''' </summary>
    Private Sub CloseFrm()
        Try
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then Timer1.Enabled = False : AllowClose = True : Me.Close() : Exit Sub
            If UsarCLS.ProcuraCampoBD1("Quantidade", UsarCLS.ConexaoDados, "SELECT COUNT([Mesa]) 'Quantidade' FROM [Divide Cupom] WHERE [Mesa] = " & UsarCLS.C_numCampo(arzNumero)) = False Then Timer1.Enabled = False : AllowClose = True : Me.Close() : Exit Sub
            If C_dblCampo(UsarCLS.Retorno1) <> 0 Then
                MsgBox("Existe uma divisão de cupons iniciada e a mesma deve ser concluída antes do encerramento da tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Else
                Timer1.Enabled = False : AllowClose = True : Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the change display on each keystroke in the cash box.
    ''' </summary>
    Private Sub txtDinheiro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDinheiro.TextChanged
        Try
            FrmTroco()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FrmTroco runs before the delete routine, so the display already reflects the new amount even
    ''' if clearing the details then fails.
    ''' </summary>
    Private Sub txtCheque_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCheque.TextChanged
        Try
            FrmTroco()
            ChequeDeletaTxt()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCartao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCartao.TextChanged
        Try
            FrmTroco()
            CartaoDeletaTxt()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTicket_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTicket.TextChanged
        Try
            FrmTroco()
            TicketEraseCampo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtContraVale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContraVale.TextChanged
        Try
            FrmTroco()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAssinada_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAssinada.TextChanged
        Try
            FrmTroco()
            AssinadaDeletaTxt()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCortesia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCortesia.TextChanged
        Try
            FrmTroco()
            CortesiaDeleta()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Subtracts the sum of the seven tender boxes from the total; the sum is rounded through
    ''' FormataPreco first. A positive result is shown as Diferença, otherwise as Troco. For
    ''' example, a total of 50,00 with 30 in cash and 10 on card gives 10, shown as Diferença 10,00.
    ''' A total of 50,00 with 60 in cash gives −10, shown as Troco 10,00. A result of exactly zero
    ''' falls into the Troco branch as 0,00.
    ''' </summary>
    Private Sub FrmTroco()
        Try
            ' Declared as String, so the numeric result is stored as text under Option Strict Off
            ' and parsed back by C_dblCampo at each use.
            Dim VariosComponentes As String
            VariosComponentes = C_dblCampo(txtTotal.Text) - _
            C_dblCampo(FormataPreco(C_dblCampo(txtDinheiro.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + _
            C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtCortesia.Text)))
            If C_dblCampo(VariosComponentes) > 0 Then
                lblTrocoDiferenca.Text = "Diferença"
                lblTrocoDiferenca.ForeColor = Color.Chocolate
                txtTrocoDiferenca.Text = FormataPreco(C_dblCampo(VariosComponentes))
                txtTrocoDiferenca.GradientColor1 = Color.FromArgb(192, 64, 0)
                txtTrocoDiferenca.GradientColor2 = Color.FromArgb(255, 140, 0)
                ' On touch screens the same figure is mirrored into PwAprovacaoTEF, except while
                ' EstouNoF2 is set.
                If UsarCLS.UsandoTouch = True Then
                    If EstouNoF2 = False Then
                        PwAprovacaoTEF.Text = "Diferença: " & FormataPreco(C_dblCampo(VariosComponentes))
                        PwAprovacaoTEF.ForeColor = Color.White
                        PwAprovacaoTEF.GradientColor1 = Color.FromArgb(192, 64, 0)
                        PwAprovacaoTEF.GradientColor2 = Color.FromArgb(255, 140, 0)
                        PwAprovacaoTEF.Visible = True
                    End If
                End If
            Else
                lblTrocoDiferenca.Text = "Troco"
                lblTrocoDiferenca.ForeColor = Color.Green
                txtTrocoDiferenca.Text = FormataPreco(Math.Abs(C_dblCampo(VariosComponentes)))
                txtTrocoDiferenca.GradientColor1 = Color.FromArgb(0, 128, 0)
                txtTrocoDiferenca.GradientColor2 = Color.LimeGreen
                If UsarCLS.UsandoTouch = True Then
                    If EstouNoF2 = False Then
                        PwAprovacaoTEF.Text = "Troco: " & FormataPreco(Math.Abs(C_dblCampo(VariosComponentes)))
                        PwAprovacaoTEF.ForeColor = Color.White
                        PwAprovacaoTEF.GradientColor1 = Color.FromArgb(0, 128, 0)
                        PwAprovacaoTEF.GradientColor2 = Color.LimeGreen
                        PwAprovacaoTEF.Visible = True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the given control with the amount still owed. Nothing happens while the label reads
    ''' Troco, meaning the total is paid or overpaid. Controle is late-bound and must expose Text,
    ''' SelectionStart and SelectionLength.
    ''' </summary>
    Private Sub CarregaDiferenca(ByVal Controle As Object, ByVal VaiParaFinalizar As Boolean)
        UsarCLS.RotinaErro = "CarregaDiferenca"
        Try
            If lblTrocoDiferenca.Text = "Troco" Then Exit Sub
            ' A blank box is treated as 0,00 so the CDbl call below does not fail on an empty
            ' string.
            If txtTrocoDiferenca.Text = "" Then
                txtTrocoDiferenca.Text = "0,00"
            End If
            ' A zero difference copies the whole total instead; either way the caret is placed at
            ' the end of the text.
            If CDbl(txtTrocoDiferenca.Text) = 0 Then
                Controle.Text = txtTotal.Text
                Controle.SelectionStart = Controle.Text.Length
                Controle.SelectionLength = 0
            Else
                Controle.Text = txtTrocoDiferenca.Text
                Controle.SelectionStart = Controle.Text.Length
                Controle.SelectionLength = 0
            End If
            ' Finishes the payment automatically only when the asterisk config is on, the caller
            ' asked for it, and there is no TEF licence.
            If UsarCLS.Config_Conta_Asterisco_Recebe = True And VaiParaFinalizar = True And Licenca_TEF = False Then FinallyPagamento(True)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every repaint, so the size, position and visibility below are reapplied each time
    ''' the form is painted.
    ''' </summary>
    Private Sub FRM_Pagamento_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If UsarCLS.UsandoTouch = True Then
                Me.WindowState = FormWindowState.Normal
                ' On touch screens the form gets a fixed size chosen by FrmSize. It sits at the
                ' top edge, on the left when TelaCanhoto is set and otherwise at a fixed offset
                ' from the left.
                If FrmSize() Then
                    Me.Height = 760 : Me.Width = 495
                Else
                    Me.Height = 768 : Me.Width = 608
                End If
                Me.Top = 0
                If TelaCanhoto Then
                    Me.Left = 0
                Else
                    If FrmSize() Then
                        Me.Left = 306
                    Else
                        Me.Left = 416
                    End If
                End If
            Else
                Me.WindowState = FormWindowState.Maximized
                txtExibeMesa.Text = ArmazenaTextoMesa
                txtExibeMesa.Visible = True
                StopFoco()
            End If
            If UsarCLS.Config_Perifericos_Display_Torre <> "" Then FrmCalculaDisplay()
            If UsarCLS.FrmVenda <> "Entrega" And UsarCLS.FrmVenda <> "Crédito" Then
                If Not (UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Cadastro_Portaria = True) Then
                    ' FrmFdle is cleared before querying, so the points check runs once each time
                    ' the flag is set rather than on every repaint.
                    If Licenca_Fidelidade = True And FrmFdle Then
                        FrmFdle = False
                        Dim strSql As String = ""
                        ' Totals the points earned on this table's Movimentação rows and the
                        ' Pontos Para Troca of the same products in the configured store's
                        ' Estoque.
                        strSql &= "SELECT "
                        strSql &= " SUM(M.[Pontos]) as [Ganhou], "
                        strSql &= " SUM(E.[Pontos Para Troca]) as [Perdeu] "
                        strSql &= "FROM "
                        strSql &= vbTab & "[Movimentação] M INNER JOIN "
                        strSql &= vbTab & "[Estoque] E ON E.[Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja) & " AND M.[Código Produto] = E.[Código Produto] "
                        strSql &= "WHERE "
                        strSql &= vbTab & "M.[Mesa] = " & UsarCLS.C_numCampo(arzNumero)
                        If UsarCLS.ProcuraCampoBD("Ganhou", "Perdeu", UsarCLS.ConexaoDados, strSql) = True Then
                            ' When both totals are zero nothing more is done; otherwise FrmEvento
                            ' runs, followed by the web fidelidade call.
                            If CDbl(UsarCLS.Retorno1) = 0 And CDbl(UsarCLS.Retorno2) = 0 Then Exit Sub
                            FrmEvento()
                            FidelidadeWEB(arzNumero, UsarCLS.ConfigLoja)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
