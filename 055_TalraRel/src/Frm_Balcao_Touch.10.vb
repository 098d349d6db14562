' Loads and lays out the touch counter sales form. The Load handler runs FrmLoad, which reads
' configuration, locks or unlocks the sales-mode menus, sets the footer and the left- or
' right-handed layout, and then does one of two things: it runs a loop that hands control to the
' Mesa, Cartão, Entrega or Balcão sale screens, or it resizes panels for the current mode
' according to FrmSize. The mode is kept in the shared UsarCLS.FrmVenda string, and the
' sub-screens can change it to redirect the loop. Whenever FrmLoad returns False, the Load handler
' shuts the form down.
Imports Pelvatra.PowerTouch
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    Private Sub TelaEvitaErro()
        Try
            'Usado para evitar a mensagem de erro quando uma nova instância for liberada
            Using MyForm As New Frm_Balcao_Touch_Evita_Erro
                MyForm.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Frm_Balcao_Touch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FrmLoad returns False when configuration, the login check, the cancel or correction
            ' step fails, or when it throws, so each of those failures ends here and the form is
            ' closed.
            If Not FrmLoad(True) Then
                Timer1.Enabled = False
                UsarCLS.FrmVenda = Nothing
                ' AllowClose2 is set before Me.Close, so it is already True while the close is
                ' being processed.
                AllowClose2 = True
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Function FrmSize() As Boolean
        Try

            Dim LarguraW As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim AlturaH As Integer = Screen.PrimaryScreen.Bounds.Height
            ' Both sizes must fit: 800x600 gives True, while 1024x768 or 800x768 gives False. A
            ' thrown exception falls out of the Catch with the default False.
            If LarguraW <= 850 And AlturaH <= 650 Then
                Return True
            Else

                Return False

            End If


        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' With First set to False, the clock, footer text, handedness, button setup and startup
    ''' messages are skipped. Configuration, menu locks, mode layout, the cancel and correction
    ''' steps and FrmErase still run.
    ''' </summary>
    Private Function FrmLoad(ByVal First As Boolean) As Boolean

        Try
            If First Then
                Timer1.Enabled = True
                PWBtHora.Text = Format(Now, "dd/MM/yy HH:mm")
            End If

            ' A configuration failure stops loading before any layout or sale state is touched.
            If Not UsarCLS.ConfiguracaoMrCHEF(False) Then Return False

            FrmLibera()

            ' TEFAtivado is cleared on every load, including reloads with First set to False.
            TEFAtivado = False

            If First Then
                If UsarCLS.UsandoECF Then
                    If C_dblCampo(Licenca_TerminalServer) <> 0 Then
                        ' Arithmetic binds tighter than &, so the number shown is the terminal
                        ' number minus 31; terminal "33" gives "...Cx: 2". The four branches
                        ' differ only in the ECF/PED word and in the Terminal/Cx label.
                        PbRodapeVersaoAtual.Text = "Mister Chef.net ECF - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
                    Else
                        PbRodapeVersaoAtual.Text = "Mister Chef.net ECF - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                    End If
                Else
                    If C_dblCampo(Licenca_TerminalServer) <> 0 Then
                        PbRodapeVersaoAtual.Text = "Mister Chef.net PED - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
                    Else
                        PbRodapeVersaoAtual.Text = "Mister Chef.net PED - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
                    End If
                End If
            End If

            If First Then
                ' The user's stored hand preference is read into UsarCLS.Retorno1. A failed lookup
                ' or any value other than DESTRO or CANHOTO falls back to DESTRO, so
                ' FrmCanhotoDestro always gets a valid side.
                If Not UsarCLS.ProcuraCampoBD1("Mão Touch Screen", UsarCLS.ConexaoDados, "SELECT [Mão Touch Screen] FROM [Funcionários] WHERE [Código Funcionário] = " & crtNumero(UsarCLS.ConfigUsuarioCodigo) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigUsuarioLoja), False) Then
                    TextoLado = "DESTRO"
                    FrmCanhotoDestro()
                Else
                    If UsarCLS.Retorno1 <> "DESTRO" And UsarCLS.Retorno1 <> "CANHOTO" Then
                        TextoLado = "DESTRO"
                        FrmCanhotoDestro()
                    Else
                        TextoLado = UsarCLS.Retorno1
                        FrmCanhotoDestro()
                    End If
                End If
            End If

            ' InStr returns a position, and any non-zero position counts as True. A mode string
            ' containing "Simples" therefore sends control through the chain of sale screens
            ' instead of laying out this form.
            If InStr(UsarCLS.FrmVenda, "Simples") Then
                ' Each branch overwrites FrmVenda with a plain mode name, hides this form and runs
                ' the sub-screen. If the sub-screen leaves a different mode in FrmVenda, Continue
                ' Do re-enters the loop with that mode. For example, Mesa followed by the user
                ' choosing "Entrega" leads to the Entrega screen next.
                Do
                    If InStr(UsarCLS.FrmVenda, "Mesa") Then
                        UsarCLS.FrmVenda = "Mesa"
                        Me.Hide()
                        UsarCLS.UsandoTouch = False
                        ' The Mesa mode shares FrmVendaCartao with Cartão; only the FrmVenda value
                        ' set just above tells the two apart.
                        FrmVendaCartao()
                        ' If the user is no longer logged in, the form is closed and Exit Function
                        ' returns the default False, so the Load handler also runs its shutdown
                        ' path.
                        If Not usuarioConectado(True, False) Then
                            FrmClose(True)
                            Exit Function
                        End If
                        Me.Show()

                        If UsarCLS.FrmVenda <> "Mesa" Then
                            Continue Do
                        End If

                    End If
                    If InStr(UsarCLS.FrmVenda, "Cartão") Then
                        UsarCLS.FrmVenda = "Cartão"
                        Me.Hide()
                        UsarCLS.UsandoTouch = False
                        FrmVendaCartao()
                        If Not usuarioConectado(True, False) Then
                            FrmClose(True)
                            Exit Function
                        End If
                        Me.Show()
                        If UsarCLS.FrmVenda <> "Cartão" Then
                            Continue Do
                        End If
                    End If
                    If InStr(UsarCLS.FrmVenda, "Entrega") Then
                        UsarCLS.FrmVenda = "Entrega"
                        Me.Hide()
                        UsarCLS.UsandoTouch = False
                        FrmVendaEntrega()
                        If Not usuarioConectado(True, False) Then
                            FrmClose(True)
                            Exit Function
                        End If
                        Me.Show()
                        If UsarCLS.FrmVenda <> "Entrega" Then
                            Continue Do
                        End If
                    End If
                    ' When the mode is not Balcão, the Else branch ends the loop. A Mesa, Cartão
                    ' or Entrega screen that kept its mode therefore exits at this check, since
                    ' none of those names contains "Balcão".
                    If InStr(UsarCLS.FrmVenda, "Balcão") Then
                        UsarCLS.FrmVenda = "Balcão"
                        Me.Hide()
                        UsarCLS.UsandoTouch = False
                        FrmVendaBalcao()
                        If Not usuarioConectado(True, False) Then
                            FrmClose(True)
                            Exit Function
                        End If
                        Me.Show()
                        ' A Balcão screen that kept its mode ends the loop; a changed mode falls
                        ' through to Loop and is dispatched again.
                        If UsarCLS.FrmVenda = "Balcão" Then
                            Exit Do
                        End If
                    Else
                        Exit Do
                    End If

                Loop

                ' This path returns here, so the button setup, the pending-cancel and
                ' sale-correction steps, FrmErase and FrmTM below never run for the selector flow.
                SeletorTeladenovo = True
                Return True
            Else
                SeletorTeladenovo = False

                ' Small screens (see FrmSize) use the first set of heights and panel positions,
                ' and larger screens use the second. Each set has a Balcão layout and a
                ' table-style layout.
                If FrmSize() Then

                    If InStr(UsarCLS.FrmVenda, "Balcão") Then
                        lstProduto.Height = 320
                        Panel3.Location = New System.Drawing.Point(0, 455)
                        Panel1.Height = 472
                        Panel3.Height = 128
                        lblServico.Visible = False
                        txtServico.Visible = False
                        lblOperacao.Visible = False
                        lblOperacao.Text = UsarCLS.FrmVenda
                        txtMesa.Visible = False
                        ' In Balcão mode the sale is keyed by the negated terminal number;
                        ' terminal 33 puts "-33" here. This matches the value passed to
                        ' CorrigeVendaLoad below.
                        txtMesa.Text = -CDbl(UsarCLS.TerminalNumero)
                        PbAtendenteCodigo.Visible = False
                        PbAtendenteNome.Visible = False
                        PblblOperador.Text = "Operador:"
                        PbtxtOperador.Text = UsarCLS.ConfigUsuarioNome
                        PbMudaOperador_FechaConta.Text = "Operador"
                        PbMudaOperador_FechaConta.ImageIndex = 0
                        PbPedido_IdentificaCliente.Text = "Cliente"
                        PbPedido_IdentificaCliente.ImageIndex = 3
                        pbMapa.Visible = False
                        PbDesconto.Visible = True
                        PwbAdicional.Visible = True
                    Else
                        ' When service is charged, the product list is slightly shorter (260
                        ' instead of 264) and the service label and box are shown.
                        If (UsarCLS.Config_Vendas_Cobrar_Servico = False) Then
                            lstProduto.Height = 264
                            Panel3.Location = New System.Drawing.Point(0, 455)
                            Panel1.Height = 480
                            Panel3.Height = 128
                            lblServico.Visible = False
                            txtServico.Visible = False
                        Else
                            lstProduto.Height = 260
                            Panel3.Location = New System.Drawing.Point(0, 455)
                            Panel1.Height = 480
                            Panel3.Height = 128
                            lblServico.Visible = True
                            txtServico.Visible = True
                        End If

                        PwbAdicional.Visible = True
                        lblCupons.Visible = False
                        lblOperacao.Visible = True
                        lblOperacao.Text = UsarCLS.FrmVenda & ":"
                        txtMesa.Visible = True
                        ' Non-Balcão modes start with an empty table number for the operator to
                        ' fill in, and the operator fields are cleared, because the button becomes
                        ' "Fecha Conta".
                        txtMesa.Text = Nullo
                        PbAtendenteNome.Visible = True
                        PblblOperador.Text = Nullo
                        PbtxtOperador.Text = Nullo
                        PbMudaOperador_FechaConta.Text = "Fecha Conta"
                        PbMudaOperador_FechaConta.ImageIndex = 1
                        PbPedido_IdentificaCliente.Text = "Pedidos"
                        PbPedido_IdentificaCliente.ImageIndex = 2
                        pbMapa.Visible = True
                        PbDesconto.Visible = False

                    End If

                Else

                    If InStr(UsarCLS.FrmVenda, "Balcão") Then
                        lstProduto.Height = 452
                        Panel3.Location = New System.Drawing.Point(0, 592)
                        Panel1.Height = 592
                        Panel3.Height = 120
                        lblServico.Visible = False
                        txtServico.Visible = False
                        lblOperacao.Visible = False
                        lblOperacao.Text = UsarCLS.FrmVenda
                        txtMesa.Visible = False
                        txtMesa.Text = -CDbl(UsarCLS.TerminalNumero)
                        PbAtendenteCodigo.Visible = False
                        PbAtendenteNome.Visible = False
                        PblblOperador.Text = "Operador:"
                        PbtxtOperador.Text = UsarCLS.ConfigUsuarioNome
                        PbMudaOperador_FechaConta.Text = "Operador"
                        PbMudaOperador_FechaConta.ImageIndex = 0
                        PbPedido_IdentificaCliente.Text = "Cliente"
                        PbPedido_IdentificaCliente.ImageIndex = 3
                        pbMapa.Visible = False
                        PbDesconto.Visible = True
                        PwbAdicional.Visible = True
                    Else
                        If (UsarCLS.Config_Vendas_Cobrar_Servico = False) Then
                            lstProduto.Height = 364
                            Panel3.Location = New System.Drawing.Point(0, 592)
                            Panel1.Height = 592
                            Panel3.Height = 120
                            lblServico.Visible = False
                            txtServico.Visible = False
                        Else
                            ' On large screens, charging service also moves Panel3 up to 568 and
                            ' makes it taller (144), giving the service fields room.
                            lstProduto.Height = 344
                            Panel3.Location = New System.Drawing.Point(0, 568)
                            Panel1.Height = 572
                            Panel3.Height = 144
                            lblServico.Visible = True
                            txtServico.Visible = True
                        End If
                        PwbAdicional.Visible = True
                        lblCupons.Visible = False
                        lblOperacao.Visible = True
                        lblOperacao.Text = UsarCLS.FrmVenda & ":"
                        txtMesa.Visible = True
                        txtMesa.Text = Nullo
                        PbAtendenteNome.Visible = True
                        PblblOperador.Text = Nullo
                        PbtxtOperador.Text = Nullo
                        PbMudaOperador_FechaConta.Text = "Fecha Conta"
                        PbMudaOperador_FechaConta.ImageIndex = 1
                        PbPedido_IdentificaCliente.Text = "Pedidos"
                        PbPedido_IdentificaCliente.ImageIndex = 2
                        pbMapa.Visible = True
                        PbDesconto.Visible = False

                    End If
                End If
            End If

            If First Then FrmConfigBotao()

            ' The pending-cancel and sale-correction steps run only after the mode and layout are
            ' set, because CorrigeVendaLoad receives FrmVenda and the negated terminal key; a
            ' failure in either aborts the load.
            If Not UsarCLS.ProdutoCanceloF8(0, UsarCLS.TerminalNumero) Then Return False


            If Not UsarCLS.CorrigeVendaLoad(UsarCLS.ConexaoDados, -CDbl(UsarCLS.TerminalNumero), UsarCLS.ConexaoDadosLocal, UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa, UsarCLS.CaixaNumero, UsarCLS.FrmVenda) Then Return False

            Timer2.Interval = 1

            FrmErase(True)

            If First Then
                ' The higher-price fraction rule is turned off for this session only when an ECF
                ' is in use and the special regime is off; without an ECF the flag is left as it
                ' is and no message appears.
                If UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior And Not UsarCLS.Config_Vendas_Regime_Especial Then
                    If UsarCLS.UsandoECF Then
                        MsgBox("Atenção!" & Chr(13) & "O sistema está configurado para cobrar frações pelo preço da maior, portanto, essa configuração não funcionará pois o regime especial está desativado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False
                    End If

                End If
            End If

            If First Then
                ' When no ECF is used and the NFe setting reads "0" (also the default when the key
                ' is absent), the user is reminded to check the printer paper.
                If Not UsarCLS.UsandoECF And Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "0" Then MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            End If

            If BotaoGaveta = False Then
                PbCardapio.Text = "Produtos"
            Else
                PbCardapio.Text = "Gaveta"
            End If

            FrmTM()

            Return True
        Catch ex As Exception

            ' The error is shown and the function falls out with the default False, which makes
            ' the Load handler close the form.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Each sales-mode menu is locked or unlocked according to FrmCaixaBloqueia. Cartão is given
    ''' the F9 shortcut and Mesa the F10 shortcut when unlocked.
    ''' </summary>
    Private Sub FrmLibera()

        Try

            ' Entrega takes F11 and Balcão takes F12 when unlocked, so together the four modes use
            ' F9 through F12.
            If FrmCaixaBloqueia("Cartão") Then
                BloqueiaMenu(PbMenuTelaCartao)
            Else
                DesbloqueiaMenu(PbMenuTelaCartao, Shortcut.F9)
            End If

            If FrmCaixaBloqueia("Mesa") Then
                BloqueiaMenu(PbMenuTelaMesa)
            Else
                DesbloqueiaMenu(PbMenuTelaMesa, Shortcut.F10)
            End If

            If FrmCaixaBloqueia("Entrega") Then
                BloqueiaMenu(PbMenuTelaEntrega)
            Else
                DesbloqueiaMenu(PbMenuTelaEntrega, Shortcut.F11)
            End If

            If FrmCaixaBloqueia("Balcão") Then
                BloqueiaMenu(PbMenuTelaBalcao)
            Else
                DesbloqueiaMenu(PbMenuTelaBalcao, Shortcut.F12)
            End If


        Catch ex As Exception
            ' An error here is only reported; FrmLoad carries on with whatever menus were already
            ' set.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
