' A code-entry form whose timer polls a keyboard control. When a code is confirmed, the form hides
' itself and shows frmSenhaVirtual modally to collect passwords. It joins those passwords with
' commas and sends them, with the code and the tela, abertura and acesso values from the setters,
' to sistemaAbertura. On success it sets AcessoPermitido and closes. On failure, cancel or error
' it resets the keyboard and shows itself again for another try. On load it sets the local and
' server connections, and the photo connection when that setting is on.
Imports ClassesMisterChefNet

Public Class frmTecladoCodigo
  Private abertura As Boolean
  Private tela, acesso As String

  Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Public Sub setAbertura(ByVal abertura As Boolean)
    Me.abertura = abertura
  End Sub

  Public Sub setTela(ByVal tela As String)
    Me.tela = tela
  End Sub

  Public Sub setAcesso(ByVal acesso As String)
    Me.acesso = acesso
  End Sub

  Private Sub frmTecladoCodigo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    abre()
  End Sub

  Private Sub abre()

    Me.Text = ClassesMisterChefNet.Configuracoes.Config.TextoVersao
    Call localConexao() 'Seta conexão local
    Call servidorConexao() 'Seta conexão com servidor

    'Seta conexão segura para buscar arquivos sensíveis
    If Configuracoes.Config.Config_Cartao_Foto_Portaria Then
      Call fotosConexao()
    End If

  End Sub

  Private Sub tmrOk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOk.Tick
    ' Decides whether the timer starts again. It is True after an end request or when access was
    ' granted.
    Dim blnFecha As Boolean = False
    Try
      tmrOk.Enabled = False

      If teclado.getFim Then
        blnFecha = True
        fim()
        Exit Sub
      End If

      If teclado.getOk Then
        confirma()
        blnFecha = ClasseFuncoesGerais.AcessoPermitido
      End If

    Catch ex As Exception
      MsgBox(ex.Message)

    Finally
      If Not blnFecha Then tmrOk.Enabled = True

    End Try

  End Sub

  Private Sub fim()
    Me.Close()
  End Sub

  Public Sub confirma()

    Try
      Dim frmT As frmSenhaVirtual

      Me.Hide()

      ' The code is saved before the second dialog because the keyboard code is cleared again on
      ' every retry path.
      Dim codigo As String = teclado.getCodigo()

      Util.Formulario.evento()

      frmT = New frmSenhaVirtual
      frmT.ShowDialog()

      Util.Formulario.evento()

      If frmT.getOk Then
        Dim cont As Integer = 0
        Dim senha As String = ""
        ' Each entry is followed by a comma. For example, {"12","34"} gives "12,34,".
        For Each s As String In frmT.getSenhas
          senha &= s & ","
        Next
        frmT.Dispose()

        If sistemaAbertura(tela,
                           codigo,
                           senha,
                           abertura,
                           "", acesso, 0) Then
          ClasseFuncoesGerais.AcessoPermitido = True
          Me.Close()
          Exit Sub
        Else
          ' Waits 350 ms and processes pending events before resetting. setOk(False) keeps the
          ' next tick from confirming the same entry again.
          Util.Formulario.dorme(350)
          Util.Formulario.evento()

          teclado.setOk(False)
          teclado.setCodigo("")

          Me.Show()
          Exit Sub
        End If
      Else
        frmT.Dispose()
        Util.Formulario.dorme(350)

        teclado.setOk(False)
        teclado.setCodigo("")

        Me.Show()
      End If


    Catch ex As Exception
      ' Any error still resets the keyboard and shows the form again, so the user can retry.
      MsgBox(ex.Message)
      teclado.setOk(False)
      teclado.setCodigo("")
      Me.Show()
    End Try
  End Sub

  Private Sub frmTecladoCodigo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    tmrOk.Enabled = False
  End Sub

  Private Sub frmTecladoCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    If e.KeyCode = Windows.Forms.Keys.Escape Then
      fim()
      e.Handled = False
    End If
  End Sub
End Class
