' Handles actions on a client's account rows in this form: moving rows between ListaPenduras and a
' copy list while keeping the copy total, blocking or unblocking a signed account, and entering a
' credit. Credit entry runs its steps in a fixed order (client check, open-row check, admin
' password, value input, payment screen, grid refresh), and any failed step ends the chain. Each
' routine sets UsarCLS.RotinaErro before any error is reported through UsarCLS.
Imports System.Data.SqlClient
Partial Public Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


  ''' <summary>
  ''' Toggles the row at Indice. If a copy row with the same first-column text exists, that copy row
  ''' is removed; otherwise the row is added. Either way the total is recalculated, and True is
  ''' returned only once the total is written.
  ''' </summary>
  Private Function AdicionaListaCopia(ByVal Indice As Integer) As Boolean
    AdicionaListaCopia = False
    UsarCLS.RotinaErro = "CalculaTotalPagamento"
    Try
      Dim x As Integer
      Dim total As String

      ' total is a String, so each loop pass converts it back with CDbl; for example, "0" + 10.5 +
      ' 4 gives 14.5, shown with two decimals.
      total = 0

      ' CONFERE SE A CONTA ESTÁ PAGA
      If ListaPenduras.Items.Item(Indice).SubItems(3).Text.ToString = "X" Then
        MontaMsgBox("Paga com crédito!", 2, UsarCLS.paf_nome)
        Exit Function
      End If


      ' DELETA ITEM SELECIONADO
      For x = 0 To ListaPendurasCopia.Items.Count - 1
        ' Rows match on first-column text only, so if duplicate keys exist, only the first match
        ' is removed.
        If ListaPenduras.Items.Item(Indice).Text.ToString = ListaPendurasCopia.Items.Item(x).Text.ToString Then
          ListaPendurasCopia.Items.RemoveAt(x)
          ' Skips the add step so a row that was just removed is not added back in the same call.
          GoTo CalculaTotal
        End If
      Next

      ' ADICIONA ITEM A LISTA DE COPIAS ( CASO NÂOO EXISTA NA LISTA )
      If Not AdicionaListaPenduras(ListaPendurasCopia, 0, ListaPenduras.Items.Item(Indice).Text.ToString, ListaPenduras.Items.Item(Indice).SubItems(1).Text.ToString, ListaPenduras.Items.Item(Indice).SubItems(2).Text.ToString, False, ListaPenduras.Items.Item(Indice).SubItems(4).Text.ToString) Then
        Exit Function
      End If

CalculaTotal:
      ' CALCULA VALOR TOTAL PENDURAS COPIA
      For x = 0 To ListaPendurasCopia.Items.Count - 1
        ' Column 2 of each copy row holds the amount; an empty copy list leaves the total at 0.
        total = CDbl(total) + CDblMister(ListaPendurasCopia.Items.Item(x).SubItems(2).Text.ToString)
      Next
      txtTotalPagamento.Text = FormatNumber(total, 2)

      AdicionaListaCopia = True

    Catch ex As Exception
      UsarCLS.MontaMsgErro(ex.Message, True)
      UsarCLS.MontaInsertErro(ex.Message)
    End Try
  End Function


  Private Sub PbMenuBloquearContaAssinada_Click(sender As Object, e As EventArgs) Handles PbMenuBloquearContaAssinada.Click
    Try
      BloqueiaContaAssinada(True)
    Catch ex As Exception
    End Try
  End Sub

  Private Sub PbMenuDesbloquearContaAssinada_Click(sender As Object, e As EventArgs) Handles PbMenuDesbloquearContaAssinada.Click
    Try
      BloqueiaContaAssinada(False)
    Catch ex As Exception
    End Try
  End Sub

  ''' <summary>
  ''' The block flag, the current checkbox state and the client code go to the data routine, and the
  ''' record is then reloaded by code so the form shows the stored state.
  ''' </summary>
  Private Function BloqueiaContaAssinada(ByVal Bloquear As Boolean) As Boolean
    BloqueiaContaAssinada = False
    UsarCLS.RotinaErro = "BloqueiaContaAssinada"
    Try

      ' VALIDA CLIENTE VARIÁVEL
      If txtNomeCliente.Text = "" Then
        MontaMsgBox("Selecione um cliente!", 2, UsarCLS.paf_nome)
        Exit Function
      End If

      ' EXECUTA ACAO DO BLOQUEIO CONTA
      If Not BloqueiaContaAssinada_Dados(UsarCLS.ConexaoDados, Bloquear, chkBloqueado.Checked, txtCodigo.Text, UsarCLS.ConfigLoja) Then
        BloqueiaContaAssinada = False
        Exit Function
      End If

      ' SELECIONA REGISTRO NOVAMENTE 
      If Not SelecionaRegistro("Código", txtCodigo.Text, "") Then
        BloqueiaContaAssinada = False
        Exit Function
      End If

      BloqueiaContaAssinada = True

    Catch ex As Exception
      UsarCLS.MontaMsgErro(ex.Message, True)
      UsarCLS.MontaInsertErro(ex.Message)
    End Try
  End Function


  Private Sub PbMenuCreditos_Click(sender As Object, e As EventArgs) Handles PbMenuCreditos.Click
    Try
      Credito()
    Catch ex As Exception
    End Try
  End Sub

  Private Function Credito() As Boolean
    Credito = False
    UsarCLS.RotinaErro = ""
    Try
      ' VALIDA SE EXISTE UM CLIENTE SELECIONADO
      If txtNomeCliente.Text = "" Then
        Credito = False
        Exit Function
      End If


      '  VALIDA CONTAS ABERTAS PARA LANÇAMENTO DE CREDITO
      If Not Verifica_Pendura_Aberta() Then
        MontaMsgBox("O Cliente possui contas em aberto, não é possível lançar créditos!", 2, UsarCLS.paf_nome)
        Exit Function
      End If


      ' SENHA ADMINISTRADOR
      If Not TelaPassword(False, "LANÇAR CRÉDITO CLIENTE", "Visualizar", True) Then
        Credito = False
        Exit Function
      End If

      ' INPUT DO VALOR
      If Not TelaInputDados("Crédito", False) Then
        Credito = False
        Exit Function
      End If
      ModuloClienteCodigo = txtCodigo.Text
      ' PAGAMENTO DE ROMANEIO
      If Not TelaPagamento("", VariavelInputPadrao, "0", "0", VariavelInputPadrao, "0", "") Then
        Credito = False
        Exit Function
      End If

      ' ATUALIZA GRID
      If Not AnalisaEnterBusca("Código") Then
        Credito = False
        Exit Function
      End If

      Credito = True
    Catch ex As Exception
      UsarCLS.MontaMsgErro(ex.Message, True)
      UsarCLS.MontaInsertErro(ex.Message)
    End Try
  End Function


  ''' <summary>
  ''' Returns True only when no row has a single space in column 3, which marks the row as open. An
  ''' empty list counts as having no open rows, and an exception leaves the result False.
  ''' </summary>
  Private Function Verifica_Pendura_Aberta() As Boolean
    Verifica_Pendura_Aberta = False
    UsarCLS.RotinaErro = ""
    Try
      Dim I As Integer
      For I = 0 To ListaPenduras.Items.Count - 1
        If ListaPenduras.Items.Item(I).SubItems(3).Text.ToString = " " Then
          Verifica_Pendura_Aberta = False
          Exit Function
        End If
      Next
      Verifica_Pendura_Aberta = True
    Catch ex As Exception
      UsarCLS.MontaMsgErro(ex.Message, True)
      UsarCLS.MontaInsertErro(ex.Message)
    End Try
  End Function


  Private Sub Pagamento_Pendura()
    Try
    Catch ex As Exception
      UsarCLS.MontaMsgErro(ex.Message, True)
      UsarCLS.MontaInsertErro(ex.Message)
    End Try
  End Sub
End Class
