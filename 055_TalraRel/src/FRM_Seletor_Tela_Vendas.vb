' Lets the operator pick which sales screen to run (table, card, delivery, counter and touch
' variants) from a list that holds only the screens for which FrmCaixaBloqueia returns False. It
' then checks the cash register state and opens the matching sale form. In startup mode (frmScreen
' False), loading also runs product and customer imports, may refresh local tables from a linked
' server through baseCopia and tabaleCopia, and can jump straight to a preferred screen read from
' an ini file. In picker mode (frmScreen True), a list choice is only written to UsarCLS.FrmVenda
' and the form closes. Button clicks, and list choices outside picker mode, pass through
' TelaVerificaEscolhida, whose Finally block hides and closes the form. Shared state lives in
' UsarCLS fields such as FrmVenda, UsandoTouch and the Config and Retorno values.
Imports System.Data.OleDb
Imports ClassesSelleRioNet.ClasseFuncoesGerais

Public Class FRM_Seletor_Tela_Vendas

    Public Sub New()
        ' The four arrow picture boxes are wired below with AddHandler rather than Handles, so
        ' adding Handles to those subs as well would make each click run twice.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler PbRight_Touch.Click, AddressOf PbRight_Touch_Click
        AddHandler PbLeft_Touch.Click, AddressOf PbLeft_Touch_Click
        AddHandler PbDown_Touch.Click, AddressOf PbDown_Touch_Click
        AddHandler PbUP_Touch.Click, AddressOf PbUP_Touch_Click

    End Sub

    ''' <summary>
    ''' Selects the mode. False means startup, where loading runs the imports, the local copy and
    ''' the preferred screen. True means picker, where the list hides the touch screen already in
    ''' use and a list choice is only stored in UsarCLS.FrmVenda. Set it before the form is shown,
    ''' since the list is built from it during Load.
    ''' </summary>
    Public frmScreen As Boolean

#Region "Controle Sistema"

    ''' <summary>
    ''' Preferred screen code from the ini file, 1 to 7, matching the list codes; zero opens nothing
    ''' automatically.
    ''' </summary>
    Private frmInicio As Integer
    '---------------------------------------------------------------
    Private Sub FRM_Seletor_Tela_Vendas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call frmLoad()

    End Sub

    '---------------------------------------------------------------
    Private Sub frmLoad()

        Try

            ' Each screen enters lstFuncao with a code in column 0 and its label in column 1.
            ' EscolheTela switches on the code and ProcuraTextoLista matches the label, so each
            ' code and label pair must stay together.
            If FrmCaixaBloqueia("Mesa") = False Then
                Call FuncaoListaADD(lstFuncao, "1", "Mesa")
            End If

            If FrmCaixaBloqueia("Cartão") = False Then
                Call FuncaoListaADD(lstFuncao, "2", "Cartão")
            End If

            If FrmCaixaBloqueia("Entrega") = False Then
                Call FuncaoListaADD(lstFuncao, "3", "Entrega")
            End If

            If FrmCaixaBloqueia("Balcão") = False Then
                Call FuncaoListaADD(lstFuncao, "4", "Balcão")
            End If

            ' In picker mode, the touch entry for the screen currently in UsarCLS.FrmVenda is left
            ' out. Mesa Touch and Cartão Touch are compared with Mesa and Cartão, because
            ' TelaVerificaEscolhida stores those touch choices under the plain names.
            If Me.frmScreen = False Then
                If FrmCaixaBloqueia("Balcão Touch") = False Then
                    Call FuncaoListaADD(lstFuncao, "5", "Balcão Touch")
                End If
            Else
                If UsarCLS.FrmVenda <> "Balcão Touch" And FrmCaixaBloqueia("Balcão Touch") = False Then
                    Call FuncaoListaADD(lstFuncao, "5", "Balcão Touch")
                End If
            End If

            If Me.frmScreen = False Then
                If FrmCaixaBloqueia("Mesa Touch") = False Then
                    Call FuncaoListaADD(lstFuncao, "6", "Mesa Touch")
                End If
            Else
                If UsarCLS.FrmVenda <> "Mesa" And FrmCaixaBloqueia("Mesa Touch") = False Then
                    Call FuncaoListaADD(lstFuncao, "6", "Mesa Touch")
                End If
            End If

            If Me.frmScreen = False Then
                If FrmCaixaBloqueia("Cartão Touch") = False Then
                    Call FuncaoListaADD(lstFuncao, "7", "Cartão Touch")
                End If
            Else
                If UsarCLS.FrmVenda <> "Cartão" And FrmCaixaBloqueia("Cartão Touch") = False Then
                    Call FuncaoListaADD(lstFuncao, "7", "Cartão Touch")
                End If
            End If

            ' Count is converted to Boolean, so any non-zero count is True. With an empty list
            ' nothing is selected, and later choices report that all screens are disabled.
            If lstFuncao.Items.Count Then
                lstFuncao.EnsureVisible(0)
                lstFuncao.Items(0).Selected = True
            End If

            ' Imports and the local data copy run only in startup mode, before any screen can be
            ' opened.
            If Me.frmScreen = False Then

                Call TelaImportaProduto(True)

                Call TelaImportaCliente(True)

                Call ajusteProduto()

                ' With local copy enabled and a server name that differs from the Access name,
                ' tables come from the main server. Otherwise, including when copy is disabled,
                ' they come from the offline server whenever its name differs from the server
                ' name. Example: copy off, server A and offline B copies from B; copy off with
                ' server and offline both A copies nothing.
                If UsarCLS.Config_Controle_Copia_Dados_Local = True And UCase(Util.Banco.nameServer).Equals(UCase(Util.Banco.nameAccess)) = False Then
                    If baseCopia(Util.Banco.nameServer, Util.Banco.dataServer) = False Then
                        MsgBox("Ocorreu um erro ao copiar os dados do servidor!", 16, UsarCLS.paf_nome)
                    End If
                ElseIf UCase(Util.Banco.nameServer).Equals(UCase(Util.Banco.nameOffline)) = False Then
                    If baseCopia(Util.Banco.nameOffline, Util.Banco.dataOffline) = False Then
                        MsgBox("Ocorreu um erro ao copiar os dados do servidor offline!", 16, UsarCLS.paf_nome)
                    End If
                End If

            End If

            If Me.frmScreen = False Then

                ' The value under section Caixa, key Tela Preferida, defaults to 1, so without an
                ' ini entry startup opens Mesa directly. A value of 5 opens Balcão Touch, and 0 or
                ' a value outside 1 to 7 leaves the list waiting for the operator.
                frmInicio = FuncoesDados.UsarCLS.CDbl2(FuncoesDados.UsarCLS.LeDadoArquivoIni("Caixa", "Tela Preferida", "1", "C:\Ms\Sellerionet\Sellerionet.ini"))

                If frmInicio Then
                    Select Case frmInicio
                        Case 1
                            TelaVerificaEscolhida("Mesa")
                        Case 2
                            TelaVerificaEscolhida("Cartão")
                        Case 3
                            TelaVerificaEscolhida("Entrega")
                        Case 4
                            TelaVerificaEscolhida("Balcão")
                        Case 5
                            TelaVerificaEscolhida("Balcão Touch")
                        Case 6
                            TelaVerificaEscolhida("Mesa Touch")
                        Case 7
                            TelaVerificaEscolhida("Cartão Touch")
                    End Select
                End If

            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub

    '---------------------------------------------------------------
    Private Sub FRM_Seletor_Tela_Vendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form only through FrmClose, so it has no effect while the buttons
            ' are blocked.
            If e.KeyCode = Keys.Escape Then
                Call FrmClose()
                e.Handled = False
            End If
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub FrmClose()
        Try
            ' PbBalcao.Enabled doubles as the lock flag. bloqueia disables it after the ECF check,
            ' and from then on Escape and the finish buttons leave the form open.
            If PbBalcao.Enabled Then
                Me.Close()
            End If
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbMesas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMesas.Click
        Try
            ' Each picture box passes its label straight to TelaVerificaEscolhida, which applies
            ' the list check itself. A button for a screen missing from the list only shows a
            ' message, and then the form closes.
            TelaVerificaEscolhida("Mesa")
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbCartoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCartoes.Click
        Try
            TelaVerificaEscolhida("Cartão")
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbBalcao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbBalcao.Click
        Try
            TelaVerificaEscolhida("Balcão")
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbDelivery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbDelivery.Click
        Try
            TelaVerificaEscolhida("Entrega")
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbBalcaoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbBalcaoTouch.Click
        Try
            TelaVerificaEscolhida("Balcão Touch")
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbMesaTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMesaTouch.Click
        Try
            TelaVerificaEscolhida("Mesa Touch")
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbCartaoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCartaoTouch.Click
        Try
            TelaVerificaEscolhida("Cartão Touch")
        Catch Ex As Exception
        End Try
    End Sub

#End Region

#Region "Controle TelasCorretas"

    '---------------------------------------------------------------
    Private Function TelaVerificaEscolhida(ByVal Tela As String) As Boolean

        ' Runs the whole open-a-sale sequence for one screen label: list check, mapping to
        ' UsarCLS.FrmVenda and UsandoTouch, optional ECF check, internal security check, register
        ' status, opening or date checks, drawer handling, then the sale loop. Returns True only
        ' when the sale loop ends normally.
        Dim Rs As Boolean

        TelaVerificaEscolhida = False

        Try

            ' The label must be in lstFuncao. The two messages distinguish an empty list from a
            ' screen that is simply not listed.
            If ProcuraTextoLista(Tela) = True Then
                Me.Cursor = Cursors.WaitCursor
            Else

                If lstFuncao.Items.Count = 0 Then
                    MsgBox("Todas as telas de vendas estão desabilitadas !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Else
                    MsgBox("A tela de vendas escolhida não está habilitada em sua licença !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If

                Exit Try

            End If

            ' Touch variants of Mesa and Cartão keep the plain name in FrmVenda and rely on
            ' UsandoTouch to route them to the touch form in the loop below; Balcão Touch keeps
            ' its own name.
            Select Case Tela
                Case "Mesa"
                    UsarCLS.FrmVenda = "Mesa"
                    UsarCLS.UsandoTouch = False
                Case "Cartão"
                    UsarCLS.FrmVenda = "Cartão"
                    UsarCLS.UsandoTouch = False
                Case "Entrega"
                    UsarCLS.FrmVenda = "Entrega"
                    UsarCLS.UsandoTouch = False
                Case "Balcão"
                    UsarCLS.FrmVenda = "Balcão"
                    UsarCLS.UsandoTouch = False
                Case "Balcão Touch"
                    UsarCLS.FrmVenda = "Balcão Touch"
                    UsarCLS.UsandoTouch = True
                Case "Mesa Touch"
                    UsarCLS.FrmVenda = "Mesa"
                    UsarCLS.UsandoTouch = True
                Case "Cartão Touch"
                    UsarCLS.FrmVenda = "Cartão"
                    UsarCLS.UsandoTouch = True
            End Select

            'Verifica Ecf
            If TemLicencaECF(Tela) = True Then
                ' When the label has an ECF license, the sale continues only if frmECF reports
                ' that the check finished.
                If frmECF() = False Then
                    Exit Try
                End If
            End If

            'Verifica Opções da Licença
            If VerificaSegurancaInterna(Me) = False Then
                End
                Exit Try
            End If

            'Esconde o formulário
            Me.Hide()
            ' Hidden before the register checks, so only the dialogs and the sale screen are seen
            ' from here on.
            Me.Opacity = 0

            'Verifica Status do Caixa
            Rs = UsarCLS.ProcuraCampoBD15("Contador", "Finalizado", "Data/Hora Fechamento", "Data/Hora Abertura", "Período Abertura", "Nº Caixa", "", "", "", "", "", "", "", "", "", UsarCLS.ConexaoDadosLocal, "Execute Selecao_Vendas_Verifica_Caixa_Finalizado", False)

            ' A failed lookup aborts the sale without a message from this method.
            If Rs = False Then
                TelaVerificaEscolhida = False
                Exit Try
            End If

            ' The code reads the results by position: Retorno1 as the closing number, Retorno2 as
            ' its finished flag, Retorno3 as the closing date and time, and Retorno4 to Retorno6
            ' as opening values that are copied into the Config fields.
            Dim DataFim As String = UsarCLS.Retorno3

            ' An unfinished close is offered for closing again. Answering No carries on with the
            ' normal checks; Yes runs the closing screen and stops without opening a sale.
            If UsarCLS.Retorno1 <> "" Then
                If UsarCLS.Retorno2 = False Then
                    If MsgBox("ATENÇÃO !!!" & Chr(13) & "O fechamento de caixa numero " & UsarCLS.Retorno1 & " nao foi finalizado corretamente, feche o caixa novamente, caso contrario o caixa sera acumulado de um periodo para o outro." & Chr(13) & "Fechar este caixa agora ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        UsarCLS.ConfigDataCaixa = UsarCLS.Retorno4
                        UsarCLS.ConfigPeriodo = UsarCLS.Retorno5
                        UsarCLS.ConfigCxUnificado = UsarCLS.Retorno6
                        Call FuncoesDados.TelaCaixaFechamento(IO1)
                        Exit Try
                    End If
                End If
            End If

            'Verifica Status da Data/Hora Abertura do Caixa
            Rs = UsarCLS.ProcuraCampoBD5("Data/Hora Abertura", "Período Abertura", "Nº Caixa", "", "", UsarCLS.ConexaoDadosLocal, "Execute Fita_Caixa_Seleciona_Dados_Abertura", False)

            If Rs = False Then
                TelaVerificaEscolhida = False
                Exit Try
            End If

            ' The second lookup refreshes the current opening values. An empty ConfigDataCaixa
            ' afterwards means no register is open.
            UsarCLS.ConfigDataCaixa = UsarCLS.Retorno1
            UsarCLS.ConfigPeriodo = UsarCLS.Retorno2
            UsarCLS.ConfigCxUnificado = UsarCLS.Retorno3

            ' With no open register but a recorded last closing later than now, the clock is
            ' treated as wrong and the sale is refused.
            If UsarCLS.ConfigDataCaixa = "" And DataFim <> "" Then
                If CType(DataFim, Date) > Now Then
                    MsgBox("Data de abertura de caixa anterior a data do ultimo fechamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            Dim eAberturaCaixa As Boolean = False

            ' No open register: the drawer call and TelaAbreCaixa run first, and a False from
            ' TelaAbreCaixa aborts after ControleGaveta.
            If UsarCLS.ConfigDataCaixa = "" Then
                eAberturaCaixa = True
                Call FuncoesDados.GavetaDinheito(IO1, False)
                If FuncoesDados.TelaAbreCaixa() = False Then
                    Call FuncoesDados.ControleGaveta()
                    TelaVerificaEscolhida = False
                    Exit Try
                End If
            Else
                ' An opening time later than now is refused the same way.
                If CType(UsarCLS.ConfigDataCaixa, Date) > Now Then
                    MsgBox("Data atual anterior a data de abertura do caixa !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Try
                End If
                ' A register opened on an earlier calendar day is closed by force once DateDiff
                ' counts 24 or more hours; otherwise the operator chooses to carry the old
                ' movement forward or close. Example: opened yesterday 20:00 and now 09:00 gives
                ' 13, so the question is shown; opened yesterday 08:00 and now 09:00 gives 25, so
                ' the closing screen opens.
                If DateValue(UsarCLS.ConfigDataCaixa) < DateValue(Now) Then
                    If DateDiff(DateInterval.Hour, CType(UsarCLS.ConfigDataCaixa, Date), Now) >= 24 Then
                        MsgBox("O caixa está aberto a mais de 24 horas, é necessário fechá-lo para prosseguir !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Call FuncoesDados.TelaCaixaFechamento(IO1)
                        Exit Try
                    End If
                    If MsgBox("Data atual diferente da data de abertura do caixa." & Chr(13) & "Acumular o movimento anterior com a data atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        Call FuncoesDados.TelaCaixaFechamento(IO1)
                        Exit Try
                    End If
                End If
                ' Keeps only the date part, so later code sees the opening day without its time.
                UsarCLS.ConfigDataCaixa = CType(UsarCLS.ConfigDataCaixa, Date).Date
            End If

            ' The new-opening path already made this drawer call before TelaAbreCaixa, so each
            ' path makes it once.
            If eAberturaCaixa = False Then
                Call FuncoesDados.GavetaDinheito(IO1, False)
            End If

            ' ControleGaveta errors are swallowed here, so a drawer problem does not stop the sale
            ' form from opening.
            Try
                Call FuncoesDados.ControleGaveta()
            Catch ex As Exception
            End Try

            ' Reopens the sale form matching UsarCLS.FrmVenda each time one returns, and ends only
            ' when FrmVenda is empty. Mesa and Cartão go to the touch form or to FrmVendaCartao
            ' depending on UsandoTouch.
            Do

                Select Case UsarCLS.FrmVenda
                    Case "Entrega"
                        Call FuncoesDados.FrmVendaEntrega()

                    Case "Balcão"
                        Call FuncoesDados.FrmVendaBalcao()

                    Case "Balcão Touch"
                        Call FuncoesDados.FrmVendaScreen()

                    Case "Mesa"
                        If UsarCLS.UsandoTouch Then
                            Call FuncoesDados.FrmVendaScreen()
                        Else
                            Call FuncoesDados.FrmVendaCartao()
                        End If

                    Case "Cartão"
                        If UsarCLS.UsandoTouch Then
                            Call FuncoesDados.FrmVendaScreen()
                        Else
                            Call FuncoesDados.FrmVendaCartao()
                        End If

                End Select

            Loop While UsarCLS.FrmVenda <> ""

            TelaVerificaEscolhida = True

        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            ' Runs after success, after any Exit Try and after any caught error, so the selector
            ' does not stay open after a choice.
            Me.Hide()
            Me.Cursor = Cursors.Default
            Me.Close()
        End Try

    End Function

    '---------------------------------------------------------------
    Private Function frmECF() As Boolean

        ' Resets the completion flag, hides this form and shows Frm_Checagem_ECF modally. Returns
        ' True, after a one-second pause, only if FuncoesDados.ecf_TerminouChecagem reads True
        ' afterwards; otherwise, or on error, it returns False. The reset keeps a flag left from
        ' an earlier check from counting.
        Try

            FuncoesDados.ecf_TerminouChecagem = False

            Me.Hide()

            Dim frm As New Frm_Checagem_ECF

            frm.ShowDialog()

            Call Util.Formulario.evento()

            ' Buttons are disabled whatever the result, which also stops FrmClose from closing the
            ' form.
            bloqueia()

            Timer1.Enabled = True

            If FuncoesDados.ecf_TerminouChecagem Then
                Call Util.Formulario.dorme(1000)
                frmECF = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    '---------------------------------------------------------------
    Private Sub desbloqueia()


        ' Reverses bloqueia for the same four buttons. PbDelivery, PbMesaTouch and PbCartaoTouch
        ' are changed by neither routine.
        Try

            PbBalcao.Enabled = True
            PbCartoes.Enabled = True
            PbMesas.Enabled = True
            PbBalcaoTouch.Enabled = True

        Catch Ex As Exception

        End Try

    End Sub

    '---------------------------------------------------------------
    Private Sub bloqueia()

        Try

            PbBalcao.Enabled = False
            PbCartoes.Enabled = False
            PbMesas.Enabled = False
            PbBalcaoTouch.Enabled = False

        Catch Ex As Exception

        End Try

    End Sub

#End Region

#Region "Controle ListaScreen"

    Private Sub EscolheTela()

        ' Reads the code from column 0 of the first selected item. With no selection, Info stays
        ' Nothing, no case matches and nothing happens.
        Dim Info As String
        Dim Coluna As System.Int32

        Try
            For Coluna = 0 To lstFuncao.Items.Count - 1
                If lstFuncao.Items(Coluna).Selected = True Then
                    Info = lstFuncao.Items(Coluna).SubItems(0).Text.ToString
                    Exit For
                End If
            Next

            ' Picker mode only stores a name and closes, leaving the result in UsarCLS.FrmVenda.
            ' Codes 1 to 4 get a Simples suffix, while 6 and 7 use the plain names that
            ' TelaVerificaEscolhida also uses for the touch variants.
            If Me.frmScreen Then
                Select Case Info
                    Case "1"
                        UsarCLS.FrmVenda = "Mesa Simples"
                        Me.Close()
                        Exit Try
                    Case "2"
                        UsarCLS.FrmVenda = "Cartão Simples"
                        Me.Close()
                        Exit Try
                    Case "3"
                        UsarCLS.FrmVenda = "Entrega Simples"
                        Me.Close()
                        Exit Try
                    Case "4"
                        UsarCLS.FrmVenda = "Balcão Simples"
                        Me.Close()
                        Exit Try
                    Case "5"
                        UsarCLS.FrmVenda = "Balcão Touch"
                        Me.Close()
                        Exit Try
                    Case "6"
                        UsarCLS.FrmVenda = "Mesa"
                        Me.Close()
                        Exit Try
                    Case "7"
                        UsarCLS.FrmVenda = "Cartão"
                        Me.Close()
                        Exit Try
                End Select
            Else
                ' Startup mode turns the code back into its label and runs the full sequence
                ' through TelaVerificaEscolhida.
                Select Case Info
                    Case "1"
                        TelaVerificaEscolhida("Mesa")
                        Exit Try
                    Case "2"
                        TelaVerificaEscolhida("Cartão")
                        Exit Try
                    Case "3"
                        TelaVerificaEscolhida("Entrega")
                        Exit Try
                    Case "4"
                        TelaVerificaEscolhida("Balcão")
                        Exit Try
                    Case "5"
                        TelaVerificaEscolhida("Balcão Touch")
                        Exit Try
                    Case "6"
                        TelaVerificaEscolhida("Mesa Touch")
                        Exit Try
                    Case "7"
                        TelaVerificaEscolhida("Cartão Touch")
                        Exit Try
                End Select
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub

    '---------------------------------------------------------------
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstFuncao.KeyDown

        Try
            If (e.KeyCode = Keys.Enter) Then
                e.Handled = False
                Call EscolheTela()
            End If
        Catch Ex As Exception
        End Try

    End Sub

    '---------------------------------------------------------------
    Private Sub ListaProdutos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFuncao.DoubleClick

        Try
            Call EscolheTela()
        Catch Ex As Exception
        End Try

    End Sub

    '---------------------------------------------------------------
    Private Function ProcuraTextoLista(ByVal Texto As String) As Boolean

        Dim Coluna, Linha As System.Int32

        Try

            ' Compares column 1 labels ignoring case and stops at the first match; an empty list
            ' returns False.
            ProcuraTextoLista = False
            Coluna = 0 : Linha = 0

            For Coluna = 0 To lstFuncao.Items.Count - 1
                If UCase(lstFuncao.Items(Coluna).SubItems(1).Text.ToString) = UCase(Texto) Then
                    ProcuraTextoLista = True
                    Exit For
                Else
                    ProcuraTextoLista = False
                End If
            Next

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Function

#End Region

#Region "Controle Touch"

    '---------------------------------------------------------------
    Private Sub PbOk_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOk_Touch.Click
        Try
            Call EscolheTela()
        Catch Ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------
    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            Call FrmClose()
        Catch Ex As Exception
        End Try
    End Sub

#End Region

#Region "Controle Menu Screen"

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call FrmClose()
        Catch Ex As Exception
        End Try
    End Sub

#End Region

#Region "Tabela Auxiliar"

    '---------------------------------------------------------------
    Public Sub FuncaoListaADD(ByVal Controle As System.Windows.Forms.ListView, ByVal Codigo As String, ByVal Funcao As String)

        ' Builds a two-column row. The item text is the code (SubItems(0)) and the added subitem
        ' is the label (SubItems(1)), the positions that EscolheTela and ProcuraTextoLista read.
        Try

            Dim LinhaLista As ListViewItem = New ListViewItem(Codigo)

            LinhaLista.SubItems.Add(Funcao)

            Controle.Items.Add(LinhaLista)

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub

#End Region

#Region "Base Local"

    '-----------------------------------------------------------------------
    Private Function baseCopia(ByVal source As String, ByVal banco As String) As Boolean

        ' Refreshes the tables listed in [Tabelas Copiar Local], in the database reached through
        ' Util.Banco.redeAccess, from the linked server named by source and the database banco. It
        ' returns False as soon as the link check, the list query, a column check or one table
        ' copy fails, which leaves later tables unrefreshed.
        Dim Result As Boolean = False
        Dim eForm As Boolean = False

        Try

            'Verifica se o Linked Server está funcionando
            If Not UsarCLS.linkedValida(source, Util.Banco.redeAccess) Then
                Result = False
                Exit Try
            End If

            'Cria String Dinamicamente
            Dim Sql As String

            ' The inner join against INFORMATION_SCHEMA.TABLES drops listed names that do not
            ' exist as tables in the local database.
            Sql = "SELECT "
            Sql += "  [Tabela], "
            Sql += "  [Ultima Atualização] "
            Sql += "FROM "
            Sql += "  [Tabelas Copiar Local] "
            Sql += "INNER JOIN "
            Sql += "  INFORMATION_SCHEMA.TABLES ON [Tabelas Copiar Local].[Tabela] = INFORMATION_SCHEMA.TABLES.Table_Name "
            Sql += "ORDER BY "
            Sql += "  [Tabela]"

            Dim ds As DataSet

            If UsarCLS.RetornaConsulta(ds, Util.Banco.redeAccess, Sql, False) = False Then
                Result = False
                Exit Try
            End If

            ' With no rows, the progress form never opens, the loop does nothing and the result is
            ' True.
            If ds.Tables(0).Rows.Count Then

                eForm = True

                FRM_pBar.Text = "  Aguarde, copiando tabelas locais..."

                FRM_pBar.pBar.Position = 0
                FRM_pBar.GbProporcao.Text = " Produtos"

                FRM_pBar.Show()

                Me.Cursor = Cursors.WaitCursor

                Call FuncoesDados.FrmEvento()

            End If

            Dim UltimaAtualizacao As String

            Dim NCampo As System.Int32

            For NCampo = 0 To ds.Tables(0).Rows.Count - 1

                ' A null last-update time becomes an empty string, which makes tabaleCopia reload
                ' Clientes in full.
                If IsDBNull(ds.Tables(0).Rows(NCampo).Item("Ultima Atualização")) Then
                    UltimaAtualizacao = ""
                Else
                    UltimaAtualizacao = ds.Tables(0).Rows(NCampo).Item("Ultima Atualização")
                End If

                If IsDBNull(ds.Tables(0).Rows(NCampo).Item("Tabela")) Then
                    FRM_pBar.GbProporcao.Text = Space(1) & "Sem Nome"
                Else
                    FRM_pBar.GbProporcao.Text = Space(1) & ds.Tables(0).Rows(NCampo).Item("Tabela")
                End If

                'Verifica Se Existe Os Campos
                If UsarCLS.CampoOptional(Util.Banco.redeAccess, "SELECT COLUMN_NAME as [Coluna] FROM INFORMATION_SCHEMA.COLUMNS WHERE (COLUMN_NAME = 'Loja' OR COLUMN_NAME ='Nº Loja') AND TABLE_NAME = " & Util.Texto.banco(ds.Tables(0).Rows(NCampo).Item("Tabela")), False, True, _
                        "Coluna", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "") = False Then
                    Result = False
                    Exit Try
                End If

                ' CampoOptional looks for a Loja or Nº Loja column and leaves the name it finds in
                ' UsarCLS.Retorno1, and a failed lookup aborts the whole copy. Tables with such a
                ' column are filtered to UsarCLS.ConfigLoja; tables without one, and Clientes in
                ' every case, get no store filter.
                If UsarCLS.Retorno1 = "" Or UCase(ds.Tables(0).Rows(NCampo).Item("Tabela")) = "CLIENTES" Then

                    If Not tabaleCopia(ds.Tables(0).Rows(NCampo).Item("Tabela"), source, UltimaAtualizacao, banco, "") Then
                        Result = False
                        Exit Try
                    End If

                Else

                    If Not tabaleCopia(ds.Tables(0).Rows(NCampo).Item("Tabela"), source, UltimaAtualizacao, banco, " WHERE [" & UsarCLS.Retorno1 & "] = " & Util.Numero.banco(UsarCLS.ConfigLoja, False)) Then
                        Result = False
                        Exit Try
                    End If
                End If

                ' The bar shows the share of tables done, rounded: table 1 of 3 gives 33.33 and
                ' position 33, and table 3 of 3 gives 100.
                If (((NCampo + 1) / ds.Tables(0).Rows.Count * 100) <= 100) Then

                    FRM_pBar.pBar.Position = CType((100 * ((NCampo + 1) / ds.Tables(0).Rows.Count)), Integer)

                    Call FuncoesDados.FrmEvento()

                End If

            Next

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            Result = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            ' The progress form is closed only if it was opened, even when a copy failed.
            If eForm Then
                FRM_pBar.Hide()
                FRM_pBar.Close()
            End If

            Me.Cursor = Cursors.Default

        End Try

        Return Result

    End Function

    '-----------------------------------------------------------------------
    Private Function tabaleCopia(ByVal tabela As String, ByVal source As String, ByVal data As String, ByVal banco As String, Optional ByVal whereLoja As String = "") As Boolean

        ' Replaces one local table with rows pulled through the four-part name
        ' [source].[banco].dbo.[tabela], then stamps the current time in [Tabelas Copiar Local].
        ' Returns False on any error, because the function value is set only by the Return True.
        Try

            Dim sql, slqCampos, sqlWhere As String

            'Limpa Tabela
            If UCase(tabela) <> "CLIENTES" Then
                sql = "DELETE [" & tabela & "]"
            Else
                If data = "" Then
                    sql = "DELETE [" & tabela & "]"
                Else
                    ' Clientes with a previous update time is updated incrementally. Local rows
                    ' whose code, and whose store, appear among server clients changed after that
                    ' time are deleted, and sqlWhere limits the insert to the changed server rows.
                    ' Example: last update at 10:00 with two clients changed at 11:00 deletes and
                    ' copies again only those two.
                    sql = "DELETE [" & tabela & "]"
                    sql += " WHERE [" & tabela & "].[Código Cliente] IN (SELECT [Código Cliente] FROM [" & source & "].[" & banco & "].dbo.[Clientes] WHERE [Data Atualização] > " & Util.Data.banco(data, True) & ")"
                    sql += "  AND [Clientes].[Loja] IN (SELECT [Loja] FROM [" & source & "].[" & banco & "].dbo.[Clientes] WHERE [Data Atualização] > " & Util.Data.banco(data, True) & ")"
                    sqlWhere = " WHERE [Data Atualização] > " & crtdtHora(data)
                End If
            End If

            Dim b As New Util.Banco(Util.Banco.redeAccess)

            b.execute(sql, False)

            Call Util.Formulario.evento()

            ' The column list comes from the local table and is used on both sides of the INSERT,
            ' so the server table must have the same column names. For other tables sqlWhere is
            ' Nothing, which concatenates as an empty string; for Clientes, baseCopia passes an
            ' empty whereLoja, so only one WHERE clause appears.
            slqCampos = Util.Tabela.campos(Util.Banco.redeAccess, tabela)

            'Passa tabela do servidor online para o acesso local
            b.execute("INSERT INTO [" & tabela & "] (" & slqCampos & ") SELECT " & slqCampos & " FROM [" & source & "].[" & banco & "].dbo.[" & tabela & "] " & whereLoja & sqlWhere, False)

            ' The stamp uses the local clock, and the next Clientes copy compares it with the
            ' server's [Data Atualização].
            b.execute("UPDATE [Tabelas Copiar Local] SET [Ultima Atualização] = " & Util.Data.banco(Now, True) & " WHERE [Tabela] = " & Util.Texto.banco(tabela), False)

            Return True

        Catch Ex As Exception

            MsgBox(Ex.Message)

        End Try

    End Function

#End Region

End Class
