' Prepares the payment form each time it loads: the Load handler calls FrmLoad and closes the form
' when that returns False. FrmLoad picks touch or keyboard panels and shows payment buttons
' according to configuration settings. It then resets the form's payment and TEF flags and shared
' values in FuncoesDados, and calls LimpaTxtTela to clear fields, lists and the card array. Next
' it blocks or unblocks each menu item by sale type and hardware settings, building the footer
' shortcut text as it goes. Last, it prefills amounts, either from a delivery already recorded or,
' when arzNumero is set, from the open rows of the Divide Cupom table, and only then reports
' success.
Imports System.Data.SqlClient

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Código gerado pelo Windows Form Designer "

    ''' <summary>
    ''' Any False result from FrmLoad closes the form, including one left behind by an exception
    ''' FrmLoad caught itself. Timer1 is switched off first, and AllowClose is set True because
    ''' FrmLoad starts by setting it False.
    ''' </summary>
    Private Sub FRM_Tela_Pagmento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If Not FrmLoad() Then
                Timer1.Enabled = False
                Me.AllowClose = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            ' An exception here only shows a message box, and the form stays open.
            MsgBox(ex.Message)
        End Try


    End Sub
    Public Function FrmLoad() As Boolean
        'Levando chamada da procedure para o Load do Form, para dar Retorno False em Caso de erro 
        Dim y As Integer
        ' The result starts False and is set True only near the end, so every early Exit Function
        ' and every caught exception returns False.
        FrmLoad = False

        Try
            Me.AllowClose = False

            ' Both server names are upper-cased before comparing, so case differences don't
            ' matter. The signed-account label and field appear only when the names match.
            If UCase(Util.Banco.nameServer).Equals(UCase(Util.Banco.nameOffline)) Then
                Me.lblAssinada.Visible = True
                Me.txtAssinada.Visible = True
                ' The touch signed-account button is shown only when this setting reads "1".
                If Util.ConfigFile.Ler("Pagamentos", "Assinada", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    Me.PbAssinadaTouch.Visible = True
                Else
                    Me.PbAssinadaTouch.Visible = False
                End If
            Else
                Me.lblAssinada.Visible = False
                Me.txtAssinada.Visible = False
                Me.PbAssinadaTouch.Visible = False
            End If

            ' Keyboard mode shows the plain panel and operations button and stops Timer2. Touch
            ' mode does the opposite and must also configure the on-screen keyboard.
            If Not FuncoesDados.UsarCLS.UsandoTouch Then
                Me.Timer2.Enabled = False
                Me.PwBtOperacoes.Visible = True
                Me.PwBtOperacaoTouch.Visible = False

                Me.PnNaoTouch.Visible = True
                Me.PnTouch.Visible = False
            Else

                Timer2.Enabled = True
                Me.PwBtOperacoes.Visible = False
                Me.PwBtOperacaoTouch.Visible = True

                Me.PnNaoTouch.Visible = False
                Me.PnTouch.Visible = True

                ' If the touch keyboard can't be set up, FrmLoad returns False and the Load
                ' handler closes the form.
                If Not Me.ControleTeclado1.Configura_Teclado("Valor On Line") Then
                    MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                End If


                ' Each touch payment button is shown only when its setting in the Pagamentos
                ' section reads "1". The Cartao setting also drives the TEF and HiperCard buttons
                ' here.
                If FuncoesDados.UsarCLS.CampoRetornoINI("Pagamentos", "Dinheiro", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    PbDinheiroTouch.Visible = True
                Else
                    PbDinheiroTouch.Visible = False
                End If
                If FuncoesDados.UsarCLS.CampoRetornoINI("Pagamentos", "Cheque", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    PbChequeTouch.Visible = True
                Else
                    PbChequeTouch.Visible = False
                End If
                If FuncoesDados.UsarCLS.CampoRetornoINI("Pagamentos", "Cartao", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    PbCartaoTouch.Visible = True
                    PbTEFTouch.Visible = True
                    PbHiperCardTouch.Visible = True
                Else
                    PbCartaoTouch.Visible = False
                    PbTEFTouch.Visible = False
                    PbHiperCardTouch.Visible = False
                End If
                If FuncoesDados.UsarCLS.CampoRetornoINI("Pagamentos", "Ticket", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    PbTicketTouch.Visible = True
                Else
                    PbTicketTouch.Visible = False
                End If
                If FuncoesDados.UsarCLS.CampoRetornoINI("Pagamentos", "ContraVale", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    PbCValeTouch.Visible = True
                Else
                    PbCValeTouch.Visible = False
                End If
                If FuncoesDados.UsarCLS.CampoRetornoINI("Pagamentos", "Cortesia", "1", FuncoesDados.UsarCLS.arqConfig) = "1" Then
                    PbCortesiaTouch.Visible = True
                Else
                    PbCortesiaTouch.Visible = False
                End If

                'Determina o botão cartão, de acordo com a existência de TEF dedicado ou não'
                If FuncoesDados.UsarCLS.UsandoECF And FuncoesDados.Licenca_TEF Then
                    Me.PbTEFTouch.Visible = True
                    If FuncoesDados.UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        Me.PbHiperCardTouch.Visible = False
                        Me.PbCartaoTouch.Size = New System.Drawing.Size(144, 56)
                        Me.PbCartaoTouch.Font = New Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point, 0)
                        Me.PbCartaoTouch.MouseInFont = New Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point, 0)
                        Me.PbCartaoTouch.DownFont = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point, 0)
                    Else
                        Me.PbHiperCardTouch.Visible = True
                        Me.PbCartaoTouch.Size = New System.Drawing.Size(88, 56)
                        Me.PbCartaoTouch.Font = New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point, 0)
                        Me.PbCartaoTouch.MouseInFont = New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point, 0)
                        Me.PbCartaoTouch.DownFont = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, 0)
                    End If

                Else
                    Me.PbTEFTouch.Visible = False
                    Me.PbHiperCardTouch.Visible = False
                    Me.PbCartaoTouch.Size = New System.Drawing.Size(208, 56)
                    Me.PbCartaoTouch.Font = New Font("Arial", 24, FontStyle.Bold, GraphicsUnit.Point, 0)
                    Me.PbCartaoTouch.MouseInFont = New Font("Arial", 24, FontStyle.Bold, GraphicsUnit.Point, 0)
                    Me.PbCartaoTouch.DownFont = New Font("Arial", 14.25, FontStyle.Bold, GraphicsUnit.Point, 0)
                End If

            End If

            'Limpa tela
            NumeroNFD = Nothing
            ' Per-sale flags of the form and shared values in FuncoesDados are reset here, so
            ' nothing from an earlier payment carries into this one.
            MultiplyPgto = False
            Varios_ECF = False
            CarregouValor = False
            FuncoesDados.NSU = ""
            ValorCV = 0
            TrocoEmRepique = False
            OriginalDinheiro = 0
            TelaBloqueada = False
            EstouNoF2 = False
            arzImprime = True
            FuncoesDados.PedidoRecebidoOk = False
            QuantosF2 = 0
            Me.lblTrocoDiferenca.Text = "Troco/Dif."
            PassouECF = False

            'Limpa Booleanos para controles
            FrmOkContravale = False
            FrmOkCaixa = False
            FrmOkProduto = False
            FrmOkComissao = False
            FrmOkCliente = False
            FrmOkDesconto = False
            FrmOkLive = False
            FrmOkCartao = False
            FrmOkAssinada = False
            FrmOkGiro = False
            PassouPeloBNF = False
            FrmOkFidelidade = False

            EscolheuCheque = False
            ChequeParcelaQTDE = ""

            'booleanos pra ver se escolheram os botões'
            EscolheuCartao = False
            EscolheuTicket = False
            EscolheuAssinada = False
            EscolheuCortesia = False

            arzCOOUsado = ""
            arzCCFUsado = ""
            arzValorMaior = 0.0

            'Limpa TEF'
            TipoTEF = ""
            TipoOperacaoTEF = ""
            Me.PwAprovacaoTEF.Visible = False
            FuncoesDados.ImprimirTEF = False

            'Limpa Boqueta
            FuncoesDados.UsarCLS.TextoBoquetaBalcaoFiscal = Nothing

            'Limpa ComFDLE
            FuncoesDados.UsarCLS.TextoFidelidadeECF = Nothing
            ' Unlike the other flags in this block, FrmFdle is set True.
            FrmFdle = True

            ComFDLE.clOkFidelidade = False
            ComFDLE.clPwdFidelidade = ""

            '###### Para conta Crédito deixar o campo Assinada Desabilitado para só ser usado quando
            '###### Forçado, caso contrario digitando quando o combo tem outro item selecionado, o usuário
            '###### imagina que a conta pode ser Assinada.
            If FuncoesDados.UsarCLS.FrmVenda = "Crédito" Then
                Me.txtAssinada.Enabled = False
            Else
                Me.txtAssinada.Enabled = True
            End If

            'Zerando campos e array 
            LimpaTxtTela()


            'Montando texto de rodapé de acordo com as condições da empresa'
            Dim arzTexto As String
            ' The footer starts with F2 and F3 and gains F5, F9 and F12 only when those menus are
            ' unblocked below; F1, F6, F7, F8, F10, F11 and Ctrl+D are never listed. For example,
            ' suppose keyboard mode without ECF, receiving allowed without a conference print, and
            ' sale type "Mesa 3". The text then gets F5 and F9 but not F12.
            arzTexto = "   F2 - Gaveta   |   F3 - Desconto   |   "

            ' CPF/CNPJ entry on F1 is always blocked for Entrega. Otherwise it is blocked when the
            ' matching NFD or ECF setting already asks for consumer data. Under ECF it is also
            ' blocked for sale types containing "Balcão" unless special-regime sales are
            ' configured.
            If FuncoesDados.UsarCLS.FrmVenda = "Entrega" Then
                FuncoesDados.BloqueiaMenu(PbMenuCPF_CNPJ)
            Else
                If Not FuncoesDados.UsarCLS.UsandoECF Then
                    If FuncoesDados.UsarCLS.Config_Pedir_Dados_Consumidor_NFD Then
                        FuncoesDados.BloqueiaMenu(PbMenuCPF_CNPJ)
                    Else
                        FuncoesDados.DesbloqueiaMenu(PbMenuCPF_CNPJ, Shortcut.F1)
                    End If
                Else
                    If FuncoesDados.UsarCLS.Config_Pedir_Dados_Consumidor_ECF Then
                        FuncoesDados.BloqueiaMenu(PbMenuCPF_CNPJ)
                    Else
                        ' InStr <> 0 matches "Balcão" anywhere in the sale type, not only at the
                        ' start.
                        If InStr(FuncoesDados.UsarCLS.FrmVenda, "Balcão") <> 0 And Not FuncoesDados.UsarCLS.Config_Vendas_Regime_Especial Then
                            FuncoesDados.BloqueiaMenu(PbMenuCPF_CNPJ)

                        Else
                            FuncoesDados.DesbloqueiaMenu(PbMenuCPF_CNPJ, Shortcut.F1)

                        End If
                    End If
                End If
            End If

            ' Drawer without printing (F5) is offered only without ECF, and only when accounts may
            ' be received without a conference print.
            If FuncoesDados.UsarCLS.UsandoECF Then
                FuncoesDados.BloqueiaMenu(PbMenuGaveta_SemImprimir)
            Else
                If Not FuncoesDados.UsarCLS.Config_Conta_Receber_Sem_Impressao_DeConferencia Then
                    FuncoesDados.BloqueiaMenu(PbMenuGaveta_SemImprimir)
                Else
                    FuncoesDados.DesbloqueiaMenu(PbMenuGaveta_SemImprimir, Shortcut.F5)
                    arzTexto = arzTexto & "F5 - Gaveta s/ Imprimir   |   "
                End If
            End If

            If Not FuncoesDados.Licenca_Fidelidade Then
                FuncoesDados.BloqueiaMenu(pbMenuFidelidadeWeb)
            Else
                ' The web fidelity menu (F6) is blocked for Entrega and Crédito sales. It is also
                ' blocked for Cartão sales when card registration at the entrance is configured.
                If (FuncoesDados.UsarCLS.FrmVenda = "Entrega" Or FuncoesDados.UsarCLS.FrmVenda = "Crédito" Or (FuncoesDados.UsarCLS.FrmVenda = "Cartão" And FuncoesDados.UsarCLS.Config_Cartao_Cadastro_Portaria)) Then
                    FuncoesDados.BloqueiaMenu(pbMenuFidelidadeWeb)
                Else
                    FuncoesDados.DesbloqueiaMenu(pbMenuFidelidadeWeb, Shortcut.F6)
                End If

            End If

            If Not FuncoesDados.UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then
                FuncoesDados.BloqueiaMenu(PbMenuDivideCupom)
            Else
                FuncoesDados.DesbloqueiaMenu(PbMenuDivideCupom, Shortcut.F7)

                ' Only the caption changes between coupon and invoice; the shortcut stays F7.
                If FuncoesDados.UsarCLS.UsandoECF Then
                    Me.PbMenuDivideCupom.Text = "Divide Cupom Fiscal"
                Else
                    Me.PbMenuDivideCupom.Text = "Divide Nota Fiscal"
                End If

            End If

            If FuncoesDados.UsarCLS.UsandoTouch Then
                FuncoesDados.BloqueiaMenu(PbMenuValetes)
            Else
                ' Valetes (F9) is offered only in keyboard mode and only for sale types not
                ' containing "Balcão".
                If InStr(FuncoesDados.UsarCLS.FrmVenda, "Balcão") <> 0 Then

                    FuncoesDados.BloqueiaMenu(PbMenuValetes)
                Else
                    FuncoesDados.DesbloqueiaMenu(PbMenuValetes, Shortcut.F9)
                    arzTexto = arzTexto & "F9 - Valetes   |   "
                End If
            End If

            ' Conference (F12) is unblocked only when the sale type is exactly "Cartão".
            If FuncoesDados.UsarCLS.FrmVenda <> "Cartão" Then
                FuncoesDados.BloqueiaMenu(PbMenuConferencia)
            Else
                FuncoesDados.DesbloqueiaMenu(PbMenuConferencia, Shortcut.F12)
                arzTexto = arzTexto & "F12 - Conferência   |   "
            End If

            arzTexto = arzTexto & "+ Calculadora   |   * Carrega Total   |   / Divide   "

            ' Under ECF the invoice-number menu is blocked. With the TEF licence, the TEF entries
            ' open (no shortcut, F11 for the default, and F8 for HiperCard unless TEF is
            ' dedicated) while the cheque query stays blocked. Without the licence, all four are
            ' blocked. Without ECF, all TEF and cheque menus are blocked and the invoice number
            ' opens on F10.
            If FuncoesDados.UsarCLS.UsandoECF Then
                FuncoesDados.BloqueiaMenu(PbMenuNºNotaFiscal)
                If FuncoesDados.Licenca_TEF Then
                    'Bloqueia Teef do Gp : Desta forma serão consultados somente os Cheques Cadastrados no Menu do TEF
                    FuncoesDados.BloqueiaMenu(PbMenuConsultaCheque)

                    'Desbloqueia cartão - sem opção define TEF
                    FuncoesDados.DesbloqueiaMenu(PbMenuTEF, Shortcut.None)

                    'Desbloqueia cartão - opção define TEF padrao'
                    FuncoesDados.DesbloqueiaMenu(PBMenuTEFPadrao, Shortcut.F11)

                    If FuncoesDados.UsarCLS.Config_Perifericos_TEF_Dedicado Then
                        'Bloqueia cartão - opção define TEF Hipercard'
                        FuncoesDados.BloqueiaMenu(PbMenuTEFHipercard)
                    Else
                        FuncoesDados.DesbloqueiaMenu(PbMenuTEFHipercard, Shortcut.F8)
                    End If

                Else
                    FuncoesDados.BloqueiaMenu(PbMenuConsultaCheque)
                    FuncoesDados.BloqueiaMenu(PbMenuTEF)
                    FuncoesDados.BloqueiaMenu(PBMenuTEFPadrao)
                    FuncoesDados.BloqueiaMenu(PbMenuTEFHipercard)
                End If
            Else
                FuncoesDados.BloqueiaMenu(PbMenuConsultaCheque)
                FuncoesDados.BloqueiaMenu(PbMenuTEF)
                FuncoesDados.BloqueiaMenu(PBMenuTEFPadrao)
                FuncoesDados.BloqueiaMenu(PbMenuTEFHipercard)

                FuncoesDados.DesbloqueiaMenu(PbMenuNºNotaFiscal, Shortcut.F10)
            End If


            If Not FuncoesDados.UsarCLS.Config_Controle_Fidelidade Then
                FuncoesDados.BloqueiaMenu(PbMenuFidelidade)
            Else
                ' This uses the same sale-type rule as the web fidelity menu above, but the item
                ' gets no shortcut.
                If (FuncoesDados.UsarCLS.FrmVenda = "Entrega" Or FuncoesDados.UsarCLS.FrmVenda = "Crédito" Or (FuncoesDados.UsarCLS.FrmVenda = "Cartão" And FuncoesDados.UsarCLS.Config_Cartao_Cadastro_Portaria)) Then
                    FuncoesDados.BloqueiaMenu(PbMenuFidelidade)
                Else
                    FuncoesDados.DesbloqueiaMenu(PbMenuFidelidade, Shortcut.None)
                End If
            End If

            If Not FuncoesDados.UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito Then
                FuncoesDados.BloqueiaMenu(PbMenuCancelaDivideCupom)
            Else

                ' InStr = 1 requires the sale type to start with "Mesa" or "Cartão". Any other
                ' sale type keeps the cancel-division menu blocked, even when division is
                ' configured.
                If InStr(FuncoesDados.UsarCLS.FrmVenda, "Mesa") = 1 Or InStr(FuncoesDados.UsarCLS.FrmVenda, "Cartão") = 1 Then
                    FuncoesDados.DesbloqueiaMenu(PbMenuCancelaDivideCupom, Shortcut.CtrlD)
                    If FuncoesDados.UsarCLS.UsandoECF Then
                        Me.PbMenuCancelaDivideCupom.Text = "Cancela Divisão do Cupom Fiscal"
                    Else
                        Me.PbMenuCancelaDivideCupom.Text = "Cancela Divisão da Nota Fiscal"
                    End If
                Else
                    FuncoesDados.BloqueiaMenu(PbMenuCancelaDivideCupom)
                End If
            End If

            Me.PbBarraRodape.Text = arzTexto


            'Para conta Retorno traz dados já lançados no Entrega'
            If FuncoesDados.UsarCLS.FrmVenda = "Entrega" Then

                ' Each amount already recorded for the delivery is written to its field. ObjFoco
                ' ends on the last positive one in the order dinheiro, cheque, cartão, ticket,
                ' contra vale, cortesia, assinada. For example, with 10.00 in cash and 20.00 on
                ' card, focus goes to "CARTAO". When no amount is positive, ObjFoco keeps its
                ' previous value.
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaDINHEIRO) > 0 Then
                    Me.txtDinheiro.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaDINHEIRO)
                    ObjFoco = "DINHEIRO"
                End If
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaCHEQUE) > 0 Then
                    Me.txtCheque.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaCHEQUE)
                    ObjFoco = "CHEQUE"
                End If
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaCARTAO) > 0 Then
                    Me.txtCartao.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaCARTAO)
                    ObjFoco = "CARTAO"
                End If
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaTICKET) > 0 Then
                    Me.txtTicket.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaTICKET)
                    ObjFoco = "TICKET"
                End If
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaCONTRAVALE) > 0 Then
                    Me.txtContraVale.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaCONTRAVALE)
                    ObjFoco = "CONTRA VALE"

                End If
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaCORTESIA) > 0 Then
                    Me.txtCortesia.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaCORTESIA)
                    ObjFoco = "CORTESIA"

                End If
                If FuncoesDados.C_dblCampo(FuncoesDados.UsarCLS.EntregaASSINADA) > 0 Then
                    Me.txtAssinada.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.EntregaASSINADA)
                    ObjFoco = "ASSINADA"
                End If
            Else
                'Coloca foco no objeto Dinheiro caso não seja Entrega'
                ObjFoco = "DINHEIRO"
            End If

            'Se veio de um Divide Cupom já enviou - Determina forma de pagamento a ser cfirmada na primeira passada'
            If arzNumero <> "" Then

                ' Parsing with the invariant culture turns text such as "007" into "7" before it
                ' enters the query. Non-numeric text throws; the Catch below reports it, and the
                ' form closes.
                Dim arzMesa As String = Long.Parse(arzNumero, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)

                Dim arzDivideCupomResultado As New DataSet()
                ' Only open rows for this Mesa are read, lowest Contador first and then by Cartão
                ' descending. The first row decides which payment field is prefilled.
                arzDivideCupomResultado = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, "SELECT * FROM [Divide Cupom]" & _
                                                                 " WHERE Mesa = " & arzMesa & " AND Encerrado = 0 ORDER BY [Contador], [Cartão] DESC", False)
                If arzDivideCupomResultado.Tables(0).Rows.Count > 0 Then
                    Select Case arzDivideCupomResultado.Tables(0).Rows(0)("Tipo Pagamento")
                        Case "DINHEIRO"

                            Me.txtDinheiro.Text = FuncoesDados.FormataPreco(arzDivideCupomResultado.Tables(0).Rows(0)("Valor"))
                            ObjFoco = "DINHEIRO"

                        Case "CHEQUE"

                            Me.txtCheque.Text = FuncoesDados.FormataPreco(arzDivideCupomResultado.Tables(0).Rows(0)("Valor"))
                            ObjFoco = "CHEQUE"

                        ' Any payment type other than DINHEIRO or CHEQUE goes to the card field.
                        Case Else

                            Me.txtCartao.Text = FuncoesDados.FormataPreco(arzDivideCupomResultado.Tables(0).Rows(0)("Valor"))
                            ObjFoco = "CARTAO"

                    End Select

                    'Desconto
                    If Not FuncoesDados.UsarCLS.ProcuraCampoBD("Desconto", "", FuncoesDados.UsarCLS.ConexaoDados, "SELECT SUM(Valor) 'Desconto' FROM [Divide Cupom] WHERE Contador NOT IN (" & arzDivideCupomResultado.Tables(0).Rows(0)("Contador") & ") AND Mesa = " & arzMesa, False) Then
                        MsgBox("Erro ao calcular desconto !", MsgBoxStyle.Critical, FuncoesDados.UsarCLS.paf_nome)
                        Exit Function
                    End If
                    txtDesconto.Text = FuncoesDados.FormataPreco(FuncoesDados.UsarCLS.Retorno1)

                    'Total
                    txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(txtSubtotal.Text) + FuncoesDados.C_dblCampo(txtServico.Text) - FuncoesDados.C_dblCampo(txtDesconto.Text)) 'Colocado o Desconto

                    'Troco
                    FrmTroco()

                    arzDivideCupomResultado.Dispose()

                    'Carrega array com dados do Divide Cupom para abatimento futuro e controle'
                    arzDivideCupomResultado = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDados, "SELECT * FROM [Divide Cupom]" & _
                                                         " WHERE Mesa = " & arzMesa & " ORDER BY [Contador]", False)

                    ' Rows fill CartaoArray from index 1, so three rows take positions 1 to 3.
                    ' LimpaTxtTela already cleared the array above.
                    For y = 0 To arzDivideCupomResultado.Tables(0).Rows.Count - 1
                        FuncoesDados.CartaoArray(y + 1).CartaoCod = arzDivideCupomResultado.Tables(0).Rows(y)("Código Pagamento")
                        FuncoesDados.CartaoArray(y + 1).CartaoNome = arzDivideCupomResultado.Tables(0).Rows(y)("Tipo Pagamento")
                        FuncoesDados.CartaoArray(y + 1).CartaoValor = arzDivideCupomResultado.Tables(0).Rows(y)("Valor")
                        FuncoesDados.CartaoArray(y + 1).Credito = arzDivideCupomResultado.Tables(0).Rows(y)("Tipo Cartão")
                    Next

                    ' The card list view is filled from CartaoArray. A failure makes FrmLoad
                    ' return False, and the form closes.
                    If Not FuncoesDados.AddCartoesTicketsEscolhidos(Me.ListViewCartaoTicket, "Cartão") Then
                        FrmLoad = False
                        Exit Function
                    End If
                    ' The card choice, a single F2 pass and Varios_ECF are set only on this
                    ' divided-payment path.
                    EscolheuCartao = True
                    QuantosF2 = 1
                    Varios_ECF = True

                    'Usado na teclas direcionais para não deixar alterar valores->
                    CarregouValor = True

                End If

            End If


            ' Success is set only after every step above has finished. Timer1 starts only in test
            ' mode and only on this successful path.
            FrmLoad = True

            ' Ativando timer para continuar em teste automático.'
            If FuncoesDados.Em_Teste Then
                Timer1.Enabled = True
            End If

        Catch ex As Exception
            ' The error is both shown and logged. FrmLoad stays False, so the Load handler closes
            ' the form.
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Each payment type's own delete routine runs first, then shared coupon and account values,
    ''' screen fields, both lists and the card array are blanked.
    ''' </summary>
    Private Sub LimpaTxtTela()
        ' The routine name is recorded before any work starts.
        FuncoesDados.UsarCLS.RotinaErro = "LimpaTxtTela1"
        Try

            EstouNoF2 = False

            'CHAMANDO DELETA DE TODOS OS BOTOES PADRAO'
            AssinadaDeletaTxt()
            CartaoDeletaTxt()
            ChequeDeletaTxt()
            CortesiaDeleta()
            TicketEraseCampo()

            'Limpando arquivos'
            FuncoesDados.UsarCLS.CupomPgto = ""
            FuncoesDados.UsarCLS.CupomPeople = ""
            FuncoesDados.UsarCLS.NumeroConta_CER = ""
            FuncoesDados.UsarCLS.NumeroConta_COO = ""
            FuncoesDados.UsarCLS.NumeroConta_ECF = ""
            FuncoesDados.UsarCLS.UmaVezCaixa = False

            ' Eraseando campos da tela 
            Me.txtDinheiro.Text = ""
            Me.txtCheque.Text = ""
            Me.txtCartao.Text = ""
            Me.txtTicket.Text = ""
            Me.txtContraVale.Text = ""
            Me.txtAssinada.Text = ""
            Me.txtCortesia.Text = ""
            Me.txtTrocoDiferenca.Text = ""

            Me.lblRetornoTouch.Text = ""

            ' Both the keyboard list of chosen cards and tickets and the touch details list are
            ' emptied.
            ListViewCartaoTicket.Items.Clear()
            Me.ListaDetalhesTouch.Items.Clear()

            Me.txtCodigoAssinada.Text = ""
            Me.txtTelefoneAssinada.Text = ""
            Me.txtNomeAssinada.Text = ""

            Me.txtCodigoCortesia.Text = ""
            Me.txtTelefoneCortesia.Text = ""
            Me.txtNomeCortesia.Text = ""

            ' QuantosF2, TipoTEF, TipoOperacaoTEF and MultiplyPgto are reset here as well as in
            ' FrmLoad, so calling this routine on its own also leaves them cleared.
            QuantosF2 = 0

            'Zerando informações sobre Cartões'
            FuncoesDados.CartaoArrayDeleta()

            'Zerando oinformações sobre TEF'
            TipoTEF = ""
            TipoOperacaoTEF = ""

            MultiplyPgto = False

        Catch ex As Exception
            ' Errors only show a message box and are not rethrown, so FrmLoad carries on after a
            ' failed clear.
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

End Class
