' Prepares a cash-register closing screen. On load it may add an extra menu, registers a skin
' assembly, then calls abre. abre refuses an offline terminal, clears the fields with limpa, fills
' the opening data with fechamentoCarrega, and checks that the latest opening belongs to this
' register number and machine. It then calls pagamentoCarrega, and any failed step makes the Load
' handler close the form. Lookup results come back through the shared ComCLS.Retorno1..Retorno5
' fields, so each caller reads them right after the call that fills them, before the next lookup
' reuses them. monta is a separate layout routine that picks a touch, compact or full layout and
' sets which closing menu items and shortcuts are enabled.
Imports ClassesMisterChefNet.Configuracoes
Imports FuncoesDados

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Observacao_Produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The extra menu is added only when MODO_SISTEMA equals 1, and the returned control is
        ' kept in cboMenuPaf.
        If Config.MODO_SISTEMA = 1 Then
            cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 2, 1)
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        ' A False from abre closes the form while it is still loading, and Exit Sub stops anything
        ' else in the handler from running on the closed form.
        If abre() = False Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when every check passes and pagamentoCarrega succeeds. The Exit Function
    ''' paths fall back to the initial False, and an exception shows its message and also leaves the
    ''' result False.
    ''' </summary>
    Public Function abre() As Boolean

        abre = False

        Try

            ' The connection check runs first, so an offline terminal returns before any field is
            ' cleared or any local data is read.
            If ComCLS.TerminalOffLine Then
                MsgBox("Não é possível fechar o caixa sem conexão com o servidor." & vbCrLf & vbCrLf & _
                "Reinicie o sistema e tente novamente.", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            ' Resetting first keeps values from an earlier load out of the form and sets
            ' FechouCaixaSucesso back to False before the new data arrives.
            limpa()

            ' fechamentoCarrega shows its own message on failure, so this path returns quietly.
            If Not fechamentoCarrega() Then
                Return False
            End If

            ' The query sorts openings newest first. The code then reads Retorno1 as the register
            ' number and Retorno2 as the machine name of that opening.
            If Not ComCLS.CampoOptional(Config.ConexaoDadosLocal, "SELECT [Nº Caixa], [Nome Caixa] FROM [Abertura Caixa] ORDER BY [Data/Hora Abertura] DESC", False, True, "Nº Caixa", "Nome Caixa", "") Then
                Return False
            End If

            ' Both sides go through c_double, so the comparison is numeric rather than textual.
            ' For example, Retorno1 "03" and CaixaNumero "3" both give 3 and pass.
            If Util.Numero.c_double(ComCLS.Retorno1) <> Util.Numero.c_double(Config.CaixaNumero) Then
                MsgBox("Este caixa não foi aberto, portanto, o fechamento deve ser feito no caixa: " & ComCLS.Retorno1 & " máquina: " & ComCLS.Retorno2, MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' UCase on both sides makes the machine-name check case-insensitive, so "caixa01"
            ' matches "CAIXA01".
            If UCase(ComCLS.Retorno2) <> UCase(Config.ConsultaNomePC()) Then
                MsgBox("Este caixa não foi aberto, portanto, o fechamento deve ser feito no caixa: " & ComCLS.Retorno1 & " máquina: " & ComCLS.Retorno2, MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Loading the payments is the last step, and its result becomes the result of abre.
            If pagamentoCarrega() = True Then

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Fills the opening and closing header fields. It returns True only if the opening lookup
    ''' succeeds and every assignment completes without an exception.
    ''' </summary>
    Private Function fechamentoCarrega() As Boolean
        fechamentoCarrega = False

        Try

            ' After a successful call the code reads Retorno1 as the opening operator, Retorno2 as
            ' the opening date, Retorno4 as the change amount and Retorno5 as the period, before
            ' any other lookup reuses those fields.
            If Not ComCLS.abertoCaixa(Config.ConexaoDadosLocal, True) Then
                MsgBox("O caixa nao foi aberto, este aplicativo será encerrado, abra o caixa normalmente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            txtOperadorAbertura.Text = ComCLS.Retorno1

            txtDataAbertura.Text = ComCLS.Retorno2

            txtOperadorFechamento.Text = Config.ConfigUsuarioNomeProvisorio

            ' The closing time is the local clock at the moment of loading, shown day first, such
            ' as 05/03/2024 18:30:00.
            txtDataFechamento.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")

            txtTroco.Text = FormataPreco(ComCLS.Retorno4)

            txtPeriodo.Text = ComCLS.Retorno5
            txtCaixa.Text = Config.CaixaNumero

            ' On touch terminals the formatted change amount is also repeated in the top bar
            ' caption.
            If ComCLS.UsandoTouch Then
                lblBarraSuperior.Caption = "Troco: " + txtTroco.Text
            End If

            fechamentoCarrega = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Chooses one of three layouts: touch, compact non-touch when the closing is not shown, or
    ''' full non-touch. It also decides which closing menu entries and shortcuts are active, and
    ''' returns True only when the whole layout is applied.
    ''' </summary>
    Private Function monta() As Boolean

        monta = False

        Try

            If ComCLS.UsandoTouch Then

                ' The touch layout uses a fixed 800x600 window with larger fonts for the grid, its
                ' columns and the calculator editor.
                Me.Size = New System.Drawing.Size(800, 600)

                PanelControl1.Size = New System.Drawing.Size(777, 504)

                lblMensagem.Size = New System.Drawing.Size(632, 69)
                lblMensagem.Location = New System.Drawing.Point(81, 250)


                pBar.Size = New System.Drawing.Size(600, 20)
                pBar.Location = New System.Drawing.Point(96, 288)

                lblMensagem.Font = New System.Drawing.Font("Arial", 16, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                ColunaTotalCaixa.Visible = False
                GroupBox1.Visible = False
                GroupBox2.Visible = False
                ' The touch keypad group replaces both regular group boxes.
                GroupBoxTeclado_Touch.Visible = True

                cbFormaPagamento.Visible = True


                ' In touch mode the counted-value column cannot be edited or focused inside the
                ' grid.
                ColunaValorApurado.OptionsColumn.ReadOnly = True
                ColunaValorApurado.OptionsColumn.AllowEdit = False
                ColunaValorApurado.OptionsColumn.AllowFocus = False

                GridControl1.Size = New System.Drawing.Size(512, 432)
                GridControl1.Location = New System.Drawing.Point(8, 64)

                GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)
                GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)
                GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)
                GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold)
                GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold)

                ColunaTipoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)
                ColunaValorApurado.AppearanceCell.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)

                ColunaTipoPagamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold)
                ColunaValorApurado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold)

                RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 24, System.Drawing.FontStyle.Bold)

                ' Timer2 runs only in the touch layout, and the non-touch branch turns it off.
                Timer2.Enabled = True


                ' When the closing is not shown, the F5 confirm item is blocked. The F7 item is
                ' enabled only if automatic bordero filling is allowed, and otherwise only F2 is
                ' left. The width of btnFecha_Touch and the visibility of
                ' btnFechaConfirmaValor_Touch are set to match each case.
                If Config.Config_Caixa_Nao_Visualiza_Fechamento Then

                    BloqueiaMenu(btnMenuFechaConfirmando)

                    If Config.Config_Caixa_Permitir_Preenchimento_Bordero_Automatico Then

                        DesbloqueiaMenu(btnMenuFechaConfirmandoSemVisualizar, Shortcut.F7)

                        MudaTamanho(btnFecha_Touch, 104, 56)

                        MudaVisibilidade(btnFechaConfirmaValor_Touch, False)

                        lblBarraRodape.Text = "F2 - Fecha  |  F7 - Fecha Confirmando Valores"

                    Else

                        BloqueiaMenu(btnMenuFechaConfirmandoSemVisualizar)

                        MudaTamanho(btnFecha_Touch, 208, 56)
                        MudaVisibilidade(btnFechaConfirmaValor_Touch, True)


                        lblBarraRodape.Text = "F2 - Fecha"

                    End If


                Else

                    ' When the closing is shown, F7 is blocked and F5 confirms the values, with
                    ' the touch close button at half width and the confirm-value button hidden.
                    BloqueiaMenu(btnMenuFechaConfirmandoSemVisualizar)

                    DesbloqueiaMenu(btnMenuFechaConfirmando, Shortcut.F5)

                    MudaTamanho(btnFecha_Touch, 104, 56)
                    MudaVisibilidade(btnFechaConfirmaValor_Touch, False)

                    lblBarraRodape.Text = "F2 - Fecha  |  F5 - Fecha Confirmando Valores"

                End If

                ' If the touch keyboard cannot be configured, the routine stops with False before
                ' centering the form.
                If Not ControleTeclado1.Configura_Teclado("Valor On Line", False) Then
                    MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If

            Else

                If Config.Config_Caixa_Nao_Visualiza_Fechamento Then

                    ' The compact 336x544 layout hides the totals column and GroupBox2, so only
                    ' the closing and, where allowed, F7 remain.
                    Me.Size = New System.Drawing.Size(336, 544)
                    PanelControl1.Size = New System.Drawing.Size(312, 448)
                    lblMensagem.Size = New System.Drawing.Size(296, 69)
                    lblMensagem.Location = New System.Drawing.Point(16, 216)

                    lblMensagem.Font = New System.Drawing.Font("Arial", 14, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                    pBar.Size = New System.Drawing.Size(264, 20)
                    pBar.Location = New System.Drawing.Point(31, 256)


                    ColunaTotalCaixa.Visible = False
                    GroupBox2.Visible = False

                    BloqueiaMenu(btnMenuFechaConfirmando)

                    GridControl1.Size = New System.Drawing.Size(296, 245)

                    If Config.Config_Caixa_Permitir_Preenchimento_Bordero_Automatico Then

                        DesbloqueiaMenu(btnMenuFechaConfirmandoSemVisualizar, Shortcut.F7)

                        lblBarraRodape.Text = "F2 - Fecha  |  F7 - Fecha Confirmando Valores"

                    Else

                        BloqueiaMenu(btnMenuFechaConfirmandoSemVisualizar)

                        lblBarraRodape.Text = "F2 - Fecha"

                    End If

                Else

                    ' The full 552x544 layout shows the totals column and GroupBox2 and enables F5
                    ' to confirm the values.
                    Me.Size = New System.Drawing.Size(552, 544)

                    PanelControl1.Size = New System.Drawing.Size(528, 448)

                    lblMensagem.Size = New System.Drawing.Size(384, 69)
                    lblMensagem.Location = New System.Drawing.Point(81, 216)

                    lblMensagem.Font = New System.Drawing.Font("Arial", 16, CType(System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))

                    pBar.Size = New System.Drawing.Size(352, 20)
                    pBar.Location = New System.Drawing.Point(96, 256)

                    ColunaTotalCaixa.Visible = True
                    GroupBox2.Visible = True

                    BloqueiaMenu(btnMenuFechaConfirmandoSemVisualizar)

                    DesbloqueiaMenu(btnMenuFechaConfirmando, Shortcut.F5)

                    GridControl1.Size = New System.Drawing.Size(512, 245)

                    lblBarraRodape.Text = "F2 - Fecha  |  F5 - Fecha Confirmando Valores"

                End If

                ' Settings from here to the end of the branch apply to both non-touch layouts: the
                ' payment combo and add button sit below the grid, and the counted-value column
                ' can be edited directly.
                cbFormaPagamento.Visible = True
                cbFormaPagamento.Font = New Font("Tahoma", 8)

                cbFormaPagamento.Location = New Point(8, 420)
                cbFormaPagamento.Size = New System.Drawing.Size(210, 21)

                cbFormaPagamento.TabIndex = 11


                btAdicionar.Visible = True
                btAdicionar.Location = New Point(228, 419)

                btAdicionar.TabIndex = 12

                GroupBox1.Visible = True
                GroupBoxTeclado_Touch.Visible = False


                ColunaValorApurado.OptionsColumn.ReadOnly = False
                ColunaValorApurado.OptionsColumn.AllowEdit = True
                ColunaValorApurado.OptionsColumn.AllowFocus = True

                GridControl1.Location = New System.Drawing.Point(8, 168)

                GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 12)
                GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
                GridView2.Appearance.FocusedCell.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
                GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8)
                GridView2.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.75, System.Drawing.FontStyle.Bold)

                ColunaTipoPagamento.AppearanceCell.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
                ColunaValorApurado.AppearanceCell.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)


                ColunaTipoPagamento.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8)
                ColunaValorApurado.AppearanceHeader.Font = New System.Drawing.Font("Arial", 8)

                RepositoryItemCalcEdit2.Appearance.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceFocused.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
                RepositoryItemCalcEdit2.AppearanceDropDown.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)

                ' Turns off Timer2 in case a previous touch layout had enabled it.
                Timer2.Enabled = False

            End If

            ' Centering is reached only when no earlier step failed.
            Me.StartPosition = FormStartPosition.CenterScreen

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Resets every header field and the touch controls. Each failure is shown in a message box
    ''' rather than passed up to abre.
    ''' </summary>
    Private Sub limpa()
        Try

            limpaTouch()

            lblRetornoTouch.Text = ""

            FechouCaixaSucesso = False

            txtOperadorAbertura.Text = ""
            txtDataAbertura.Text = ""

            txtOperadorFechamento.Text = ""
            txtDataFechamento.Text = ""

            ' The change field starts as zero formatted as currency rather than as empty text.
            txtTroco.Text = Util.Numero.moeda(0)


            txtFechamento.Text = ""
            txtPeriodo.Text = ""
            txtCaixa.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the touch controls to their defaults: first payment form selected and both card and
    ''' ticket boxes unchecked.
    ''' </summary>
    Private Sub limpaTouch()
        Try
            ' The first entry is selected only when the list has items, since index 0 does not
            ' exist in an empty list.
            If cbFormaPagamento.Items.Count <> 0 Then
                cbFormaPagamento.SelectedIndex = 0
            End If

            chkCartaoTouch.Checked = False
            chkTicketTouch.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
