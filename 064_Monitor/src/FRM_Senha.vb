' Handles operator and password entry through a touch keyboard control, optionally showing a
' fingerprint panel. Load sets up the keyboard and window title. Timer1 then polls the control: it
' clears fingerprint readings, submits when both fields are filled, and reacts to the keyboard's
' "Fim" tag. BotaoOK checks the entry through acesso using the public fields the caller fills
' (FrmTela, FrmOperacao, FrmOpen, arzComando) and stores the result in the shared
' ClasseFuncoesGerais.AcessoPermitido flag for the caller to read. Closing is allowed only while
' FrmClose is True.
Imports Microsoft.VisualBasic
Imports System
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Security.Cryptography

Public Class FRM_Senha

    Public FrmOpen As Boolean
    Public FrmTela As String
    Public FrmOperacao As String
    Public FrmClose As Boolean = True
    Public arzComando As String
    ''' <summary>
    ''' Read once when the form instance is created, from the "Leitor Digitais"/"Ativado" INI entry
    ''' with default "0". It is passed to acesso on every submission.
    ''' </summary>
    Dim arzDigital As Int32 = CInt(ComCls.CampoRetornoINI("Leitor Digitais", "Ativado", "0", "C:\ms\misterchefnet\misterchefnet.ini"))

    Private Sub FRM_Senha_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call FrmLoad()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Always returns False and ignores all of its arguments.
    ''' </summary>
    Public Function ProcuraCampos(ByVal Campo1 As String, _
                                  ByVal Campo2 As String, _
                                  ByVal Campo3 As String, _
                                  ByVal Campo4 As String, _
                                  ByVal Campo5 As String, _
                                  ByVal Campo6 As String, _
                                  ByVal Campo7 As String, _
                                  ByVal Campo8 As String, _
                                  ByVal Campo9 As String, _
                                  ByVal Campo10 As String, _
                                  ByVal Conexao As String, _
                                  ByVal Selecao As String, _
                                  ByVal WebService As Boolean) As Boolean

        Try


            ProcuraCampos = False

            Exit Function

        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' The shared access flag is reset first, so a True value left from an earlier login cannot
    ''' count for this one. The Escape key re-runs this method to reset the entry.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try

            ClasseFuncoesGerais.AcessoPermitido = False

            If ComCls.CampoRetornoINI("Leitor Digitais", "Ativado", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                Call ControleTeclado1.ExibeDigitais(True)

            Else
                Call ControleTeclado1.ExibeDigitais(False)
            End If

            ' On keyboard failure, FrmClose is forced to True so that the Closing handler does not
            ' cancel the close.
            If ControleTeclado1.Configura_Teclado("Senha", False) = False Then
                MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, Config.paf_nome)
                Me.FrmClose = True
                Me.Close()
                Exit Function
            End If

            ' With ConfigBeta 0 the title ends in "Versão" plus ConfigTextoVersao. With ConfigBeta
            ' 3 it ends in that version text followed by ".3".
            If Util.Conversoes.Converters.C_dblCampo(Config.ConfigBeta) = 0 Then
                Me.Text = "Digite o Operador e Senha" & Space(13) & "Versão " & Config.ConfigTextoVersao
                FrmLoad = True
            Else
                Me.Text = "Digite o Operador e Senha" & Space(13) & "Versão " & Config.ConfigTextoVersao & "." & Config.ConfigBeta
                FrmLoad = True
            End If

            Exit Function

        Catch ex As Exception

        End Try

    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim blnFecha As Boolean = False
        Try

            ' The timer is stopped while a tick is processed so that ticks do not overlap. Because
            ' the Exit Sub statements sit inside Try, the Finally block turns it back on unless
            ' blnFecha was set.
            Timer1.Enabled = False

            If ControleTeclado1.ExibeLeitorDigitais <> "" Then
                Call ControleTeclado1.LimpaDigitais()
                Exit Sub
            End If

            ' After a successful check blnFecha takes True from the shared flag and polling stops.
            ' After a failure BotaoOK has already re-enabled the timer.
            If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
                BotaoOK()
                blnFecha = ClasseFuncoesGerais.AcessoPermitido
                Exit Sub
            End If

            If ControleTeclado1.Tag = "Fim" Then

                ' When the caller has blocked closing, the "Fim" tag is cleared so the next tick
                ' does not act on it again.
                If FrmClose = False Then

                    ControleTeclado1.Tag = ""

                Else

                    blnFecha = True
                    Me.Close()

                    Exit Sub

                End If

            End If

        Catch ex As Exception

        Finally
            If Not blnFecha Then Timer1.Enabled = True
        End Try
    End Sub

    Private Sub BotaoOK()
        Try

            If acesso(FrmTela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, FrmOpen, arzComando, FrmOperacao, arzDigital) = False Then

                ' Clearing the keyboard after a rejected entry keeps the next tick from
                ' resubmitting the same operator and password.
                ControleTeclado1.CleanRetorno()
                ClasseFuncoesGerais.AcessoPermitido = False
                Timer1.Enabled = True

            Else

                ClasseFuncoesGerais.AcessoPermitido = True
                ' FrmClose is forced to True on success so the Closing handler lets the form close
                ' even when the caller had blocked it.
                FrmClose = True
                Me.Close()

            End If

            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Senha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                ' If either field holds text, Escape resets the form. Only an empty form is
                ' closed, and that close still depends on FrmClose.
                If ControleTeclado1.ExibeValor <> "" Or ControleTeclado1.ExibeValor2 <> "" Then
                    Call FrmLoad()
                    e.Handled = False
                Else
                    Me.Close()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Senha_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            ' Every close attempt, whether from Escape, the "Fim" tag or a successful login,
            ' passes through here. While FrmClose is False the close is cancelled. Otherwise the
            ' polling timer is stopped before the form goes away.
            If FrmClose = True Then

                Timer1.Enabled = False

                e.Cancel = False

            Else

                e.Cancel = True

            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
