''' <summary>
''' Lets the user pick a destination store and account for a cash-book transfer and hands the choice
''' back through UsarCLS.VarLojaDestino and UsarCLS.VarContaDestino, which are cleared on every load
''' and on Escape. PageLoad(False) builds the layout and fills both combos. Choosing another store
''' calls PageLoad(True), which only refills the accounts for that store. Pressing Enter on the
''' account combo runs FinalizaEscolha, which checks the choice against LojaOrigem and ContaOrigem
''' before closing.
''' </summary>
Public Class FRM_Cadastro_Livro_Caixa_Transferencia
  ''' <summary>
  ''' Origin store and account, read only in FinalizaEscolha to reject a destination that equals the
  ''' origin.
  ''' </summary>
  Public LojaOrigem As Integer
  Public ContaOrigem As Integer


  Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try

      ' PageLoad returns False when MontaTela fails or an exception is caught, and the form then
      ' closes without being used.
      If Not Me.PageLoad(False) Then Me.Close()

    Catch Err As Exception
    End Try
  End Sub

  ''' <summary>
  ''' MudaLoja False means first load: layout, store combo and accounts. True means a store change:
  ''' only the account list is rebuilt for the currently selected store.
  ''' </summary>
  Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean

    PageLoad = False

    UsarCLS.RotinaErro = "PageLoad"

    Try

      If Not MudaLoja Then
        UsarCLS.FormularioProgramaErro = "Livro Caixa - Transferencia"
        UsarCLS.ExeProgramaErro = "Mister Chef Office"
        '====================== Montagem da tela ==============================  
        If Not MontaTela() Then Return False
      End If

      LimpaCampos()

      '============ Carrega loja do combo ==========================================
      Dim CodigoLoja As Integer
      If Licenca_Multilojas Then
        If Not MudaLoja Then
          If Not PreencheComboBox(Me.cbLojaDestino, "Execute Livro_Caixa_Seleciona_Lojas ", "Nome Loja", "Código Loja") Then
            Return True
          End If
          Me.cbLojaDestino.SelectedIndex = 0
        End If
        ' On a store change the user's selection is kept, so the account query below runs for the
        ' newly chosen store.
        CodigoLoja = cbLojaDestino.SelectedValue
      Else
        CodigoLoja = UsarCLS.ConfigLoja
      End If

      '============ Carrega combo de contas ==========================================
      If Not PreencheComboBox(Me.cbNomeContaDestino, "Execute Seleciona_Contas_Deposito " & Formata_Numerico_Dados(CodigoLoja), "Nome Conta", "Código Conta") Then
        Return True
      End If
      '================================================================================

      '###############################################################################################
      If Licenca_Multilojas And Not MudaLoja Then Me.cbLojaDestino.SelectedIndex = 0
      ' The store combo is reset only on first load. After a store change, only the account combo
      ' goes back to its first entry.
      Me.cbNomeContaDestino.SelectedIndex = 0

      ' Lets pending window messages run so the combos are drawn before focus moves.
      Application.DoEvents()
      cbLojaDestino.Focus()
      Return True

    Catch err As Exception
      UsarCLS.MontaMsgErro(err.Message, True)
      UsarCLS.MontaInsertErro(err.Message)
    End Try

  End Function

  ''' <summary>
  ''' Empties the shared destination values so that leaving with Escape, or reloading, carries no
  ''' earlier choice.
  ''' </summary>
  Private Sub LimpaCampos()
    Try

      UsarCLS.VarContaDestino = ""
      UsarCLS.VarLojaDestino = ""

    Catch Err As Exception
    End Try
  End Sub

  Private Function MontaTela() As Boolean

    MontaTela = False
    Try

      ' With a single store the store controls are hidden, the form is shortened and the account
      ' label and combo move up into the freed space.
      If Not Licenca_Multilojas Then
        Me.Height = 144

        Me.lblLojaDestino.Visible = False
        Me.cbLojaDestino.Visible = False

        Me.lblContaDestino.Location = New Point(14, 20)
        Me.cbNomeContaDestino.Location = New Point(14, 44)
      End If

      MontaTela = True

    Catch Err As Exception
    End Try

  End Function

  Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Try
      If e.KeyCode = System.Windows.Forms.Keys.Escape Then
        LimpaCampos()
        Me.Close()
        e.Handled = False
      End If
    Catch Err As Exception
    End Try
  End Sub

  Private Sub cbNomeContaDestino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbNomeContaDestino.KeyDown
    Try

      If e.KeyCode = Keys.Enter Then
        FinalizaEscolha()
        e.Handled = False
      End If

    Catch Err As Exception
    End Try
  End Sub

  Private Function FinalizaEscolha() As Boolean

    FinalizaEscolha = False

    UsarCLS.RotinaErro = "FinalizaEscolha"

    Try
      '================================================================================
      UsarCLS.VarContaDestino = CType(cbNomeContaDestino.SelectedValue, String)
      '================================================================================
      If Licenca_Multilojas Then
        UsarCLS.VarLojaDestino = CType(Me.cbLojaDestino.SelectedValue, String)
      Else
        UsarCLS.VarLojaDestino = UsarCLS.ConfigLoja
      End If
      '================================================================================
      If Not Licenca_Multilojas OrElse LojaOrigem = CDblMister(UsarCLS.VarLojaDestino) Then
        If ContaOrigem = CDblMister(UsarCLS.VarContaDestino) Then
          MontaMsgBox("A conta de ORIGEM não pode ser a mesma que a conta de DESTINO!", 2, UsarCLS.paf_nome)
          Exit Function
        End If
      End If
      '================================================================================

      Me.Close()
      Return True

    Catch err As Exception
      UsarCLS.MontaMsgErro(err.Message, True)
      UsarCLS.MontaInsertErro(err.Message)
    End Try

  End Function

  Private Sub cbLojaDestino_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbLojaDestino.KeyPress
    Try
      ' Enter on the store combo becomes a Tab, moving on to the next control, and is marked
      ' handled so the combo ignores it.
      If e.KeyChar = (ChrW(Keys.Return)) Then
        SendKeys.Send("{Tab}")
        e.Handled = True
      End If
    Catch err As Exception
    End Try
  End Sub

  Private Sub cbLojaDestino_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLojaDestino.SelectionChangeCommitted
    Try
      ' SelectionChangeCommitted fires only on user selection, not on the SelectedIndex
      ' assignments in PageLoad, so this does not re-enter itself.
      PageLoad(True)
    Catch err As Exception
    End Try
  End Sub
End Class
