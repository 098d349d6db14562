' Login form that validates an operator code and password, typed on a touch keyboard control or
' identified by fingerprint, and publishes the outcome in UsarCLS.AcessoPermitido. Loading opens
' the data connections, configures the keyboard and title, and may first hide the form to run the
' fingerprint dialog. Otherwise Timer1 polls the keyboard: a fingerprint request restarts the
' reader, filled operator and password fields trigger validation, and the "Fim" tag closes the
' form. The fecha flag decides whether a close request is allowed or cancelled.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports Util

Public Class FRM_Senha
    Public abertura As Boolean
    Public tela As String
    Public tipoAcesso As String
    ''' <summary>
    ''' Closing cancels only while this is False, so paths that must close set it to True first.
    ''' </summary>
    Public fecha As Boolean = True
    ''' <summary>
    ''' Read once when the form is built, so a later config change reaches botaoOk only on a new
    ''' form, while abre and botaoDigial re-read the setting on every call.
    ''' </summary>
    Dim digital As Integer = CInt(ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file))

    Public Sub New()
        MyBase.New()

        'Chamada necessária pelo Windows Form Designer.
        InitializeComponent()

    End Sub


    Private Sub FRM_Senha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        abre()
        
    End Sub

    Private Sub abre()
        Try

            Call FuncoesDados.localConexao()
            Call FuncoesDados.servidorConexao()
            If UsarCLS.Config_Cartao_Foto_Portaria = True Then Call FuncoesDados.fotosConexao()
            If ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file) = "1" Then
                ControleTeclado1.ExibeDigitais(True)
            Else
                ControleTeclado1.ExibeDigitais(False)
            End If
            If ControleTeclado1.Configura_Teclado("Senha") = False Then
                MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                fecha = True
                Me.Close()
                Exit Sub
            End If
            ' Beta zero shows version.release; for example version 3, release 12, beta 0 gives
            ' "3.12", beta 4 gives "3.12.4".
            If FuncoesDados.CDbl2(UsarCLS.ConfigBeta) = 0 Then
                Me.Text = "Digite o Operador e Senha             Versão " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease

            Else
                Me.Text = "Digite o Operador e Senha             Versão " & UsarCLS.ConfigVersao & "." & _
           UsarCLS.ConfigRelease & "." & UsarCLS.ConfigBeta
            End If

            Call botaoDigial()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub botaoDigial()
        Try
            If CDbl(ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file)) = 1 Then
                ADMDigitais = False
                If UCase(ConfigFile.Ler("Leitor Digitais", "Modelo", "NitigenHamster", ConfigFile.file)) = _
                UCase("NitigenHamster") Then

                    ' Reset so a result left from an earlier identification is not taken as a
                    ' match; after the dialog, a value above zero is used as the operator code.
                    IdentificaPelaDigital = 0
                    ' Stays hidden during the modal dialog; shown again only when no match is
                    ' found or an exception occurs.
                    Me.Hide()
                    Nome_Arquivo_Digitais = "c:\ms\sellerionet\funcionarios.ISDB"
                    Dim Id As Frm_Id = New Frm_Id
                    Id.Timer1.Enabled = True
                    Id.ShowDialog()
                    Id.Dispose()

                    If IdentificaPelaDigital > 0 Then
                        ControleTeclado1.ExibeValor = CStr(IdentificaPelaDigital)
                        ' Validates at once with the fingerprint result as operator and whatever
                        ' password field content exists.
                        Call botaoOk()
                    Else
                        Me.Show()
                        ' Resumes polling of the keyboard for typed input.
                        Timer1.Enabled = True

                    End If


                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Me.Show()
        End Try
    End Sub

    ''' <summary>
    ''' The timer turns itself off on entry so a slow step, such as the modal fingerprint dialog, is
    ''' not re-entered by another tick; Finally turns it back on on every path, including Exit Sub,
    ''' unless the form is closing: a closed dialog stays visible until this tick returns, and only
    ''' DialogResult tells it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            ' Cleared before restarting the reader so the next tick does not launch it again.
            If ControleTeclado1.ExibeLeitorDigitais <> "" Then
                ControleTeclado1.LimpaDigitais()
                Call botaoDigial()
                Exit Sub

            End If

            If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
                Call botaoOk()
                Exit Sub

            End If

            ' While fecha is False the tag is cleared, keeping the form open instead of issuing a
            ' close that Closing would cancel.
            If ControleTeclado1.Tag = "Fim" Then
                If fecha = False Then
                    ControleTeclado1.Tag = ""
                Else
                    Me.Close()
                End If

            End If
        Catch ex As Exception
        Finally
            If Me.DialogResult = DialogResult.None Then Timer1.Enabled = True
        End Try
    End Sub

    Private Sub botaoOk()
        Try
            ' On failure the fields are cleared, access is denied and polling resumes; with the
            ' fingerprint reader active, identification is offered again.
            If sistemaAbertura(tela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, abertura, "", tipoAcesso, digital) = False Then
                ControleTeclado1.CleanRetorno()
                UsarCLS.AcessoPermitido = False

                '' Modificado para limpar tela, mesmo senha errada e continuar a tela aberta para usar senha valida
                Timer1.Enabled = True
                Call botaoDigial()

            Else
                UsarCLS.AcessoPermitido = True
                fecha = True
                Me.Close()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FRM_Senha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape with anything typed resets the form by rerunning abre; with both fields empty
            ' it requests a close, still subject to fecha.
            If ControleTeclado1.ExibeValor <> "" Or ControleTeclado1.ExibeValor2 <> "" Then
                Call abre()
                e.Handled = False
            Else
                Me.Close()
                e.Handled = False
            End If

        End If
    End Sub

    Private Sub FRM_Senha_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If fecha = True Then
            Timer1.Enabled = False
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

End Class
