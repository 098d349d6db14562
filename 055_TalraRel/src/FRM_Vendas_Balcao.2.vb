' Runs the counter-sales form's lifecycle: the Load handler calls FrmLoad, which loads
' configuration, sets menus through CarregaInicio, clears the screen through ZeraTela and runs
' recovery checks before input starts. Any failure or exception during load closes the form the
' same way FrmClose does: AllowClose is set, UsarCLS.FrmVenda is cleared and Timer1 is stopped
' before Close. ZeraTela, LimpaArmazenaCompleto and ZeraCampoProduto reset shared order and item
' fields at different scopes. CancelaCupomFiscal picks a cancel path from the ECF state and model.
' arzMesa, set once in FrmLoad, is the key passed to the recovery and cancel calls.
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'Variavel que controla o fechamento deste formulario.

    Private Sub FRM_Vendas_Balcao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A False result and an exception end the same way, so the form never stays open after a
        ' failed load. FrmLoad has already shown its own message on failure, so only exceptions
        ' thrown outside it are reported here.
        Try
            If Not FrmLoad() Then
                AllowClose = True
                UsarCLS.FrmVenda = Nothing
                Timer1.Enabled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            AllowClose = True
            UsarCLS.FrmVenda = Nothing
            Timer1.Enabled = False
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Shows a modal dialog and ignores any error from it; the Using block disposes the dialog once
    ''' it closes.
    ''' </summary>
    Private Sub TelaEvitaErroTouch()
        Try
            Using NewFrm As New Frm_Balcao_Touch_Evita_Erro
                NewFrm.ShowDialog()
            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. Configuration is loaded first because the checks below read its flags.
    ''' CarregaInicio shows the form and sets up the menus. ZeraTela(True) clears the screen.
    ''' arzMesa is set before the recovery calls that need it. Every early exit, including the
    ''' Catch, returns False because the result starts as False and is set to True only at the end.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            Me.Focus()
            TefAtivado = False

            Timer1.Enabled = True

            UsarCLS.FormularioProgramaErro = "Vendas Balcao"
            UsarCLS.ExeProgramaErro = "TalraRel"

            txtOperador.Text = UsarCLS.ConfigUsuarioNome

            PbBarraNomeProprietario.Text = UsarCLS.ConfigNomeFantasia

            If Not (UsarCLS.ConfiguracaoMrCHEF(False)) Then 'Caso as configurações não tenham sido carregadas.
                MsgBox("Erro ao carregar as configurações !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Fraction pricing at the higher price is honoured only when the special regime is on,
            ' so on an ECF without that regime the flag is cleared on UsarCLS after the warning,
            ' and later code reads it as off.
            If UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                If UsarCLS.UsandoECF Then
                    If Not UsarCLS.Config_Vendas_Regime_Especial Then
                        MsgBox("Atenção!" + CR + "O sistema está configurado para cobrar frações pelo preço da maior, portanto, essa configuração não funcionará pois o regime especial está desativado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False
                    End If
                End If
            End If

            ' A display that cannot be prepared is ignored here, so a missing or failing display
            ' does not stop the form from loading.
            Try
                If UsarCLS.Config_Perifericos_Display_Torre <> "" Then
                    PreparaDisplay2(IO1)
                End If
            Catch ex As Exception
            End Try

            CarregaInicio()
            txtHora.Text = Format(Now(), "dd/MM/yy HH:mm")
            ZeraTela(True)
            ' Uses the negated terminal number as this form's order key, for example terminal 35
            ' gives -35. The same value is passed to CorrigeVendaLoad, EmiteImpressoBNF,
            ' GravaBancoGECF and CupomImprimeCancelaECF.
            arzMesa = -CDbl2(UsarCLS.TerminalNumero)

            If Not (UsarCLS.ProdutoCanceloF8(0, UsarCLS.TerminalNumero)) Then 'Não permite iniciar o sistema se o caixa não cancelar o item anterior
                FrmLoad = False
                Exit Function
            End If

            If Not (UsarCLS.CorrigeVendaLoad(UsarCLS.ConexaoDados, arzMesa, UsarCLS.ConexaoDadosLocal, UsarCLS.ConfigUsuarioNome, _
            UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa, UsarCLS.CaixaNumero, UsarCLS.FrmVenda)) Then 'Corrige problema deixado por um queda de energia.
                FrmLoad = False
                Exit Function
            End If

            ' The paper alignment reminder appears only without an ECF and when the NFe
            ' "Habilitado" setting reads "0". A missing setting also reads "0" because that is the
            ' default passed in.
            If (UsarCLS.UsandoECF = False) And (Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "0") Then
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            End If

            LimpaeFoco(txtInputDado, True)
            FrmLoad = True
            Exit Function
        Catch ex As Exception
            '[FRM_Vendas_Balcao@FrmLoad]
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Shows the form before enabling or disabling menu items and setting their shortcut keys.
    ''' Which items are on depends on ECF use, licence flags and configuration. An exception stops
    ''' the setup partway and is ignored.
    ''' </summary>
    Private Sub CarregaInicio()
        Try
            Me.Show()
            Me.Focus()
            If (UsarCLS.UsandoECF = True) Then
                BloqueiaMenu(PbMenuFiscalNumeroNota)
                DesbloqueiaMenu2(PbMenuFiscalLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(PbMenuFiscalReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(PbMenuFiscalRelatorio, Shortcut.None)
                If Licenca_BalcaoBNF = False Then
                    BloqueiaMenu(PbMenuConfiguracaoBNF)
                Else
                    DesbloqueiaMenu(PbMenuConfiguracaoBNF, Shortcut.None)
                End If

                ' Consumer identification (F1) is enabled only when the special regime is off and
                ' consumer data is not requested on the ECF. If either flag is set, the item is
                ' blocked.
                If UsarCLS.Config_Vendas_Regime_Especial Then 'Se estiver usando regime especial não deixa identificar consumidor.
                    BloqueiaMenu(PbMenuConsumidorIdentifica)
                Else
                    If (UsarCLS.Config_Pedir_Dados_Consumidor_ECF) Then
                        BloqueiaMenu(PbMenuConsumidorIdentifica)
                    Else
                        DesbloqueiaMenu(PbMenuConsumidorIdentifica, Shortcut.F1)
                    End If

                End If

                If Licenca_TEF = False Then
                    BloqueiaMenu(PbMenuFiscalTEF)
                Else
                    DesbloqueiaMenu(PbMenuFiscalTEF, Shortcut.None)
                End If
                If Licenca_BalcaoNFD = False Then
                    BloqueiaMenu(PbMenuSelecionaPrograma)
                Else
                    DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlN)
                End If
                ' Each branch gives this menu item the label of the other mode: "PED" here, where
                ' the title says ECF, and "ECF" in the other branch.
                PbMenuSelecionaPrograma.Text = "Mister Chef PED"
                If CDbl2(Licenca_TerminalServer) <> 0 Then
                    ' The title shows the terminal number minus 31, for example terminal 33
                    ' appears as 2. It reads "Terminal" when Licenca_TerminalServer is non-zero
                    ' and "Cx" otherwise.
                    Me.Text = "Mister Chef.net ECF - Terminal: " & UsarCLS.TerminalNumero - 31
                Else
                    Me.Text = "Mister Chef.net ECF - Cx: " & UsarCLS.TerminalNumero - 31
                End If
            Else
                DesbloqueiaMenu(PbMenuFiscalNumeroNota, Shortcut.None)
                BloqueiaMenu(PbMenuFiscalLeituraX)
                BloqueiaMenu(PbMenuFiscalReducaoZ)
                BloqueiaMenu(PbMenuFiscalRelatorio)
                BloqueiaMenu(PbMenuConfiguracaoBNF)
                BloqueiaMenu(PbMenuFiscalTEF)
                BloqueiaMenu(PbMenuConsumidorIdentifica)
                If Licenca_BalcaoECF Then
                    DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlE)
                Else
                    BloqueiaMenu(PbMenuSelecionaPrograma)
                End If
                PbMenuSelecionaPrograma.Text = "Mister Chef ECF"
                If CDbl2(Licenca_TerminalServer) <> 0 Then
                    Me.Text = "Mister Chef.net PED - Terminal: " & UsarCLS.TerminalNumero - 31
                Else
                    Me.Text = "Mister Chef.net PED - Cx: " & UsarCLS.TerminalNumero - 31
                End If
            End If

            ' From here on the rules apply in both ECF and non-ECF mode.
            If UsarCLS.Config_Conta_NaoPermitir_Fechamento_F5 Then
                BloqueiaMenu(PbMenuRecebimento)
            Else
                DesbloqueiaMenu(PbMenuRecebimento, Shortcut.F5)
            End If

            ' When FrmCaixaBloqueia reports a screen as blocked, both its menu item and the
            ' matching transfer item are locked. Otherwise they get F12/F7 for Cartão and F11/F3
            ' for Mesa.
            If FrmCaixaBloqueia("Cartão") Then
                BloqueiaMenu(PbMenuTelaCartao)
                BloqueiaMenu(PbMenuTransferir_Para_Cartao)
            Else
                DesbloqueiaMenu(PbMenuTelaCartao, Shortcut.F12)
                DesbloqueiaMenu(PbMenuTransferir_Para_Cartao, Shortcut.F7)
            End If
            If FrmCaixaBloqueia("Mesa") Then
                BloqueiaMenu(PbMenuTelaMesa)
                BloqueiaMenu(PbMenuTransferir_Para_Mesa)
            Else
                DesbloqueiaMenu(PbMenuTelaMesa, Shortcut.F11)
                DesbloqueiaMenu(PbMenuTransferir_Para_Mesa, Shortcut.F3)
            End If
            If FrmCaixaBloqueia("Entrega") Then
                BloqueiaMenu(PbMenuTelaEntrega)
            Else
                DesbloqueiaMenu(PbMenuTelaEntrega, Shortcut.F10)
            End If
            If UsarCLS.Config_Balcao_Bloquear_Pedido_Pendente Then
                BloqueiaMenu(PbMenuBalcao_Pendente)
                BloqueiaMenu(PbMenuLista_Balcao_Pendente)
            Else

                DesbloqueiaMenu(PbMenuBalcao_Pendente, Shortcut.F4)
                DesbloqueiaMenu(PbMenuLista_Balcao_Pendente, Shortcut.F6)
            End If
            Exit Sub

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True at once when no ECF is used. When ECF_OK is False, an order that was started or
    ''' is pending gets a BNF document instead, after asking for a BNF number if none is set. When
    ''' the ECF is OK, a started or pending order is cancelled by one of three paths: the G-ECF
    ''' model, the special regime, or a plain cupom cancel. An exception shows its message and
    ''' returns False, the Boolean default.
    ''' </summary>
    Private Function CancelaCupomFiscal(ByVal pendente As Boolean) As Boolean
        Try
            If UsarCLS.UsandoECF = False Then Return True
            If ECF_OK = False Then
                If (ComecoPedido Or arzBalcaoPendente) Then
                    If Trim(UsarCLS.NumeroBNF) = "" Then
                        If Not (TelaNotaFiscalNumero()) Then Return False
                    End If
                    If Not UsarCLS.EmiteImpressoBNF(arzMesa, _
                    UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, UsarCLS.NumeroBNF, _
                    0, UsarCLS.CaixaNumero, NomeClienteECF, CPFClienteECF, _
                    txtSubtotal.Text, txtDesconto.Text, txtTotal.Text, 0, 0, 0, 0, _
                    0, 0, 0, 999, "S") Then
                        Return False
                    End If
                End If

            Else
                'Cancela Cupom Fiscal

                If (ComecoPedido Or arzBalcaoPendente) Then
                    If UsarCLS.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then
                        If Not UsarECF.ValidaGECF(True) Then Return False
                        ' The Then branch is empty on purpose: a True result carries on to the
                        ' final Return True, and anything else returns False.
                        If UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, False, "0020", Now, UsarCLS.ConsultaNomePC(), "", UsarCLS.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, arzMesa, "", "", "", "", UsarCLS.FrmVenda, "", 0, False, "", "", False, 0, 0, False, "") = True Then
                        Else
                            Return False
                        End If
                    ElseIf UsarCLS.Config_Vendas_Regime_Especial Then
                        If Not (UsarECF.CupomImprimeCancelaECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigLoja, arzMesa, UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Checar_Venda_Bruta, UsarCLS.TerminalNumero, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, True, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConexaoDadosLocal)) Then
                            Return False
                        End If
                    Else
                        If Not (UsarECF.CancelaCupomECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.ConfigEstado)) Then Return False
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            '[FRM_Vendas_Balcao@CancelaCupomFiscal]
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns the form to an empty sale. It clears the consumer data, item list, totals and
    ''' counters, and the pending flag. It resets all staged order fields through
    ''' LimpaArmazenaCompleto and clears the BNF text on UsarCLS. Status True also deletes this
    ''' terminal's status record. The display is prepared again, and any error is ignored.
    ''' </summary>
    Private Sub ZeraTela(ByVal Status As Boolean)
        Try
            limpaVendaConsumidor()
            ModuloClienteCodigo = Nullo
            ModuloClienteLoja = Nullo
            ComecoPedido = False
            ' Putting input back into the "Código" state is also what allows AnalisaMais to open
            ' the calculator.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
            lstProduto.Items.Clear()
            txtInputDado.Text = Nullo
            PBExibicao.Text = Nullo
            txtTotal.Text = FormataPreco(0)
            txtContadorInteiros.Text = 0

            txtNumeroItens.Text = 0

            LimpaArmazenaCompleto()
            txtInputDado.Focus()

            arzBalcaoPendente = False
            UsarCLS.NomeTelaBalcao = Nullo
            UsarCLS.CupomTelaBalcao = Nullo

            Cor_Linha = 0

            ValorComplementoConsumo = 0
            UsarCLS.ValorConsumoTotal = 0

            UsarCLS.CleanAtualTxtBNF()

            If Status Then
                'Deleta Status Alterado Pela Tela de Apresentação Vendas.
                UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, 0, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
            End If

            Try
                If UsarCLS.Config_Perifericos_Display_Torre <> "" Then
                    PreparaDisplay2(IO1)
                End If
            Catch ex As Exception
            End Try
            Exit Sub
        Catch ex As Exception
            '[FRM_Vendas_Balcao@ZeraTela]
        End Try
    End Sub

    ''' <summary>
    ''' Clears every order-level staging field and the discount details held on UsarCLS. It does not
    ''' touch ArmazenaContador or PBExibicao, which ZeraCampoProduto clears.
    ''' </summary>
    Private Sub LimpaArmazenaCompleto()
        Try
            ComecoPedido = False
            ArmazenaNPessoas = ""
            ArmazenaSemServico = False
            ArmazenaOperadorConta = ""
            ArmazenaCodigoCliente = ""
            ArmazenaNomeCliente = ""
            ArmazenaLojaCliente = ""
            ArmazenaConsumacao = ""
            ArmazenaCartaoLiberado = False
            ArmazenaAtendente = ""
            ArmazenaNomeAtendente = ""
            ArmazenaTablita = ""
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaUmTerco = False
            ArmazenaObservacao = ""
            ArmazenaPromotor = ""
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = ""
            ArmazenaPrecoMaior = ""
            ArmazenaPreco = ""
            ArmazenaPermitirVendaFracionada = False
            ArmazenaSubgrupo = ""
            ArmazenaEntregarMesa = ""
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = ""
            arzMesaFechada = False

            UsarCLS.OperadorDesconto = ""
            UsarCLS.ExpliqueDesconto = ""
            UsarCLS.ClienteDesconto = ""
            UsarCLS.ValidadorDesconto = ""
            ArmazenaExigeObservacao = False
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the current item's staging fields and the display label. Order-level data such
    ''' as customer, attendant and consumption stay in place, so the next item can be entered into
    ''' the same order.
    ''' </summary>
    Private Sub ZeraCampoProduto()
        Try
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaPreco = ""
            ArmazenaPrecoMaior = ""
            ArmazenaUmTerco = False
            ArmazenaObservacao = ""
            ArmazenaPromotor = ""
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = ""
            ArmazenaPermitirVendaFracionada = False
            ArmazenaSubgrupo = ""
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = ""
            ArmazenaContador = ""
            PBExibicao.Text = ""
            ArmazenaExigeObservacao = False
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes the click on to GavetaDinheito with IO1 and ignores any error.
    ''' </summary>
    Private Sub PbMenuGaveta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGaveta.Click
        Try
            GavetaDinheito(IO1, True)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes through the normal path, with validation and confirmation.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FrmClose(False)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Alerta True closes without any question. With Alerta False, typing validation and a Yes/No
    ''' confirmation are skipped only when an ECF is in use and ECF_OK is False. Otherwise a failed
    ''' validation or a No answer keeps the form open and puts focus back on input. The teardown
    ''' matches the failed-load path in the Load handler.
    ''' </summary>
    Private Sub FrmClose(ByVal Alerta As Boolean)
        Try
            If Not Alerta Then
                If Not (UsarCLS.UsandoECF And ECF_OK = False) Then
                    If Not (ValidaEmDigitacao(False)) Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If

                    If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                End If
            End If

            AllowClose = True
            UsarCLS.FrmVenda = Nothing
            Timer1.Enabled = False
            Me.Close()
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Function MudaFiguraStatusMesa(ByVal StatusMesa As String) As Boolean
        Try

            Exit Function
        Catch ex As Exception
        End Try
    End Function

    Private Sub AnalisaMais()
        Try 'Este comando inicia a calculadora

            ' The calculator opens only while PBOperacoes shows "Código". In any other input state
            ' the call does nothing. Errors are passed to both MontaMsgErro and MontaInsertErro.
            Select Case PBOperacoes.Text
                Case "Código"
                    Dim frm As New Frm_Calculadora

                    frm.ShowDialog()
                    frm.Dispose()
                    LimpaeFoco(txtInputDado, True)
            End Select
            Exit Sub
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
