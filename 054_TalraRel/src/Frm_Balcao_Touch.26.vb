' Provides the touch counter screen's helpers for the customer pole display, for finding the last
' sold row in the product list, for showing the current receipt number, and for TEF card-terminal
' administration and cancellation. Taps on the 36 product buttons pass through a busy flag into
' VendeItemTouch, and the list helpers read columns of lstProduto from the bottom up. TEF
' operations lock the product panel with FrmBloqueia, run the terminal exchange through a
' communicator object or through the file-based sequences in VerificaTEFADM and
' VerificaTEFCancelamento, print the returned receipt, confirm or reject the transaction, and
' unlock the panel. TEFAtivado, lblRespostaTEF and the Cancela_Cupom_* values are state shared
' across these steps.
Imports ClassesDraveDex.FTPFlexivel
Imports ClassesDraveDex
Imports Stimulsoft.Report
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Path
Imports ClassesDraveDex.Configuracoes
Imports Controles
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.PictureEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Threading
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Globalization.CultureInfo
Imports IntegracaoSocioTorcedor
Imports EmissorEletronico.Models
Imports ClassesDraveDex.FrmFollowUpMesas
Imports System.ServiceModel
Imports System.ServiceModel.Activation
Imports RalreTix.Models
Imports TecladoTouch
Imports DevExpress.XtraGrid.Columns
Imports ClassesDraveDex.ClasseMovimento
Imports TaldaviaSelleRioSkindefault
Imports Util.Conversoes.Converters
Imports GalreVia.CustomerDisplay

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Funções TEF e Display"


    ''' <summary>
    ''' Builds the two 20-column lines for the customer display from the sold or cancelled item and
    ''' sends them through EnviaDisplayCliente. Any exception is swallowed, so a display fault
    ''' cannot interrupt the sale that called this.
    ''' </summary>
    Private Sub FrmDisplay(Produto As String, Preco As String, Quantidade As String, Cancelamento As Boolean)
        Try

            Dim mDisplay1 As String = Nullo
            Dim mDisplay2 As String = Nullo

            ' Every recognized display model currently gets the same layout. A model not listed
            ' here leaves both lines at their initial value.
            Select Case UCase(Config.Config_Perifericos_Display_Torre)

                Case "GRADUAL", "WILBOR"
                    If Cancelamento Then
                        mDisplay1 = crtTextoFixo(Produto, 20)
                        mDisplay2 = crtTextoFixo("ITEM CANCELADO", 20, 3)
                    Else
                        mDisplay1 = crtTextoFixo(Mid(Produto, 1, 20), 20)
                        ' The second line has two 10-wide halves: the quantity with three decimals
                        ' followed by " x ", then the price with two decimals. For example,
                        ' quantity 2 and price 5.5 become "2.000 x " and "5.50", with separators
                        ' following the current culture.
                        mDisplay2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                    End If

                Case "GERTEC", "GERTEC USB"
                    If Cancelamento Then
                        mDisplay1 = crtTextoFixo(Produto, 20)
                        mDisplay2 = crtTextoFixo("ITEM CANCELADO", 20, 3)
                    Else
                        mDisplay1 = crtTextoFixo(Mid(Produto, 1, 20), 20)
                        mDisplay2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                    End If

                Case "ELO", "LOGIC CONTROLS"
                    If Cancelamento Then
                        mDisplay1 = crtTextoFixo(Produto, 20)
                        mDisplay2 = crtTextoFixo("ITEM CANCELADO", 20, 3)
                    Else
                        mDisplay1 = crtTextoFixo(Mid(Produto, 1, 20), 20)
                        mDisplay2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                    End If

                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"
                    If Cancelamento Then
                        mDisplay1 = crtTextoFixo(Produto, 20)
                        mDisplay2 = crtTextoFixo("ITEM CANCELADO", 20, 3)
                    Else
                        mDisplay1 = crtTextoFixo(Mid(Produto, 1, 20), 20)
                        mDisplay2 = crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10) & crtTextoFixo(FormatNumber(Preco, 2), 10, 3)
                    End If

            End Select
            ' The display is written only when at least one line holds text, so an unmatched model
            ' sends nothing.
            If Not (mDisplay1 = "") Or Not (mDisplay2 = "") Then
                EnviaDisplayCliente(mDisplay1, mDisplay2)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks lstProduto from the last row to the first and returns column 6 of the newest row that
    ''' is a product. A complement row also counts unless SemADD is True. With EmQTDE it also copies
    ''' that row's column 7 into lblQtde. An empty list, or a list with no matching row, returns an
    ''' empty string.
    ''' </summary>
    Private Function ItemCodigoLast(ByVal EmQTDE As Boolean, Optional ByVal SemADD As Boolean = False) As String

        Dim i As Integer
        Dim RetCod As String = ""

        Try

            For i = lstProduto.Items.Count - 1 To 0 Step -1

                ' With SemADD True, complement rows are skipped, so a product followed by its
                ' complement yields the product's code instead of the complement's.
                If YesUmProduto(i) Or (YesUmComplemento(i) And Not SemADD) Then
                    RetCod = GetLstTexto(lstProduto, i, 6)
                    If EmQTDE Then


                        lblQtde.Text = GetLstTexto(lstProduto, i, 7)
                    End If
                    Exit For
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetCod
    End Function

    ''' <summary>
    ''' Same bottom-up search as ItemCodigoLast, but only product rows count, and column 3 is
    ''' returned. The EmQTDE argument is not used in the body.
    ''' </summary>
    Private Function ItemContadorLast(ByVal EmQTDE As Boolean) As String

        Dim i As Integer
        Dim RetCod As String = ""

        Try

            For i = lstProduto.Items.Count - 1 To 0 Step -1

                If YesUmProduto(i) Then
                    RetCod = GetLstTexto(lstProduto, i, 3)
                    Exit For
                End If
            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetCod
    End Function

    ''' <summary>
    ''' Returns the index of the newest product or complement row, converted to text by the String
    ''' return type. For example, if rows 0 to 4 exist and row 3 is the last product, the result is
    ''' "3".
    ''' </summary>
    Private Function ItemRowLast() As String

        Dim i As Integer
        Dim RetCod As String
        ComCLS.EmBranco(RetCod)

        Try

            For i = lstProduto.Items.Count - 1 To 0 Step -1

                If YesUmProduto(i) Or YesUmComplemento(i) Then
                    ' Returning inside the loop ends the search at the first match from the
                    ' bottom.
                    Return i
                End If
            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetCod
    End Function

    ''' <summary>
    ''' One handler serves all 36 product buttons. The sender identifies which button was tapped, so
    ''' VendeItemTouch can resolve the product from it.
    ''' </summary>
    Private Sub btnProduto1_Click(sender As Object, e As EventArgs) Handles btnProduto1.Click, btnProduto2.Click, btnProduto3.Click, btnProduto4.Click, btnProduto5.Click, btnProduto6.Click, btnProduto7.Click, btnProduto8.Click, btnProduto9.Click, btnProduto10.Click, btnProduto11.Click, btnProduto12.Click, btnProduto13.Click, btnProduto14.Click, btnProduto15.Click, btnProduto16.Click, btnProduto17.Click, btnProduto18.Click, btnProduto19.Click, btnProduto20.Click, btnProduto21.Click, btnProduto22.Click, btnProduto23.Click, btnProduto24.Click, btnProduto25.Click, btnProduto26.Click, btnProduto27.Click, btnProduto28.Click, btnProduto29.Click, btnProduto30.Click, btnProduto31.Click, btnProduto32.Click, btnProduto33.Click, btnProduto34.Click, btnProduto35.Click, btnProduto36.Click
        Try
            ' Resetting TempoParado marks operator activity on every tap, even one ignored by the
            ' guard below.
            TempoParado = 0

            ' blnVendeItemTouch is a re-entrancy guard. Application.DoEvents can deliver another
            ' tap while the sale is still running, and that tap finds the flag False and is
            ' dropped.
            If blnVendeItemTouch Then
                blnVendeItemTouch = False
                Try
                    VendeItemTouch(sender, lstProduto, 1, False, True)
                    Application.DoEvents()
                Finally
                    ' Restored in Finally so an exception inside VendeItemTouch cannot leave every
                    ' product button permanently ignored.
                    blnVendeItemTouch = True
                End Try
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Opens the reprint screen for earlier cash-register closings only when ValidaEmDigitacao
    ''' allows it. Errors are silently ignored.
    ''' </summary>
    Private Sub ReimpressaoCaixasAntigos()

        Try

            If ValidaEmDigitacao() Then
                TelaReimprimeFechamentosCaixas(True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refreshes lblCupons with the current receipt number read from the database. It reads nothing
    ''' while the label is hidden.
    ''' </summary>
    Private Sub CupomProximo()
        Try

            Dim Base As String

            ' An offline terminal reads its local database instead of the main connection, so the
            ' number shown matches the database this terminal is writing to.
            If ComCLS.TerminalOffLine Then

                Base = Config.ConexaoDadosLocal
            Else

                Base = Config.ConexaoDados
            End If

            If lblCupons.Visible = True Then
                If ComCLS.ProcuraCampoBD1("Nº Cupom Atual", Base, "Select [Nº Cupom Atual] From [Nº Cupom Atual]") Then
                    lblCupons.Text = "Cp: " & C_dblCampo(ComCLS.Retorno1)
                Else
                    MsgBox("Erro ao gerar numero de cupom !", MsgBoxStyle.Critical, Config.paf_nome)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "TEF"
    ''' <summary>
    ''' Runs the TEF administrative menu by one of three routes: the communicator object for
    ''' dedicated mode or mode 11, the file-based exchange when dedicated TEF peripherals are off,
    ''' or TelaTEFADM otherwise.
    ''' </summary>
    Private Sub MenuTEFADM(TipoTEF As String)
        Try
            If Config.MODO_SISTEMA = ModoSistema.TefDedicado Or Config.MODO_SISTEMA = 11 Then 'Tef Dedicado e Bauker
                Try
                    Dim resultado As ResultadoTransacaoTEF
                    Dim camadaTef As ITEFCommunicator = TEFFactory.GetInstance()
                    ' The form is locked before the transaction starts. The Finally block below
                    ' unlocks it on every exit, including the early Return and exceptions.
                    FrmBloqueia()

                    ' executa a transação
                    resultado = camadaTef.IniciarAdministradorTEF()

                    ' confirma/cancela a transação no GP APENAS se for uma
                    ' transação que requer confirmação
                    If (resultado.Sucesso) Then
                        'Se transação aprovada
                        If Not (resultado.Comprovantes Is Nothing) AndAlso (resultado.Comprovantes.Count > 0) Then

                            ' Receipts are printed only for a successful result that carries at
                            ' least one receipt. The operator message, when present, is kept in
                            ' front of the wait notice.
                            If String.IsNullOrWhiteSpace(resultado.MensagemOperador) Then
                                lblRespostaTEF.Text = "Aguarde, o final da impressão..."
                            Else
                                lblRespostaTEF.Text = String.Format("{0} (Aguarde, o final da impressão...)", resultado.MensagemOperador)
                            End If

                            lblRespostaTEF.Visible = True
                            FrmEvento()
                            ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\dravedex\dravedex.ini", resultado, 0, "", 1)
                        End If
                        ' Pending confirmation is sent only after printing has been attempted, and
                        ' only when the result asks for it.
                        If (resultado.RequererConfirmacao) Then

                            camadaTef.ConcluirTransacaoPendente()
                        End If


                    Else
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("DraveDex")
                        Return
                    End If
                    Return
                Finally
                    ' Resets the shared TEF state: unlocks the panel, hides the status label and
                    ' clears TEFAtivado, whatever path left the Try.
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("DraveDex")
                    FrmDesbloqueia()
                    lblRespostaTEF.Visible = False
                    TEFAtivado = False
                End Try
            Else


                ' File-based path: TEFAtivado stays True for the whole exchange. On failure the
                ' cleanup happens here; on success VerificaTEFADM has already unlocked the panel.
                If Not Config.Config_Perifericos_TEF_Dedicado Then

                    TEFAtivado = True
                    FrmBloqueia()

                    ' The negative response text is shown only when the terminal supplied one. The
                    ' cleanup that follows runs in both cases.
                    If Not VerificaTEFADM(TipoTEF) Then
                        If Not UsarTEF.Resposta_Negativa_TEF = "" Then
                            FrmEvento()
                            Me.Focus()
                            focoAplicativo("DraveDex")

                            MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Exclamation, "TEF")
                        End If
                        FrmEvento()
                        Me.Focus()
                        focoAplicativo("DraveDex")
                        FrmDesbloqueia()
                        lblRespostaTEF.Visible = False
                        TEFAtivado = False
                    Else

                        ' VerificaTEFADM already called FrmDesbloqueia on success, so only the
                        ' label and flag remain to reset.
                        TEFAtivado = False
                        lblRespostaTEF.Visible = False

                    End If
                Else
                    'TEF Dedicado não permite movimentação no ECF

                    TelaTEFADM(True)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows FRM_TEF_Cancelamento modally. That dialog is expected to fill the Cancela_Cupom_*
    ''' values read later by VerificaTEFCancelamento. Errors are shown and also recorded through
    ''' MontaInsertErro.
    ''' </summary>
    Private Sub MenuTefCancelamento(TipoTEF As String)
        Try
            Dim mFormTef = New FRM_TEF_Cancelamento
            mFormTef.ShowDialog()
            mFormTef.Dispose()
            ' An empty receipt number after the dialog closes ends the routine before any TEF
            ' exchange or form lock.
            If Cancela_Cupom_COO = "" Then Exit Sub

            TEFAtivado = True
            FrmBloqueia()

            If Not VerificaTEFCancelamento(TipoTEF) Then
                If Not UsarTEF.Resposta_Negativa_TEF = "" Then
                    FrmEvento()
                    Me.Focus()
                    focoAplicativo("DraveDex")

                    MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Exclamation, "TEF")
                End If
                FrmEvento()
                Me.Focus()
                focoAplicativo("DraveDex")
                FrmDesbloqueia()
                lblRespostaTEF.Visible = False
                TEFAtivado = False
            Else
                lblRespostaTEF.Visible = False
                TEFAtivado = False
            End If
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region "Bloqueio Frm por TEF"

    ''' <summary>
    ''' Puts the form into its waiting-for-TEF state: shows the status text, sets TEFAtivado and
    ''' disables PnProdutos so no item can be sold while the terminal is busy.
    ''' </summary>
    Private Sub FrmBloqueia()
        Try
            lblRespostaTEF.Text = "Aguardando resposta..."         ''Status
            lblRespostaTEF.Visible = True
            PnProdutos.Enabled = False
            TEFAtivado = True
            FrmEvento()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only re-enables the product panel and refocuses the form. Hiding lblRespostaTEF and clearing
    ''' TEFAtivado are left to the callers.
    ''' </summary>
    Private Sub FrmDesbloqueia()
        Try
            PnProdutos.Enabled = True
            Me.Focus()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Chamadas TEF"

    ''' <summary>
    ''' File-based administrative TEF exchange. The steps run in order: clean old files, wait for
    ''' the manager, request the function, verify, record, read the response, print, then confirm or
    ''' reject. The result is True only when every step reaches the end. Each failing step unlocks
    ''' the form and returns False.
    ''' </summary>
    Private Function VerificaTEFADM(TipoTEF As String) As Boolean
        Dim mvar As Boolean = False
        ' Cleared first so callers never show a negative response left over from an earlier
        ' transaction.
        UsarTEF.Resposta_Negativa_TEF = Nullo

        Try
            FrmEvento()
            UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
RefazDDI:

            ' While the manager isn't active, control jumps back to recheck it. For applications
            ' whose name contains either listed text, the check is done once and the flow
            ' continues.
            If Not UsarTEF.Verifica_GP_Ativo(TipoTEF) Then
                If InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0 Then GoTo RefazDDI
            End If

            '***********Funcao 0 - ADM************
            If Not UsarTEF.Funcao_ADM_TEF(TipoTEF) Then
                FrmDesbloqueia()
                Exit Function
            End If

            If Not UsarTEF.Verifica_TEF(TipoTEF) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                FrmDesbloqueia()
                Exit Function
            End If

            ' A recording failure removes the exchange files before returning, so the next call
            ' starts clean.
            If Not UsarTEF.Grava_Tef(TipoTEF) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                FrmDesbloqueia()
                Exit Function
            End If
            FrmEvento()
            Me.Focus()
            focoAplicativo("DraveDex")
            ' Printing reads the response file at the configured TEF path plus the response folder
            ' plus "\intpos." and the terminal. For example, "C:\TEF\", "RESP" and terminal "001"
            ' give "C:\TEF\RESP\intpos.001".
            If UsarTEF.Verifica_Resposta_ADM(TipoTEF) Then
                lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                FrmEvento()
                UsarTEF.CaminhoTEF(TipoTEF)

                ' When the receipt fails to print, the response file intpos.<terminal> is deleted
                ' and a non-confirmation is sent; only a printed receipt is confirmed.
                If Not UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) Then
                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If
                    UsarTEF.Nao_Confirma_TEF(TipoTEF)
                Else
                    UsarTEF.Confirma_TEF(True, TipoTEF)
                End If
            Else

                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                FrmEvento()
                Me.Focus()
                focoAplicativo("DraveDex")
                FrmDesbloqueia()

                Exit Function
            End If

            ' Final cleanup and unlock happen only after confirmation or non-confirmation has been
            ' sent.
            UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
            FrmDesbloqueia()
            lblRespostaTEF.Visible = False
            mvar = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mvar
    End Function

#End Region
    ''' <summary>
    ''' Cancellation counterpart of VerificaTEFADM, with the same ordered steps. The request passes
    ''' the stored value, receipt number, administrator, NSU, date and time to Funcao_Cancela_TEF.
    ''' </summary>
    Public Function VerificaTEFCancelamento(TipoTEF As String) As Boolean
        Dim mvar As Boolean = False
        UsarTEF.Resposta_Negativa_TEF = Nullo

        Try
            FrmEvento()
            UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
RefazDDI:

            If Not UsarTEF.Verifica_GP_Ativo(TipoTEF) Then
                If InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0 And InStr(UCase(UsarTEF.Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") = 0 Then GoTo RefazDDI
            End If

            '***********Funcao 0 - ADM************
            If Not UsarTEF.Funcao_Cancela_TEF(Cancela_Cupom_Valor, Cancela_Cupom_COO, Cancela_Cupom_ADM, Cancela_Cupom_NSU, Cancela_Cupom_Data, Cancela_Cupom_Hora, TipoTEF) Then
                FrmDesbloqueia()
                Exit Function
            End If

            If Not UsarTEF.Verifica_TEF(TipoTEF) Then
                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                FrmDesbloqueia()
                Exit Function
            End If

            If Not UsarTEF.Grava_Tef(TipoTEF) Then
                FrmDesbloqueia()
                Exit Function
            End If
            FrmEvento()
            Me.Focus()
            focoAplicativo("DraveDex")

            ' A negative response cleans the files and unlocks the form, leaving the result False.
            If UsarTEF.Verifica_Resposta_ADM(TipoTEF) Then
                lblRespostaTEF.Text = UsarTEF.MensagemClienteTEF
                FrmEvento()
                UsarTEF.CaminhoTEF(TipoTEF)
                If Not UsarECF.ImprimeTEFADMECF(Config.Config_Perifericos_Modelo_ECF, UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF, UsarTEF.Config_Vias_TEF, Config.CaixaNumero, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True) Then

                    If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF) Then
                        Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarTEF.Terminal_TEF)
                    End If

                    UsarTEF.Nao_Confirma_TEF(TipoTEF)
                Else
                    ' A half-second pause separates the printed receipt from the confirmation
                    ' message.
                    Thread.Sleep(500)

                    UsarTEF.Confirma_TEF(True, TipoTEF)
                End If
            Else

                UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                FrmEvento()
                Me.Focus()
                focoAplicativo("DraveDex")

                FrmDesbloqueia()

                Exit Function
            End If

            UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
            FrmDesbloqueia()
            lblRespostaTEF.Visible = False
            ' True is reached only after the transaction was answered and either confirmed or
            ' rejected according to the print result.
            mvar = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return mvar
    End Function
#End Region

End Class
