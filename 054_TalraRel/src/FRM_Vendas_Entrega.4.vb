' This partial form class opens the delivery sales window and turns caller readings from a serial
' device into customer lookups by phone. On load it registers the skin and adjusts menus for the
' system mode. It then calls FrmLoad, and when that returns False it stops Timer1 and closes the
' form. StartBinaDelivery reads the device and hands a usable number to
' ValidaClientePorTelefoneBina on the form's thread. That method cuts the phone digits out of the
' reading and submits them through AnalisaEnter. The flags PortaAberta and processando1 and the
' TimerBina timer are shared between these steps.
Imports InterfaceRepository
Imports System.Data.SqlClient
Imports GalreVia
Imports RenroNex
Imports DevExpress.XtraEditors
Imports System.Threading
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Reflection
Imports DevExpress.XtraBars

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "Form"

    Private Sub FRM_Vendas_Entrega_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
    End Sub

    ''' <summary>
    ''' Skin registration and the mode-specific menu changes run before FrmLoad. A False result from
    ''' FrmLoad means startup failed. AllowClose is set and Timer1 is disabled before Close, so no
    ''' further tick reaches a form that is closing.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal

        If Config.MODO_SISTEMA = ModoSistema.Restaurante_ComTerminal Then
            cboMenuPaf = menu1.AddMenuPaf(Me.barMenu, Me.bmrMenu, 6, 2)
        End If
        If Config.MODO_SISTEMA = ModoSistema.Lanchonete_Sem_Terminal Or Config.MODO_SISTEMA = ModoSistema.Quiosque_Delivery Then
            Me.btnMenuCaixaRelatorioComissoesECF.Caption = "Relatório de Comissões na Impressora"
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try

            ' Passing False runs the load in foreground mode, so its informational message boxes
            ' are shown.
            If FrmLoad(False) = False Then
                AllowClose = True
                ComCLS.FrmVenda = Nothing

                Timer1.Enabled = False
                Me.Close()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub
    ''' <summary>
    ''' Because the early exits sit inside the Try, the Finally block runs on every path, including
    ''' a missing identifier setting and an exception. It clears processando1 and re-enables
    ''' TimerBina each time.
    ''' </summary>
    Private Sub StartBinaDelivery()
        Try
            If Config.Config_Entrega_Identificador_Chamadas = "" Then
                GoTo t
            End If
            ' While PortaAberta is True, a number from an earlier reading is still being handled,
            ' so no new reading is taken.
            If PortaAberta = False Then


                Dim porta As New ReadHardwareArgs(50, Config.Config_Entrega_Identificador_Serial, 2400, "8", IO.Ports.StopBits.One)
                Dim BINAo = HardwareCommunicator.ReadBina(porta)

                If String.IsNullOrEmpty(BINAo) = False Then

                    ' The caller number is used only while the operation prompt reads "Telefone";
                    ' in any other state the reading is dropped. This runs on TimerBina_Tick's
                    ' thread, so the prompt is read and the number entered on the form's thread.
                    Select Case CStr(Me.Invoke(New Func(Of String)(Function() lblOperacoes.Text)))
                        Case "Telefone"
                            ' Invoke blocks until ValidaClientePorTelefoneBina returns, so
                            ' PortaAberta stays True for the whole lookup and is cleared right
                            ' after.
                            PortaAberta = True
                            Me.Invoke(New Action(Of String)(AddressOf ValidaClientePorTelefoneBina), BINAo)

                            PortaAberta = False
                            Exit Sub
                        Case Else
                            PortaAberta = False
                            Exit Sub
                    End Select
                End If
            End If

            Exit Sub
t:          Exit Sub
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

            ' Resetting the flag after a failure keeps later timer ticks able to read the port
            ' again.
            PortaAberta = False
        Finally
            processando1 = False
            Me.TimerBina.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The phone's start offset comes from the "BinaInicio" key of the "Entregas" INI section and
    ''' defaults to 3. Its end is the first "E" in the trimmed reading.
    ''' </summary>
    Private Sub ValidaClientePorTelefoneBina(RetornoBina As String)
        Dim ClasseFuncoesGerais As New ClasseFuncoesGerais()

        Dim Terceiro As Object
        Dim Segundo As Object
        Dim primeiro As Object

        Dim BinaInicio = ClasseFuncoesGerais.CampoRetornoINI("Entregas", "BinaInicio", "3", "C:\ms\misterchefnet\misterchefnet.ini")
        ' IndexOf returns -1 when there is no "E". The check below then replaces it with the
        ' trimmed length, so the number runs to the end of the reading.
        Dim BinaFim As String = RetornoBina.Trim.IndexOf("E")
        If Convert.ToInt32(BinaFim) < 0 Then BinaFim = RetornoBina.Trim.Length.ToString()
        Dim Telefone As String

        Telefone = Nothing
        Dim X As String = RetornoBina.Trim

        ' PadRight(3) pads readings shorter than three characters, so the three Substring calls
        ' cannot throw.
        primeiro = X.PadRight(3).Substring(0, 1)
        Segundo = X.PadRight(3).Substring(1, 1)
        Terceiro = X.PadRight(3).Substring(2, 1)
        If primeiro = "1" And Segundo = "0" And Terceiro = "0" Then
            ' A reading starting with "100" carries two extra characters, so the phone starts two
            ' places after BinaInicio and is two shorter. The number ends before the first "E", or
            ' at the end of the reading when there is none. With BinaInicio 3 and "E" at 14, this
            ' takes Substring(5, 9); the other branch takes Substring(3, 11).
            If Convert.ToInt32(BinaFim) >= Convert.ToInt32(BinaInicio) + 2 Then
                Telefone = X.Substring(Convert.ToInt32(BinaInicio) + 2, Convert.ToInt32(BinaFim) - Convert.ToInt32(BinaInicio) - 2)
            Else
                ' When the end falls before the computed start, the whole trimmed reading is used
                ' as the phone.
                Telefone = X
            End If
        Else
            If Convert.ToInt32(BinaFim) >= Convert.ToInt32(BinaInicio) Then
                Telefone = X.Trim.Substring((Convert.ToInt32(BinaInicio)), Convert.ToInt32(BinaFim) - Convert.ToInt32(BinaInicio))
            Else
                Telefone = X
            End If
        End If
        ' Readings of seven characters or fewer are ignored. The test uses the untrimmed length,
        ' so surrounding spaces count toward it.
        If RetornoBina.Length > 7 Then

            Dim RestoCampoInput As String

            RestoCampoInput = Telefone
            Me.txtInputDado.Text = RestoCampoInput
            ' A non-empty phone is submitted through AnalisaEnter(False), the same handling that
            ' the input box's Enter receives.
            If Me.txtInputDado.Text <> "" And Me.txtInputDado.TextLength > 0 Then
                'PERFORMAR ENTER
                AnalisaEnter(False)
            End If
        End If

    End Sub
#End Region

#Region "Metodos"


    ''' <summary>
    ''' The function returns True only when every step up to the end of the Try completes. Each GoTo
    ''' T and any logged exception leave Result False. A True ModoBackGround suppresses the
    ''' informational message boxes. The omitted argument is Nothing, which is False for a Boolean.
    ''' </summary>
    Public Function FrmLoad(Optional ByVal ModoBackGround As Boolean = Nothing) As Boolean
        Dim Result = False

        Try
            Me.Focus()

            If ComCLS.ConfiguracaoMrCHEF(False, True) = False Then
                Exit Function
            End If

            If Config.Config_Entrega_Central_de_Entrega_Habilitado = False Then
                itemBuscaLoja = ClasseFuncoesGerais.ConfigLoja
            Else
                itemBuscaLoja = ClasseFuncoesGerais.ConfigLoja
            End If

            CarregaInicio(ModoBackGround)
            Me.txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
            Timer1.Enabled = True
            TEFAtivado = False

            FrmErase()

            'carregar contador do terminal se for zerado deve entrar venda menor que zero
            itemNumero = 0 - C_dblCampo(Config.TerminalNumero)

            TimerBina.Enabled = True
            PortaAberta = False

            Me.txtOperador.Text = Config.ConfigUsuarioNome
            Me.lblBarraNomeProprietario.Text = Config.ConfigNomeFantasia

            ' When this check fails, loading is abandoned with False before any recovery of an
            ' earlier sale.
            If Pdv.Pdv.ProdutoCanceloF8(0, Config.TerminalNumero, ComCLS) = False Then
                Result = False
                GoTo T
            End If

            FidelidadeWeb.FidelidadeWebResgateDelete(GuidVendaGravar, False)

            'verificar se foi fechada incorretamente para retomar a venda
            If ComCLS.CorrigeVendaLoad(Config.ConexaoDados, itemNumero, Config.ConexaoDadosLocal, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, ComCLS.FrmVenda) = False Then
                Result = False
                GoTo T
            End If

            ' The paper alignment reminder appears only when every condition holds: no ECF, no
            ' terminal license, no NF-e emission, neither quick-service mode, and foreground
            ' loading.
            If ComCLS.UsandoECF = False And Licenca_Terminal_Lancamento = False And ComCLS.nfe_Emite = False And Config.MODO_SISTEMA <> ModoSistema.Quiosque_Delivery And Config.MODO_SISTEMA <> ModoSistema.Lanchonete_Sem_Terminal And ModoBackGround = False Then
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, Config.paf_nome)
            End If
            If Config.Config_Entrega_Identificador_Chamadas <> "" And ModoBackGround = False Then
                MsgBox("O identificador de chamadas está configurado !", MsgBoxStyle.Information, Config.paf_nome)
            End If
            MaximizarJanela()


            carregouForm = True

            ' Screens of 850x650 or smaller get the narrower 277 panel and hide the second logo.
            ' Larger screens get 377 and show it.
            If FrmSize() = True Then
                Panel2.Width = 277

                lblLogo2NFD.Visible = False
            Else
                Panel2.Width = 377

                lblLogo2NFD.Visible = True
            End If

            ' Assigning an empty ContextMenu replaces the input box's default right-click menu
            ' with one that has no items.
            txtInputDado.ContextMenu = New ContextMenu()

            ' The loyalty menus and checkboxes are enabled only when both the configuration and
            ' the license allow the web loyalty feature. Otherwise they are blocked and hidden.
            If Config.Config_Fidelidade_FidelidadeWeb = True And Config.Licenca_FidelidadeWeb Then
                If Config.Config_Fidelidade_ImprimirSaldo = True Then
                    FuncoesDados.DesbloqueiaMenu(Me.btnMenuImprimirSaldoFidelidade, Shortcut.ShiftF2)
                End If
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuVisualizaEnvioPontoPendente, Shortcut.None)
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuFidelidadeWeb, Shortcut.ShiftF1)
                Me.chkFidelidadeWeb.Visible = True
                Me.chkCpfNoCupomFiscal.Visible = True

            Else
                FuncoesDados.BloqueiaMenu(Me.btnMenuImprimirSaldoFidelidade)
                FuncoesDados.BloqueiaMenu(Me.btnMenuVisualizaEnvioPontoPendente)
                FuncoesDados.BloqueiaMenu(Me.btnMenuFidelidadeWeb)
                Me.chkFidelidadeWeb.Visible = False
                Me.chkCpfNoCupomFiscal.Visible = False
            End If

            If Config.Licenca_NFCe = False Then
                'NFCe
                FuncoesDados.BloqueiaMenu(Me.btnMenuInutilizarNotasNFCe)
            End If

            ' The comparison ignores case, so any TEF name other than "OUTROS" gets the
            ' cancellation caption.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                Me.btnMenuTEFADMGP.Caption = "Cancelamento TEF"
            Else
                Me.btnMenuTEFADMGP.Caption = "TEF ADM"
            End If

            Result = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
T:

        Return Result

    End Function

    ''' <summary>
    ''' The result is True only when both dimensions are within the limits: 800x600 gives True,
    ''' while 1024x600 gives False. If reading the screen throws, the empty Catch lets the function
    ''' end without a Return, and it yields the Boolean default, False.
    ''' </summary>
    Private Function FrmSize() As Boolean
        Dim Result = False
        Dim _W, _H As Integer

        Try
            _W = Screen.PrimaryScreen.Bounds.Width
            _H = Screen.PrimaryScreen.Bounds.Height

            If _W <= 850 And _H <= 650 Then
                Return True
            Else
                Return False
            End If


        Catch
        End Try
    End Function

#End Region


End Class
