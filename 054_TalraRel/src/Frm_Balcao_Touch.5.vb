' Drives a touch-screen sales form and prepares it before use. The constructor sizes the layout to
' the screen and writes a footer naming the fiscal mode and the terminal. The Load handler calls
' FrmLoad(True), which reads configuration, sets left- or right-hand layout from the operator's
' record, and arranges panels and buttons for the sale mode in ComCLS.FrmVenda. Modes containing
' "Simples" are handed off: the form picks a sector, rewrites FrmVenda, stops its timers and
' closes itself. Otherwise FrmLoad restores any pending sale for the terminal and clears the
' screen. A False result makes Load close the form.
Imports RenroNex
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.claSetores
Imports CalendarioMisterChefNet
Imports System.Data.SqlClient
Imports BellaTo
Imports RenbeTia
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports MenuPAF
Imports AxInterop.SHDocVw
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports RenroNex.FuncoesDadosSql
Imports Util
Imports RenroNex.FuncoesDadosVendas
Imports RenroNex.FuncoesDadosEstoque

Partial Public Class Frm_Balcao_Touch

    Inherits System.Windows.Forms.Form

    Private encerrandoTela As Boolean = False
    Dim UsarTEF As New ClasseTEF

    ''' <summary>
    ''' The resolution checks need InitializeComponent to have run first, because they resize
    ''' existing controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Order matters because any screen within 850x650 is also within 1024x768. An 800x600
        ' screen matches the first test. A 1024x768 screen fails the first test (1024 > 850) and
        ' matches the second. Anything larger than 1024x768 matches neither and keeps the designer
        ' layout.
        If FrmSize() Then
            IniciarTela800x600()
        ElseIf FrmSize1024_768() Then
            IniciarTela1024x768()
        End If

        ' The footer names the fiscal mode and shows TerminalNumero minus 31, so terminal 32
        ' appears as 1. A positive Licenca_TerminalServer value picks the "Terminal" wording; zero
        ' or negative picks "Cx".
        If ComCLS.UsandoECF Then
            If Util.Conversoes.Converters.CDbl2(Licenca_TerminalServer) > 0 Then
                lblRodapeVersaoAtual.Text = "Pririro Misterchef ECF - Terminal: " & (TerminalNumero - 31)
            Else
                lblRodapeVersaoAtual.Text = "Pririro Misterchef ECF - Cx: " & (TerminalNumero - 31)
            End If
        ElseIf Config.MODO_SISTEMA = ModoSistema.NFCe Then
            If Util.Conversoes.Converters.CDbl2(Licenca_TerminalServer) > 0 Then
                lblRodapeVersaoAtual.Text = "Pririro Misterchef NFC-e - Terminal: " & (TerminalNumero - 31)
            Else
                lblRodapeVersaoAtual.Text = "Pririro Misterchef NFC-e - Cx: " & (TerminalNumero - 31)
            End If
        ElseIf Config.MODO_SISTEMA = ModoSistema.SAT Then
            If Util.Conversoes.Converters.CDbl2(Licenca_TerminalServer) > 0 Then
                lblRodapeVersaoAtual.Text = "Pririro Misterchef S@T - Terminal: " & (TerminalNumero - 31)
            Else
                lblRodapeVersaoAtual.Text = "Pririro Misterchef S@T - Cx: " & (TerminalNumero - 31)
            End If
        Else
            If Util.Conversoes.Converters.CDbl2(Licenca_TerminalServer) > 0 Then
                lblRodapeVersaoAtual.Text = "Pririro Misterchef PED - Terminal: " & (TerminalNumero - 31)
            Else
                lblRodapeVersaoAtual.Text = "Pririro Misterchef PED - Cx: " & (TerminalNumero - 31)
            End If
        End If
    End Sub

    Private Function FrmSize1024_768() As Boolean
        FrmSize1024_768 = FrmSize(1024, 768)
    End Function
    Private Function FrmSize() As Boolean
        FrmSize = FrmSize(850, 650)
    End Function
    ''' <summary>
    ''' Returns True only when both the primary screen's width and height are at most X and Y. For
    ''' example, 1366x768 against 1024x768 gives False because the width is too large. Both
    ''' comparisons are evaluated because And does not short-circuit. Any exception reading the
    ''' screen leaves the result False.
    ''' </summary>
    Private Function FrmSize(ByVal X As Integer, ByVal Y As Integer) As Boolean
        Dim Bln As Boolean = False
        Try
            Dim Lar As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim Alt As Integer = Screen.PrimaryScreen.Bounds.Height


            If Lar <= X And Alt <= Y Then
                Bln = True
            Else
                Bln = False
            End If
        Catch ex As Exception
        End Try
        FrmSize = Bln
    End Function

    Dim AllowClose As Boolean = True
    ''' <summary>
    ''' Returns True when the form is ready, or when it has redirected to a plain sale mode and
    ''' closed itself. Returns False when configuration, the sector selector, the F8 cancel check or
    ''' the sale correction fails. An exception shows its message and falls through to Bln, which is
    ''' still False.
    ''' </summary>
    Function FrmLoad(ByVal First As Boolean) As Boolean
        Dim Bln As Boolean = False
        Try
            Dim Conexao As String

            ' Any nonzero license value selects the "Terminal" title here, while the constructor
            ' only does so for values above zero.
            If CDbl2(Licenca_TerminalServer) <> 0 Then
                Text = paf_nome & " - " & TextoVersao & " - ECF - Terminal: " & (TerminalNumero - 31)
            Else
                Text = paf_nome & " - " & TextoVersao & " - ECF - Cx: " & (TerminalNumero - 31)
            End If
            ' An offline terminal uses the local connection string. The handedness query and
            ' CorrigeVendaLoad below both use this choice.
            If FTPFlexivel.ComCLS.TerminalOffLine Then
                Conexao = ConexaoDadosLocal
            Else
                Conexao = ConexaoDados
            End If

            ' The clock label is filled right away in dd/MM/yy HH:mm format, and Timer1 is
            ' enabled, only on the first load.
            If First Then
                Timer1.Enabled = True
                lblHora.Text = Format(Now, "dd/MM/yy HH:mm")
            End If


            ' A configuration failure aborts before any layout or sale state is touched.
            If ComCLS.ConfiguracaoMrCHEF(False, True) = False Then Return False

            ' TEF is reset on every load. The supporter program state is reset only when its check
            ' is enabled.
            TEFAtivado = False
            If ComCLS.VerificarSocioTorcedor Then
                ComCLS.SocioTorcedor.ReiniciaSocioTorcedor()
            End If

            ' The footer is rewritten only on the first load. Here ECF, NFC-e and PED use a
            ' nonzero test, while S@T keeps the constructor's greater-than-zero test.
            If First Then
                If ComCLS.UsandoECF Then
                    If C_dblCampo(Licenca_TerminalServer) <> 0 Then
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef ECF - Terminal: " & (TerminalNumero - 31)
                    Else
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef ECF - Cx: " & (TerminalNumero - 31)
                    End If
                ElseIf Config.MODO_SISTEMA = ModoSistema.NFCe Then
                    If C_dblCampo(Licenca_TerminalServer) <> 0 Then
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef NFC-e - Terminal: " & (TerminalNumero - 31)
                    Else
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef NFC-e - Cx: " & (TerminalNumero - 31)
                    End If
                ElseIf Config.MODO_SISTEMA = ModoSistema.SAT Then
                    If Util.Conversoes.Converters.CDbl2(Licenca_TerminalServer) > 0 Then
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef S@T - Terminal: " & (TerminalNumero - 31)
                    Else
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef S@T - Cx: " & (TerminalNumero - 31)
                    End If
                Else
                    If C_dblCampo(Licenca_TerminalServer) <> 0 Then
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef PED - Terminal: " & (TerminalNumero - 31)
                    Else
                        lblRodapeVersaoAtual.Text = "Pririro Misterchef PED - Cx: " & (TerminalNumero - 31)
                    End If
                End If
            End If

            If First Then
                ' Three outcomes lead to FrmCanhotoDestro: a failed lookup, a value other than
                ' DESTRO or CANHOTO in ComCLS.Retorno1, or a valid value. The first two fall back
                ' to DESTRO. In every case TextoLado is set before the layout is applied.
                If ComCLS.ProcuraCampoBD1("Mão Touch Screen", Conexao, "SELECT [Mão Touch Screen] FROM [Funcionários] WHERE [Código Funcionário] = " & crtNumero(ConfigUsuarioCodigo) & " AND [Loja] = " & crtNumero(ComCLS.ConfigUsuarioLoja), False, True) = False Then
                    TextoLado = "DESTRO"
                    FrmCanhotoDestro()
                ElseIf ComCLS.Retorno1 <> "DESTRO" And ComCLS.Retorno1 <> "CANHOTO" Then
                    TextoLado = "DESTRO"
                    FrmCanhotoDestro()
                Else
                    TextoLado = ComCLS.Retorno1
                    FrmCanhotoDestro()
                End If
            End If

            ' InStr returns a position, so any nonzero position counts as True. The checks run in
            ' the order Mesa, Cartão, Entrega, Balcão, and the first match wins.
            If InStr(ComCLS.FrmVenda, "Simples") Then

                If InStr(ComCLS.FrmVenda, "Mesa") Then
                    ' The sector selector is skipped in two cases: the sector already selected has
                    ' a Tela containing "MESA", or there are no sectors for this screen.
                    ' Cancelling the selector makes FrmLoad return False.
                    Dim listaSetoresTemp As List(Of SetorTO) = DalSetores.ListarSetores("Mesa", ConfigUsuarioCodigo)

                    If Not GlobaisSetores.SetorSelecionado Is Nothing Then
                        If Not GlobaisSetores.SetorSelecionado.Tela.Contains("MESA") Then
                            If listaSetoresTemp.Count > 0 Then
                                If Not TelaSeletorVenda(True, Me, True, listaSetoresTemp) Then

                                    Return False
                                End If
                            End If
                        End If
                    Else
                        If listaSetoresTemp.Count > 0 Then
                            If Not TelaSeletorVenda(True, Me, True, listaSetoresTemp) Then

                                Return False
                            End If
                        End If
                    End If

                    ' FrmVenda is replaced by the bare mode name, so any text containing Simples
                    ' and Mesa becomes exactly "Mesa". Touch mode, Timer1 and m_TimerETD are
                    ' switched off before Close, so the closing form stops ticking.
                    Me.Hide()
                    ComCLS.FrmVenda = "Mesa"
                    ComCLS.UsandoTouch = False
                    Timer1.Enabled = False
                    m_TimerETD = False
                    Me.Hide()
                    Close()
                    Return True
                End If
                ' Same flow as the Mesa branch, filtered on the "CARTÃO" tag and the "Cartão"
                ' sector list.
                If InStr(ComCLS.FrmVenda, "Cartão") Then
                    Dim listaSetores As List(Of SetorTO) = DalSetores.ListarSetores("Cartão", ConfigUsuarioCodigo)
                    If Not GlobaisSetores.SetorSelecionado Is Nothing Then
                        If Not GlobaisSetores.SetorSelecionado.Tela.Contains("CARTÃO") Then
                            If listaSetores.Count > 0 Then
                                If Not TelaSeletorVenda(True, Me, True, listaSetores) Then

                                    Return False
                                End If
                            End If
                        End If
                    Else
                        If listaSetores.Count > 0 Then
                            If Not TelaSeletorVenda(True, Me, True, listaSetores) Then

                                Return False
                            End If
                        End If
                    End If

                    Me.Hide()
                    ComCLS.FrmVenda = "Cartão"
                    ComCLS.UsandoTouch = False
                    Timer1.Enabled = False
                    m_TimerETD = False
                    Me.Hide()
                    Close()
                    Return True
                End If

                ' Same flow as the Mesa branch for delivery, using the "ENTREGA" tag.
                If InStr(ComCLS.FrmVenda, "Entrega") Then
                    Dim listaSetores As List(Of SetorTO) = DalSetores.ListarSetores("Entrega", ConfigUsuarioCodigo)
                    If Not GlobaisSetores.SetorSelecionado Is Nothing Then
                        If Not GlobaisSetores.SetorSelecionado.Tela.Contains("ENTREGA") Then
                            If listaSetores.Count > 0 Then
                                If Not TelaSeletorVenda(True, Me, True, listaSetores) Then

                                    Return False
                                End If
                            End If
                        End If
                    Else
                        If listaSetores.Count > 0 Then
                            If Not TelaSeletorVenda(True, Me, True, listaSetores) Then

                                Return False
                            End If
                        End If
                    End If

                    Me.Hide()
                    ComCLS.FrmVenda = "Entrega"
                    ComCLS.UsandoTouch = False
                    Timer1.Enabled = False
                    m_TimerETD = False
                    Me.Hide()
                    Close()
                    Return True
                End If

                ' Same flow as the Mesa branch for counter sales, using the "BALCÃO" tag.
                If InStr(ComCLS.FrmVenda, "Balcão") Then
                    Dim listaSetores As List(Of SetorTO) = DalSetores.ListarSetores("Balcão", ConfigUsuarioCodigo)
                    If Not GlobaisSetores.SetorSelecionado Is Nothing Then
                        If Not GlobaisSetores.SetorSelecionado.Tela.Contains("BALCÃO") Then
                            If listaSetores.Count > 0 Then
                                If Not TelaSeletorVenda(True, Me, True, listaSetores) Then

                                    Return False
                                End If
                            End If
                        End If
                    Else
                        If listaSetores.Count > 0 Then
                            If Not TelaSeletorVenda(True, Me, True, listaSetores) Then

                                Return False
                            End If
                        End If
                    End If

                    Me.Hide()
                    ComCLS.FrmVenda = "Balcão"
                    ComCLS.UsandoTouch = False
                    Timer1.Enabled = False
                    m_TimerETD = False
                    Me.Hide()
                    Close()
                    Return True
                End If
                ' A Simples mode matching none of the four names leaves the form open but skips
                ' all the layout and sale steps below. SeletorTeladenovo records this.
                SeletorTeladenovo = True
                Return True
            Else
                SeletorTeladenovo = False

            End If

            ' Small screens, up to 850x650. Counter or contingency text gives the compact
            ' 123-pixel panel, where table, service and attendant fields are hidden. Other modes
            ' get 185 pixels, and the service field is shown only when service is charged.
            If FrmSize() Then
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0 Then
                    Panel1.Height = 123
                    lblServico.Visible = False
                    txtServico.Visible = False
                    lblOperacao.Visible = False
                    lblOperacao.Text = ComCLS.FrmVenda
                    txtMesa.Visible = False
                    ' The table field holds the negated terminal number, so terminal 32 becomes
                    ' -32. That is the same key passed to CorrigeVendaLoad below.
                    txtMesa.Text = -TerminalNumero
                    PbAtendenteCodigo.Visible = False
                    PbAtendenteNome.Visible = False
                    lblOperador.Text = "Op:"
                    txtOperador.Text = ConfigUsuarioNome
                    btnMudaOperador_FechaConta.Text = "Operador"
                    btnMudaOperador_FechaConta.ImageIndex = 4
                    btnPedido_IdentificaCliente.Text = "Cliente"
                    btnPedido_IdentificaCliente.ImageIndex = 10
                    btnMapa.Visible = False
                    btnDesconto.Visible = True
                    btnAdicional.Visible = True
                Else
                    If Not Config_Vendas_Cobrar_Servico Then
                        Panel1.Height = 185
                        lblServico.Visible = False
                        txtServico.Visible = False
                        txtServico.SendToBack()
                    Else
                        Panel1.Height = 185
                        lblServico.Visible = True
                        txtServico.Visible = True
                        txtServico.BringToFront()
                    End If
                    btnAdicional.Visible = True
                    lblCupons.Visible = False
                    lblOperacao.Visible = True
                    lblOperacao.Text = ComCLS.FrmVenda & ":"
                    txtMesa.Visible = True
                    txtMesa.Text = Nullo
                    PbAtendenteNome.Visible = True
                    lblOperador.Text = Nullo
                    txtOperador.Text = Nullo

                    btnMudaOperador_FechaConta.Text = "Fecha Conta"
                    btnMudaOperador_FechaConta.ImageIndex = 5
                    btnPedido_IdentificaCliente.Text = "Pedidos"
                    btnPedido_IdentificaCliente.ImageIndex = 11

                    btnMapa.Visible = True
                    btnDesconto.Visible = False
                End If
            Else
                ' On larger screens contingency comes from the ModoContingencia property rather
                ' than from a text search. The table layout uses 205 pixels and moves the loyalty
                ' offers button to (420, 6).
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or Me.ModoContingencia Then
                    Panel1.Height = 123
                    lblServico.Visible = False
                    txtServico.Visible = False
                    lblOperacao.Visible = False
                    lblOperacao.Text = ComCLS.FrmVenda
                    txtMesa.Visible = False
                    txtMesa.Text = -TerminalNumero
                    PbAtendenteCodigo.Visible = False
                    PbAtendenteNome.Visible = False
                    lblOperador.Text = "Operador:"
                    txtOperador.Text = ConfigUsuarioNome
                    btnMudaOperador_FechaConta.Text = "Operador"
                    btnMudaOperador_FechaConta.ImageIndex = 4
                    btnPedido_IdentificaCliente.Text = "Cliente"
                    btnPedido_IdentificaCliente.ImageIndex = 10
                    btnMapa.Visible = False
                    btnDesconto.Visible = True
                    btnAdicional.Visible = True
                Else
                    If Not Config_Vendas_Cobrar_Servico Then
                        Panel1.Height = 205
                        lblServico.Visible = False
                        txtServico.Visible = False
                        txtServico.SendToBack()
                    Else
                        Panel1.Height = 205
                        lblServico.Visible = True
                        txtServico.Visible = True
                        txtServico.BringToFront()
                    End If
                    btnAdicional.Visible = True
                    lblCupons.Visible = False
                    lblOperacao.Visible = True
                    lblOperacao.Text = ComCLS.FrmVenda & ":"
                    txtMesa.Visible = True
                    txtMesa.Text = Nullo
                    PbAtendenteNome.Visible = True
                    lblOperador.Text = Nullo
                    txtOperador.Text = Nullo

                    btnMudaOperador_FechaConta.Text = "Fecha Conta"
                    btnMudaOperador_FechaConta.ImageIndex = 5
                    btnPedido_IdentificaCliente.Text = "Pedidos"
                    btnPedido_IdentificaCliente.ImageIndex = 11

                    btnMapa.Visible = True
                    btnDesconto.Visible = False
                    btnOfertasFidelidadeWeb.Location = New Point(420, 6)
                End If
            End If
            ' The loyalty offers button is shown only when both the configuration flag and the
            ' license are on. Nothing here hides it again.
            If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                btnOfertasFidelidadeWeb.Visible = True
            End If

            If First Then FrmConfigBotao()

            ' InStr returns an Integer, and comparing it to False means comparing to 0, i.e. "not
            ' found". For "Mesa" the button is visible, enabled and labeled "Agrupa Mesas". For
            ' "Balcão" it is hidden and disabled.
            btnAgupaCartoes.Visible = InStr(UCase(ComCLS.FrmVenda), "BALC") = False And
                                      InStr(UCase(ComCLS.FrmVenda), "ENTREG") = False

            btnAgupaCartoes.Enabled = btnAgupaCartoes.Visible
            If InStr(UCase(ComCLS.FrmVenda), "MESA") <> 0 Then
                btnAgupaCartoes.Text = "Agrupa Mesas"
            ElseIf InStr(UCase(ComCLS.FrmVenda), "CART") <> 0 Then
                btnAgupaCartoes.Text = "Agrupa Cartões"
            End If

            ' A failed F8 product-cancel check for this terminal aborts the load.
            If Not Pdv.Pdv.ProdutoCanceloF8(0, TerminalNumero, ComCLS) Then Return False

            ' Any pending loyalty redemption tied to the current sale GUID is deleted before the
            ' sale is restored.
            FidelidadeWeb.FidelidadeWebResgateDelete(GuidVendaGravar, False)

            ' Restores the open sale keyed by the negated terminal number, using both the chosen
            ' and the local connection. A False result aborts the load.
            If ComCLS.CorrigeVendaLoad(Conexao, -TerminalNumero, ConexaoDadosLocal, ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, ConfigDataCaixa, CaixaNumero, ComCLS.FrmVenda) = False Then Return False
            Timer2.Interval = 1
            FrmErase(True)

            If First Then
                ' The paper alignment warning appears only on the first load, and only without a
                ' launch-terminal license or any of ECF, NF-e, NFC-e or SAT.
                If Not Licenca_Terminal_Lancamento AndAlso (ComCLS.UsandoECF = False And ComCLS.nfe_Emite = False And Not Config.MODO_SISTEMA = ModoSistema.NFCe And Not Config.MODO_SISTEMA = ModoSistema.SAT) Then
                    MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, paf_nome)
                End If
            End If

            ' BotaoGaveta, read from the INI file, decides whether this button is "Gaveta" or
            ' "Produtos".
            If Not BotaoGaveta Then
                btnCardapio.Text = "Produtos"
            Else
                btnCardapio.Text = "Gaveta"
            End If
            FrmTM()
            ZeraValorCombo()

            ' The fiscal menu button stays visible only in ECF mode.
            If Config.MODO_SISTEMA <> ModoSistema.ECF Then
                btnMenuFiscal.Visible = False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        FrmLoad = Bln
    End Function
    ''' <summary>
    ''' Shows the error-prevention dialog modally; Using disposes it afterwards. Exceptions are
    ''' swallowed, so the caller continues either way.
    ''' </summary>
    Private Sub TelaEvitaErro()
        Try
            Using balcao_evita As New Frm_Balcao_Touch_Evita_Erro
                balcao_evita.ShowDialog()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If FrmLoad succeeds through a Simples redirect, the form has already closed itself. If it
    ''' fails, the clock stops, FrmVenda is cleared and AllowClose2 is set before Close.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Verifica se pode continuar no BalcaoTouch
            If FrmLoad(True) = False Then
                Timer1.Enabled = False
                ComCLS.FrmVenda = Nothing
                AllowClose2 = True
                Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "Acoes Touch Balcão"
    ''' <summary>
    ''' The keyboard, payment, table map and special sale forms are created with this form and live
    ''' as long as it does.
    ''' </summary>
    Public FRM_Touch As New Frm_Teclado_Touch

    Public FRM1 As New FRM_Pagamento
    Public FRM2 As New FRM_Vendas_Mapa_Mesas
    Public FRM_Especial As New FRM_Vendas_Especiais

    ''' <summary>
    ''' True only when FrmLoad met a Simples mode that matched none of the four known names; FrmLoad
    ''' resets it to False for all other modes.
    ''' </summary>
    Public SeletorTeladenovo As Boolean = False
    Public tjCodigo As String = ""

    ''' <summary>
    ''' Read once per form instance from the INI file. A missing entry defaults to "0", which
    ''' converts to False.
    ''' </summary>
    Dim BotaoGaveta As Boolean = CBool(ConfigFile.Ler("Caixa", "Botao Gaveta Touch", "0", "C:\ms\misterchefnet\misterchefnet.ini"))

    Dim blnVendeItemTouch As Boolean = True
    Public comboDesconto As Combo = New Combo

    Public FidelidadeWebMetodos As New FidelidadeWebClasses.FidelidadeWebMetodos(ComCLS)
    Dim contadorDescontoTelaDeDesconto As Integer = 0
    Dim valorDescontoTelaDeDesconto As Decimal = 0.0
    Dim contadorDescontoProdutoCombo As Decimal = 0
    Dim valorDescontoProdutoCombo As Decimal = 0

    Dim ArmazenaID_Fracao As Integer = 0

    Public vendaAberta As Boolean = False
    Public setor As New SetorTO

#End Region

End Class
