' Handles payment entry on the FRM_Pagamento screen. Each payment box's change handler calls
' FrmTroco, which recomputes the balance and shows either the amount still owed or the change due.
' CarregaDiferenca copies the amount owed into a chosen payment field and can finalize the sale at
' once. RenderTela sizes the window for touch or desktop and may apply a loyalty discount for the
' current table. ExibeTextoPagamento builds the payment block of the receipt, and
' imprimeComprovante prints it along with the service amount actually covered. The handlers act
' only while gFlagRespondeEventos is set, so other code can fill fields without starting a
' recalculation each time.
Imports RenroNex
Imports ClassesDraveDex
Imports DevExpress.XtraEditors
Imports Util.Conversoes
Imports FidelidadeWEB
Imports SelleRioSegurancas
Imports SelleRioNotaFiscalEletronica


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Troco Inteligente"

#End Region

#Region "Frm Pagamento"
#End Region

#Region "TextBoxs Pagamento"

#End Region


#Region "Formas de Pagamentos"

    ''' <summary>
    ''' The balance is recalculated before TicketEraseCampo runs, so the difference display already
    ''' reflects the newly typed value.
    ''' </summary>
    Private Sub txtTicket_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTicket.TextChanged
        Try
            ' The global flag lets code fill payment fields without each assignment starting
            ' FrmTroco and the follow-up calls.
            If gFlagRespondeEventos Then
                FrmTroco()
                'QUANDO DIGITADO O TEXTO E ELE POSSUI MENOS DE 3 CARACTERES NADA É PASSADO
                TicketEraseCampo()
            End If
        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so a bad keystroke in a payment box leaves
            ' the form open.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the ticket, signed-tab and courtesy boxes, a contra-vale change only recalculates and
    ''' has no follow-up call.
    ''' </summary>
    Private Sub txtContraVale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContraVale.TextChanged
        Try
            If gFlagRespondeEventos Then
                FrmTroco()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtAssinada_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAssinada.TextChanged
        Try
            If gFlagRespondeEventos Then
                FrmTroco()
                'QUANDO DIGITADO O TEXTO E ELE POSSUI MENOS DE 3 CARACTERES NADA É PASSADO
                AssinadaDeletaTxt()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub txtCortesia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCortesia.TextChanged
        Try
            If gFlagRespondeEventos Then
                FrmTroco()
                'QUANDO DIGITADO O TEXTO E ELE POSSUI MENOS DE 3 CARACTERES NADA É PASSADO
                CortesiaDeleta()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

    Sub FrmTroco()
        Try
            ' In "Crédito" mode the entered payments are the amount being loaded, so the subtotal
            ' is rebuilt from their sum and the total becomes subtotal − discount + service. For
            ' example, payments 50,00 + 20,00, discount 5,00 and service 7,00 give a total of
            ' 72,00. No change or difference is shown in this mode.
            If ComCLS.FrmVenda = "Crédito" Then
                'RESOLVENDO PROBLEMA DE CREDITO
                'O problema se dava ao tentar adicionar serviço em comandas que já possuíam serviço.
                'Quando clicado no botão PAGAMENTO, o pagamento era apresentado sem nem um centavo de serviço.
                txtSubtotal.Text = C_decCampo(FormataPreco((C_decCampo(txtDinheiro.Text) + C_decCampo(txtCheque.Text) + C_decCampo(txtCartao.Text) + C_decCampo(txtTicket.Text) + C_decCampo(txtContraVale.Text) + C_decCampo(txtAssinada.Text) + C_decCampo(txtCortesia.Text))))

                txtTotal.Text = C_decCampo(FormataPreco(C_decCampo(txtSubtotal.Text) - C_decCampo(txtDesconto.Text) + C_decCampo(txtServico.Text)))
            Else
                ' calculando o novo total
                Dim vlDiferenca As String = C_decCampo(txtTotal.Text) - C_decCampo(FormataPreco(C_decCampo(txtDinheiro.Text) + C_decCampo(txtCheque.Text) + C_decCampo(txtCartao.Text) + C_decCampo(txtTicket.Text) + C_decCampo(txtContraVale.Text) + C_decCampo(txtAssinada.Text) + C_decCampo(txtCortesia.Text)))
                ' When a tab is being received in asterisk-reception mode, the amount already
                ' received, less its card part, counts as paid. For example, a difference of 40,00
                ' with 30,00 received and 10,00 on card becomes 40 − 20 = 20,00. vlDiferenca is a
                ' String, so it is converted back with C_decCampo at each step.
                If RecebimentoComanda = True And valorRecebidoComanda > 0 And Configuracoes.Config.MODO_SISTEMA = ModoSistema.RECEPCAO_CONTA_ASTERISCO Then
                    vlDiferenca = C_decCampo(vlDiferenca) - (valorRecebidoComanda - C_decCampo(txtCartao.Text))
                End If
                ' A scheduled-delivery deposit in txtSinal also counts as already paid and reduces
                ' the amount owed.
                If Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                    vlDiferenca = C_decCampo(vlDiferenca) - C_decCampo(txtSinal.Text)
                End If

                ' Only a positive remainder counts as owed. Zero falls into the "Troco" branch, so
                ' an exact payment shows Troco 0,00. CarregaDiferenca relies on this label.
                If C_decCampo(vlDiferenca) > 0 Then
                    lblTrocoDiferenca.Text = "Diferença"
                    lblTrocoDiferenca.ForeColor = Color.Chocolate
                    txtTrocoDiferenca.Text = FormataPreco(C_decCampo(vlDiferenca))

                    txtTrocoDiferenca.Appearance.BackColor = Color.FromArgb(192, 64, 0)
                    txtTrocoDiferenca.Appearance.BackColor2 = Color.FromArgb(255, 140, 0)

                    ' On touch terminals the same message is repeated on lblAprovacaoTEF, unless
                    ' EstouNoF2 is set.
                    If ComCLS.UsandoTouch = True Then
                        If EstouNoF2 = False Then
                            lblAprovacaoTEF.Text = "Diferença: " & FormataPreco(C_decCampo(vlDiferenca))
                            lblAprovacaoTEF.ForeColor = Color.White

                            lblAprovacaoTEF.Appearance.BackColor = Color.FromArgb(192, 64, 0)
                            lblAprovacaoTEF.Appearance.BackColor2 = Color.FromArgb(255, 140, 0)

                            lblAprovacaoTEF.Visible = True
                        End If

                    End If
                Else
                    lblTrocoDiferenca.Text = "Troco"
                    lblTrocoDiferenca.ForeColor = Color.Green
                    ' The remainder is zero or negative here, so Math.Abs turns overpayment into a
                    ' positive change amount. For example, total 100,00 and cash 120,00 give
                    ' −20,00, which is shown as Troco 20,00.
                    txtTrocoDiferenca.Text = FormataPreco(Math.Abs(C_decCampo(vlDiferenca)))

                    txtTrocoDiferenca.Appearance.BackColor = Color.FromArgb(0, 128, 0)
                    txtTrocoDiferenca.Appearance.BackColor2 = Color.LimeGreen

                    If ComCLS.UsandoTouch = True Then
                        If EstouNoF2 = False Then
                            lblAprovacaoTEF.Text = "Troco: " & FormataPreco(Math.Abs(C_decCampo(vlDiferenca)))
                            lblAprovacaoTEF.ForeColor = Color.White

                            lblAprovacaoTEF.Appearance.BackColor = Color.FromArgb(0, 128, 0)
                            lblAprovacaoTEF.Appearance.BackColor2 = Color.LimeGreen

                            lblAprovacaoTEF.Visible = True

                        End If

                    End If
                End If

            End If
        Catch ex As Exception
            ' Unlike the text-change handlers, this passes True as the last argument to the error
            ' logger.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Controle is late-bound, so any control passed in must expose Text, SelectionStart and
    ''' SelectionLength. If the difference box is empty or zero, the full total is used instead of
    ''' the difference.
    ''' </summary>
    Private Sub CarregaDiferenca(ByVal Controle As Object, ByVal VaiParaFinalizar As Boolean)
        Try
            ' Once the payments cover the total, nothing is copied, so a field the user has
            ' already filled is not overwritten.
            If lblTrocoDiferenca.Text = "Troco" Then Return

            ' An empty box is set to "0,00" so that CDbl has a number to parse in the
            ' comma-decimal format the screen uses.
            If txtTrocoDiferenca.Text = "" Then txtTrocoDiferenca.Text = "0,00"
            If CDbl(txtTrocoDiferenca.Text) = 0 Then
                Controle.Text = txtTotal.Text

                ' The caret is placed at the end with nothing selected, so further typing extends
                ' the value instead of replacing it.
                Controle.SelectionStart = Controle.Text.Length

                Controle.SelectionLength = 0
            Else
                Controle.Text = txtTrocoDiferenca.Text
                Controle.SelectionStart = Controle.Text.Length


                Controle.SelectionLength = 0
            End If

            ' When the asterisk-receive option is on and the caller asks to finalize without a TEF
            ' license, the sale is closed right away and the paid values are refreshed.
            If ClassesDraveDex.Configuracoes.Config.Config_Conta_Asterisco_Recebe Then
                If VaiParaFinalizar And Not Licenca_TEF Then
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
                    preencherValoresPagos()
                End If
            End If
        Catch ex As Exception
            ' Errors here are shown to the user and recorded through the general error routines,
            ' not through GravaLogErro.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub RenderTela()
        Dim ConexaoDados As String
        Dim screenWidth As Int32 = Screen.PrimaryScreen.Bounds.Width
        ' The connection string is chosen before the Try block: the local database when the
        ' terminal is offline, the main one otherwise.
        If ComCLS.TerminalOffLine Then
            ConexaoDados = Config.ConexaoDadosLocal
        Else
            ConexaoDados = Config.ConexaoDados
        End If
        Try
            txtExibeMesa.Caption = ArmazenaTextoMesa
            If ComCLS.UsandoTouch Then
                Me.WindowState = FormWindowState.Normal
                ' On touch terminals the form is 500×600 when FrmSize returns True, otherwise full
                ' screen height and 610 wide. It sits at the top, on the left edge when
                ' TelaCanhoto is set, or else against the right edge. For example, a screen 1920
                ' wide and a form 610 wide give Left = 1310.
                If FrmSize() Then
                    Me.Height = 600
                    Me.Width = 500
                Else
                    Me.Height = Screen.PrimaryScreen.Bounds.Height
                    Me.Width = 610
                End If
                Me.Top = 0
                If TelaCanhoto Then
                    Me.Left = 0
                Else
                    If FrmSize() Then
                        Me.Left = screenWidth - 500
                    Else
                        Me.Left = screenWidth - 610
                    End If
                End If

            Else
                Me.WindowState = FormWindowState.Maximized

                ' DoEvents and Refresh let the maximized window repaint before StopFoco runs.
                Application.DoEvents()
                Me.Refresh()

                txtExibeMesa.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                StopFoco()
            End If

            ' The pole display is updated only when a display tower is configured.
            If Config.Config_Perifericos_Display_Torre <> "" Then
                FrmCalculaDisplay()
            End If
            ' The loyalty check is skipped for delivery and credit sales, and for card sales when
            ' card registration at the entrance is enabled.
            If ComCLS.FrmVenda <> "Entrega" And ComCLS.FrmVenda <> "Crédito" Then
                If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cadastro_Portaria = True Then

                Else
                    If Licenca_Fidelidade And FrmFdle = True Then
                        ' The flag is cleared before querying, so the lookup and discount happen
                        ' at most once each time FrmFdle is set.
                        FrmFdle = False
                        Dim SQL As String = ""

                        SQL &= "SELECT "
                        SQL &= " SUM(M.[Pontos]) as [Ganhou], "
                        SQL &= " SUM(E.[Pontos Para Troca]) as [Perdeu] "
                        SQL &= "FROM "
                        SQL &= vbTab & "[Movimentação] M INNER JOIN "
                        ' Sums the points earned by the table's movements and the exchange points
                        ' of those products in this store's stock. The store and table numbers are
                        ' concatenated into the SQL through C_numCampo.
                        SQL &= vbTab & "[Estoque] E ON E.[Loja] = " & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False) & " AND M.[Código Produto] = E.[Código Produto] "
                        SQL &= "WHERE "
                        SQL &= vbTab & "M.[Mesa] = " & C_numCampo(arzNumero, False)


                        If ComCLS.ProcuraCampoBD("Ganhou", "Perdeu", ConexaoDados, SQL, False) = True Then
                            ' If both sums are zero, the method leaves without raising the loyalty
                            ' event or applying the web loyalty discount.
                            If ComCLS.C_decCampo(ComCLS.Retorno1) = 0 And ComCLS.C_decCampo(ComCLS.Retorno2) = 0 Then Exit Sub
                            FrmEvento()
                            FidelidadeWEBAplicarDesconto(arzNumero, ClasseFuncoesGerais.ConfigLoja)

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Each payment line is two 20-character columns (label and amount), matching the 40-character
    ''' separator printed at the end.
    ''' </summary>
    Private Function ExibeTextoPagamento() As String
        Dim ConexaoDados As String
        If ComCLS.TerminalOffLine Then
            ConexaoDados = Config.ConexaoDadosLocal
        Else
            ConexaoDados = Config.ConexaoDados
        End If
        Dim strPagamento As String
        Dim valor As String
        Try
            ' A failure to load the print font is ignored, so the receipt text is still built.
            Try
                'carregando fonte para o cupom
                ComCLS.CarregaFonteImpressao(ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", Config.TerminalNumero)
            Catch ex As Exception
            End Try
            ' Both branches produce the same header, so the block always starts with "FORMAS DE
            ' PAGAMENTO".
            If strPagamento <> "" Then
                strPagamento = ComCLS.Normal & "FORMAS DE PAGAMENTO" & ComCLS.PulaLinhaImpressao
            Else
                strPagamento = ComCLS.Normal & "FORMAS DE PAGAMENTO" & ComCLS.PulaLinhaImpressao
            End If


            ' The cash line prints OriginalDinheiro, the amount tendered, not the box value. It is
            ' labelled PRE-PAGO when pre-paid cards are in use for a card sale.
            If txtDinheiro.Text <> "" Then
                If Config.Config_Cartao_Pre_Pago And ComCLS.FrmVenda = "Cartão" Then

                    strPagamento += ComCLS.Normal & Formata_Texto_Fixo("PRE-PAGO", 20, 1) & Formata_Texto_Fixo(FormataPreco(OriginalDinheiro), 20, 3) & ComCLS.PulaLinhaImpressao
                Else
                    strPagamento += ComCLS.Normal & Formata_Texto_Fixo("DINHEIRO", 20, 1) & Formata_Texto_Fixo(FormataPreco(OriginalDinheiro), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
            End If

            If txtCheque.Text <> "" Then
                strPagamento += ComCLS.Normal & Formata_Texto_Fixo("CHEQUE", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtCheque.Text), 20, 3) & ComCLS.PulaLinhaImpressao
            End If
            If txtCartao.Text <> "" Then
                strPagamento += ComCLS.Normal & Formata_Texto_Fixo("CARTAO", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtCartao.Text), 20, 3) & ComCLS.PulaLinhaImpressao
            End If

            If txtTicket.Text <> "" Then
                strPagamento += ComCLS.Normal & Formata_Texto_Fixo("TICKET", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtTicket.Text), 20, 3) & ComCLS.PulaLinhaImpressao
            End If

            If txtContraVale.Text <> "" Then
                strPagamento += ComCLS.Normal & Formata_Texto_Fixo("CONTRA-VALE", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtContraVale.Text), 20, 3) & ComCLS.PulaLinhaImpressao
            End If

            If txtAssinada.Text <> "" Then
                ' In the same pre-paid card mode, the signed-tab amount is also printed as
                ' PRE-PAGO.
                If Config.Config_Cartao_Pre_Pago And ComCLS.FrmVenda = "Cartão" Then
                    strPagamento += ComCLS.Normal & Formata_Texto_Fixo("PRE-PAGO", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtAssinada.Text), 20, 3) & ComCLS.PulaLinhaImpressao
                Else
                    strPagamento += ComCLS.Normal & Formata_Texto_Fixo("ASSINADA", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtAssinada.Text), 20, 3) & ComCLS.PulaLinhaImpressao
                End If
            End If

            If txtCortesia.Text <> "" Then
                strPagamento += ComCLS.Normal & Formata_Texto_Fixo("CORTESIA", 20, 1) & Formata_Texto_Fixo(FormataPreco(txtCortesia.Text), 20, 3) & ComCLS.PulaLinhaImpressao
            End If
            ' Change is the tendered cash minus the cash kept in the box. For example, 50,00
            ' tendered with 42,00 in txtDinheiro prints TROCO 8,00. Zero or a negative value
            ' prints no change line.
            valor = C_decCampo(OriginalDinheiro) - C_decCampo(txtDinheiro.Text)

            If C_decCampo(valor) > 0 Then
                strPagamento += ComCLS.Normal & Formata_Texto_Fixo("TROCO", 20, 1) & Formata_Texto_Fixo(FormataPreco(valor), 20, 3) & ComCLS.PulaLinhaImpressao
            End If
            strPagamento += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        ' If an exception occurs, the text built up to that point is still returned.
        Return strPagamento
    End Function

    Public Function imprimeComprovante() As Boolean

        Dim fl As Boolean = False

        Try
            'ADICIONADA PAUSA DE 1 SEG
            If Configuracoes.Config.MODO_SISTEMA = ModoSistema.UNIDADE_REMOTA_PULSAR Then
                ' In remote-unit mode the thread waits one second before printing.
                Sleep(1000)
            End If
            Dim vlTotalPago As Decimal = CalculaTotalPago()

            Dim vlTotalSemServico As Decimal = 0
            ' The service actually covered is what was paid beyond subtotal − discount. For
            ' example, paid 115, subtotal 110, discount 5 and service 11 give 10, which is not
            ' above 11, so 10 is used.
            vlTotalSemServico = vlTotalPago - C_decCampo(C_decCampo(txtSubtotal.Text) - C_decCampo(txtDesconto.Text))
            Dim vlServicoReal As Decimal = 0

            If vlTotalSemServico <= C_decCampo(txtServico.Text) Then
                vlServicoReal = vlTotalSemServico
            Else
                'TrocoEmRepique é variavel global
                'CRIADO E INICIALIZADO POR PAGAMENTO
                'INICIALIZADO COMO FALSE
                'MANTEMOS PARA SOLUCIONAR ERRO  DE IMPRESAO SENDO REPETIDO . IMPRIMIR UMA VEZ.
                'GERAE-11677

                If TrocoEmRepique Then
                    ' When paid 120 leaves 15, which exceeds the 11 of service, the whole 15
                    ' counts as service only while TrocoEmRepique is set. Otherwise the configured
                    ' 11 is used.
                    vlServicoReal = vlTotalSemServico
                Else
                    vlServicoReal = C_decCampo(txtServico.Text)
                End If

            End If

            ' ExibeTextoPagamento and CalculaTotalPago are both evaluated again here as arguments,
            ' so the receipt uses the form values current at this moment.
            If ComCLS.imprimeComprovante(ComCLS.FrmVenda, ExibeTextoPagamento, CalculaTotalPago, txtSubtotal.Text, txtTotal.Text, arzValorMaior, txtServico.Text, FormataPreco(vlServicoReal), arzNumero, Config.ConfigUsuarioNome, Config.CupomPgto, "C:\ms\dravedex\dravedex.ini", ValorComplementoConsumo, Config.ConexaoDados, Config.TerminalNumero, txtDesconto.Text, Config.CaixaNumero, Config.Config_Perifericos_Modelo_ECF) Then
                fl = True
            Else
                fl = False
                ' A failed print returns False at once and skips the ECF report.
                Exit Function
            End If

            ' When ComCLS.TextoCaixaECF holds text, it is also printed on the ECF as a management
            ' report. A failure there only warns the user and does not change the returned result.
            If ComCLS.TextoCaixaECF <> "" Then
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "COMP. DE PAGTO", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") Then
                    MsgBox("Erro ao imprimir o comprovante de pagamento no ECF !", MsgBoxStyle.Exclamation, "ECF")
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return fl

    End Function
    ''' <summary>
    ''' Clears arzImprime and then runs the normal drawer handler, so the same closing flow happens
    ''' without printing.
    ''' </summary>
    Private Sub btnMenuGaveta_SemImprimir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGaveta_SemImprimir.ItemClick
        Try
            arzImprime = False
            btnMenuGaveta_ItemClick(btnMenuGaveta, New DevExpress.XtraBars.ItemClickEventArgs(btnMenuGaveta, Nothing))
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
