' Lets the operator pick a sales screen (Mesa, Cartão, Entrega, Balcão, the Touch variants,
' Orçamento, Pedido Venda, Contingência), then checks licence, fiscal device and cash register
' before opening that screen. The same form also works as a sector picker: with PedeSetor set,
' frmLoad lists the user's sectors in place of screens, and EscolheTela stores the chosen one in
' GlobaisSetores.SetorSelecionado. Control runs from Load to frmLoad, which fills lstFuncao or
' auto-opens a preferred screen. It then goes to EscolheTela or a button handler, then
' TelaVerificaEscolhida, which may open a nested sector picker through ChamarSeletorSetor. The
' chosen screen is handed on through the shared FuncoesDados.ComCLS.FrmVenda and UsandoTouch
' values.
Imports ClassesMisterChefNet, ClassesMisterChefNet.Configuracoes, RenroNex.Extensions, System.ComponentModel

Public Class FRM_Seletor_Tela_Vendas
    ''' <summary>
    ''' When True, the form runs as a switcher: EscolheTela writes the chosen name into FrmVenda and
    ''' closes. It does not call TelaVerificaEscolhida, and frmLoad leaves out the screen that
    ''' FrmVenda already names, skipping the import, copy and preferred-screen steps.
    ''' </summary>
    Public frmScreen As Boolean
    Public TelaSelectSetor As ClassesMisterChefNet.SetorTO

    ''' <summary>
    ''' Sectors of the logged-in user, filled by ExisteSetor. A non-empty list makes FuncaoListaADD
    ''' mark matching screens with " +" and makes TelaVerificaEscolhida check the list before
    ''' opening anything.
    ''' </summary>
    Public m_listaTemp As New List(Of ClassesMisterChefNet.SetorTO)

    ''' <summary>
    ''' Preferred screen number read from the INI in frmLoad. Zero means no screen is opened on its
    ''' own, and 1 to 11 follow the same codes used in lstFuncao and EscolheTela.
    ''' </summary>
    Private frmInicio As Integer

    ''' <summary>
    ''' Sector-picker mode. When set before Load, frmLoad lists sectors, and TelaVerificaEscolhida
    ''' jumps straight to Final. TelaVerificaEscolhida and EscolheTela also set it when the chosen
    ''' screen carries sectors.
    ''' </summary>
    Public PedeSetor As Boolean
    ''' <summary>
    ''' Set to True by FrmClose when the user leaves a sector picker without choosing. The caller
    ''' reads it back from ChamarSeletorSetor and then closes itself as well.
    ''' </summary>
    Public frmFim As Boolean

    ''' <summary>
    ''' Owner form passed ByRef to every sale screen that TelaVerificaEscolhida opens.
    ''' </summary>
    Public frmOwner As Form

    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal

    ''' <summary>
    ''' Only created in Load when the system mode is PDV, so its Popup handler can fire only in that
    ''' mode.
    ''' </summary>
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

    ''' <summary>
    ''' The fiscal menu is attached before the skin assembly is registered and before frmLoad fills
    ''' the list, so everything in frmLoad runs after the bar menu exists.
    ''' </summary>
    Private Sub FRM_Seletor_Tela_Vendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'MENU FISCAL
        If Configuracoes.Config.MODO_SISTEMA = ModoSistema.PDV Then
            cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 1, 0)
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        frmLoad()

    End Sub

    ''' <summary>
    ''' Fills lstFuncao with "code, name" rows, or with sectors in PedeSetor mode, and selects the
    ''' first row. In normal mode it also runs the product and client import checks, the optional
    ''' local copy of server data, and the jump to the preferred screen. Any exception is written to
    ''' the error log and the list stays as far as it got.
    ''' </summary>
    Private Sub frmLoad()
        Dim ExisteSetorFrmCarregar As Boolean
        Dim Tipo As String
        Dim setorAtual As SetorTO
        Try
            Me.Text = "Pririro Chef - " & Config.TextoVersao

            ' Screen mode. The sector chosen earlier is cleared first, so a sale screen opened
            ' from here starts without a sector unless the nested picker sets one.
            If Not PedeSetor Then
                GlobaisSetores.SetorSelecionado = Nothing
                ' ExisteSetor is called with no screen name here. After it, ExisteSetorFrmCarregar
                ' becomes True only when the connection test fails, and that flag hides the
                ' entries that need the server.
                ExisteSetor()

                'TESTA CONEXAO
                If Not FuncoesDados.ComCLS.TestaConexao(FuncoesDados.ConexaoSemTimeOut) Then
                    ExisteSetorFrmCarregar = True
                ElseIf FuncoesDados.ComCLS.TerminalOffLine Then
                    ' A terminal marked offline whose connection now works cannot carry on: the
                    ' message is shown and End stops the whole application.
                    MsgBox("A conexão com o servidor foi reestabelecida." & vbNewLine & vbNewLine & "O sistema deve ser reiniciado.", 64 + 0, Config.paf_nome)
                    End
                End If 'FIM TESTA CONEXAO

                ' Codes 1 to 3 are added only while the server answers. Each entry is added only
                ' when FrmCaixaBloqueia returns False for its name, and FuncaoListaADD may append
                ' " +" when the user has sectors for it.
                If ExisteSetorFrmCarregar = False Then
                    If Not FrmCaixaBloqueia("Mesa") Then
                        FuncaoListaADD(lstFuncao, "1", "Mesa")
                    End If

                    If Not FrmCaixaBloqueia("Cartão") Then
                        FuncaoListaADD(lstFuncao, "2", "Cartão")
                    End If

                    If Not FrmCaixaBloqueia("Entrega") Then
                        FuncaoListaADD(lstFuncao, "3", "Entrega")
                    End If
                End If

                ' Balcão (4) and Balcão Touch (5) are left out only when the ECF model is "G-ECF"
                ' and the mode is not NFCe. For example, G-ECF in PDV mode hides both, while G-ECF
                ' in NFCe mode shows them.
                If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Or Config.MODO_SISTEMA = ModoSistema.NFCe Then

                    If Not FrmCaixaBloqueia("Balcão") Then
                        FuncaoListaADD(lstFuncao, "4", "Balcão")
                    End If

                    ' In switcher mode the screen already running is left out. FrmVenda "Balcão
                    ' Touch" drops code 5, "Mesa" drops 6 and "Cartão" drops 7, because
                    ' TelaVerificaEscolhida stores the Touch variants of Mesa and Cartão under
                    ' their plain names.
                    If frmScreen = False Then
                        If Not FrmCaixaBloqueia("Balcão Touch") Then
                            FuncaoListaADD(lstFuncao, "5", "Balcão Touch")
                        End If
                    Else
                        If FuncoesDados.ComCLS.FrmVenda <> "Balcão Touch" And Not FrmCaixaBloqueia("Balcão Touch") Then
                            FuncaoListaADD(lstFuncao, "5", "Balcão Touch")
                        End If
                    End If

                End If

                ' Mesa Touch and Cartão Touch need the server too, so they are also skipped when
                ' the connection test failed.
                If ExisteSetorFrmCarregar = False Then
                    If frmScreen = False Then
                        If Not FrmCaixaBloqueia("Mesa Touch") Then
                            FuncaoListaADD(lstFuncao, "6", "Mesa Touch")
                        End If
                    Else
                        If FuncoesDados.ComCLS.FrmVenda <> "Mesa" And Not FrmCaixaBloqueia("Mesa Touch") Then
                            FuncaoListaADD(lstFuncao, "6", "Mesa Touch")
                        End If
                    End If

                    If frmScreen = False Then
                        If Not FrmCaixaBloqueia("Cartão Touch") Then
                            FuncaoListaADD(lstFuncao, "7", "Cartão Touch")
                        End If
                    Else
                        If FuncoesDados.ComCLS.FrmVenda <> "Cartão" And Not FrmCaixaBloqueia("Cartão Touch") Then
                            FuncaoListaADD(lstFuncao, "7", "Cartão Touch")
                        End If
                    End If
                End If

                ' Contingency codes 10 and 11 appear only outside switcher mode. They need getPed
                ' and Licenca_BalcaoBNF True, no NFC-e and no SAT licence, and a PAF check result
                ' that is neither BloqueioPaf763 nor FatorVencido. The empty Then branch is the
                ' blocked case.
                If frmScreen = False Then
                    If FuncoesDados.getPed() = True And FuncoesDados.Licenca_BalcaoBNF = True And Config.Licenca_NFCe = False And Config.Licenca_SAT = False Then
                        If FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.BloqueioPaf763 Or FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.FatorVencido Then

                        Else
                            If Not FrmCaixaBloqueia("Contingência") Then
                                FuncaoListaADD(lstFuncao, "10", "Contingência")
                            End If
                        End If
                    End If
                End If

                If frmScreen = False Then
                    If FuncoesDados.getPed() = True And FuncoesDados.Licenca_BalcaoBNF = True And Config.Licenca_NFCe = False And Config.Licenca_SAT = False Then
                        If FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.BloqueioPaf763 Or FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.FatorVencido Then

                        Else
                            If Not FrmCaixaBloqueia("Contingência Touch") Then
                                FuncaoListaADD(lstFuncao, "11", "Contingência Touch")
                            End If
                        End If
                    End If
                End If

                ' Items.Count is used as a Boolean here, so any non-zero count selects and scrolls
                ' to the first row.
                If lstFuncao.Items.Count Then
                    lstFuncao.EnsureVisible(0)
                    lstFuncao.Items.Item(0).Selected = True
                End If

                ' Start-up work that only runs in the first, non-switcher instance. AjusteProduto
                ' and the data copy both need the server, so they are skipped when the connection
                ' test failed.
                If Not frmScreen Then
                    Call TelaImportaProduto(True) 'Checa Exportar
                    Call TelaImportaCliente(True) 'Checa Exportar
                    If ExisteSetorFrmCarregar = False Then
                        FuncoesDados.AjusteProduto()
                    End If

                    ' The copy runs only when local copy is enabled and the data server name
                    ' differs, ignoring case, from dtSourceMDB. A failed copy only shows a
                    ' message, and loading goes on.
                    If Config.Config_Controle_Copia_Dados_Local = True And UCase(Config.ServidorDados).Equals(UCase(Config.dtSourceMDB)) = False Then
                        If ExisteSetorFrmCarregar = False Then
                            If baseCopia(Config.ServidorDados, Config.BancoDados, Config.BancoDadosLocal) = False Then
                                MsgBox("Ocorreu um erro ao copiar os dados do servidor!", MsgBoxStyle.Critical, Config.paf_nome)
                            End If
                        End If
                    End If
                End If

                If Not frmScreen Then
                    If Config.MODO_SISTEMA = ModoSistema.PDV Or Config.MODO_SISTEMA = ModoSistema.LojaVirtual Or Config.MODO_SISTEMA = ModoSistema.SAT Then
                        ' PDV, LojaVirtual and SAT read "Tela Preferida" with default "1", so Mesa
                        ' opens by default. Other modes read "Tela Preferida PED" with default
                        ' "0", so nothing opens by default. The text is converted through CDbl2
                        ' and stored as Integer.
                        frmInicio = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("Caixa", "Tela Preferida", "1", "C:\Ms\Misterchefnet\Misterchefnet.ini"))
                    Else
                        frmInicio = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("Caixa", "Tela Preferida PED", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini"))
                    End If

                    ' IniciarSocioTorcedor must return True before any preferred screen opens. If
                    ' it returns False, frmLoad stops, with the list already filled.
                    If frmInicio <> 0 Then
                        If IniciarSocioTorcedor(Me, True) = False Then
                            Exit Sub
                        End If

                        ' Numbers map to the same screen names as the list codes. 8 and 9
                        ' (Orçamento, Pedido Venda) can only be reached this way or by their
                        ' buttons, because frmLoad never adds them to lstFuncao.
                        Select Case frmInicio
                            Case 1
                                Call TelaVerificaEscolhida("Mesa", True, frmOwner)
                            Case 2
                                Call TelaVerificaEscolhida("Cartão", True, frmOwner)
                            Case 3
                                Call TelaVerificaEscolhida("Entrega", True, frmOwner)
                            Case 4
                                Call TelaVerificaEscolhida("Balcão", True, frmOwner)
                            Case 5
                                Call TelaVerificaEscolhida("Balcão Touch", True, frmOwner)
                            Case 6
                                Call TelaVerificaEscolhida("Mesa Touch", True, frmOwner)
                            Case 7
                                Call TelaVerificaEscolhida("Cartão Touch", True, frmOwner)
                            Case 8
                                Call TelaVerificaEscolhida("Orçamento", True, frmOwner)
                            Case 9
                                Call TelaVerificaEscolhida("Pedido Venda", True, frmOwner)
                            Case 10
                                ' For the contingency screens the preferred-screen path rechecks
                                ' getPed, Licenca_BalcaoBNF and BloqueioPaf763. Any other number
                                ' does nothing.
                                If FuncoesDados.getPed() = True And FuncoesDados.Licenca_BalcaoBNF = True And FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII <> BloqueioPaf.BloqueioPaf763 Then
                                    Call TelaVerificaEscolhida("Contingência", True, frmOwner)
                                End If
                            Case 11
                                If (FuncoesDados.getPed() = True And FuncoesDados.Licenca_BalcaoBNF = True And FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII <> BloqueioPaf.BloqueioPaf763) Then
                                    Call TelaVerificaEscolhida("Contingência Touch", True, frmOwner)
                                End If
                        End Select
                    End If
                End If

                ' With no preferred screen, IniciarSocioTorcedor is still called, but only its
                ' False result matters here.
                If frmInicio = 0 Then
                    If IniciarSocioTorcedor(Me, True) = False Then
                        Exit Sub
                    End If
                End If
            Else
                ' Sector mode takes the first word of FrmVenda in upper case as the screen type.
                ' For example, "Balcão Touch" gives "BALCÃO" and "Mesa" gives "MESA".
                If FuncoesDados.ComCLS.FrmVenda.IndexOf(" ") < 0 Then
                    Tipo = FuncoesDados.ComCLS.FrmVenda.ToUpper()
                Else
                    Tipo = FuncoesDados.ComCLS.FrmVenda.Substring(0, FuncoesDados.ComCLS.FrmVenda.IndexOf(" ")).ToUpper()
                End If

                ' A nested picker made by ChamarSeletorSetor starts with an empty list, so it
                ' always loads the sectors for Tipo here.
                If m_listaTemp.Count = 0 Then
                    ExisteSetor(Tipo) 'função para buscar todos os setores e trazer apenas os relacionados ao usuário logado e ao tipo da frmLoad
                End If
                ' Each sector row uses the sector ID as the code column and keeps the SetorTO in
                ' Tag, which EscolheTela reads back.
                For Each setorAtual In m_listaTemp.ToArray
                    Call FuncaoListaADDSetor(lstFuncao, setorAtual.ID, setorAtual.Setor, setorAtual)
                Next
                lblHFuncao.Text = "Setores"

                If lstFuncao.Items.Count Then
                    lstFuncao.EnsureVisible(0)
                    lstFuncao.Items.Item(0).Selected = True
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces m_listaTemp with the sectors DalSetores.ListarSetores returns for the given screen
    ''' name and the current user code. Because Tela is ByRef, the caller's variable also receives
    ''' the mapped value.
    ''' </summary>
    Private Sub ExisteSetor(Optional ByRef Tela As String = Nothing)
        Dim dalSt As New ClassesMisterChefNet.claSetores.DalSetores
        ' Contingency sells through Balcão, so "CONTINGÊNCIA" is looked up as "BALCÃO". The
        ' comparison is case-sensitive, so only the upper-case form is mapped.
        Tela = IIf(Tela = "CONTINGÊNCIA", "BALCÃO", Tela)
        Me.m_listaTemp = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores(Tela, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioCodigo)
        If Me.m_listaTemp.Count > 0 Then
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' True when any loaded sector's Tela, in upper case, is contained in the upper-cased screen
    ''' name. For example, a sector with Tela "MESA" matches both "Mesa" and "Mesa Touch". With no
    ''' sectors it returns False.
    ''' </summary>
    Private Function ValidaSetor(ByVal tipoTela As String) As Boolean
        Dim setorAtual As ClassesMisterChefNet.SetorTO
        For Each setorAtual In m_listaTemp.ToArray
            If tipoTela.ToUpper.Contains(setorAtual.Tela.ToUpper) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Escape goes through FrmClose, so it does nothing while btnBalcao is disabled.
    ''' </summary>
    Private Sub FRM_Seletor_Tela_Vendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call FrmClose()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing is allowed only while btnBalcao is enabled, which bloqueia turns off during the ECF
    ''' check. In sector mode frmFim is set first so that ChamarSeletorSetor's caller knows no
    ''' sector was chosen.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If btnBalcao.Enabled = True Then
                If PedeSetor Then
                    frmFim = True
                    Me.Close()
                Else
                    Me.Close()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each screen button calls TelaVerificaEscolhida with its screen name and telaSeletorVenda
    ''' True. Errors that escape are dropped here.
    ''' </summary>
    Private Sub btnMesas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMesas.Click
        Try
            Call TelaVerificaEscolhida("Mesa", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCartoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCartoes.Click
        Try
            Call TelaVerificaEscolhida("Cartão", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBalcao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBalcao.Click
        Try
            Call TelaVerificaEscolhida("Balcão", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelivery.Click
        Try
            Call TelaVerificaEscolhida("Entrega", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBalcaoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBalcaoTouch.Click
        Try
            Call TelaVerificaEscolhida("Balcão Touch", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMesaTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMesaTouch.Click
        Try
            Call TelaVerificaEscolhida("Mesa Touch", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCartaoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCartaoTouch.Click
        Try
            Call TelaVerificaEscolhida("Cartão Touch", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates the chosen screen and stores it in FrmVenda and UsandoTouch, optionally asking for
    ''' a sector. It checks ECF, TEF, NFC-e, SAT, internal security and the cash register, then runs
    ''' the sale screen loop. Returns True after the loop or for NFe, and False on every early exit.
    ''' The Finally block hides and closes this form on every way out of the Try.
    ''' </summary>
    Public Function TelaVerificaEscolhida(ByVal Tela As String, ByVal telaSeletorVenda As Boolean, ByRef owner As Form) As Boolean
        Dim Gaveta As Boolean,
        Caixa As String,
        sqlBloqueio As String,
        m_tefPROC As ClassesMisterChefNet.ITEFCommunicator = Nothing,
        dadosMDB As DataSet,
        Tefexpct As ClassesMisterChefNet.TEFException,
        resultado As ClassesMisterChefNet.ResultadoTransacaoTEF
        ' Assigning Nothing to a Boolean result gives False, which is what every Exit Function
        ' below returns.
        TelaVerificaEscolhida = Nothing
        Try
            ' In PDV, LojaVirtual and SAT modes a screen without an ECF licence is still allowed
            ' when the terminal has Licenca_Terminal_Lancamento or getPed is True.
            If Config.MODO_SISTEMA = ModoSistema.PDV Or Config.MODO_SISTEMA = ModoSistema.LojaVirtual Or Config.MODO_SISTEMA = ModoSistema.SAT Then
                If Not TemLicencaECF(Tela) And Not Licenca_Terminal_Lancamento And Not FuncoesDados.getPed Then
                    MsgBox("Sua licença de uso não possui o módulo " + Tela + " habilitado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            ' In sector-picker mode none of this runs: the Else branch jumps to Final, and Finally
            ' closes the form.
            If Not PedeSetor Then
                Dim SetorEscolhido, TExto As Object
                ' The list check only happens when the user has sectors. Without sectors any
                ' screen name is accepted, even one not shown in lstFuncao.
                If m_listaTemp.Count > 0 Then
                    SetorEscolhido = String.Empty
                    ' A " +" suffix means the screen has sectors. The requested screen's text with
                    ' the suffix is then searched, and PedeSetor makes the sector selector open
                    ' after FrmVenda is set.
                    If telaSeletorVenda AndAlso ProcuraTextoLista(Tela & " +") Then
                        SetorEscolhido = Tela & " +"
                        PedeSetor = True
                    End If
                    TExto = IIf(SetorEscolhido <> String.Empty, SetorEscolhido, Tela)
                    ' The text must match a list row exactly. An empty list gives the "all
                    ' disabled" message, and any other miss gives the licence message.
                    If ProcuraTextoLista(TExto) = True Then
                        Me.Cursor = Cursors.WaitCursor
                    Else
                        If lstFuncao.Items.Count = 0 Then
                            MsgBox("Todas as telas de vendas estão desabilitadas !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        Else
                            MsgBox("A tela de vendas escolhida não está habilitada em sua licença !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
                ' Touch variants of Mesa and Cartão are stored under the plain name with
                ' UsandoTouch True, while Balcão Touch and Contingência Touch keep their full
                ' names. Orçamento and Pedido Venda become "Orcamento" and "PedidoVenda", which
                ' the dispatch below matches. Any other name leaves FrmVenda as it was.
                Select Case Tela
                    Case "Mesa"
                        FuncoesDados.ComCLS.FrmVenda = "Mesa"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Cartão"
                        FuncoesDados.ComCLS.FrmVenda = "Cartão"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Entrega"
                        FuncoesDados.ComCLS.FrmVenda = "Entrega"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Balcão"
                        FuncoesDados.ComCLS.FrmVenda = "Balcão"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Balcão Touch"
                        FuncoesDados.ComCLS.FrmVenda = "Balcão Touch"
                        FuncoesDados.ComCLS.UsandoTouch = True
                    Case "Mesa Touch"
                        FuncoesDados.ComCLS.FrmVenda = "Mesa"
                        FuncoesDados.ComCLS.UsandoTouch = True
                    Case "Cartão Touch"
                        FuncoesDados.ComCLS.FrmVenda = "Cartão"
                        FuncoesDados.ComCLS.UsandoTouch = True
                    Case "Orçamento"
                        FuncoesDados.ComCLS.FrmVenda = "Orcamento"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Pedido Venda"
                        FuncoesDados.ComCLS.FrmVenda = "PedidoVenda"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Contingência"
                        FuncoesDados.ComCLS.FrmVenda = "Contingência"
                        FuncoesDados.ComCLS.UsandoTouch = False
                    Case "Contingência Touch"
                        FuncoesDados.ComCLS.FrmVenda = "Contingência Touch"
                        FuncoesDados.ComCLS.UsandoTouch = True
                    Case "NFe"
                        FuncoesDados.ComCLS.FrmVenda = "NFe"
                        FuncoesDados.ComCLS.UsandoTouch = False
                End Select

                ' The nested picker runs while this form is hidden. If the user backs out, frmFim
                ' is True and nothing is opened. Otherwise the chosen sector is in
                ' GlobaisSetores.SetorSelecionado for the sale screens.
                If PedeSetor And m_listaTemp.Count > 0 Then
                    Me.Hide()
                    frmFim = ChamarSeletorSetor()

                    If frmFim = True Then
                        Me.Close()

                        Exit Function
                    End If
                End If

                ' PDV with ECF licence needs frmECF to finish its check before going on. G-ECF
                ' then also syncs the clock with the server.
                If Config.MODO_SISTEMA = ModoSistema.PDV AndAlso TemLicencaECF(Tela) Then
                    If Not frmECF() Then
                        Exit Function
                    End If
                    If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                        FuncoesDados.ComCLS.AjusteRelogioServidorGECF()
                    End If
                End If
                If (Config.MODO_SISTEMA = ModoSistema.LojaVirtual Or Config.MODO_SISTEMA = ModoSistema.SAT) Then

                    ' Pending TEF transactions are checked only when the TEF licence is active and
                    ' TEF is not dedicated. If the factory throws a TEFException, m_tefPROC stays
                    ' Nothing and the check is skipped without a message.
                    If Licenca_TEF = True And Config.Config_Perifericos_TEF_Dedicado = False Then
                        Try
                            m_tefPROC = ClassesMisterChefNet.TEFFactory.GetInstance()
                        Catch tefEx As ClassesMisterChefNet.TEFException
                            Tefexpct = tefEx
                        End Try

                        If (m_tefPROC IsNot Nothing) Then
                            resultado = m_tefPROC.VerificarPendencias()

                            If (resultado IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(resultado.MensagemOperador)) Then

                                If (resultado.Sucesso) Then
                                    MsgBox(resultado.MensagemOperador, MsgBoxStyle.Information, "TEF")
                                Else
                                    MsgBox(resultado.MensagemOperador, MsgBoxStyle.Critical, "TEF")
                                End If
                            End If
                        End If
                    End If

                    If Config.MODO_SISTEMA = ModoSistema.LojaVirtual Then

                        'VERIFICAR SE EXISTE NUMERO DE NOTA NA INICIALIZACAO
                        Dim strsql As [String] = "SELECT NumeroSerie_NFCe, NumeroNotaAtual_NFCe FROM NFe "
                        ' CampoOptional reads series and current number from the local NFe table
                        ' into Retorno1 and Retorno2. A blank in either blocks sales, unless the
                        ' terminal is a launch-only terminal.
                        If FuncoesDados.ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, strsql, False, False, "NumeroSerie_NFCe", "NumeroNotaAtual_NFCe", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then
                            If Not Licenca_Terminal_Lancamento Then
                                If String.IsNullOrWhiteSpace(FuncoesDados.ComCLS.Retorno1) Or String.IsNullOrWhiteSpace(FuncoesDados.ComCLS.Retorno2) Then
                                    MsgBox("O número atual da nota e série da NFC-e não constam na configuração (Aba NFC-e)." & vbCrLf & "Para vender é necessário cadastrá-los!", MsgBoxStyle.Exclamation, Config.paf_nome)
                                    Exit Function
                                End If
                            End If
                        End If
                    End If
                End If

                ' SAT status problems are only shown as information and never stop the sale.
                If Config.MODO_SISTEMA = ModoSistema.SAT Then
                    If Not Licenca_Terminal_Lancamento Then
                        Try
                            ChecarSAT()
                        Catch satEx As ElroTor.Exceptions.SatException
                            MessageBox.Show(Me, satEx.Mensagem, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Catch exSat As Exception
                            MessageBox.Show(Me, exSat.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Try
                    End If
                End If

                ' A failed internal security check ends the application through End.
                If VerificaSegurancaInterna(Me) = False Then
                    End
                    Exit Function
                End If

                ' The form is hidden and made fully transparent before the cash-register dialogs
                ' and sale screens take over.
                Me.Hide()
                Me.Opacity = 0

                'CAIXA
                If Not FuncoesDados.ComCLS.ProcuraCampoBD15("Contador", "Finalizado", "Data/Hora Fechamento", _
                "Data/Hora Abertura", "Período Abertura", "Nº Caixa", _
                "",
                "",
                "",
                "",
                "",
                "",
                "",
                "",
                "",
                 Config.ConexaoDadosLocal, _
                    "Execute Selecao_Vendas_Verifica_Caixa_Finalizado", False, True) Then
                    ' The register query returns, in order, Contador, Finalizado, closing time,
                    ' opening time, period and register number in Retorno1 to Retorno6. A failed
                    ' query stops here with False.
                    TelaVerificaEscolhida = False

                    Exit Function
                End If

                ' The last closing time is kept because the opening query below overwrites
                ' Retorno1 to Retorno3.
                Caixa = FuncoesDados.ComCLS.Retorno3

                ' A register with a counter but Finalizado False was not closed properly. Style 36
                ' is Question plus YesNo and 6 is Yes, so answering Yes loads that register's
                ' date, period and unified flag into Config and opens the closing screen.
                If Not FuncoesDados.ComCLS.Retorno1 = "" Then
                    If Not CBool(FuncoesDados.ComCLS.Retorno2) Then
                        If MsgBox("ATENÇÃO !!!" & Chr(13) & "O fechamento de caixa numero " & FuncoesDados.ComCLS.Retorno1 & " nao foi finalizado corretamente, feche o caixa novamente, caso contrario o caixa sera acumulado de um periodo para o outro." & Chr(13) & "Fechar este caixa agora ?", 36, Config.paf_nome) = 6 Then
                            Config.ConfigDataCaixa = FuncoesDados.ComCLS.Retorno4
                            Config.ConfigPeriodo = FuncoesDados.ComCLS.Retorno5
                            Config.ConfigCxUnificado = FuncoesDados.ComCLS.Retorno6
                            FuncoesDados.TelaCaixaFechamento()

                            Exit Function
                        End If
                    End If
                End If

                ' Opening date, period and unified flag of the current register. An empty
                ' ConfigDataCaixa afterwards means no register is open.
                If Not FuncoesDados.ComCLS.ProcuraCampoBD5("Data/Hora Abertura", "Período Abertura", "Nº Caixa", "", "", Config.ConexaoDadosLocal, "Execute Fita_Caixa_Seleciona_Dados_Abertura", False) Then
                    TelaVerificaEscolhida = False

                    Exit Function
                End If

                Config.ConfigDataCaixa = FuncoesDados.ComCLS.Retorno1
                Config.ConfigPeriodo = FuncoesDados.ComCLS.Retorno2
                Config.ConfigCxUnificado = FuncoesDados.ComCLS.Retorno3

                ' With no open register, a last closing time later than now means the clock is
                ' behind, and selling is refused.
                If Config.ConfigDataCaixa = "" And Not Caixa = "" Then
                    If CDate(Caixa) > Now Then
                        MsgBox("Data de abertura de caixa anterior a data do ultimo fechamento !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function
                    End If
                End If

                Gaveta = False

                ' No open register: the drawer is handled and the Verifica_Bloqueio_Caixa
                ' procedure is checked. It runs on the local database when the terminal is offline
                ' and on the server database otherwise.
                If Config.ConfigDataCaixa = "" Then
                    Gaveta = True
                    GavetaDinheito(False)
                    Dim bd As String
                    sqlBloqueio = String.Empty
                    sqlBloqueio = "Execute [Verifica_Bloqueio_Caixa] @Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja

                    dadosMDB = New DataSet

                    If FuncoesDados.ComCLS.TerminalOffLine = True Then
                        bd = Config.ConexaoDadosLocal
                    Else
                        bd = Config.ConexaoDados
                    End If

                    dadosMDB = FuncoesDados.ComCLS.RetornaDataSet(bd, sqlBloqueio, False, True)

                    ' The procedure's first column of the first row is a message. Empty means the
                    ' register may be opened, and any text is shown and blocks the sale.
                    Dim _Msg As String = CStr(dadosMDB.Tables(0).Rows(0)(0))

                    If Not _Msg.Equals("") Then
                        MsgBox(_Msg)

                        Return False
                    Else

                        ' If the opening screen returns False, the drawer is handled again and
                        ' False is returned.
                        Dim _TelaAberta As Boolean = TelaAbreCaixa()

                        If Not _TelaAberta Then
                            ControleGaveta()

                            Return False
                        End If

                    End If

                Else

                    ' A register opened in the future, compared with Now, blocks the sale.
                    If CDate(Config.ConfigDataCaixa) > Now Then
                        MsgBox("Data atual anterior a data de abertura do caixa !", MsgBoxStyle.Exclamation, Config.paf_nome)

                        Exit Function
                    End If

                    ' Only a register opened on an earlier day is checked. For example, opened
                    ' yesterday at 08:00 and now 09:00 gives 25 hours, so closing is forced.
                    ' Opened yesterday at 22:00 and now 09:00 gives 11 hours, so the user is asked
                    ' whether to accumulate, and No opens the closing screen.
                    If CDate(DateValue(Config.ConfigDataCaixa)) < CDate(DateValue(CStr(Now))) Then
                        If DateDiff(DateInterval.Hour, CDate(Config.ConfigDataCaixa), [Now]) >= 24 Then
                            MsgBox("O caixa está aberto a mais de 24 horas, é necessário fechá-lo para prosseguir !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            FuncoesDados.TelaCaixaFechamento()

                            Exit Function
                        Else
                            If MsgBox("Data atual diferente da data de abertura do caixa." & Chr(13) & "Acumular o movimento anterior com a data atual ?", MsgBoxStyle.Question + 4, Config.paf_nome) = MsgBoxResult.No Then
                                FuncoesDados.TelaCaixaFechamento()

                                Exit Function
                            End If
                        End If
                    End If

                    ' The time part is dropped, so ConfigDataCaixa holds midnight of the opening
                    ' day from here on.
                    Dim __Loop As DateTime = CDate(Config.ConfigDataCaixa)
                    'Mudando Hora da Data de Abertura para evitar erro de modificar a segunda
                    Config.ConfigDataCaixa = __Loop.Date
                End If

                ' On G-ECF the clock sync may run a second time, since it already ran after the
                ' ECF check.
                If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                    FuncoesDados.ComCLS.AjusteRelogioServidorGECF()
                End If

                ' The Gaveta flag stops GavetaDinheito from running twice when the open-register
                ' branch already called it.
                If Gaveta = False And Not Licenca_Terminal_Lancamento And Not getPed() And Not Config.MODO_SISTEMA = ModoSistema.PED Then
                    GavetaDinheito(False)
                End If

                ' ControleGaveta is skipped for PED, and any error from it is ignored so the sale
                ' screen still opens.
                If getPed() = False And Not Config.MODO_SISTEMA = ModoSistema.PED Then
                    Try
                        ControleGaveta()
                    Catch ex As Exception

                    End Try
                End If

' Dispatch loop: each pass opens the screen named by FrmVenda. When that screen returns, the loop
' repeats unless FrmVenda is empty or was "NFe", so a sale screen can hand control to another one
' by changing FrmVenda.
VerificaFrmVenda:

                Select Case FuncoesDados.ComCLS.FrmVenda
                    Case "Entrega"
                        FuncoesDados.FrmVendaEntrega(owner, modoEmergencial)
                    Case "Orcamento"
                        FuncoesDados.FrmOrcamento(owner)
                    Case "PedidoVenda"
                        FuncoesDados.FrmPedidoVenda(owner)
                    ' The LancamentoManual names are never set by this form. They can only reach
                    ' the loop through FrmVenda values set elsewhere, and they choose the Touch or
                    ' standard counter screen with the manual-entry flag.
                    Case "Balcão", "Balcão Touch", "LancamentoManual", "LancamentoManualTouch"
                        ' In emergency mode counter sales do not open. FrmVenda is cleared so the
                        ' loop ends. When the PAF check reports BloqueioPaf763 or EcfDesligado,
                        ' the user is told and may open the menu screen for consultation only.
                        If modoEmergencial = True Then
                            If (FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.BloqueioPaf763 Or FuncoesDados.ComCLS.VerificaBloqueioPafRequisitoXXVIII = BloqueioPaf.EcfDesligado) Then
                                FuncoesDados.ComCLS.FrmVenda = ""
                                MsgBox("ECF desligado ou sem comunicação:" & vbCr & vbCr & "1 - Verifique se o cabo esta conectado corretamente;" & vbCr _
                                     & "2 - Verifique se existe alguma outra impressora ou dispositivo configurado para a mesma serial;" & vbCr _
                                     & "3 - Verifique se esta selecionado o modelo correto na configuração (confira a serial da configuração).", vbExclamation, Config.paf_nome)
                                If MessageBox.Show(Me, "ECF desligado ou sem comunicação. Não será possível acessar o PDV em modo de vendas. Deseja acessar o sistema em modo de consultas?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                    TelaCardapio(0, "Cardápio", False, False, False, False, String.Empty, 0, True)
                                End If
                            Else
                                FuncoesDados.ComCLS.FrmVenda = ""
                            End If
                        Else
                            If FuncoesDados.ComCLS.FrmVenda = "Balcão Touch" Or FuncoesDados.ComCLS.FrmVenda = "LancamentoManualTouch" Then
                                FuncoesDados.FrmVendaScreen(owner, GlobaisSetores.SetorSelecionado, modoEmergencial, (FuncoesDados.ComCLS.FrmVenda = "LancamentoManualTouch"))
                            Else
                                FuncoesDados.FrmVendaBalcao(owner, False, GlobaisSetores.SetorSelecionado, (FuncoesDados.ComCLS.FrmVenda = "LancamentoManual"))
                            End If
                        End If

                    ' Mesa and Cartão without touch both open FrmVendaCartao. With touch they open
                    ' FrmVendaScreen without a sector.
                    Case "Mesa"
                        If FuncoesDados.ComCLS.UsandoTouch = True Then
                            FuncoesDados.FrmVendaScreen(owner, Nothing, modoEmergencial, False)
                        Else
                            FuncoesDados.FrmVendaCartao(owner, modoEmergencial)
                        End If
                    Case "Cartão"
                        If FuncoesDados.ComCLS.UsandoTouch = True Then
                            FuncoesDados.FrmVendaScreen(owner, Nothing, modoEmergencial, False)
                        Else
                            FuncoesDados.FrmVendaCartao(owner, modoEmergencial)
                        End If
                    ' Both contingency screens are opened with their contingency or emergency
                    ' argument forced to True and keep the chosen sector.
                    Case "Contingência"
                        FuncoesDados.FrmVendaBalcao(owner, True, GlobaisSetores.SetorSelecionado, False)
                    Case "Contingência Touch"
                        FuncoesDados.FrmVendaScreen(owner, GlobaisSetores.SetorSelecionado, True, False)
                    ' NFe returns right away without opening a screen, leaving FrmVenda as "NFe"
                    ' for the caller.
                    Case "NFe"
                        Return True
                End Select

                If Not FuncoesDados.ComCLS.FrmVenda = "" Then
                    GoTo VerificaFrmVenda
                End If
                Return True

            Else
                ' Sector-picker mode exits through Final, so the function returns False, and
                ' Finally still closes the form.
                GoTo Final
            End If
        Catch ex As Exception
            '
            ' Grava log
            '
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            '
            ' Derruba pacote com uma pequena mensagem
            '
            MsgBox(ex.Message)
        Finally
            ' Runs on every way out of the Try, including the Exit Function and Return lines
            ' above, so this form never stays open after a screen is chosen.
            Me.Hide()
            Me.Cursor = Cursors.Default
            Me.Close()
        End Try
Final:
    End Function

    ''' <summary>
    ''' Opens a new instance of this form as a modal sector picker, copying frmScreen, PedeSetor and
    ''' this form's Owner. Its m_listaTemp starts empty, so its frmLoad loads the sectors for the
    ''' current FrmVenda. Returns its frmFim: True means the user left without choosing.
    ''' </summary>
    Public Function ChamarSeletorSetor() As Boolean
        Dim seletorSetor As New FRM_Seletor_Tela_Vendas
        seletorSetor.frmScreen = Me.frmScreen
        seletorSetor.frmOwner = Me.Owner
        seletorSetor.PedeSetor = Me.PedeSetor
        seletorSetor.ShowDialog()
        Dim fimSetor As Boolean = seletorSetor.frmFim
        seletorSetor.Dispose()
        Return fimSetor
    End Function

    ''' <summary>
    ''' Starts the ECF check with this form hidden and the screen buttons disabled. Returns True
    ''' only if FuncoesDados.ecf_TerminouChecagem was set during the check, and False otherwise or
    ''' after a logged error. The buttons are not re-enabled here.
    ''' </summary>
    Private Function frmECF() As Boolean
        Dim frmChecagem As Frm_Checagem_ECF
        Try
            FuncoesDados.ecf_TerminouChecagem = False
            frmChecagem = New Frm_Checagem_ECF
            Me.Hide()
            frmChecagem.IniciaChecagem(False)
            Application.DoEvents()
            Call bloqueia()
            If FuncoesDados.ecf_TerminouChecagem = True Then
                Application.DoEvents()
                Return True
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Queries the SAT status. If it is unlocked, the SAT serial number is stored as the ECF
    ''' serial, and a warning is shown when the last contact was three or more days ago. For
    ''' example, on the 10th a last contact on the 7th warns, while one on the 8th does not. Any
    ''' other state shows its enum description.
    ''' </summary>
    Private Sub ChecarSAT()

        Dim menuSat As New ElroTor.MenuSat.MenuSat(Config.ConfiguracoesSat)
        Dim retornoConsulta As ElroTor.RetornoConsultaStatusOperacional = Nothing
        menuSat.ConsultarStatusOperacional(retornoConsulta)
        If retornoConsulta.EstadoOperacao = ElroTor.Enumerator.EstadoOperacaoEnum.Desbloqueado Then
            Config.Config_Perifericos_Serie_ECF = retornoConsulta.NumeroSerieSat
            If Not IsNothing(retornoConsulta.DataHoraUltimaComunicacaoSefaz) Then
                Dim dataUltimaComunicacao = Convert.ToDateTime(retornoConsulta.DataHoraUltimaComunicacaoSefaz)
                If dataUltimaComunicacao.Date <= Date.Today.AddDays(-3) Then
                    MessageBox.Show(Me, "O SAT deixou de se comunicar com o SEFAZ por mais de 3 dias, verifique sua conexão com a internet para evitar o bloqueio do SAT.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show(Me, "Retorno do SAT: " & retornoConsulta.EstadoOperacao.GetEnumDescription(), Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    ''' <summary>
    ''' The counterpart of bloqueia for the same four buttons.
    ''' </summary>
    Private Sub desbloqueia()
        Try
            btnBalcao.Enabled = True
            btnCartoes.Enabled = True
            btnMesas.Enabled = True
            btnBalcaoTouch.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disabling btnBalcao also makes FrmClose ignore Escape and the exit buttons.
    ''' </summary>
    Private Sub bloqueia()
        Try
            btnBalcao.Enabled = False
            btnCartoes.Enabled = False
            btnMesas.Enabled = False
            btnBalcaoTouch.Enabled = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the selected row of lstFuncao in three ways. In sector mode it stores the row's
    ''' SetorTO and closes. In switcher mode it writes the screen name to FrmVenda and may open a
    ''' sector picker. Otherwise it hands the code to TelaVerificaEscolhida. Errors are logged and
    ''' shown.
    ''' </summary>
    Private Sub EscolheTela()
        Try
            Dim itemID As String = Nothing,
            texto As String,
            i As Integer
            ' Column 0 holds the code, for example "4" for Balcão or a sector ID in sector mode.
            ' With nothing selected itemID stays Nothing and no case below matches.
            For i = 0 To lstFuncao.Items.Count() - 1
                If lstFuncao.Items(i).Selected = True Then
                    itemID = lstFuncao.Items(i).SubItems(0).Text.ToString
                    Exit For
                End If
            Next

            ' First sector choice: the Tag of the selected row becomes the global sector and the
            ' picker closes, leaving frmFim False so the caller goes on.
            If PedeSetor = True And GlobaisSetores.SetorSelecionado Is Nothing Then
                If lstFuncao.SelectedItems.Count > 0 Then
                    GlobaisSetores.SetorSelecionado = CType(lstFuncao.SelectedItems(0).Tag, SetorTO)
                    Me.Hide()
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    Exit Sub
                End If
            ElseIf Not GlobaisSetores.SetorSelecionado Is Nothing Then
                ' A sector is replaced only when its Tela contains the first four letters of
                ' FrmVenda in upper case. For example, "Balcão Touch" gives "BALC". FrmVenda needs
                ' at least four characters here.
                If PedeSetor = True And GlobaisSetores.SetorSelecionado.Tela.Contains(FuncoesDados.ComCLS.FrmVenda.Substring(0, 4).ToUpper) _
                        AndAlso lstFuncao.SelectedItems.Count > 0 Then
                    GlobaisSetores.SetorSelecionado = CType(lstFuncao.SelectedItems(0).Tag, SetorTO)
                    Me.Hide()
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    Exit Sub
                End If
            End If

            ' Switcher-mode names differ from TelaVerificaEscolhida's, for example "Mesa Simples"
            ' for code 1. Close only requests closing, so the code below still runs.
            If frmScreen = True Then
                Select Case itemID
                    Case "1"
                        FuncoesDados.ComCLS.FrmVenda = "Mesa Simples" : Me.Close()
                    Case "2"
                        FuncoesDados.ComCLS.FrmVenda = "Cartão Simples" : Me.Close()
                    Case "3"
                        FuncoesDados.ComCLS.FrmVenda = "Entrega Simples" : Me.Close()
                    Case "4"
                        FuncoesDados.ComCLS.FrmVenda = "Balcão Simples" : Me.Close()
                    Case "5"
                        FuncoesDados.ComCLS.FrmVenda = "Balcão Touch" : Me.Close()
                    Case "6"
                        FuncoesDados.ComCLS.FrmVenda = "Mesa" : Me.Close()
                    Case "7"
                        FuncoesDados.ComCLS.FrmVenda = "Cartão" : Me.Close()
                    Case "8"
                        FuncoesDados.ComCLS.FrmVenda = "Orcamento" : Me.Close()
                    Case "9"
                        FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" : Me.Close()
                    Case "10"
                        FuncoesDados.ComCLS.FrmVenda = "Contingência" : Me.Close()
                    Case "11"
                        FuncoesDados.ComCLS.FrmVenda = "Contingência Touch" : Me.Close()
                End Select
                ' Codes that can have sectors. The first word of the new FrmVenda is looked up,
                ' and finding sectors for it switches on PedeSetor. When this instance is already
                ' listing sectors, PedeSetor is cleared.
                For Each Str As String In New String() {"1", "2", "4", "5", "6", "7", "10", "11"}
                    If Str = itemID Then

                        If FuncoesDados.ComCLS.FrmVenda.IndexOf(" ") > 0 Then
                            texto = FuncoesDados.ComCLS.FrmVenda.Substring(0, FuncoesDados.ComCLS.FrmVenda.IndexOf(" ")).ToUpper()
                        Else
                            texto = FuncoesDados.ComCLS.FrmVenda.ToUpper()
                        End If
                        If Not lblHFuncao.Text = "Setores" Then
                            Dim ListaSetores As List(Of ClassesMisterChefNet.SetorTO) = ClassesMisterChefNet.claSetores.DalSetores.ListarSetores(texto, Config.ConfigUsuarioCodigo)
                            If ListaSetores.Count > 0 Then
                                PedeSetor = True
                                Exit For
                            End If
                        Else
                            PedeSetor = False
                            Exit For
                        End If
                    End If
                Next

                ' The picker opens only if this instance's m_listaTemp has items. With an empty
                ' list the method just returns after the Close requested above.
                If PedeSetor = True Then
                    If m_listaTemp.Count > 0 Then
                        Me.Hide()
                        frmFim = ChamarSeletorSetor()
                        If frmFim = True Then
                            Me.Close()
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                End If
            Else
                ' Codes 1 to 11 map to the same screen names used by frmLoad's preferred-screen
                ' switch.
                Select Case itemID
                    Case "1"
                        Call TelaVerificaEscolhida("Mesa", True, frmOwner)
                    Case "2"
                        Call TelaVerificaEscolhida("Cartão", True, frmOwner)
                    Case "3"
                        Call TelaVerificaEscolhida("Entrega", True, frmOwner)
                    Case "4"
                        Call TelaVerificaEscolhida("Balcão", True, frmOwner)
                    Case "5"
                        Call TelaVerificaEscolhida("Balcão Touch", True, frmOwner)
                    Case "6"
                        Call TelaVerificaEscolhida("Mesa Touch", True, frmOwner)
                    Case "7"
                        Call TelaVerificaEscolhida("Cartão Touch", True, frmOwner)
                    Case "8"
                        Call TelaVerificaEscolhida("Orçamento", True, frmOwner)
                    Case "9"
                        Call TelaVerificaEscolhida("Pedido Venda", True, frmOwner)
                    Case "10"
                        Call TelaVerificaEscolhida("Contingência", True, frmOwner)
                    Case "11"
                        Call TelaVerificaEscolhida("Contingência Touch", True, frmOwner)
                End Select
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Owner-drawn rows: a selected row gets a red background and a focus rectangle. Text is drawn
    ''' here only when the view is not Details.
    ''' </summary>
    Private Sub lstFuncao_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewItemEventArgs) Handles lstFuncao.DrawItem
        If (e.State And ListViewItemStates.Selected) <> 0 Then
            e.Graphics.FillRectangle(Brushes.Red, e.Bounds)
            e.DrawFocusRectangle()
        End If

        If lstFuncao.View <> View.Details Then
            e.DrawText()
        End If
    End Sub

    ''' <summary>
    ''' Enter and double click both go through EscolheTela, the same path as the OK touch button.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFuncao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                Call EscolheTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListaProdutos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFuncao.DoubleClick
        Try
            EscolheTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exact, case-insensitive match on the function column, suffix included. "Mesa" does not find
    ''' a row shown as "Mesa +", which is why the suffixed text is searched for a screen that has
    ''' sectors.
    ''' </summary>
    Private Function ProcuraTextoLista(ByVal Texto As String) As Boolean
        ProcuraTextoLista = False
        Dim Spositions As Integer = 0
        Dim i As Integer = 0
        Try
            For i = 0 To lstFuncao.Items.Count() - 1
                ' Column 1 holds the shown name, including any " +" suffix.
                If UCase(lstFuncao.Items(i).SubItems(1).Text.ToString) = UCase(Texto) Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk_Touch.Click
        Try
            EscolheTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Touch navigation finds the first selected row. With none selected idx stays 0. Up moves one
    ''' row and does nothing on the first row.
    ''' </summary>
    Private Sub btnUP_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP_Touch.Click
        Try
            Dim ListUp As New ListViewItem, idx As Integer
            For Each ListUp In Me.lstFuncao.Items
                If Me.lstFuncao.Items.Item(ListUp.Index).Selected = True Then idx = ListUp.Index : Exit For
            Next
            If idx - 1 >= 0 Then
                Me.lstFuncao.EnsureVisible(idx - 1)
                Me.lstFuncao.Items.Item(idx - 1).Selected = True
            End If
            Try
                Me.lstFuncao.Focus()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one row down and stops on the last. With nothing selected, idx 0 moves the selection
    ''' to the second row.
    ''' </summary>
    Private Sub btnDown_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown_Touch.Click
        Try
            Dim ListDown As New ListViewItem, idx As Integer
            For Each ListDown In Me.lstFuncao.Items
                If Me.lstFuncao.Items.Item(ListDown.Index).Selected = True Then idx = ListDown.Index : Exit For
            Next
            If idx + 1 <= Me.lstFuncao.Items.Count - 1 Then
                Me.lstFuncao.EnsureVisible(idx + 1)
                Me.lstFuncao.Items.Item(idx + 1).Selected = True
            End If
            Try
                Me.lstFuncao.Focus()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Jumps three rows forward, or to the last row when that goes past the end. For example, with
    ''' 10 rows and idx 8, 11 is past 9, so row 9 is chosen. An empty list makes the index -1 throw,
    ''' and the error is ignored.
    ''' </summary>
    Private Sub btnRight_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight_Touch.Click
        Try
            Dim LstRight As New ListViewItem, idx As Integer
            For Each LstRight In Me.lstFuncao.Items
                If Me.lstFuncao.Items.Item(LstRight.Index).Selected = True Then idx = LstRight.Index : Exit For
            Next
            If idx + 3 <= Me.lstFuncao.Items.Count - 1 Then
                Me.lstFuncao.EnsureVisible(idx + 3)
                Me.lstFuncao.Items.Item(idx + 3).Selected = True
            Else
                Me.lstFuncao.EnsureVisible(Me.lstFuncao.Items.Count - 1)
                Me.lstFuncao.Items.Item(Me.lstFuncao.Items.Count - 1).Selected = True
            End If
            Try
                Me.lstFuncao.Focus()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Jumps three rows back, or to row 0 when that goes below zero. For example, idx 2 goes to 0.
    ''' </summary>
    Private Sub btnLeft_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft_Touch.Click
        Try
            Dim LstLeft As New ListViewItem, idx As Integer
            For Each LstLeft In Me.lstFuncao.Items
                If Me.lstFuncao.Items.Item(LstLeft.Index).Selected = True Then idx = LstLeft.Index : Exit For
            Next
            If idx - 3 >= 0 Then
                Me.lstFuncao.EnsureVisible(idx - 3)
                Me.lstFuncao.Items.Item(idx - 3).Selected = True
            Else
                Me.lstFuncao.EnsureVisible(0)
                Me.lstFuncao.Items.Item(0).Selected = True
            End If
            Try
                Me.lstFuncao.Focus()
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds a "code, name" row. When the user has sectors whose Tela matches the name, with
    ''' contingency names checked as "Balcão", " +" is appended. For example, "Mesa Touch" becomes
    ''' "Mesa Touch +", which TelaVerificaEscolhida then searches for.
    ''' </summary>
    Public Sub FuncaoListaADD(ByVal Controle As ListView, ByVal Codigo As String, ByVal Funcao As String)
        Try
            Dim Linha As New ListViewItem(Codigo)
            Dim Tipo As String
            If m_listaTemp.Count > 0 Then
                Tipo = IIf(Funcao.Contains("Contingência"), "Balcão", Funcao)
                If ValidaSetor(Tipo) Then
                    Funcao += " +"
                End If
            End If

            Linha.SubItems.Add(Funcao)
            Controle.Items.Add(Linha)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sector rows keep the SetorTO in Tag, so EscolheTela can hand the whole object to
    ''' GlobaisSetores.SetorSelecionado.
    ''' </summary>
    Public Sub FuncaoListaADDSetor(ByVal Controle As ListView, ByVal Codigo As String, ByVal Funcao As String, ByVal Setor As ClassesMisterChefNet.SetorTO)
        Try
            Dim Linha As New ListViewItem(Codigo)
            Linha.SubItems.Add(Funcao)
            Linha.Tag = Setor
            Controle.Items.Add(Linha)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the tables listed in [Tabelas Copiar Local] from the server to the local database
    ''' through linked servers, filtering by store where a store column exists. Returns True only
    ''' when every table copies. A failed linked-server check, table query or table copy returns
    ''' False, as does any exception, which is also shown to the user.
    ''' </summary>
    Private Function baseCopia(source As String, banco As String, Destino As String) As Boolean

        Dim copy As Boolean = False, result As DataSet = Nothing, erro As Boolean = False
        Dim msg As String
        Try
            ' The first linked-server check fails with no message. Only the second, remote one
            ' tells the user.
            If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida(source, Config.ConexaoDadosLocal) = False Then
                copy = False
                Return copy
            End If
            If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedValida_Remoto(source, Destino, Config.ConexaoDados) = False Then
                MsgBox("Erro ao criar LINKED SERVER do Servidor com o Computador Local", MsgBoxStyle.Critical, Config.paf_nome)
                copy = False
                Return copy
            End If
            Dim strSql As String = "SELECT "
            strSql &= "  [Tabela], "
            strSql &= "  [Ultima Atualização] "
            strSql &= "FROM "
            strSql &= "  [Tabelas Copiar Local] "
            strSql &= "INNER JOIN "
            strSql &= "  INFORMATION_SCHEMA.TABLES ON [Tabelas Copiar Local].[Tabela] = INFORMATION_SCHEMA.TABLES.Table_Name "
            strSql &= "ORDER BY "
            strSql &= "  [Contador]"
            Dim where As String = "-1", dataset2 As DataSet = Nothing
            ' The store list comes from the Lojas table of the Destino database. For example, rows
            ' 3 and 7 give "3,7". If the query fails or returns no rows, it stays "-1".
            Dim sql = "SELECT [Código Loja] FROM [" + Destino + "].[dbo].[Lojas]"

            If FuncoesDados.ComCLS.RetornaConsulta(dataset2, Config.ConexaoDados, sql, False, True) = True Then
                For i As Integer = 0 To dataset2.Tables(0).Rows.Count - 1
                    If where = "-1" Then
                        where = dataset2.Tables(0).Rows(i).Item("Código Loja").ToString()
                        Continue For
                    End If
                    where &= ("," + dataset2.Tables(0).Rows(i).Item("Código Loja").ToString())
                Next

            End If

            ' Table names come through Config.ConexaoMDB, and only names that exist in
            ' INFORMATION_SCHEMA.TABLES there are returned, in Contador order.
            If FuncoesDados.ComCLS.RetornaConsulta(result, Config.ConexaoMDB, strSql, False, True) = False Then
                copy = False
                Return copy
            End If

            ' The progress bar is shown only when there is something to copy. erro only records
            ' that it was shown, so Finally hides it.
            If result.Tables(0).Rows.Count <> 0 Then
                erro = True
                '
                ' Inicializadno progress bar
                '
                FRM_pBar.Text = "  Aguarde, copiando tabelas locais..."
                FRM_pBar.pBar.Value = 0
                FRM_pBar.GbProporcao.Text = " Produtos"
                FRM_pBar.Show()
                Me.Cursor = Cursors.WaitCursor
                FuncoesDados.FrmEvento()
            End If

            Dim CON As New ClassesMisterChefNet.claConnection
            CON.OpenTransection = False
            CON.AbreConexao()
            ' Constraints are switched off on CON for the copy and switched on again after the
            ' loop, when a table copy fails or when it throws.
            FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(False, CON)
            Try
                '
                ' Looping principal, aqui serão varridas as tabelas quie serão copiadas
                '
                For k As Integer = 0 To result.Tables(0).Rows.Count - 1
                    ' Each table's last update time is passed to tabelaCopia, with DBNull passed
                    ' as an empty string.
                    msg = ""
                    Dim ultimaatualizacao As String
                    '
                    ' Captation da ultima data de atualicao
                    '
                    If IsDBNull(result.Tables(0).Rows(k)("Ultima Atualização")) Then
                        ultimaatualizacao = ""
                    Else
                        ultimaatualizacao = CStr(result.Tables(0).Rows(k)("Ultima Atualização"))
                    End If
                    '
                    ' Buscando o nome da tabela
                    '
                    If IsDBNull(result.Tables(0).Rows(k)("Tabela")) Then
                        FRM_pBar.GbProporcao.Text = Space(1) + "Sem Nome"
                    Else
                        FRM_pBar.GbProporcao.Text = Space(1) & result.Tables(0).Rows(k)("Tabela")
                    End If
                    '
                    ' Verifica se a tabela possui campo para filtragem
                    '
                    msg = "SELECT COLUMN_NAME as [Coluna] " +
            " FROM INFORMATION_SCHEMA.COLUMNS " +
            " WHERE COLUMN_NAME IN ('Loja','Nº Loja','CodigoLoja','Código Loja', 'CodLoja') " +
            "   AND TABLE_NAME = " +
            Util.Texto.banco(CStr(result.Tables(0).Rows(k)("Tabela")), 0, False)
                    ' Looks for a store column under any of five names, and the first row returned
                    ' is used. When one exists, WHEREFiltro limits the copy to the store list
                    ' built above.
                    Dim d1 = CON.GetDataTable(msg)
                    ' ComCLS.Retorno1 is shared state used here as scratch space for the store
                    ' column name, so its earlier value is lost.
                    FuncoesDados.ComCLS.Retorno1 = ""
                    Dim WHEREFiltro As String = ""
                    If d1.Rows.Count > 0 Then
                        FuncoesDados.ComCLS.Retorno1 = d1.Rows(0)(0).ToString
                        WHEREFiltro = " WHERE [" + FuncoesDados.ComCLS.Retorno1 + "] IN (" + where + ")"
                    End If
                    ' Tables without a store column, and CLIENTES and PROMOÇÕES, are copied with
                    ' no own-store filter. Other tables are also limited to ConfigLoja.
                    If (FuncoesDados.ComCLS.Retorno1 = "" Or UCase(result.Tables(0).Rows(k)("Tabela")) = "CLIENTES" Or UCase(result.Tables(0).Rows(k)("Tabela")) = "PROMOÇÕES") Then
                        If Not FuncoesDados.ComCLS.tabelaCopia(CStr(result.Tables(0).Rows(k)("Tabela")), source, ultimaatualizacao, banco, "", Destino, CON, WHEREFiltro) Then
                            FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(True, CON)
                            copy = False
                            Return copy
                        End If
                    Else
                        If Not FuncoesDados.ComCLS.tabelaCopia(CStr(result.Tables(0).Rows(k)("Tabela")), source, ultimaatualizacao, banco, " WHERE [" + FuncoesDados.ComCLS.Retorno1 + "] = " + Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False), Destino, CON, WHEREFiltro) Then
                            FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(True, CON)
                            copy = False
                            Return copy
                        End If
                    End If

                    '
                    ' Atualizando progressbar
                    '
                    If (k + 1) / result.Tables(0).Rows.Count * 100 <= 100 Then
                        ' Percentage of tables done. For example, with 4 tables, k=0 gives 25 and
                        ' k=3 gives 100.
                        FRM_pBar.pBar.Value = 100 * ((k + 1) / result.Tables(0).Rows.Count)
                        FuncoesDados.FrmEvento()
                    End If
                Next
                FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(True, CON)
            Catch ex As Exception
                FuncoesDados.ComCLS.HabilitarDesabilitarConstraintTabela(True, CON)
                copy = False
                Return copy
            Finally
                CON = Nothing
            End Try

            If Not result Is Nothing Then result.Dispose()

            copy = True
            Return copy
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early Returns and failures, so the bar never stays
            ' up and the cursor is always restored.
            If erro = True Then
                FRM_pBar.Hide()
            End If
            Me.Cursor = Cursors.Default
        End Try

        Return copy

    End Function
    Private Sub btnOrcamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrcamento.Click
        Try
            Call TelaVerificaEscolhida("Orçamento", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPedidoVenda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPedidoVenda.Click
        Try
            Call TelaVerificaEscolhida("Pedido Venda", True, frmOwner)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Before the fiscal submenu opens, the menu receives the current ComCLS and UsarECF and has
    ''' its ECF-only items hidden. Errors are logged without a message.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu.ComCLS = FuncoesDados.ComCLS
            menu.UsarECF = FuncoesDados.UsarECF
            menu.ExibirItensECF = False
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
