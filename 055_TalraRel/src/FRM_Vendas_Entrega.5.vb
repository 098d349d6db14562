' Manages a delivery sales screen: it sets up the screen on load, resets it between orders, opens
' a delivery map, and closes the screen. On load, FrmLoad reads the configuration, picks which
' store to search, lets CarregaInicio enable or block menus by mode and licence, then calls
' FrmErase. FrmErase clears this form's order buffers and the delivery fields shared through
' UsarCLS, and reopens the caller-ID serial port. The PortaAberta flag is shared by
' StartBinaDelivery and StopBinaDelivery, so the port is opened once and reopened only after it
' has been stopped. TelaMapaEntregas stops the port while the map dialog is open. The form closes
' through the same sequence whether loading fails or the user exits.
Imports System.Web.Mail
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraPrinting
Imports FuncoesDados
Imports DevExpress.XtraGrid.Views.Card


Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Vendas_Entrega_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If loading fails, the form runs the same shutdown steps as CloseFRM, skipping its
            ' confirmation prompts, and then closes itself before it is used.
            If FrmLoad() = False Then
                AllowClose = True
                StopBinaDelivery()
                UsarCLS.FrmVenda = Nothing
                Timer1.Enabled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub StopBinaDelivery()
        Try
            ' An empty caller-ID setting turns the feature off, so both StopBinaDelivery and
            ' StartBinaDelivery return without touching IO3.
            If UsarCLS.Config_Entrega_Identificador_Chamadas = "" Then
                Exit Sub
            End If
            IO3.Close()
            ' Clearing the flag lets the next StartBinaDelivery open the port again.
            PortaAberta = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub StartBinaDelivery()
        Try
            If UsarCLS.Config_Entrega_Identificador_Chamadas = "" Then
                Exit Sub
            End If
            ' This guard makes repeated FrmErase calls harmless while the port is already open.
            If PortaAberta = False Then
                Dim iRet As Integer
                ' The results of Open and SerialSetPortDefaults both reach the check below.
                Dim iOpen As Integer
                iOpen = IO3.Open(UsarCLS.Config_Entrega_Identificador_Serial, "baud=2400 parity=N data=8 stop=1")
                iRet = IO3.SerialGetPortDefaults(UsarCLS.Config_Entrega_Identificador_Serial)
                iRet = IO3.SerialSetPortDefaults(UsarCLS.Config_Entrega_Identificador_Serial, "", -1)
                ' The value returned by this read is not kept.
                IO3.ReadString(50)

                ' The caller-ID phone number is cleared before the result check, so it is empty
                ' even when the open fails.
                Telefone_Bina = ""
                ' If the check fails, PortaAberta stays False, so the next FrmErase tries to open
                ' the port again.
                If iOpen = 0 OrElse iRet = 0 Then
                    MsgBox("Problemas ao abrir a porta do identificador de chamadas!")
                    Exit Sub
                End If

                PortaAberta = True
                ' The status interval is set only after a successful open.
                IO3.StatusEventInterval = 25
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function FrmLoad() As Boolean
        ' Retorno becomes True only at the end of the success path. An early exit, a failed check
        ' or an exception returns False, which makes the Load handler close the form.
        Dim Retorno As Boolean = False
        Try
            Me.Focus()
            If UsarCLS.ConfiguracaoMrCHEF(False) = False Then
                MsgBox("Erro ao carregar as configurações. Feche o sistema e abra-o novamente !", vbCritical, UsarCLS.paf_nome)
                Exit Function
            Else
                ' Store choice: with central delivery off, the local store is used. With it on,
                ' the central store is used if one is configured, and the local store otherwise.
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = False Then
                    itemBuscaLoja = UsarCLS.ConfigLoja
                Else
                    If UsarCLS.Config_Entrega_Loja_Central <> "" Then
                        itemBuscaLoja = UsarCLS.Config_Entrega_Loja_Central
                    Else
                        itemBuscaLoja = UsarCLS.ConfigLoja
                    End If
                End If

                CarregaInicio()

                txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
                Timer1.Enabled = True
                TEFAtivado = False
                ' The flag is reset before FrmErase so that its StartBinaDelivery call really
                ' opens the port on first load.
                PortaAberta = False
                FrmErase()
                ' The order number is the negative of the terminal number. For example, terminal
                ' "35" gives itemNumero -35.
                itemNumero = -C_dblCampo(UsarCLS.TerminalNumero)
                txtOperador.Text = UsarCLS.ConfigUsuarioNome
                PbBarraNomeProprietario.Text = UsarCLS.ConfigNomeFantasia

                ' These two checks run in order. If either fails, FrmLoad returns False before any
                ' startup messages are shown.
                If UsarCLS.ProdutoCanceloF8("0", UsarCLS.TerminalNumero) = False Then
                    Return False
                End If
                If UsarCLS.CorrigeVendaLoad(UsarCLS.ConexaoDados, itemNumero, UsarCLS.ConexaoDadosLocal,
                                   UsarCLS.ConfigUsuarioNome, UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa,
                                   UsarCLS.CaixaNumero, UsarCLS.FrmVenda) = False Then
                    Return False
                End If

                ' The NFe key defaults to "0" when it is missing. The paper-alignment reminder
                ' appears only with no ECF, no launch-terminal licence and NFe off.
                If Not UsarCLS.UsandoECF And Not Licenca_Terminal_Lancamento And Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "0" Then
                    MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", vbInformation, UsarCLS.paf_nome)
                End If
                If UsarCLS.Config_Entrega_Identificador_Chamadas <> "" Then
                    MsgBox("O identificador de chamadas está configurado !", vbInformation, UsarCLS.paf_nome)
                End If
                Retorno = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Sets the title and the enabled state, shortcuts and labels of the menus from the ECF mode,
    ''' the licences and the configuration. It runs once per load, before FrmErase.
    ''' </summary>
    Private Sub CarregaInicio()
        Try
            Me.Show()
            Me.Focus()
            ' Cancel-discount always starts blocked, whatever the mode.
            BloqueiaMenu(PbMenuCancelaDesconto)

            ' In ECF mode the fiscal reports are enabled and BNF/TEF depend on licences. Otherwise
            ' the fiscal menus are blocked and only the note-number menu depends on the
            ' launch-terminal licence.
            If UsarCLS.UsandoECF Then
                'BLOQUEADO
                BloqueiaMenu(PbMenuFiscalNumeroNota)
                'DESBLOQUEADO
                DesbloqueiaMenu2(PbMenuFiscalLeituraX, Shortcut.CtrlX)
                DesbloqueiaMenu(PbMenuFiscalReducaoZ, Shortcut.CtrlZ)
                DesbloqueiaMenu(PbMenuFiscalRelatorio, 0)
                If Not Licenca_EntregaBNF Then
                    BloqueiaMenu(PbMenuConfiguracaoBNF)
                Else
                    DesbloqueiaMenu(PbMenuConfiguracaoBNF, 0)
                End If
                If Not Licenca_TEF Then
                    BloqueiaMenu(PbMenuFiscalTEF)
                Else
                    DesbloqueiaMenu(PbMenuFiscalTEF, 0)
                End If
                If Not Licenca_EntregaNFD Then
                    BloqueiaMenu(PbMenuSelecionaPrograma)
                Else
                    DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlN)
                End If

                ' The program switch names the other mode: "SelleRio PED" on Ctrl+N in ECF mode,
                ' "SelleRio ECF" on Ctrl+E otherwise.
                PbMenuSelecionaPrograma.Text = "SelleRio PED"
                If UsarCLS.C_dblCampo(Licenca_TerminalServer) > 0 Then
                    ' The shown number is the terminal minus 31. For example, terminal "35" shows
                    ' "Cx: 4".
                    Me.Text = "SelleRio.net ECF - Terminal: " & (CDbl(UsarCLS.TerminalNumero) - 31)
                Else
                    Me.Text = "SelleRio.net ECF - Cx: " & (CDbl(UsarCLS.TerminalNumero) - 31)
                End If
            Else
                If Licenca_Terminal_Lancamento Then
                    BloqueiaMenu(PbMenuFiscalNumeroNota)
                    'BLOQUEADO
                Else
                    DesbloqueiaMenu(PbMenuFiscalNumeroNota, 0)
                    'DESBLOQUEADO
                End If

                BloqueiaMenu(PbMenuFiscalLeituraX)
                BloqueiaMenu(PbMenuFiscalReducaoZ)
                BloqueiaMenu(PbMenuFiscalRelatorio)
                BloqueiaMenu(PbMenuConfiguracaoBNF)
                BloqueiaMenu(PbMenuFiscalTEF)
                If Not Licenca_EntregaECF Then
                    BloqueiaMenu(PbMenuSelecionaPrograma)
                Else
                    DesbloqueiaMenu(PbMenuSelecionaPrograma, Shortcut.CtrlE)
                End If

                PbMenuSelecionaPrograma.Text = "SelleRio ECF"
                If UsarCLS.C_dblCampo(Licenca_TerminalServer) > 0 Then
                    If Licenca_Terminal_Lancamento Then
                        Me.Text = "SelleRio.net Terminal de Lançamento - Terminal: " & (CDbl(UsarCLS.TerminalNumero) - 31)
                    Else
                        Me.Text = "SelleRio.net PED - Terminal: " & (CDbl(UsarCLS.TerminalNumero) - 31)
                    End If
                Else
                    If Licenca_Terminal_Lancamento Then
                        Me.Text = "SelleRio.net Terminal de Lançamento - Cx: " & (CDbl(UsarCLS.TerminalNumero) - 31)
                    Else
                        Me.Text = "SelleRio.net PED - Cx: " & (CDbl(UsarCLS.TerminalNumero) - 31)
                    End If

                End If
            End If


            ' When closing with F5 is forbidden, both the F5 receipt menu and the delivery-person
            ' receipt menu (Ctrl+M) are blocked.
            If UsarCLS.Config_Conta_NaoPermitir_Fechamento_F5 Then
                BloqueiaMenu(PbMenuRecebimento)
                BloqueiaMenu(PbMenuRecebimentoEntregador)
            Else
                DesbloqueiaMenu(PbMenuRecebimento, Shortcut.F5)
                DesbloqueiaMenu(PbMenuRecebimentoEntregador, Shortcut.CtrlM)
            End If

            ' A True result from FrmCaixaBloqueia means the screen is blocked, so its menu is
            ' disabled.
            If FrmCaixaBloqueia("Cartão") Then
                BloqueiaMenu(PbMenuTelaCartao)
            Else
                DesbloqueiaMenu(PbMenuTelaCartao, Shortcut.F10)
            End If
            ' With ECF and a TEF licence, the F11 menu stays enabled even when the table screen is
            ' blocked. Its label then reads only "TEF Padrão".
            If FrmCaixaBloqueia("Mesa") Then
                If UsarCLS.UsandoECF = True And Licenca_TEF = True Then
                    DesbloqueiaMenu(PbMenuTelaMesa, Shortcut.F11)
                    PbMenuTelaMesa.Text = "TEF Padrão"
                Else
                    BloqueiaMenu(PbMenuTelaMesa)
                    PbMenuTelaMesa.Text = "Tela de Mesa"
                End If
            Else
                If UsarCLS.UsandoECF = True And Licenca_TEF = True Then
                    DesbloqueiaMenu(PbMenuTelaMesa, Shortcut.F11)
                    PbMenuTelaMesa.Text = "Tela de Mesa | TEF Padrão"
                Else
                    DesbloqueiaMenu(PbMenuTelaMesa, Shortcut.F11)
                    PbMenuTelaMesa.Text = "Tela de Mesa"
                End If
            End If

            If UsarCLS.UsandoECF = True And Licenca_TEF = True Then
                PbMenuCancela_Operacao_F8.Text = "Cancela Operação | TEF Hipercard"
            Else
                PbMenuCancela_Operacao_F8.Text = "Cancela Operação"
            End If


            If FrmCaixaBloqueia("Balcão") Then
                BloqueiaMenu(PbMenuTelaBalcao)
            Else
                DesbloqueiaMenu(PbMenuTelaBalcao, Shortcut.F12)
            End If
            If UsarCLS.Config_Entrega_Habilitar_Pedido_Espera = False Then
                BloqueiaMenu(PbMenuColocaAtendimentoEspera)
            Else
                DesbloqueiaMenu(PbMenuColocaAtendimentoEspera, 0)
            End If
            If UsarCLS.Config_Controle_Fidelidade = False Then
                BloqueiaMenu(PbMenuLiquidaPontoCliente)
            Else
                DesbloqueiaMenu(PbMenuLiquidaPontoCliente, Shortcut.CtrlL)
            End If

            ' Cancel-last-coupon is enabled only when ConfigEstado is exactly "XX".
            If UsarCLS.ConfigEstado <> "XX" Then
                BloqueiaMenu(PbMenuCancela_Ultimo_Cupom)
            Else
                DesbloqueiaMenu(PbMenuCancela_Ultimo_Cupom, Shortcut.CtrlA)
            End If

            ' The central order-number menu is enabled only for a store that uses a central but is
            ' not the central itself.
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = True And UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                DesbloqueiaMenu(PbMenuNPedidoCentral, 0)
            Else
                BloqueiaMenu(PbMenuNPedidoCentral)
            End If

            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = False Then
                BloqueiaMenu(pwbMenuStatusCaptura)
            Else
                ' The capture-status menu shows "Status das Lojas" on the central and "Status da
                ' Central" on a store. Both use Ctrl+B.
                If UsarCLS.Config_Entrega_Central_de_Entrega_Central = True Then
                    DesbloqueiaMenu(pwbMenuStatusCaptura, Shortcut.CtrlB)
                    pwbMenuStatusCaptura.Text = "Status das Lojas"
                Else
                    DesbloqueiaMenu(pwbMenuStatusCaptura, Shortcut.CtrlB)
                    pwbMenuStatusCaptura.Text = "Status da Central"
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the screen to its empty starting state for a new order. It runs on load and resets
    ''' the shared UsarCLS delivery, payment and discount fields, which other screens may read.
    ''' </summary>
    Private Sub FrmErase()
        Try


            limpaVendaConsumidor()
            LimpaArrayEntrega()
            ModuloClienteCodigo = ""
            ModuloClienteLoja = ""

            PedidoComecou = False

            ' Input starts in phone mode. TelaMapaEntregas later switches it to order mode.
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Telefone", 50, "")
            lstProduto.Items.Clear()
            txtInputDado.Text = ""
            PBExibicao.Text = ""

            txtSubtotal.Text = FormataPreco(0)
            txtServico.Text = FormataPreco(0)
            txtDesconto.Text = FormataPreco(0)
            txtTaxaEntrega.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(0)
            txtContadorInteiros.Text = 0

            FrmClearE()
            FrmClearC()
            FrmClearL()
            FrmClearT()
            ' Removes the status record for order "0" on this terminal.
            UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, "0", UsarCLS.TerminalNumero, UsarCLS.FrmVenda, False)
            txtInputDado.Focus()

            UsarCLS.ClienteTelaEntrega = ""
            UsarCLS.EnderecoTelaEntrega = ""
            UsarCLS.BairroTelaEntrega = ""
            UsarCLS.TelefoneTelaEntrega = ""
            UsarCLS.ObservacaoTelaEntrega = ""

            UsarCLS.CupomEntrega = ""
            UsarCLS.PagamentoTelaEntrega = ""
            UsarCLS.TrocoParaTelaEntrega = ""
            UsarCLS.TempoPrevistoTelaEntrega = ""
            UsarCLS.RetiradaBalcaoTelaEntrega = False
            UsarCLS.NewPedidoTelaEntrega = False
            Recebimento = False

            itemEntregadorSaiu = False

            itemAnteriorPedido = True
            PbMenuListarPedidosAnteriores.Text = "Listar Pedidos Anteriores do Cliente"

            UsarCLS.DescontoObtido = "0"
            DescontoCancelou = False
            itemRetiradaBalcao = False

            txtTaxaCliente.ReadOnly = False
            ' Restarts the caller-ID port. This is where the port reopens after a map choice left
            ' it closed.
            StartBinaDelivery()
            txtTelefone.BackColor = Color.White
            txtObs.BackColor = Color.White


            ' Payment totals are stored as strings, so they are reset to "0" rather than to a
            ' numeric zero.
            UsarCLS.EntregaDINHEIRO = "0"
            UsarCLS.EntregaCHEQUE = "0"
            UsarCLS.EntregaCARTAO = "0"
            UsarCLS.EntregaTICKET = "0"
            UsarCLS.EntregaCONTRAVALE = "0"
            UsarCLS.EntregaASSINADA = "0"
            UsarCLS.EntregaCORTESIA = "0"
            UsarCLS.EntregaTrocoDINHEIRO = "0"
            UsarCLS.EntregaTrocoTICKET = "0"
            UsarCLS.EntregaREPIQUE = False
            UsarCLS.EntregaPERGUNTO = False
            FrmClearE()

            ValorComplementoConsumo = 0
            UsarCLS.ValorConsumoTotal = "0"

            UsarCLS.CleanAtualTxtBNF()
            TipoTEF = ""
            TipoOperacaoTEF = ""
            ImprimirTEF = False
            EntregaCentralLoja = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the order header fields: the number and its Tag, payment type, times and
    ''' delivery person.
    ''' </summary>
    Private Sub FrmClearE()
        Try
            txtPedido.Text = ""
            txtPedido.Tag = ""
            txtFormaPgto.Text = ""
            txtHoraPedido.Text = ""
            txtTempo.Text = ""
            txtEntregador.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the customer, the pending product buffer and the discount authorization. Unlike
    ''' LimpaArmazenaProdutos, it also resets ArmazenaTablita, ArmazenaEntregarNaMesa and the
    ''' operator fields.
    ''' </summary>
    Private Sub FrmClearC()
        Try
            PedidoComecou = False
            itemCodigoCliente = ""
            itemLojaCliente = ""
            ArmazenaTablita = ""
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaUmTerco = False
            ArmazenaObservacao = ""
            ArmazenaPromotor = "" 'Promoção
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = ""
            ArmazenaPrecoMaior = ""
            ArmazenaPreco = ""
            ArmazenaVendaFracionada = False
            ArmazenaEntregarNaMesa = ""
            ArmazenaSubgrupo = ""
            UsarCLS.OperadorDesconto = ""
            UsarCLS.ExpliqueDesconto = ""
            UsarCLS.ClienteDesconto = ""
            UsarCLS.ValidadorDesconto = ""
            itemChequeFundo = False
            itemObserverBloqueio = ""
            itemNaoAceitarPendura = False
            itemNovo = False
            ArmazenaExigeObservacao = False
            ArmazenaCodigoOperador = ""
            ArmazenaOperador = ""

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the pending product fields and the display text. The customer, ArmazenaTablita,
    ''' ArmazenaEntregarNaMesa and the operator fields are kept.
    ''' </summary>
    Private Sub LimpaArmazenaProdutos()
        Try
            ArmazenaCodigo = ""
            ArmazenaProduto = ""
            ArmazenaQuantidade = ""
            ArmazenaPreco = ""
            ArmazenaPrecoMaior = ""
            ArmazenaUmTerco = False
            ArmazenaObservacao = ""
            ArmazenaPromotor = "" 'Promoção
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = ""
            ArmazenaVendaFracionada = False
            ArmazenaSubgrupo = ""
            ArmazenaExigeObservacao = False
            PBExibicao.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the customer lookup grid and the customer detail fields. The customer fee is set to a
    ''' formatted zero instead of being left blank.
    ''' </summary>
    Private Sub FrmClearT()
        Try
            GridControl1.DataSource = Nothing
            txtTelefone.Text = ""
            txtCodigo.Text = ""
            txtTaxaCliente.Text = FormataPreco(0)
            txtNome.Text = ""
            txtCartaoCredito.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtObs.Text = ""
            txtCPF.Text = ""
            txtCNPJ.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
        Catch ex As Exception

        End Try
    End Sub




    ''' <summary>
    ''' Passes False so that the Bloquear_Enter_Mapa setting does not block opening the map from
    ''' this click.
    ''' </summary>
    Private Sub PbMapaEntrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMapaEntrega.Click
        Try
            TelaMapaEntregas(False)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when an order was chosen on the map. In that case the chosen order is
    ''' placed in the input box in order mode.
    ''' </summary>
    Private Function TelaMapaEntregas(ByVal Verificar As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Dim BinaParada As Boolean = False
        Try
            ' Input stays disabled during the dialog. The Finally block runs LimpaeFoco on every
            ' exit, including the early Returns.
            txtInputDado.Enabled = False
            ' Leaves before the port is touched, so BinaParada stays False and the catch block
            ' does not restart it.
            If ValidaEmDigitacao(False) = False Then
                Return False
            End If
            If Verificar = True Then
                If UsarCLS.Config_Vendas_Bloquear_Enter_Mapa = True Then
                    Return False
                End If
            End If
            ' The caller-ID port is closed while the map dialog is open. It is reopened when
            ' nothing was chosen or the map fails. After a choice it stays closed until the next
            ' FrmErase calls StartBinaDelivery.
            StopBinaDelivery()
            BinaParada = True
            ' FRM2 is loaded and then shown modally. RetornoMesaMapa is read only after the dialog
            ' closes.
            FRM2.FrmLoad()
            FRM2.ShowDialog()
            ' A blank or whitespace-only choice restarts the port, and Exit Function returns
            ' False.
            If Trim(RetornoMesaMapa) = "" Then
                StartBinaDelivery()
                Exit Function
            End If
            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Pedido", 8, "")
            txtInputDado.Text = RetornoMesaMapa
            Return True
        Catch ex As Exception
            ' The port is restarted only if this call had already stopped it.
            If BinaParada Then StartBinaDelivery()
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

    Private Sub PbMenuGaveta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGaveta.Click
        Try
            GavetaDinheito(IO1, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM(False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Confirms the exit if needed, then releases the caller-ID port, clears the shared form
    ''' reference, stops the timer and closes the form.
    ''' </summary>
    Private Sub CloseFRM(ByVal Alerta As Boolean)
        Try
            ' A True Alerta, or ECF in use with ECF_OK False, skips both the input validation and
            ' the confirmation prompt.
            If Alerta = True OrElse (UsarCLS.UsandoECF And ECF_OK = False) Then
            Else
                If ValidaEmDigitacao(False) = False Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
                ' Answering No keeps the form open and returns focus to the input box.
                If MsgBox("Encerrar esta tela ?", vbQuestion + vbYesNo, UsarCLS.paf_nome) = vbNo Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                End If
            End If

            AllowClose = True
            StopBinaDelivery()
            UsarCLS.FrmVenda = Nothing
            Timer1.Enabled = False
            Me.Close()
        Catch ex As Exception
            ' Errors are both shown to the user and recorded through UsarCLS.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub


    Private Function MudaFiguraStatusMesa(ByVal StatusMesa As String) As Boolean
        Try

        Catch ex As Exception
        End Try
    End Function

End Class
