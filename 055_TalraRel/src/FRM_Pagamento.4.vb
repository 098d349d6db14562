' Imports for a payment form whose shown code unlocks the screen, restores focus, clears the
' amounts and routes payment menu clicks. FrmDesbloqueia re-enables menus, buttons and amount
' fields, clears TelaBloqueada and then calls StopFoco. StopFoco returns the caret to the payment
' type named in ObjFoco. The Gaveta, DivideCupom, TEF and cheque-query handlers first set the
' shared fields TipoTEF, TipoOperacaoTEF and MultiplyPgto and only then call
' FinallyPagamento(True), so FinallyPagamento reads whatever the last handler assigned. On touch
' screens the card handlers pass the TEF type to Click_Cartao_Touch instead.
Imports System.Drawing.Printing
Imports ClassesMisterChefNet.SaboresClasse
Imports CalendarioMisterChefNet.DataCL
Imports System.Math
Imports SegurancaMisterChef.Criptografia
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Re-enables each menu with its shortcut key, but only under its configuration. F5 needs the
    ''' no-conference-print option and no ECF. F10 needs no ECF. F12 needs FrmVenda to be exactly
    ''' "Cartão". The TEF menus need both an ECF and the TEF licence. All of this sits in one Try
    ''' with an empty Catch, so an exception in an earlier step skips every later one, including the
    ''' reset of TelaBloqueada.
    ''' </summary>
    Private Function FrmDesbloqueia()
        Try
            FuncoesDados.DesbloqueiaMenu(PbMenuCPF_CNPJ, Shortcut.F1)
            FuncoesDados.DesbloqueiaMenu(PbMenuGaveta, Shortcut.F2)
            FuncoesDados.DesbloqueiaMenu(PbMenuDesconto, Shortcut.F3)
            If FuncoesDados.UsarCLS.Config_Conta_Receber_Sem_Impressao_DeConferencia = True And FuncoesDados.UsarCLS.UsandoECF = False Then
                FuncoesDados.DesbloqueiaMenu(PbMenuGaveta_SemImprimir, Shortcut.F5)
            End If
            FuncoesDados.DesbloqueiaMenu(PbMenuValetes, Shortcut.F9)
            If FuncoesDados.UsarCLS.UsandoECF = False Then
                FuncoesDados.DesbloqueiaMenu(PbMenuNºNotaFiscal, Shortcut.F10)
            End If
            If FuncoesDados.UsarCLS.FrmVenda = "Cartão" Then
                FuncoesDados.DesbloqueiaMenu(PbMenuConferencia, Shortcut.F12)
            End If
            ' F8 for Hipercard is added only when TEF is not dedicated. The standard TEF menu
            ' always gets F11 here.
            If FuncoesDados.UsarCLS.UsandoECF = True And FuncoesDados.Licenca_TEF = True Then
                FuncoesDados.DesbloqueiaMenu(PbMenuTEF, Shortcut.None)

                '// Coloquei para desbloquear e se é outra ECF controla com o Config_Perifericos_TEF_Dedicado
                FuncoesDados.DesbloqueiaMenu(PBMenuTEFPadrao, Shortcut.F11)
                If FuncoesDados.UsarCLS.Config_Perifericos_TEF_Dedicado = False Then
                    FuncoesDados.DesbloqueiaMenu(PbMenuTEFHipercard, Shortcut.F8)
                End If
            End If
            ' Each visibility step has its own Try, so one missing or failing control does not
            ' stop the fields below from being enabled.
            Try
                Me.TelaEvitaErroTouch()
            Catch ex As Exception
            End Try

            ' Touch and keyboard modes show different operation buttons, never both.
            If FuncoesDados.UsarCLS.UsandoTouch = False Then
                Try
                    Me.PwBtOperacoes.Visible = True
                Catch ex As Exception
                End Try
            Else
                Try
                    Me.PwBtOperacaoTouch.Visible = True
                Catch ex As Exception
                End Try
            End If

            Try
                Me.PbMenuCalculadora.Visible = True
            Catch ex As Exception
            End Try
            Try
                Me.PwBtFim.Visible = True
            Catch ex As Exception
            End Try


            Me.txtDinheiro.Enabled = True
            Me.txtCheque.Enabled = True
            Me.txtCartao.Enabled = True
            Me.txtTicket.Enabled = True
            Me.txtContraVale.Enabled = True
            ' When FrmVenda is "Crédito", the signed-payment field stays disabled while the other
            ' six are enabled.
            If FuncoesDados.UsarCLS.FrmVenda <> "Crédito" Then Me.txtAssinada.Enabled = True
            Me.txtCortesia.Enabled = True

            ' The lock flag is cleared only after the fields are usable again.
            TelaBloqueada = False
            ' Pending window messages are processed first, so the focus calls below run on an
            ' updated screen.
            Application.DoEvents()

            ' The form takes focus first, and StopFoco then moves it to the remembered field.
            Me.Focus()
            Me.StopFoco()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Maps the string in ObjFoco to one amount field. It focuses that field, passes its label as
    ''' the last argument to MudaCorClickFormaPagamento and puts the caret at the end of the text so
    ''' typing appends. For example, ObjFoco "CHEQUE" focuses txtCheque and passes lblCheque. An
    ''' empty or unknown value falls back to cash.
    ''' </summary>
    Private Sub StopFoco()
        Try
            Select Case ObjFoco
                Case "DINHEIRO"
                    Me.txtDinheiro.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblDinheiro)
                    Me.txtDinheiro.SelectionStart = Me.txtDinheiro.Text.Length
                Case "CHEQUE"
                    Me.txtCheque.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblCheque)
                    Me.txtCheque.SelectionStart = Me.txtCheque.Text.Length
                Case "CARTAO"
                    Me.txtCartao.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblCartao)
                    Me.txtCartao.SelectionStart = Me.txtCartao.Text.Length
                Case "TICKET"
                    Me.txtTicket.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblTicket)
                    Me.txtTicket.SelectionStart = Me.txtTicket.Text.Length
                Case "CONTRA VALE"
                    Me.txtContraVale.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblContraVale)
                    Me.txtContraVale.SelectionStart = Me.txtContraVale.Text.Length
                Case "ASSINADA"
                    Me.txtAssinada.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblAssinada)
                    Me.txtAssinada.SelectionStart = Me.txtAssinada.Text.Length
                Case "CORTESIA"
                    Me.txtCortesia.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblCortesia)
                    Me.txtCortesia.SelectionStart = Me.txtCortesia.Text.Length
                Case Else
                    Me.txtDinheiro.Focus()
                    MudaCorClickFormaPagamento(Me.lblDinheiro, Me.lblCheque, Me.lblCartao, Me.lblTicket, Me.lblContraVale, Me.lblAssinada, Me.lblCortesia, Me.lblDinheiro)
                    Me.txtDinheiro.SelectionStart = Me.txtDinheiro.Text.Length


            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Blanks the seven payment amount fields. txtTrocoDiferenca and the shared TEF fields are not
    ''' touched.
    ''' </summary>
    Private Sub FrmClear()
        Try
            Me.txtDinheiro.Text = ""
            Me.txtCartao.Text = ""
            Me.txtCheque.Text = ""
            Me.txtTicket.Text = ""
            Me.txtContraVale.Text = ""
            Me.txtAssinada.Text = ""
            Me.txtCortesia.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    
    ''' <summary>
    ''' Delegates to NumeroConfere. This menu is enabled only when FrmVenda is "Cartão".
    ''' </summary>
    Private Sub PbMenuConferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConferencia.Click
        Try
            Call NumeroConfere()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Finishes as a plain, non-TEF payment. Both TEF strings are emptied and MultiplyPgto is False
    ''' before FinallyPagamento runs.
    ''' </summary>
    Private Sub PbMenuGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGaveta.Click
        Try
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = False
            FinallyPagamento(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' MultiplyPgto is set to True before the guard below. When the guard exits early, the field
    ''' keeps True until another handler changes it.
    ''' </summary>
    Private Sub PbMenuDivideCupom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDivideCupom.Click
        Try
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = True
            If FuncoesDados.UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True Then
                ' With card splitting configured, any positive value from txtTrocoDiferenca blocks
                ' the split. For example, a value of 5 gives 5 > 0, so a warning shows and nothing
                ' is finalised. Zero or less goes on.
                If FuncoesDados.C_dblCampo(Me.txtTrocoDiferenca.Text) > 0 Then
                    MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                    Exit Sub
                End If
            End If
            FinallyPagamento(True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same split guard as DivideCupom and then hands off to Click_TEF_Padrao.
    ''' </summary>
    Private Sub PBMenuTEFPadrao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBMenuTEFPadrao.Click
        Try
            If FuncoesDados.UsarCLS.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True Then
                If FuncoesDados.C_dblCampo(Me.txtTrocoDiferenca.Text) > 0 Then
                    MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                    Exit Sub
                End If
            End If

            Call Click_TEF_Padrao()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Picks "Dedicado" or "GPDiscado" from Config_Perifericos_TEF_Dedicado. In touch mode that
    ''' name goes to Click_Cartao_Touch. Otherwise it is written to TipoTEF, with a CARTAO operation
    ''' and MultiplyPgto True, before FinallyPagamento(True).
    ''' </summary>
    Private Sub Click_TEF_Padrao()
        Try
            If FuncoesDados.UsarCLS.Config_Perifericos_TEF_Dedicado = True Then

                If FuncoesDados.UsarCLS.UsandoTouch Then
                    Call Click_Cartao_Touch("Dedicado")
                Else
                    TipoTEF = "Dedicado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    FinallyPagamento(True)
                End If
            Else

                If FuncoesDados.UsarCLS.UsandoTouch Then
                    Call Click_Cartao_Touch("GPDiscado")
                Else
                    TipoTEF = "GPDiscado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    FinallyPagamento(True)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuTEFHipercard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTEFHipercard.Click
        Try
            Call Click_TEF_Hiper()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same routing as Click_TEF_Padrao but with the fixed type "Hipercard". The dedicated-TEF
    ''' setting is not checked here.
    ''' </summary>
    Private Sub Click_TEF_Hiper()
        Try
            If FuncoesDados.UsarCLS.UsandoTouch Then
                Call Click_Cartao_Touch("Hipercard")
            Else
                TipoTEF = "Hipercard"
                TipoOperacaoTEF = "CARTAO"
                MultiplyPgto = True
                FinallyPagamento(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs a CHEQUE operation through the configured TEF type with MultiplyPgto False. There is no
    ''' touch branch, so touch mode also goes straight to FinallyPagamento.
    ''' </summary>
    Private Sub PbMenuConsultaCheque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuConsultaCheque.Click
        Try
            If FuncoesDados.UsarCLS.Config_Perifericos_TEF_Dedicado = True Then

                TipoTEF = "Dedicado"
                TipoOperacaoTEF = "CHEQUE"
                MultiplyPgto = False
                FinallyPagamento(True)
            Else

                TipoTEF = "GPDiscado"
                TipoOperacaoTEF = "CHEQUE"
                MultiplyPgto = False
                FinallyPagamento(True)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
