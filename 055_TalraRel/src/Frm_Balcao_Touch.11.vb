' Drives the button layout and order reset of a touch-screen counter sales form. Two configuration
' flags, Config_Balcao_Nao_Usar_Observacao_Touch and Config_Balcao_Digitacao_Codigo_Touch, decide
' which controls are shown: product buttons, observation buttons, a numeric code keypad, and group
' buttons. FrmConfigBotao sets the product, observation and keypad buttons, and both of its
' code-typing branches end in FrmConfigFracao for the group row. FrmErase clears every order
' field, counter and list, reloads subgroups, groups and observations, and frees any table number.
' It then either asks for the operator password through FrmSenha or starts the idle timer, and
' finally calls CupomProximo. Most failures are shown in a message box; the clock tick and the
' cancel-all click ignore them.
Imports System.Drawing.Bitmap
Imports System.Drawing.Image
Imports System.Runtime.InteropServices.Marshal
Imports ClassesMisterChefNet
Imports NITGEN.SDK.NBioBSP
Imports VintaSoft.Twain
Imports VintaSoft.Twain.Constants

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Functions e Sub"

    ''' <summary>
    ''' Works in two passes. The first pass reads the observation flag: when it is False, product
    ''' buttons 25-36 are hidden so the 18 observation buttons and their typed-observation and
    ''' scroll buttons can be shown. When it is True, the observation controls are hidden, and
    ''' buttons 25-36 follow the code-typing flag. The second pass reads the code-typing flag on its
    ''' own. When it is True, products 1-24 are replaced by the numeric keypad. For example, with
    ''' both flags False the observation panel, products 1-24 and the product scroll buttons are
    ''' visible, and the keypad is hidden.
    ''' </summary>
    Private Sub FrmConfigBotao()
        Try

            If FuncoesDados.UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch = False Then

                PWBTProduto25.Visible = False
                PWBTProduto26.Visible = False
                PWBTProduto27.Visible = False
                PWBTProduto28.Visible = False
                PWBTProduto29.Visible = False
                PWBTProduto30.Visible = False
                PWBTProduto31.Visible = False
                PWBTProduto32.Visible = False
                PWBTProduto33.Visible = False
                PWBTProduto34.Visible = False
                PWBTProduto35.Visible = False
                PWBTProduto36.Visible = False

                PWBtObservacoes1.Visible = True
                PWBtObservacoes2.Visible = True
                PWBtObservacoes3.Visible = True
                PWBtObservacoes4.Visible = True
                PWBtObservacoes5.Visible = True
                PWBtObservacoes6.Visible = True
                PWBtObservacoes7.Visible = True
                PWBtObservacoes8.Visible = True
                PWBtObservacoes9.Visible = True
                PWBtObservacoes10.Visible = True
                PWBtObservacoes11.Visible = True
                PWBtObservacoes12.Visible = True
                PWBtObservacoes13.Visible = True
                PWBtObservacoes14.Visible = True
                PWBtObservacoes15.Visible = True
                PWBtObservacoes16.Visible = True
                PWBtObservacoes17.Visible = True
                PWBtObservacoes18.Visible = True

                PwBtObservacaoDigitada.Visible = True
                PWBtObservacoesSobe.Visible = True
                PWBtObservacoesDesce.Visible = True

                ' With products 25-36 hidden, placing the scroll-down button at product 24's Top
                ' keeps it beside the last visible product row.
                PWBTProdutoDesce.Top = PWBTProduto24.Top

            Else

                If FuncoesDados.UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False Then

                    PWBTProduto25.Visible = True
                    PWBTProduto26.Visible = True
                    PWBTProduto27.Visible = True
                    PWBTProduto28.Visible = True
                    PWBTProduto29.Visible = True
                    PWBTProduto30.Visible = True
                    PWBTProduto31.Visible = True
                    PWBTProduto32.Visible = True
                    PWBTProduto33.Visible = True
                    PWBTProduto34.Visible = True
                    PWBTProduto35.Visible = True
                    PWBTProduto36.Visible = True

                Else

                    ' Assigning the integer 0 to Visible converts implicitly to False, so these
                    ' lines behave like the False assignments elsewhere.
                    PWBTProduto25.Visible = 0
                    PWBTProduto26.Visible = 0
                    PWBTProduto27.Visible = 0
                    PWBTProduto28.Visible = 0
                    PWBTProduto29.Visible = 0
                    PWBTProduto30.Visible = 0
                    PWBTProduto31.Visible = 0
                    PWBTProduto32.Visible = 0
                    PWBTProduto33.Visible = 0
                    PWBTProduto34.Visible = 0
                    PWBTProduto35.Visible = 0
                    PWBTProduto36.Visible = 0

                End If

                PWBtObservacoes1.Visible = False
                PWBtObservacoes2.Visible = False
                PWBtObservacoes3.Visible = False
                PWBtObservacoes4.Visible = False
                PWBtObservacoes5.Visible = False
                PWBtObservacoes6.Visible = False
                PWBtObservacoes7.Visible = False
                PWBtObservacoes8.Visible = False
                PWBtObservacoes9.Visible = False
                PWBtObservacoes10.Visible = False
                PWBtObservacoes11.Visible = False
                PWBtObservacoes12.Visible = False
                PWBtObservacoes13.Visible = False
                PWBtObservacoes14.Visible = False
                PWBtObservacoes15.Visible = False
                PWBtObservacoes16.Visible = False
                PWBtObservacoes17.Visible = False
                PWBtObservacoes18.Visible = False
                PwBtObservacaoDigitada.Visible = False
                PWBtObservacoesSobe.Visible = False
                PWBtObservacoesDesce.Visible = False

                ' With the full 36-button grid, the scroll-down button sits on the row of product
                ' 36.
                PWBTProdutoDesce.Top = PWBTProduto36.Top

            End If

            ' This test is separate from the one above. With observations on and code typing on,
            ' the first pass hides 25-36 and this branch then hides 1-24 as well, leaving only the
            ' keypad for product entry.
            If FuncoesDados.UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False Then


                PWBTProduto1.Visible = True
                PWBTProduto2.Visible = True
                PWBTProduto3.Visible = True
                PWBTProduto4.Visible = True
                PWBTProduto5.Visible = True
                PWBTProduto6.Visible = True
                PWBTProduto7.Visible = True
                PWBTProduto8.Visible = True
                PWBTProduto9.Visible = True
                PWBTProduto10.Visible = True
                PWBTProduto11.Visible = True
                PWBTProduto12.Visible = True
                PWBTProduto13.Visible = True
                PWBTProduto14.Visible = True
                PWBTProduto15.Visible = True
                PWBTProduto16.Visible = True
                PWBTProduto17.Visible = True
                PWBTProduto18.Visible = True
                PWBTProduto19.Visible = True
                PWBTProduto20.Visible = True
                PWBTProduto21.Visible = True
                PWBTProduto22.Visible = True
                PWBTProduto23.Visible = True
                PWBTProduto24.Visible = True

                PWBTProdutoDesce.Visible = True
                PWBTProdutoSobe.Visible = True

                pbNumero0.Visible = False
                pbNumero1.Visible = False
                pbNumero2.Visible = False
                pbNumero3.Visible = False
                pbNumero4.Visible = False
                pbNumero5.Visible = False
                pbNumero6.Visible = False
                pbNumero7.Visible = False
                pbNumero8.Visible = False
                pbNumero9.Visible = False

                pbProduto.Visible = False
                pbCodigoApaga.Visible = False

                ' FrmConfigFracao is called in both branches, so the group row is refreshed after
                ' every layout change.
                FrmConfigFracao()

            Else

                PWBTProduto1.Visible = 0
                PWBTProduto2.Visible = 0
                PWBTProduto3.Visible = 0
                PWBTProduto4.Visible = 0
                PWBTProduto5.Visible = 0
                PWBTProduto6.Visible = 0
                PWBTProduto7.Visible = 0
                PWBTProduto8.Visible = 0
                PWBTProduto9.Visible = 0
                PWBTProduto10.Visible = 0
                PWBTProduto11.Visible = 0
                PWBTProduto12.Visible = 0
                PWBTProduto13.Visible = 0
                PWBTProduto14.Visible = 0
                PWBTProduto15.Visible = 0
                PWBTProduto16.Visible = 0
                PWBTProduto17.Visible = 0
                PWBTProduto18.Visible = False
                PWBTProduto19.Visible = 0
                PWBTProduto20.Visible = False
                PWBTProduto21.Visible = False
                PWBTProduto22.Visible = False
                PWBTProduto23.Visible = False
                PWBTProduto24.Visible = 0
                PWBTProdutoDesce.Visible = 0
                PWBTProdutoSobe.Visible = 0

                pbNumero0.Visible = True
                pbNumero1.Visible = True
                pbNumero2.Visible = True
                pbNumero3.Visible = True
                pbNumero4.Visible = True
                pbNumero5.Visible = True
                pbNumero6.Visible = True
                pbNumero7.Visible = True
                pbNumero8.Visible = True
                pbNumero9.Visible = True

                pbProduto.Visible = True
                pbCodigoApaga.Visible = True

                FrmConfigFracao()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In code-typing mode only group buttons 7-12 are made visible and CarregaFracao fills them.
    ''' Groups 1-6 and the group scroll buttons are not changed here, so they keep whatever
    ''' visibility they already had. In the other mode all twelve group buttons and both scroll
    ''' buttons are shown.
    ''' </summary>
    Private Sub FrmConfigFracao()
        Try

            If FuncoesDados.UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = True Then


                PWBtGrupo7.Visible = True
                PWBtGrupo8.Visible = True
                PWBtGrupo9.Visible = True
                PWBtGrupo10.Visible = True
                PWBtGrupo11.Visible = True
                PWBtGrupo12.Visible = True

                CarregaFracao()

            Else

                PWBtGrupo1.Visible = True
                PWBtGrupo2.Visible = True
                PWBtGrupo3.Visible = True
                PWBtGrupo4.Visible = True
                PWBtGrupo5.Visible = True
                PWBtGrupo6.Visible = True
                PWBtGrupo7.Visible = True
                PWBtGrupo8.Visible = True
                PWBtGrupo9.Visible = True
                PWBtGrupo10.Visible = True
                PWBtGrupo11.Visible = True
                PWBtGrupo12.Visible = True
                PWBtGrupoSobe.Visible = True
                PWBtGrupoDesce.Visible = True

                ' Only this branch sets the captions of groups 7-12 to bottom-centre; the
                ' code-typing branch leaves TextAlign untouched.
                PWBtGrupo7.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo8.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo9.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo10.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo11.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo12.TextAlign = ContentAlignment.BottomCenter

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the clock as two-digit day, month and year with 24-hour time. Errors are swallowed so
    ''' a failing tick never opens a message box on every timer interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.PWBtHora.Text = Format(Now, "dd/MM/yy HH:mm")
        Catch ex As Exception
            'NA
        End Try
    End Sub

    ''' <summary>
    ''' The INI key "Password Touch" in section "Caixa" defaults to "1". A value that CDbl cannot
    ''' convert throws and is reported by the catch below.
    ''' </summary>
    Private Sub FrmSenha()
        Try

            If CDbl(FuncoesDados.UsarCLS.CampoRetornoINI("Caixa", "Password Touch", "1", FuncoesDados.UsarCLS.arqConfig)) = 1 Then

                ' The keypad form collects the password into PbAtendenteCodigo. The next line then
                ' overwrites that control with the configured user code, so it always ends up
                ' showing ConfigUsuarioCodigo.
                FrmTeclado("VENDAS TOUCH SCREEN", "Senha", PbAtendenteCodigo, False)

            End If

            Me.PbAtendenteCodigo.Text = FuncoesDados.UsarCLS.ConfigUsuarioCodigo
            Me.PbAtendenteNome.Text = "Operador: " & FuncoesDados.UsarCLS.ConfigUsuarioNome
            ' A table number in txtMesa starts Timer2 instead of asking for a CPF. When FrmErase
            ' calls this, a positive table number has already been cleared, so the CPF prompt is
            ' the usual path.
            If Not (txtMesa.Text = "") Then
                Timer2.Enabled = True
            Else
                PedidoSolciitaCPF()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new order. arzLoad True means the call comes during loading: the
    ''' password prompt is skipped and the idle timer is started with TempoParado at 60. When
    ''' arzLoad is False and the form is not a Balcão sale, FrmSenha runs instead.
    ''' </summary>
    Private Sub FrmErase(ByVal arzLoad As Boolean)
        Try

            NumeroClosed = 0
            ComeçouPedido = 0

            pbProduto.Text = FuncoesDados.Nullo
            pbCodigoApaga.Text = "Codigo"

            FuncoesDados.limpaVendaConsumidor()
            arzExigeCondimento = 0
            lblObservacao.Text = FuncoesDados.Nullo

            arzCancelouUltimo = 0
            ' -1 means no list line is selected for an item swap.
            arzLinhaTrocaProduto = -1
            PbTrocaProduto.Text = "Troca Item"

            arzMaiorPreco = "0"

            arzParteFracao = 0

            TempoParado = 0
            ' Timer2 is stopped during the reset. It is restarted only at the end of the load
            ' path, or by FrmSenha when a table number remains.
            Timer2.Enabled = 0

            FrmConfigFracao()

            arzCodigoCliente = FuncoesDados.Nullo
            arzLojaCliente = FuncoesDados.Nullo

            FuncoesDados.ModuloClienteCodigo = FuncoesDados.Nullo
            FuncoesDados.ModuloClienteLoja = FuncoesDados.Nullo

            arzSemServico = 0
            arzOperadorConta = FuncoesDados.Nullo
            arzNumeroPessoa = FuncoesDados.Nullo
            lblnPessoas.Text = FuncoesDados.Nullo
            lblFecharOperador.Text = FuncoesDados.Nullo
            txtEntregarMesa.Text = FuncoesDados.Nullo

            PbAtendenteCodigo.Text = FuncoesDados.Nullo
            PbAtendenteNome.Text = "Operador:"

            ' Button captions are cleared before CarregaSubgrupo and the group loaders refill
            ' them, so no old captions remain.
            FrmEraseBotaoProduto()
            FrmEraseBotaoSubgrupo()
            FrmEraseBotaoObservação()

            ' Each total is set with FormataPreco(0) rather than a literal, so it keeps the same
            ' formatting as when it is filled later.
            txtSubtotal.Text = FuncoesDados.FormataPreco(0)
            txtServico.Text = FuncoesDados.FormataPreco(0)
            txtDesconto.Text = FuncoesDados.FormataPreco(0)
            txtTotal.Text = FuncoesDados.FormataPreco(0)

            lstProduto.Items.Clear()
            lblItens.Text = "0"
            lblQtde.Text = "1"

            GroupIndex = 0
            IndexProduto = 0
            ObservaçãoIndex = 0


            txtContadorInteiros.Text = "0"
            txtContador_ECF.Text = "0"

            FuncoesDados.ValorComplementoConsumo = 0

            FuncoesDados.UsarCLS.ValorConsumoTotal = 0
            FuncoesDados.UsarCLS.CleanAtualTxtBNF()

            CarregaSubgrupo()

            ' The query looks for any product in the configured store flagged as Mais Vendidos,
            ' and CampoOptional's result goes through CBool. When the result is True the
            ' best-sellers button is shown and that group loads; otherwise the first group loads
            ' and the button is hidden.
            If CBool(FuncoesDados.UsarCLS.CampoOptional(FuncoesDados.UsarCLS.ConexaoDados, "SELECT [Código Produto] FROM [Estoque] WHERE [Mais Vendidos] = 1 AND [Loja] = " & FuncoesDados.crtNumero(FuncoesDados.UsarCLS.ConfigLoja), False, False, "Código Produto", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")) = True Then
                PwbMaisVendidos.Visible = True
                GrupoMaisVendido()
            Else
                CarregaGrupo1()
                PwbMaisVendidos.Visible = False
            End If

            ' When observations are tied to subgroups they are not loaded here; this global load
            ' runs only when that option is off.
            If FuncoesDados.UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then CarregaObservação(False, "")

            If FuncoesDados.UsarCLS.Config_Perifericos_Display_Torre <> "" Then FuncoesDados.PreparaDisplay2(IO1)

            ' A positive table number has its status record for this terminal and sale form
            ' deleted, and the field is then emptied. Text that is empty or not positive is left
            ' as it is.
            If FuncoesDados.C_dblCampo(txtMesa.Text) > 0 Then FuncoesDados.UsarCLS.StatusNumeroDelete(FuncoesDados.UsarCLS.ConexaoDados, CStr(txtMesa.Text), FuncoesDados.UsarCLS.TerminalNumero, FuncoesDados.UsarCLS.FrmVenda, False) : FuncoesDados.EmBranco(txtMesa)

            FuncoesDados.FrmEvento()

            ' InStr returns 0 when "Balcão" is absent from FrmVenda, so only forms without that
            ' word reach the password or idle-timer step.
            If InStr(FuncoesDados.UsarCLS.FrmVenda, "Balcão") = 0 Then
                If arzLoad = False Then
                    FrmSenha()
                Else
                    TempoParado = 60
                    Timer2.Enabled = 1
                End If
            End If

            ' CupomProximo is the final step of every reset that does not throw.
            CupomProximo()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' AllowClose is False while CancelaTudo(True) runs and is set back to True afterwards. Errors
    ''' are ignored without a message.
    ''' </summary>
    Private Sub PbCancelaTudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCancelaTudo.Click

        Try
            AllowClose = False
            CancelaTudo(True)
            AllowClose = True
        Catch ex As Exception
            'NA
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when lstProduto has at least one line. It returns False for an empty list
    ''' and also when reading the count throws.
    ''' </summary>
    Private Function TemProduto() As Boolean
        TemProduto = False
        Try
            If lstProduto.Items.Count = 0 Then
                TemProduto = False
            Else
                TemProduto = True
            End If
        Catch ex As Exception
            'NA
        End Try
    End Function

#End Region

End Class
