' Sets up the sales form's menus and window caption from licence flags, fiscal-printer use and
' system mode, and resets sale state between orders. CarregaInicio locks or unlocks each menu
' button through FuncoesDados.BloqueiaMenu and DesbloqueiaMenu, giving a shortcut key to the
' unlocked ones. FrmErase clears a whole sale, from the screen totals through the ComCLS discount
' and loyalty fields. It then calls CancelaStatus and FrmClear before CarregaNumero runs last.
' CancelaProduto clears only the current item, and FrmClearQTDE only its quantity. All of them
' work on shared form fields (the Armazena* family) and on ComCLS.
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress
Imports DevExpress.XtraPrinting
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports ClassesMisterChefNet
Imports Util.Conversoes.Converters
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FUNCOES PARA DIGITACAO E CONSUMO"

    ''' <summary>
    ''' Has two main branches, one with ComCLS.UsandoECF set and one without. Both then share the
    ''' NFC-e void menu, the screen-switch items and the loyalty menu. Any exception shows a message
    ''' box and stops, so menus set after the failing step keep their previous state.
    ''' </summary>
    Private Sub CarregaInicio()
        Try
            Dim TXT_Sistema As String

            ' In ECF mode the note-number item is always locked, while X reading, Z reduction and
            ' the fiscal report are unlocked with Ctrl+X, Ctrl+Z and no shortcut.
            If ComCLS.UsandoECF = True Then

                FuncoesDados.BloqueiaMenu(btnMenuFiscalNumeroNota)

                FuncoesDados.DesbloqueiaMenu(btnMenuFiscalLeituraX, Shortcut.CtrlX)

                FuncoesDados.DesbloqueiaMenu(btnMenuFiscalReducaoZ, Shortcut.CtrlZ)

                FuncoesDados.DesbloqueiaMenu(btnMenuFiscalRelatorio, Shortcut.None)

                ' The equality test ignores case and only matches "Mesa". Any other sale form,
                ' such as "Cartão", falls to the card licence flag.
                If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                    If Licenca_MesaBNF = False Then
                        FuncoesDados.BloqueiaMenu(btnMenuConfiguracaoBNF)
                    Else

                        FuncoesDados.DesbloqueiaMenu(btnMenuConfiguracaoBNF, Shortcut.None)
                    End If
                Else

                    If Licenca_CartaoBNF = False Then
                        FuncoesDados.BloqueiaMenu(btnMenuConfiguracaoBNF)
                    Else


                        FuncoesDados.DesbloqueiaMenu(btnMenuConfiguracaoBNF, Shortcut.None)
                    End If
                End If

                If Licenca_TEF = True Then

                    FuncoesDados.DesbloqueiaMenu(btnMenuTEFADMGP, Shortcut.None)
                Else

                    FuncoesDados.BloqueiaMenu(btnMenuTEFADMGP)
                End If

                ' In ECF mode the program-switch item uses the NFD licence of the current sale
                ' form and gets Ctrl+N. The non-ECF branch uses the ECF licence and Ctrl+E
                ' instead.
                If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                    If Licenca_MesaNFD = True Then

                        FuncoesDados.DesbloqueiaMenu(btnMenuSelecionaPrograma, Shortcut.CtrlN)
                    Else

                        FuncoesDados.BloqueiaMenu(btnMenuSelecionaPrograma)
                    End If
                Else
                    If Licenca_CartaoNFD = True Then

                        FuncoesDados.DesbloqueiaMenu(btnMenuSelecionaPrograma, Shortcut.CtrlN)
                    Else

                        FuncoesDados.BloqueiaMenu(btnMenuSelecionaPrograma)
                    End If
                End If
                btnMenuSelecionaPrograma.Caption = "Mister Chef PED"

                ' Any positive value of Licenca_TerminalServer after CDbl2 selects the "Terminal:"
                ' label, and zero or less selects "Cx:".
                If CDbl2(Licenca_TerminalServer) > 0 Then
                    If Licenca_Terminal_Lancamento = True Then
                        ' Subtraction binds tighter than &, so TerminalNumero - 31 is computed
                        ' before it is joined to the text. For example, terminal number 35 makes
                        ' the caption end in "Terminal: 4".
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Terminal: " & Config.TerminalNumero - 31
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Terminal: " & Config.TerminalNumero - 31
                    End If
                Else
                    If Licenca_Terminal_Lancamento = True Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Cx: " & Config.TerminalNumero - 31
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - ECF - Cx: " & Config.TerminalNumero - 31
                    End If
                End If
            Else

                ' Outside ECF, the note-number item is unlocked only for an ordinary terminal that
                ' runs in neither NFC-e nor SAT mode.
                If (Licenca_Terminal_Lancamento = True) Or (Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.NFCe) Or (Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.SAT) Then

                    FuncoesDados.BloqueiaMenu(btnMenuFiscalNumeroNota)
                Else
                    FuncoesDados.DesbloqueiaMenu(btnMenuFiscalNumeroNota, Shortcut.None)
                End If

                ' Outside ECF, X reading, Z reduction and the fiscal report are always locked.
                FuncoesDados.BloqueiaMenu(btnMenuFiscalLeituraX)

                FuncoesDados.BloqueiaMenu(btnMenuFiscalReducaoZ)

                FuncoesDados.BloqueiaMenu(btnMenuFiscalRelatorio)

                ' In NFC-e or SAT mode the BNF item is only ever locked here, and only when the
                ' sale form's licence is off. Otherwise this method leaves it as it was. The InStr
                ' test matches part of the uppercased text, so "Mesa Touch" also counts as MESA.
                If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.NFCe Or Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.SAT Then
                    If (InStr(ComCLS.FrmVenda.ToUpper, "MESA") > 0 And Licenca_MesaBNF = False) Or (InStr(ComCLS.FrmVenda.ToUpper, "CARTÃO") > 0 And Licenca_CartaoBNF = False) Then

                        FuncoesDados.BloqueiaMenu(btnMenuConfiguracaoBNF)
                    End If
                Else

                    FuncoesDados.BloqueiaMenu(btnMenuConfiguracaoBNF)
                End If

                ' TEF administration needs both the TEF licence and NFC-e or SAT mode. A plain
                ' non-ECF setup always locks it.
                If (Licenca_TEF = True) And ((Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.NFCe) Or (Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.SAT)) Then

                    FuncoesDados.DesbloqueiaMenu(btnMenuTEFADMGP, Shortcut.None)
                Else

                    FuncoesDados.BloqueiaMenu(btnMenuTEFADMGP)
                End If

                If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                    If (Licenca_MesaECF = True) And (Config.MODO_SISTEMA <> ModoSistema.NFCe) And (Config.MODO_SISTEMA <> ModoSistema.SAT) Then
                        FuncoesDados.DesbloqueiaMenu(btnMenuSelecionaPrograma, Shortcut.CtrlE)
                    Else
                        FuncoesDados.BloqueiaMenu(btnMenuSelecionaPrograma)
                    End If
                Else
                    If (Licenca_CartaoECF = True) And (Config.MODO_SISTEMA <> ModoSistema.NFCe) And (Config.MODO_SISTEMA <> ModoSistema.SAT) Then
                        FuncoesDados.DesbloqueiaMenu(btnMenuSelecionaPrograma, Shortcut.CtrlE)
                    Else
                        FuncoesDados.BloqueiaMenu(btnMenuSelecionaPrograma)
                    End If
                End If

                btnMenuSelecionaPrograma.Caption = "Mister Chef ECF"

                ' Order of choice: NFC-e, then S@T, then NFE when ComCLS.nfe_Emite is set, else
                ' PED. The text appears only in captions for terminals that are not launch
                ' terminals.
                TXT_Sistema = ""

                If Config.MODO_SISTEMA = ModoSistema.NFCe Then
                    TXT_Sistema = "NFC-e"
                Else
                    If Config.MODO_SISTEMA = ModoSistema.SAT Then
                        TXT_Sistema = "S@T"
                    Else
                        If ComCLS.nfe_Emite Then
                            TXT_Sistema = "NFE"
                        Else
                            TXT_Sistema = "PED"
                        End If

                    End If
                End If

                If CDbl2(Licenca_TerminalServer) > 0 Then
                    If Licenca_Terminal_Lancamento = True Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Terminal: " & Config.TerminalNumero - 31
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - " & TXT_Sistema & " - Terminal: " & Config.TerminalNumero - 31
                    End If
                Else
                    If Licenca_Terminal_Lancamento = True Then
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - Terminal de Lançamento - Cx: " & Config.TerminalNumero - 31
                    Else
                        Me.Text = Config.paf_nome & " - " & Config.TextoVersao & " - " & TXT_Sistema & " - Cx: " & Config.TerminalNumero - 31
                    End If
                End If

            End If

            ' Locked first and unlocked only in NFC-e mode, so in every other mode the void item
            ' ends locked.
            FuncoesDados.BloqueiaMenu(btnMenuInutilizarNotasNFCe)

            If Config.MODO_SISTEMA = ModoSistema.NFCe Then

                FuncoesDados.DesbloqueiaMenu(btnMenuInutilizarNotasNFCe, Shortcut.None)
            End If

            ' The item for the current screen is always locked, and each other screen is locked
            ' when FrmCaixaBloqueia returns True for its name. Shortcuts swap by mode. In Mesa,
            ' card gets F10, card touch Ctrl+F10 and table touch Ctrl+F11. Otherwise table gets
            ' F10, table touch Ctrl+F10 and card touch Ctrl+F11.
            If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then

                FuncoesDados.BloqueiaMenu(btnMenuTelaMesa)

                If FrmCaixaBloqueia("Cartão") = True Then

                    FuncoesDados.BloqueiaMenu(btnMenuTelaCartao)
                Else

                    FuncoesDados.DesbloqueiaMenu(btnMenuTelaCartao, Shortcut.F10)
                End If

                If FrmCaixaBloqueia("Cartão Touch") = True Then

                    FuncoesDados.BloqueiaMenu(btnMenuTelaCartaoTouch)
                Else

                    FuncoesDados.DesbloqueiaMenu(btnMenuTelaCartaoTouch, Shortcut.CtrlF10)
                End If

                If FrmCaixaBloqueia("Mesa Touch") = True Then

                    FuncoesDados.BloqueiaMenu(btnMenuTelaMesaTouch)
                Else

                    FuncoesDados.DesbloqueiaMenu(btnMenuTelaMesaTouch, Shortcut.CtrlF11)
                End If
            Else

                FuncoesDados.BloqueiaMenu(btnMenuTelaCartao)
                If FrmCaixaBloqueia("Mesa") = True Then

                    FuncoesDados.BloqueiaMenu(btnMenuTelaMesa)
                Else

                    FuncoesDados.DesbloqueiaMenu(btnMenuTelaMesa, Shortcut.F10)
                End If

                If FrmCaixaBloqueia("Mesa Touch") = True Then

                    FuncoesDados.BloqueiaMenu(btnMenuTelaMesaTouch)
                Else

                    FuncoesDados.DesbloqueiaMenu(btnMenuTelaMesaTouch, Shortcut.CtrlF10)
                End If

                If FrmCaixaBloqueia("Cartão Touch") = True Then

                    FuncoesDados.BloqueiaMenu(btnMenuTelaCartaoTouch)
                Else

                    FuncoesDados.DesbloqueiaMenu(btnMenuTelaCartaoTouch, Shortcut.CtrlF11)
                End If
            End If

            ' Delivery, counter and counter-touch use the same keys in both modes: F11, F12 and
            ' Ctrl+F12.
            If FrmCaixaBloqueia("Entrega") = True Then

                FuncoesDados.BloqueiaMenu(btnMenuTelaEntrega)
            Else

                FuncoesDados.DesbloqueiaMenu(btnMenuTelaEntrega, Shortcut.F11)
            End If

            If FrmCaixaBloqueia("Balcão") = True Then

                FuncoesDados.BloqueiaMenu(btnMenuTelaBalcao)
            Else

                FuncoesDados.DesbloqueiaMenu(btnMenuTelaBalcao, Shortcut.F12)
            End If

            If FrmCaixaBloqueia("Balcão Touch") = True Then

                FuncoesDados.BloqueiaMenu(btnMenuTelaBalcaoTouch)
            Else

                FuncoesDados.DesbloqueiaMenu(btnMenuTelaBalcaoTouch, Shortcut.CtrlF12)
            End If

            ' Needs loyalty control, card registration at the entrance enabled, and a sale form
            ' exactly equal to "Cartão". Unlike the Mesa checks above, this comparison is
            ' case-sensitive.
            If Config.Config_Controle_Fidelidade = True And ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cadastro_Portaria = True Then

                FuncoesDados.DesbloqueiaMenu(btnMenuLiquidaPontoCliente, Shortcut.CtrlShiftL)
            Else

                FuncoesDados.BloqueiaMenu(btnMenuLiquidaPontoCliente)
            End If
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for the next order. arzMesa and Terminal are passed only to
    ''' ComCLS.StatusNumeroDelete to remove that number's status. On any exception the keyboard is
    ''' released with KeyBloqueado(False), the message is shown and the remaining resets are
    ''' skipped.
    ''' </summary>
    Public Sub FrmErase(ByVal arzMesa As String, ByVal Terminal As String)
        Try

            'INICIA VARIAVEIS DE VENDA
            FuncoesDados.limpaVendaConsumidor()
            InicioPedido = False
            ArmazenaDeleteProduto = False
            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, ComCLS.FrmVenda, 14, "", False)

            'FINALIZADA VARIAVEIS DE VENDA
            'VOLTANDO VALORES TELA A 0
            lstProduto.Items.Clear()
            ' The grouped-product list is cleared along with the visible product list so the two
            ' stay in step.
            ListaAgrupadas.Items.Clear() 'limpando array de produtos agrupados
            txtInputDado.Text = Nullo
            lblExibicao.Text = Nullo
            lblExibicao2.Text = Nullo
            ' Totals are set through FormataPreco(0), so they show a formatted zero rather than an
            ' empty box.
            txtSubtotal.Text = FormataPreco(0)
            txtServico.Text = FormataPreco(0)
            txtDesconto.Text = FormataPreco(0)
            lblDesconto.Text = "Desconto"
            txtDiferencaConsumo.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(0)
            txtNumeroItens.Text = "0"
            'ELIMINANDO NUMERO
            ComCLS.StatusNumeroDelete(Config.ConexaoDados, arzMesa, Terminal, ComCLS.FrmVenda, False, False)
            'CANCELANDO FLAG NA TELA
            CancelaStatus()
            'FECHANDO VARIAVEIS DO NUMERO
            FrmClear()
            'DEIXANDO FOCUS NO VETOR
            txtInputDado.Focus()
            'RETIRANDO CLIENTES E CONSUMO DE CONTA FECHADA
            ComCLS.ClienteContaFechada = Nullo
            ' Client and consumption values are cleared after FrmClear, so none of them carry into
            ' the next account.
            ModuloClienteCodigo = Nullo
            ModuloClienteLoja = Nullo
            ValorComplementoConsumo = 0
            ComCLS.ValorConsumoTotal = 0
            ComCLS.CleanAtualTxtBNF()
            ' The tower display is refreshed only when a display is configured.
            If Config.Config_Perifericos_Display_Torre <> "" Then
                PreparaDisplay2()
            End If

            ' The supporter programme state is reset only when its check is active.
            If ComCLS.VerificarSocioTorcedor = True Then
                ComCLS.SocioTorcedor.ReiniciaSocioTorcedor()
            End If

            ' Discount text and amounts kept in ComCLS are zeroed, and the combo discount table is
            ' rebuilt. The on-screen discount counters are zeroed too, so a new sale starts with
            ' no discount applied.
            ComCLS.ExpliqueDescontoImprimir = ""
            ComCLS.ExpliqueDesconto = ""
            ComCLS.ExpliqueDescontoCombo = ""
            ComCLS.DescontoNormal = 0
            ComCLS.DescontoCombo = 0
            ComCLS.DescontoObtido = 0
            ComCLS.NomeDesconto = ""

            comboDesconto.IniciaDataTableCombos()
            contadorDescontoTelaDeDesconto = 0
            valorDescontoTelaDeDesconto = 0
            ComCLS.PontosGanhos = 0
            ComCLS.PontosResgate = 0
            ComCLS.DescontoTrocaFidelidade = 0

            ' Drops the cached loyalty balance result and the flag marking it as printed, together
            ' with the points and double-points values above.
            FidelidadeWeb.saldoCliente.ConsultarSaldoResult = Nothing
            FidelidadeWeb.SaldoImpresso = False
            ComCLS.PontosDobroSemanaAniversario = False
            ' Called only after every field has been cleared, so it runs against the reset state.
            CarregaNumero()
            Exit Sub
        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the table box, restores the "Status" label and copies the picture from pboxSemMesa.
    ''' Errors here are ignored without a message.
    ''' </summary>
    Private Sub CancelaStatus()
        Try
            txtMesa.Text = Nullo
            txtStatusMesa.Text = "Status"
            pboxStatusMesa.Image = pboxSemMesa.Image
        Catch ex As Exception

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Clears every per-number value held in the Armazena* fields and the desk discount data in
    ''' ComCLS. The product list and totals are left to the caller.
    ''' </summary>
    Private Sub FrmClear()
        Try
            InicioPedido = False
            ArmazenaDeleteProduto = False
            txtMesa.Text = Nullo
            ArmazenaNPessoas = Nullo
            ' Set to False and then to True when the service charge is off, so it ends as the
            ' inverse of Config_Vendas_Cobrar_Servico.
            ArmazenaNoTaxa10 = False
            If Config.Config_Vendas_Cobrar_Servico = False Then
                ArmazenaNoTaxa10 = True
            End If
            ArmazenaOperadorConta = Nullo
            ArmazenaCodigoCliente = Nullo
            ArmazenaNomeCliente = Nullo
            ArmazenaLojaCliente = Nullo
            ArmazenaConsumacao = Nullo
            ArmazenaCartaoLiberado = False
            ArmazenaAtendente = Nullo
            ArmazenaNomeAtendente = Nullo
            ArmazenaTablita = Nullo
            ArmazenaCodigo = Nullo
            ArmazenaProduto = Nullo
            ArmazenaQuantidade = Nullo
            ArmazenaUmTerco = False
            ArmazenaObservacao = Nullo
            ArmazenaPromotor = Nullo
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = Nullo
            ArmazenaPrecoMaior = Nullo
            ArmazenaPreco = Nullo
            acrescimoFracionadoItem = 0
            ArmazenaPermitirVendaFracionada = False
            ArmazenaSubgrupo = Nullo
            ArmazenaEntregarNaMesa = Nullo
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = Nullo
            MesaFechada = False
            ComCLS.OperadorDesconto = Nullo 'limpando desconto 
            ComCLS.ExpliqueDesconto = Nullo
            ComCLS.ClienteDesconto = Nullo
            ComCLS.ValidadorDesconto = Nullo
            ArmazenaExigeObservacao = False
            ' A default-constructed Guid resets GuidVendaGravar to the Guid default value.
            Dim GuidVazio As New Guid()
            GuidVendaGravar = GuidVazio

            Exit Sub
        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the item being typed: code, price, quantity and item flags. It also blanks both
    ''' display labels, while the table, client, attendant and totals stay as they are.
    ''' </summary>
    Private Sub CancelaProduto()
        Try
            ArmazenaCodigo = Nullo
            ArmazenaProduto = Nullo
            ArmazenaQuantidade = Nullo
            ArmazenaPreco = Nullo
            acrescimoFracionadoItem = 0
            ArmazenaPrecoMaior = Nullo
            ArmazenaUmTerco = False
            ArmazenaObservacao = Nullo
            ArmazenaPromotor = Nullo
            ArmazenaPesavel = False
            ArmazenaQtdeMaxima = Nullo
            ArmazenaPermitirVendaFracionada = False
            ArmazenaSubgrupo = Nullo
            ArmazenaImpressoFiscal = False
            ArmazenaSerieFiscal = Nullo
            ArmazenaExigeObservacao = False
            lblExibicao.Text = Nothing
            lblExibicao2.Text = Nothing
            Exit Sub
        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clears only the quantity, so the chosen product stays ready for a new amount. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub FrmClearQTDE()
        Try
            ArmazenaQuantidade = Nothing
            Exit Sub
        Catch ex As Exception

            Exit Sub
        End Try
    End Sub

#End Region

End Class
