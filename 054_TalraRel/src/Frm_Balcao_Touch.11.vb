' Partial touch-screen sales form: moves the selection in the product list, edits the quantity
' label, turns the group buttons into a fraction picker, swaps the panel side, and identifies or
' closes an order. btnGrupo1.Visible serves as the shared mode flag: when it is hidden, the
' buttons show fractions and the +/- handlers refuse to change a quantity written with "/". Each
' modal keyboard prompt resets TempoParado and stops Timer2 until the prompt returns. Closing runs
' PedidoSolicitaCPF, which either stores a CPF, calls EncerraPedido, or asks for a number, enters
' it, applies happy hour and combo discounts.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Util

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Variaveis Privadas "

#End Region

#Region "Variaveis Publicas"

#End Region

#Region " Variaveis Compartilhadas "

#End Region

#Region "Variaveis GUID"
    ''' <summary>
    ''' Read and written only inside this class, backed by _GuidAdicional.
    ''' </summary>
    Private Property GuidAdicional() As String
        Get
            Return _GuidAdicional
        End Get
        Set(ByVal value As String)
            _GuidAdicional = value
        End Set
    End Property

#End Region

#Region " Sobe Lista Produto "

    Private Sub ListaSobeItem()

        Try

            Dim I As Integer
            Dim listItem As New ListViewItem

            ' Stops at the first selected row, so with several rows selected the move starts from
            ' the topmost one.
            For Each listItem In lstProduto.Items
                If lstProduto.Items(listItem.Index).Selected Then
                    I = listItem.Index
                    Exit For
                End If
            Next

            ' Example: selected row 3 selects row 2; selected row 0 gives -1 and is ignored.
            If I - 1 >= 0 Then
                Formulario.evento()
                lstProduto.EnsureVisible(I - 1)
                lstProduto.Items(I - 1).Selected = True
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

#Region " Botão Desce "

    Private Sub btnListaDesce_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles btnListaDesce.Click

        ListaDesceItem()

    End Sub

    Private Sub ListaDesceItem()

        Try

            Dim I As Integer
            Dim listItem As New ListViewItem

            For Each listItem In lstProduto.Items
                If lstProduto.Items(listItem.Index).Selected Then
                    I = listItem.Index : Exit For
                End If
            Next

            ' Example: with 5 rows, selected row 3 moves to row 4, while selected row 4 gives 5 >
            ' 4 and nothing happens.
            If I + 1 <= (lstProduto.Items.Count - 1) Then
                Formulario.evento()
                lstProduto.EnsureVisible(I + 1)
                lstProduto.Items(I + 1).Selected = True
            End If


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Returns the index of the first selected row, or -1 when rows exist but none is selected; an
    ''' empty list skips the loop and leaves the function's default value 0.
    ''' </summary>
    Private Function ListaIndexRetorna() As Integer

        Try

            For X As Integer = 0 To lstProduto.Items.Count - 1

                If lstProduto.Items(X).Selected Then
                    Return X
                Else
                    ListaIndexRetorna = -1
                End If

            Next

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#Region " Botão + "

    ''' <summary>
    ''' Adds one to the quantity. In group mode a negative quantity is left alone; in fraction mode
    ''' only whole quantities (no "/") may change.
    ''' </summary>
    Private Sub btnMais1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnMais1.Click

            Try

                If btnGrupo1.Visible = True Then

                    If C_dblCampo(lblQtde.Text) < 0 Then Exit Sub

                    lblQtde.Text = C_decCampo(lblQtde.Text) + 1

                Else

                    ' A fraction such as "1/2" contains "/", so it falls through to the warning
                    ' instead of being incremented.
                    If InStr(lblQtde.Text, "/") = 0 Then
                        lblQtde.Text = C_decCampo(lblQtde.Text) + 1
                        Exit Sub
                    End If

                    MsgBox("Operação não permitida !", _
                           MsgBoxStyle.Exclamation, Config.paf_nome)

                End If

            Catch ex As Exception

                MsgBox(ex.Message)

            End Try

    End Sub

    ''' <summary>
    ''' The Exit Sub adds nothing here; the handler only starts fraction mode.
    ''' </summary>
    Private Sub btnMais2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnMais2.Click

            Try

                CarregaFracao() : Exit Sub

            Catch ex As Exception

                MsgBox(ex.Message)

            End Try

    End Sub

    ''' <summary>
    ''' Puts the group buttons into fraction mode and returns True when it switched. It returns
    ''' False when a subgroup is missing or the mode is already active, since hidden btnGrupo1 means
    ''' the switch has already run.
    ''' </summary>
    Private Function CarregaFracao() As Boolean

        Try

            ArmazenaID_Fracao = 0

            ' While product buttons are shown, a subgroup must be chosen first; leaving here
            ' returns the default False.
            If btnProduto1.Visible = True AndAlso (txtSubgrupoSelect.Text = "" Or txtSubgrupoSelect.Text = Nothing) Then
                MsgBox("Escolha um subgrupo de produtos !",
                MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If btnGrupo1.Visible = False Then
                CarregaFracao = False
                Exit Function
            End If

            ' Hiding groups 1–6 and the scroll buttons is what the other handlers read as fraction
            ' mode through btnGrupo1.Visible.
            btnGrupo1.Visible = False
            btnGrupo2.Visible = False
            btnGrupo3.Visible = False
            btnGrupo4.Visible = False
            btnGrupo5.Visible = False
            btnGrupo6.Visible = False

            btnGrupoSobe.Visible = False
            btnGrupoDesce.Visible = False

            ' Buttons 7–11 are relabeled with the fractions and 12 becomes the way back; images
            ' are cleared so only the text shows.
            btnGrupo7.TextoBotao = "1/2"
            AlinhaTexto(btnGrupo7, DevExpress.Utils.VertAlignment.Center, DevExpress.Utils.HorzAlignment.Center)
            btnGrupo7.Imagem = Nothing

            btnGrupo8.TextoBotao = "1/4"
            AlinhaTexto(btnGrupo8, DevExpress.Utils.VertAlignment.Center, DevExpress.Utils.HorzAlignment.Center)
            btnGrupo8.Imagem = Nothing

            btnGrupo9.TextoBotao = "3/4"
            AlinhaTexto(btnGrupo9, DevExpress.Utils.VertAlignment.Center, DevExpress.Utils.HorzAlignment.Center)
            btnGrupo9.Imagem = Nothing

            btnGrupo10.TextoBotao = "1/3"
            AlinhaTexto(btnGrupo10, DevExpress.Utils.VertAlignment.Center, DevExpress.Utils.HorzAlignment.Center)
            btnGrupo10.Imagem = Nothing

            btnGrupo11.TextoBotao = "2/3"
            AlinhaTexto(btnGrupo11, DevExpress.Utils.VertAlignment.Center, DevExpress.Utils.HorzAlignment.Center)
            btnGrupo11.Imagem = Nothing

            btnGrupo12.TextoBotao = "Cancela"
            AlinhaTexto(btnGrupo12, DevExpress.Utils.VertAlignment.Center, DevExpress.Utils.HorzAlignment.Center)
            btnGrupo12.Imagem = Nothing

            ' Starts with a half portion, and the fraction state (highest price, part count, line
            ' to swap) is reset so no earlier pick carries over.
            lblQtde.Text = "1/2" ' Passa a limpar a quantidade quando trablahar com produtos fracionados
            arzMaiorPreco = 0
            arzParteFracao = 0
            arzLinhaTrocaProduto = -1
            btnTrocaProduto.Text = "Troca Item"

            CarregaFracao = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region " Botão - "

    ''' <summary>
    ''' Subtracts one from the quantity, never below 1. Example: "2" becomes 1, while "1" or less is
    ''' left unchanged.
    ''' </summary>
    Private Sub btnMenos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnMenos1.Click

        Try

            If btnGrupo1.Visible = True Then

                If C_dblCampo(lblQtde.Text) < 2 Then Exit Sub

                lblQtde.Text = C_decCampo(lblQtde.Text) - 1

            Else

                ' In fraction mode whole quantities follow the same minimum of 1, and a fraction
                ' is refused with a warning.
                If InStr(lblQtde.Text, "/") = 0 Then
                    ' quando o produto é diferente do fracionado
                    If C_dblCampo(lblQtde.Text) < 2 Then
                        Exit Sub
                    Else
                        lblQtde.Text = C_decCampo(lblQtde.Text) - 1

                    End If
                    Exit Sub

                Else
                    MsgBox("Operação não permitida !", _
                           MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the numeric prompt for the quantity unless a fraction is showing while in fraction
    ''' mode.
    ''' </summary>
    Private Sub btnMenos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnMenos2.Click

        Try

            If btnGrupo1.Visible = True Then
                EscolheQuantidade()
            Else
                If InStr(lblQtde.Text, "/") = 0 Then
                    EscolheQuantidade()
                Else
                    MsgBox("Operação não permitida !", _
                           MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#Region "Escolhe Quantidade Produto"

    ''' <summary>
    ''' Asks for a quantity on the on-screen keyboard and writes it to lblQtde. It returns True when
    ''' the typed value is zero, negative or unparsable, leaving the label as it was, and otherwise
    ''' returns False.
    ''' </summary>
    Private Function EscolheQuantidade() As Boolean
        Try
            ' Saves Timer2's state so it is restored as it was, instead of being forced on after
            ' the prompt.
            Dim flgtimer As Boolean = Timer2.Enabled

            TempoParado = 0
            Timer2.Enabled = False
            TelaTecladoInputPadrao("Quantidade", "Quantidade", False)
            Timer2.Enabled = flgtimer

            If C_dblCampo(VariavelInputPadrao) <= 0 Then
                EscolheQuantidade = True
                Exit Function
            End If
            ' Keeps at most six characters: typing "1234567" stores "123456".
            lblQtde.Text = Mid(VariavelInputPadrao, 1, 6)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#End Region

#Region " Botão Frame Troca Lado "

    ''' <summary>
    ''' Toggles TextoLado between the two sides and docks the product panel on the opposite edge,
    ''' while the list panel fills what is left.
    ''' </summary>
    Private Sub FrmCanhotoDestro()

        Try

            If TextoLado = "CANHOTO" Then
                TextoLado = "DESTRO"
                PnListaTotal.Dock = DockStyle.Fill
                PnProdutos.Dock = DockStyle.Left
            Else
                TextoLado = "CANHOTO"
                PnListaTotal.Dock = DockStyle.Fill
                PnProdutos.Dock = DockStyle.Right
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

#Region "Botão Identifica Cliente"
    ''' <summary>
    ''' Any exception from the order flow is discarded here without a message.
    ''' </summary>
    Private Sub btnPedido_IdentificaCliente_Click(sender As Object, e As EventArgs) _
    Handles btnPedido_IdentificaCliente.Click
        Try

            PedidoSolicitaCPF()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Finaliza Pedido"
    ''' <summary>
    ''' Entry point for closing or identifying an order. Balcão and Contingência sales only store a
    ''' CPF, and a number already typed goes straight to EncerraPedido. Otherwise the number is
    ''' prompted, entered and prepared for discounts. Returns True only when every step succeeds.
    ''' </summary>
    Private Function PedidoSolicitaCPF() As Boolean
        Try
            If InStr(ComCLS.FrmVenda, "Balcão") > 0 Or InStr(ComCLS.FrmVenda, "Contingência") > 0 Then
                Return ArmazenaCPF()
            ElseIf txtMesa.Text <> "" Then
                Return EncerraPedido()
            End If

            ' Repeats until a nonzero number is typed: a blank entry cancels with False, and zero
            ' shows a warning and asks again.
            Do
                TempoParado = 0
                Timer2.Enabled = False
                FrmTeclado("VENDAS TOUCH SCREEN", ComCLS.FrmVenda, txtMesa, True, "")
                Timer2.Enabled = True

                If Trim(txtMesa.Text) = "" Then
                    Return False
                Else
                    If C_dblCampo(txtMesa.Text) <> 0 Then
                        Exit Do
                    End If
                    MsgBox(ComCLS.FrmVenda & " zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
            Loop

            ' The number must be entered successfully before its items are touched.
            If Not EntraNaMesa(False, False) Then Return False

            ' Any result other than True leaves through Exit Function, so the caller gets the
            ' default False.
            If Not ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados,
                                                           txtMesa.Text, "0", "", True,
                                                           Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Now,
                                                           Config.ConfigDataCaixa, 0, Config.ConfigEstado,
                                                           ComCLS.FrmVenda, False, False, True, False, False,
                                                           Nothing, "", "") = True Then Exit Function

            ' Reaching this line means FrmVenda contains neither word, so the text test always
            ' passes and only NumeroClosed decides whether happy hour is handled.
            If Not NumeroClosed AndAlso (InStr(ComCLS.FrmVenda, "Balcão") = 0 Or InStr(ComCLS.FrmVenda, "Contingência") = 0) Then TrataItensHappyHour()

            ' Recomputes the combo discount into the discount label and field for the current list
            ' and sale GUID.
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo,
                             lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' When VerificaExibicaoTela allows it for this number, shows the happy-hour picker as a modal
    ''' dialog sharing this form, its list and its sale GUID. It then reloads the list so the
    ''' choices appear. vendaAberta is set in every case.
    ''' </summary>
    Private Function TrataItensHappyHour()
        If claHappyHour.VerificaExibicaoTela(txtMesa.Text) Then

            Dim frm As New FRM_SelecionarHappyHour
            frm.MesaAtual = txtMesa.Text
            frm.TopLevel = True
            frm.Owner = Me
            frm.Mesa = txtMesa.Text
            frm.Atendente = Config.ConfigUsuarioCodigo
            frm.Loja = ConfigLoja
            frm.GuidVendaGravar = Me.GuidVendaGravar
            frm.frmVenda = Me
            frm.lstProduto = Me.lstProduto
            frm.ShowDialog()
            frm.Dispose()

            ' Reloading after the dialog closes makes lstProduto match whatever the picker
            ' recorded.
            ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, True)

        End If

        vendaAberta = True
    End Function
#End Region

#Region "Fechamento Venda"
    ''' <summary>
    ''' Validates the list and sends the order to be finalized and printed, then clears the form. It
    ''' returns False on any refusal or on an exception, which falls to the message box and the
    ''' default value.
    ''' </summary>
    Public Function EncerraPedido() As Boolean
        Try
            ZeraValorCombo()

            If lstProduto.Items.Count = 0 Then
                MsgBox("Nenhum produto digitado !",
                        MsgBoxStyle.Exclamation, Config.paf_nome) : Return False
            End If

            ' A last row whose column 3 contains "---" triggers the reprint check.
            If InStr(GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 3), "---") <> 0 Then

                Dim BooExiste As Boolean = False

                ' Rows whose first column starts with "---" are skipped; the scan looks for any
                ' real item flagged as excluded.
                For I As Integer = 0 To lstProduto.Items.Count - 1
                    If Not lstProduto.Items(I).SubItems(0).Text.StartsWith("---") Then
                        If Convert.ToBoolean(lstProduto.Items(I).SubItems(ColunasLista.Col_ItemExcluido).Text) Then
                            BooExiste = True
                            Exit For
                        End If
                    End If
                Next

                ' With no excluded item, the pending-print procedure decides. When it returns
                ' rows, the order is printed and closed early; when it returns none, nothing
                ' changed and the close is refused. If the query itself fails, the normal path
                ' below continues.
                If Not BooExiste Then
                    Dim Comando As String
                    Dim ds As DataSet

                    ' The number is converted with Convert.ToDecimal first, so non-numeric text
                    ' throws and reaches the catch.
                    Comando = "EXEC Impresso_VerificaPendente " & Convert.ToDecimal(txtMesa.Text)

                    If ComCLS.RetornaConsulta(ds, Config.ConexaoDados, Comando, False, True) Then

                        If ds.Tables(0).Rows.Count > 0 Then

                            If Not ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtMesa.Text, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3,
                                                                Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, "", "", "", "", "", "", False, False, Config.ConfigUsuarioNome, ConfigLoja, False, ComCLS.ComPrint, "0", txtEntregarMesa.Text, "0", "", "", GlobaisSetores.SetorSelecionado, True, "") Then
                                Return False
                            End If

                            FrmErase(False)
                            Return True

                        End If

                        MsgBox("Não houve alteração na lista de produtos!", MsgBoxStyle.Exclamation, Config.paf_nome) : Return False

                    End If

                End If
            End If

            ' An empty note blocks closing only when the last product requires one. A filled note
            ' is saved to the last item, then the label and flag are cleared so it is not applied
            ' twice.
            If lblObservacao.Text.Length = 0 Then

                If arzExigeCondimento = True Then

                    MsgBox("O último produto da lista exige observação !",
                                    MsgBoxStyle.Exclamation, Config.paf_nome)

                    Return False

                End If

            Else

                If Not ProdutoCondimentoUpdate(txtMesa.Text, ItemContadorLast(False), lblObservacao.Text, ItemCodigoLast(False, True), True) Then Return False

                lblObservacao.Text = Nothing

                arzExigeCondimento = False

            End If

            ' A positive part count means a fractioned product still lacks parts, so payment is
            ' refused.
            If arzParteFracao > 0 Then

                MsgBox("Pedido incompleto !",
                                MsgBoxStyle.Exclamation, "Pagamento")

                Return False

            End If

            ' For card sales with this setting, a delivery table must be typed and saved; a blank
            ' entry or a failed save stops the close.
            If Config.Config_Cartao_Entregar_NaMesa = True And ComCLS.FrmVenda = "Cartão" Then

                TempoParado = 0
                Timer2.Enabled = False
                FrmTeclado("VENDAS TOUCH SCREEN", "Entregar na Mesa", txtEntregarMesa, True, "")
                Timer2.Enabled = True
                If txtEntregarMesa.Text = "" Then Return False
                If ClassesDraveDex.Pdv.Pdv.EntregarMesa(Config.ConexaoDados, txtMesa.Text, Config.TerminalNumero, txtEntregarMesa.Text) = False Then
                    MsgBox("Erro ao gravar mesa para entrega !", MsgBoxStyle.Exclamation, Config.paf_nome) : Return False
                End If
            End If


            ' The same finalize-and-print call as the early path, now carrying the delivery table
            ' just collected.
            If Not ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtMesa.Text, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3,
                                                Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch, "", "", "", "", "", "", False, False, Config.ConfigUsuarioNome, ConfigLoja, False, ComCLS.ComPrint, "0", txtEntregarMesa.Text, "0", "", "", GlobaisSetores.SetorSelecionado, True, "") Then
                Return False
            End If

            ' The extra ticket is issued only when TextoCaixaECF is not empty.
            If ComCLS.TextoCaixaECF <> "" Then Ticket1a1NoECF()

            ' The form is cleared only after printing succeeded, so a failed print keeps the order
            ' on screen.
            FrmErase(False)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

End Class
