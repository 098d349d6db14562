' Runs the touch-screen order screen: it clears the product buttons, changes the quantity by whole
' steps or fractions, asks for the table or customer, and closes the order. The label lblQtde
' holds the quantity that all the handlers share. It holds whole numbers while the group buttons
' show, and fraction text such as "1/2" once CarregaFracao has turned group buttons 7–12 into
' fraction choices. PWBtGrupo1.Visible works as the mode flag: visible means normal group
' browsing, hidden means fraction mode. EncerraPedido checks lstProduto, the pending observation
' and arzParteFracao before passing the order to UsarCLS.FinalizaImprimePedido and resetting the
' form with FrmErase. Timer2 is stopped around each keypad prompt shown here.
Imports Microsoft.VisualBasic.Compatibility
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms.CheckState
Imports VB = Microsoft.VisualBasic
Imports SelleRioNet
Imports SegurancaSelleRio
Imports SelleRioNet.SegurancaDll.Util
Imports SelleRioNet.SegurancaDll.Controles


Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Frm_Balcao_Touch "

    ''' <summary>
    ''' Clears the image, Tag and Text of each product button and calls FrmCor on it. Buttons 1–24
    ''' are always cleared and buttons 25–36 only under a config flag. Declared with no return type
    ''' and never assigned, so it returns Nothing.
    ''' </summary>
    Private Function FrmEraseBotaoProduto()
        Try

            PWBTProduto1.Image = Nothing : PWBTProduto1.Tag = Nullo : PWBTProduto1.Text = Nullo : FrmCor(PWBTProduto1)

            PWBTProduto2.Image = Nothing : PWBTProduto2.Tag = Nullo : PWBTProduto2.Text = Nullo : FrmCor(PWBTProduto2)
            PWBTProduto3.Image = Nothing : PWBTProduto3.Tag = Nullo : PWBTProduto3.Text = Nullo : FrmCor(PWBTProduto3)
            PWBTProduto4.Image = Nothing : PWBTProduto4.Tag = Nullo : PWBTProduto4.Text = Nullo : FrmCor(PWBTProduto4)
            PWBTProduto5.Image = Nothing : PWBTProduto5.Tag = Nullo : PWBTProduto5.Text = Nullo : FrmCor(PWBTProduto5)
            PWBTProduto6.Image = Nothing : PWBTProduto6.Tag = Nullo : PWBTProduto6.Text = Nullo : FrmCor(PWBTProduto6)
            PWBTProduto7.Image = Nothing : PWBTProduto7.Tag = Nullo : PWBTProduto7.Text = Nullo : FrmCor(PWBTProduto7)
            PWBTProduto8.Image = Nothing : PWBTProduto8.Tag = Nullo : PWBTProduto8.Text = Nullo : FrmCor(PWBTProduto8)
            PWBTProduto9.Image = Nothing : PWBTProduto9.Tag = Nullo : PWBTProduto9.Text = Nullo : FrmCor(PWBTProduto9)
            PWBTProduto10.Image = Nothing : PWBTProduto10.Tag = Nullo : PWBTProduto10.Text = Nullo : FrmCor(PWBTProduto10)
            PWBTProduto11.Image = Nothing : PWBTProduto11.Tag = Nullo : PWBTProduto11.Text = Nullo : FrmCor(PWBTProduto11)
            PWBTProduto12.Image = Nothing : PWBTProduto12.Tag = Nullo : PWBTProduto12.Text = Nullo : FrmCor(PWBTProduto12)
            PWBTProduto13.Image = Nothing : PWBTProduto13.Tag = Nullo : PWBTProduto13.Text = Nullo : FrmCor(PWBTProduto13)
            PWBTProduto14.Image = Nothing : PWBTProduto14.Tag = Nullo : PWBTProduto14.Text = Nullo : FrmCor(PWBTProduto14)
            PWBTProduto15.Image = Nothing : PWBTProduto15.Tag = Nullo : PWBTProduto15.Text = Nullo : FrmCor(PWBTProduto15)
            PWBTProduto16.Image = Nothing : PWBTProduto16.Tag = Nullo : PWBTProduto16.Text = Nullo : FrmCor(PWBTProduto16)
            PWBTProduto17.Image = Nothing : PWBTProduto17.Tag = Nullo : PWBTProduto17.Text = Nullo : FrmCor(PWBTProduto17)
            PWBTProduto18.Image = Nothing : PWBTProduto18.Tag = Nullo : PWBTProduto18.Text = Nullo : FrmCor(PWBTProduto18)
            PWBTProduto19.Image = Nothing : PWBTProduto19.Tag = Nullo : PWBTProduto19.Text = Nullo : FrmCor(PWBTProduto19)
            PWBTProduto20.Image = Nothing : PWBTProduto20.Tag = Nullo : PWBTProduto20.Text = Nullo : FrmCor(PWBTProduto20)
            PWBTProduto21.Image = Nothing : PWBTProduto21.Tag = Nullo : PWBTProduto21.Text = Nullo : FrmCor(PWBTProduto21)
            PWBTProduto22.Image = Nothing : PWBTProduto22.Tag = Nullo : PWBTProduto22.Text = Nullo : FrmCor(PWBTProduto22)
            PWBTProduto23.Image = Nothing : PWBTProduto23.Tag = Nullo : PWBTProduto23.Text = Nullo : FrmCor(PWBTProduto23)
            PWBTProduto24.Image = Nothing : PWBTProduto24.Tag = Nullo : PWBTProduto24.Text = Nullo : FrmCor(PWBTProduto24)

            ' When Config_Balcao_Nao_Usar_Observacao_Touch is off, buttons 25–36 keep whatever
            ' image, tag and text they had.
            If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch Then

                PWBTProduto25.Image = Nothing : PWBTProduto25.Tag = Nullo : PWBTProduto25.Text = Nullo : FrmCor(PWBTProduto25)
                PWBTProduto26.Image = Nothing : PWBTProduto26.Tag = Nullo : PWBTProduto26.Text = Nullo : FrmCor(PWBTProduto26)
                PWBTProduto27.Image = Nothing : PWBTProduto27.Tag = Nullo : PWBTProduto27.Text = Nullo : FrmCor(PWBTProduto27)
                PWBTProduto28.Image = Nothing : PWBTProduto28.Tag = Nullo : PWBTProduto28.Text = Nullo : FrmCor(PWBTProduto28)
                PWBTProduto29.Image = Nothing : PWBTProduto29.Tag = Nullo : PWBTProduto29.Text = Nullo : FrmCor(PWBTProduto29)
                PWBTProduto30.Image = Nothing : PWBTProduto30.Tag = Nullo : PWBTProduto30.Text = Nullo : FrmCor(PWBTProduto30)
                PWBTProduto31.Image = Nothing : PWBTProduto31.Tag = Nullo : PWBTProduto31.Text = Nullo : FrmCor(PWBTProduto31)
                PWBTProduto32.Image = Nothing : PWBTProduto32.Tag = Nullo : PWBTProduto32.Text = Nullo : FrmCor(PWBTProduto32)
                PWBTProduto33.Image = Nothing : PWBTProduto33.Tag = Nullo : PWBTProduto33.Text = Nullo : FrmCor(PWBTProduto33)
                PWBTProduto34.Image = Nothing : PWBTProduto34.Tag = Nullo : PWBTProduto34.Text = Nullo : FrmCor(PWBTProduto34)
                PWBTProduto35.Image = Nothing : PWBTProduto35.Tag = Nullo : PWBTProduto35.Text = Nullo : FrmCor(PWBTProduto35)
                PWBTProduto36.Image = Nothing : PWBTProduto36.Tag = Nullo : PWBTProduto36.Text = Nullo : FrmCor(PWBTProduto36)

            End If

        Catch ex As Exception
            ' Any error is only shown in a message box; the remaining buttons in the sequence are
            ' left as they were.
            MsgBox(ex.Message)

        End Try
    End Function
#End Region


#Region " Pedidos Touch "
    ''' <summary>
    ''' Adds one to the quantity. In normal mode any value of 0 or more goes up, so "3" becomes "4".
    ''' In fraction mode only text without a slash is raised, so "1/2" is refused with a warning.
    ''' </summary>
    Private Sub PWBtMais1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PWBtMais1.Click
        Try
            If PWBtGrupo1.Visible = True Then
                If C_dblCampo(lblQtde.Text) >= 0 Then
                    lblQtde.Text = C_dblCampo(lblQtde.Text) + 1
                End If
            Else
                ' InStr returns 0 when "/" is absent, so this branch handles whole numbers typed
                ' while the fraction buttons are showing.
                If InStr(lblQtde.Text, "/") = 0 Then
                    lblQtde.Text = C_dblCampo(lblQtde.Text) + 1
                Else
                    MsgBox("Operação não permitida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches to fraction mode; the Boolean from CarregaFracao is ignored here.
    ''' </summary>
    Private Sub PWBtMais2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PWBtMais2.Click
        Try
            CarregaFracao()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the group button panel into a fraction picker. It refuses when product button 1 is
    ''' visible with empty text, shows a message and returns the default False. It also returns
    ''' False when fraction mode is already on. Otherwise it relabels the buttons, sets the quantity
    ''' to "1/2" and resets the fraction state, then returns True.
    ''' </summary>
    Private Function CarregaFracao() As Boolean
        Try
            If PWBTProduto1.Visible = True Then
                If PWBTProduto1.Text = "" Then
                    MsgBox("Escolha um subgrupo de produtos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            ' Because PWBtGrupo1 is hidden below, a second call reaches this check and returns
            ' False without relabeling anything.
            If PWBtGrupo1.Visible = False Then
                CarregaFracao = False
                Exit Function
            End If
            ' Hiding PWBtGrupo1 is what the Mais/Menos handlers read as fraction mode, so these
            ' lines must run before the quantity is set.
            PWBtGrupo1.Visible = False
            PWBtGrupo2.Visible = False
            PWBtGrupo3.Visible = False
            PWBtGrupo4.Visible = False
            PWBtGrupo5.Visible = False
            PWBtGrupo6.Visible = False
            PWBtGrupoSobe.Visible = False
            PWBtGrupoDesce.Visible = False

            ' Images are cleared and the text centered so the fraction labels 1/2, 1/4, 3/4, 1/3
            ' and 2/3 and "Cancela" can be read on buttons 7–12.
            PWBtGrupo7.Text = "1/2"
            PWBtGrupo7.TextAlign = ContentAlignment.MiddleCenter
            PWBtGrupo7.Image = Nothing


            PWBtGrupo8.Text = "1/4"
            PWBtGrupo8.TextAlign = ContentAlignment.MiddleCenter
            PWBtGrupo8.Image = Nothing


            PWBtGrupo9.Text = "3/4"
            PWBtGrupo9.TextAlign = ContentAlignment.MiddleCenter
            PWBtGrupo9.Image = Nothing


            PWBtGrupo10.Text = "1/3"
            PWBtGrupo10.TextAlign = ContentAlignment.MiddleCenter
            PWBtGrupo10.Image = Nothing


            PWBtGrupo11.Text = "2/3"
            PWBtGrupo11.TextAlign = ContentAlignment.MiddleCenter
            PWBtGrupo11.Image = Nothing


            PWBtGrupo12.Text = "Cancela"
            PWBtGrupo12.TextAlign = ContentAlignment.MiddleCenter
            PWBtGrupo12.Image = Nothing


            ' The quantity starts at a half. arzParteFracao goes back to 0, the value
            ' EncerraPedido needs before it lets an order close. arzMaiorPreco is reset to 0 and
            ' arzLinhaTrocaProduto to -1.
            lblQtde.Text = "1/2"
            arzMaiorPreco = 0
            arzParteFracao = 0
            arzLinhaTrocaProduto = -1
            PbTrocaProduto.Text = "Troca Item"
            CarregaFracao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Subtracts one but never goes below 1: the &gt;= 2 check turns "5" into "4" and leaves "1" as
    ''' "1". In fraction mode, text with a slash is refused with a warning.
    ''' </summary>
    Private Sub PWBtMenos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PWBtMenos1.Click
        Try
            If PWBtGrupo1.Visible = True Then
                If C_dblCampo(lblQtde.Text) >= 2 Then
                    lblQtde.Text = C_dblCampo(lblQtde.Text) - 1
                End If
            Else
                If InStr(lblQtde.Text, "/") = 0 Then
                    If C_dblCampo(lblQtde.Text) >= 2 Then lblQtde.Text = C_dblCampo(lblQtde.Text) - 1
                Else
                    MsgBox("Operação não permitida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quantity keypad. In fraction mode it opens only if the label has no slash;
    ''' otherwise it warns and stops.
    ''' </summary>
    Private Sub PWBtMenos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PWBtMenos2.Click
        Try
            If PWBtGrupo1.Visible = True Then
                EscolheQuantidade()
                Exit Sub
            End If
            If InStr(lblQtde.Text, "/") = 0 Then
                EscolheQuantidade()
            Else
                MsgBox("Operação não permitida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves Timer2.Enabled, zeroes TempoParado and stops the timer while the keypad is open, then
    ''' puts the saved state back. The value typed is read from VariavelInputPadrao. A value of 0 or
    ''' less returns True and leaves the label unchanged. Any other value is written to the label
    ''' and the function returns its default False.
    ''' </summary>
    Private Function EscolheQuantidade() As Boolean
        Try

            Dim TempoParada As Boolean = Timer2.Enabled
            TempoParado = 0 : Timer2.Enabled = False
            TelaTecladoInputPadrao("Quantidade", "Quantidade", False)
            Timer2.Enabled = TempoParada

            If C_dblCampo(VariavelInputPadrao) <= 0 Then
                EscolheQuantidade = True
                Exit Function
            End If
            ' Mid keeps at most six characters, so "12.5" is kept whole but "1234567" becomes
            ' "123456". No further check is made here.
            lblQtde.Text = Mid(VariavelInputPadrao, 1, 6)

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Swaps the sides of the list panel and the product panel. If TextoLado is "CANHOTO" it
    ''' becomes "DESTRO" with the list docked right. Any other value, including an unset one,
    ''' becomes "CANHOTO" with the list docked left.
    ''' </summary>
    Private Sub FrmCanhotoDestro()
        Try
            If TextoLado = "CANHOTO" Then
                TextoLado = "DESTRO"
                PnListaTotal.Dock = DockStyle.Right
                PnProdutos.Dock = DockStyle.Left
            Else
                TextoLado = "CANHOTO"
                PnListaTotal.Dock = DockStyle.Left
                PnProdutos.Dock = DockStyle.Right
            End If

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Errors from identifying the customer are dropped without a message.
    ''' </summary>
    Private Sub PbPedido_IdentificaCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PbPedido_IdentificaCliente.Click
        Try
            PedidoSolciitaCPF()

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' For sales whose FrmVenda contains "Balcão" it only calls ArmazenaCPF and returns the default
    ''' False. Otherwise a filled txtMesa closes the order through EncerraPedido. An empty one
    ''' prompts until a nonzero value is typed: a blank entry returns False, and "0" shows a warning
    ''' and prompts again. Then EntraNaMesa opens the table and its failure returns False.
    ''' </summary>
    Private Function PedidoSolciitaCPF() As Boolean
        Try

            If InStr(UsarCLS.FrmVenda, "Balcão") > 0 Then
                ArmazenaCPF()

            Else
                If txtMesa.Text <> "" Then
                    EncerraPedido()
                    Exit Function
                End If

                Do
                    TempoParado = 0 : Timer2.Enabled = False
                    FrmTeclado("VENDAS TOUCH SCREEN", UsarCLS.FrmVenda, txtMesa, True)
                    ' Timer2 is turned back on whatever its state was before the prompt, unlike
                    ' EscolheQuantidade, which restores the saved state.
                    Timer2.Enabled = True
                    If Trim(txtMesa.Text) = "" Then
                        PedidoSolciitaCPF = False
                        Exit Function
                    End If
                    If C_dblCampo(txtMesa.Text) = 0 Then MsgBox(UsarCLS.FrmVenda & " zero não é permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Loop While C_dblCampo(txtMesa.Text) = 0
                If EntraNaMesa(False, False) = False Then
                    PedidoSolciitaCPF = False
                    Exit Function
                End If
                PedidoSolciitaCPF = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only one branch of the following If/ElseIf chain runs. An empty list stops the closing. So
    ''' does a last row whose column 3 contains "---". An empty observation stops it only when
    ''' arzExigeCondimento is set. A non-empty observation is saved against the last item through
    ''' ProdutoCondimentoUpdate, and a failed save returns False.
    ''' </summary>
    Public Function EncerraPedido() As Boolean

        Try
            If lstProduto.Items.Count = 0 Then

                MsgBox("Nenhum produto digitado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            ElseIf InStr(GetLstTexto(Me.lstProduto, Me.lstProduto.Items.Count - 1, 3), "---") <> 0 Then

                MsgBox("Nenhum produto adicionado no pedido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            ElseIf lblObservacao.Text.Length = 0 Then
                If arzExigeCondimento = True Then
                    MsgBox("O último produto da lista exige observação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

                End If

            ElseIf ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), lblObservacao.Text, ItemCodigoLast(False, True), True) = False Then
                EncerraPedido = False : Exit Function

            Else
                ' Reached only after the observation was saved; clearing it and the flag keeps it
                ' from being written again on a later close.
                lblObservacao.Text = Nothing
                arzExigeCondimento = False

            End If

            ' A value above 0 marks a fraction still being built, so the order is held until the
            ' fraction is finished.
            If arzParteFracao > 0 Then
                MsgBox("Pedido incompleto !", MsgBoxStyle.Exclamation, "Pagamento")
                Exit Function
            End If

            ' Only card sales with Config_Cartao_Entregar_NaMesa ask for a delivery table. A blank
            ' answer returns False, and the table is saved through EntregarMesa before printing.
            If UsarCLS.Config_Cartao_Entregar_NaMesa And UsarCLS.FrmVenda = "Cartão" Then

                'Pede o número da mesa
                TempoParado = 0 : Timer2.Enabled = False
                FrmTeclado("VENDAS TOUCH SCREEN", "Entregar na Mesa", txtEntregarMesa, True)
                Timer2.Enabled = True
                If txtEntregarMesa.Text = "" Then
                    EncerraPedido = False
                    Exit Function
                End If

                If UsarCLS.EntregarMesa(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.TerminalNumero, txtEntregarMesa.Text) = False Then
                    MsgBox("Erro ao gravar mesa para entrega !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If

            End If

            ' txtEntregarMesa.Text is passed whether or not it was asked for above, so it carries
            ' whatever the box currently holds. A False result leaves the order on screen.
            If UsarCLS.FinalizaImprimePedido(UsarCLS.ConexaoDados, txtMesa.Text, True, 6, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, UsarCLS.Config_Vendas_Nao_Imprimir_ProdutosF3, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, UsarCLS.UsandoTouch, "", "", "", "", "", "", False, False, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, False, UsarCLS.ComPrint, 0, txtEntregarMesa.Text, 0, "") = False Then EncerraPedido = False : Exit Function

            ' The form is reset only after the order was finalized and printed; every earlier exit
            ' keeps the list and the order number.
            FrmErase(False)
            EncerraPedido = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Each product button sells its own item through VendeItemTouch with the same arguments.
    ''' Errors are dropped without a message.
    ''' </summary>
    Private Sub PWBTProduto2_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PWBTProduto2.Click
        Try
            VendeItemTouch(Me.PWBTProduto2, lstProduto, 1, False, True, "0")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same call as the other product buttons, passing this button.
    ''' </summary>
    Private Sub PWBTProduto3_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PWBTProduto3.Click
        Try
            VendeItemTouch(Me.PWBTProduto3, lstProduto, 1, False, True, "0")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same call as the other product buttons, passing this button.
    ''' </summary>
    Private Sub PWBTProduto4_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PWBTProduto4.Click
        Try
            VendeItemTouch(Me.PWBTProduto4, lstProduto, 1, False, True, "0")

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same call as the other product buttons, passing this button.
    ''' </summary>
    Private Sub PWBTProduto5_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PWBTProduto5.Click
        Try
            VendeItemTouch(Me.PWBTProduto5, lstProduto, 1, False, True, "0")

        Catch ex As Exception
        End Try
    End Sub


#End Region



End Class
