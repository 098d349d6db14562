' A touch-keyboard login form. On load it sets the local connection, and the photo connection when
' that setting is on, shows or hides the fingerprint display from the config file, and sets up the
' keyboard; if setup fails the form closes. A login click sends both typed values, with tela,
' abertura, tipoAcesso and the fingerprint flag, to sistemaAbertura, whose result goes into the
' shared ClasseFuncoesGerais.AcessoPermitido flag for callers to read. The public fecha flag
' controls closing: while it is False, every close attempt is cancelled.
Imports TecladoTouch
Imports Util
Imports ClassesMisterChefNet

Public Class FRM_Senha
  Public abertura As Boolean
  Public tela As String
  Public tipoAcesso As String
  Public fecha As Boolean = True
  ''' <summary>
  ''' Read once when the form is built: the default "0" gives 0, and "1" gives 1. It goes to
  ''' sistemaAbertura as the last argument.
  ''' </summary>
  Dim digital As Integer = CInt(ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file))

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub FRM_Senha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    abre()
  End Sub

  Sub abre()
    Try

      Call localConexao()


      If Configuracoes.Config.Config_Cartao_Foto_Portaria Then
        'Seta conexão segura para buscar arquivos sensíveis
        Call fotosConexao()
      End If

      ' This reads the file again instead of using the digital field, so every call to abre,
      ' including the one from Escape, follows the current config value.
      If ConfigFile.Ler("Leitor Digitais", "Ativado", "0", ConfigFile.file) = "1" Then
        ControleTeclado1.ExibeDigitais(True)
      Else
        ControleTeclado1.ExibeDigitais(False)
      End If

      ' fecha is set to True first so the Closing handler lets this close through.
      If Not ControleTeclado1.Configura_Teclado("Senha", False) Then
        MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        fecha = True
        Me.Close()
        Exit Sub
      End If

      Me.Text = "Pririro Chef - " & Configuracoes.Config.TextoVersao

      ' The fiscal menu button stays visible only when MODO_SISTEMA is 1.
      If Configuracoes.Config.MODO_SISTEMA <> 1 Then
        btnMenuFiscal.Visible = False
      End If
    Catch ex As Exception
      ComCLS.cErro.GravaLogErro(ex, Me, "", False)
    End Try
  End Sub

  Private Sub LoginClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.LoginClick
    Try
      ' If the fingerprint display has text, the click clears it and does not validate anything.
      If ControleTeclado1.ExibeLeitorDigitais <> "" Then
        ControleTeclado1.LimpaDigitais()
      Else
        ' Both fields must be filled in; otherwise the click does nothing.
        If ControleTeclado1.ExibeValor <> "" And ControleTeclado1.ExibeValor2 <> "" Then
          botaoOk()
        End If
      End If
    Catch ex As Exception

    End Try
  End Sub

  Private Sub EndClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControleTeclado1.EndClick
    Try
      ' While fecha is False, the end key only clears the keyboard Tag and the form stays open.
      If Not fecha Then
        ControleTeclado1.Tag = ""
        Exit Sub
      End If

      Me.Close()

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub botaoOk()
    Try

      If Not sistemaAbertura(tela, ControleTeclado1.ExibeValor, ControleTeclado1.ExibeValor2, abertura, "", tipoAcesso, digital) Then
        ' On a failed login the keyboard's return is cleared so the user can type again. The
        ' shared flag is set to False so callers see that access was denied.
        ControleTeclado1.CleanRetorno()
        ClasseFuncoesGerais.AcessoPermitido = False
      Else
        ClasseFuncoesGerais.AcessoPermitido = True
        fecha = True
        Me.Close()
      End If


    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Private Sub FRM_Senha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    If e.KeyCode = Windows.Forms.Keys.Escape Then
      ' Escape with either field filled runs the load setup again and leaves the form open. With
      ' both fields empty it closes the form, still subject to fecha.
      If ControleTeclado1.ExibeValor <> "" Or ControleTeclado1.ExibeValor2 <> "" Then
        abre()
        e.Handled = False
      Else
        Me.Close()
        e.Handled = False
      End If
    End If
  End Sub

  Private Sub FRM_Senha_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    ' fecha starts as True, so closes are cancelled only after a caller sets it to False.
    If fecha Then
      e.Cancel = False
    Else
      e.Cancel = True
    End If
  End Sub

  Private Sub btnMenuFiscal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenuFiscal.Click
    Try

      ' Gives the button the current ComCLS, UsarECF and ECF_OK values each time it is clicked.
      btnMenuFiscal.ComCLS = ComCLS
      btnMenuFiscal.UsarECF = UsarECF
      btnMenuFiscal.ExibirItensECF = ECF_OK

    Catch ex As Exception
      ComCLS.cErro.GravaLogErro(ex, Me, "", False)
    End Try


  End Sub

  Private Sub ControleTeclado1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControleTeclado1.Load

  End Sub

End Class
