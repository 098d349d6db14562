''' <summary>
''' A modal password dialog that polls its embedded keyboard with a timer. When the keyboard reports
''' confirmation, it copies the keyboard's password array, sets ok and closes. Callers then read
''' getOk and getSenhas.
''' </summary>
Public Class frmSenhaVirtual


  Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' Holds 256 slots (indices 0 to 255) until confirma replaces it with the keyboard's array.
  ''' </summary>
  Dim senhas(255) As String
  Dim ok As Boolean = False
  Dim fechando As Boolean = False

  Public Function getSenhas() As String()
    Return senhas
  End Function

  Public Function getOk() As Boolean
    Return ok
  End Function

  Private Sub frmSenhaVirtual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    abre()
  End Sub

  Private Sub abre()
    Me.Text = ClassesMisterChefNet.Configuracoes.Config.TextoVersao
  End Sub

  Private Sub tmrOk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOk.Tick
    Try
      ' The timer is off during the tick, so a MsgBox or a close cannot cause a tick to run inside
      ' another tick.
      tmrOk.Enabled = False

      If teclado.getFim Then
        fim()
        Exit Sub
      End If

      If teclado.getOk Then
        confirma()
      End If

    Catch ex As Exception
      MsgBox(ex.Message)

    Finally
      ' The timer is restarted after each tick unless Closing has set fechando, which stops
      ' polling once the form is closing.
      If Not fechando Then tmrOk.Enabled = True
    End Try

  End Sub

  Private Sub fim()
    Me.Close()
  End Sub

  Public Sub confirma()
    senhas = teclado.getSenhas()
    ok = True
    fim()
  End Sub

  Private Sub frmSenhaVirtual_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    fechando = True
    tmrOk.Enabled = False
  End Sub

  Private Sub frmSenhaVirtual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    If e.KeyCode = Windows.Forms.Keys.Escape Then
      fim()
      e.Handled = False
    End If
  End Sub

End Class
