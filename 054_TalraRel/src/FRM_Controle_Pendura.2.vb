' Handles the pendura screen's actions: building a copy list of selected entries with a running
' payment total, blocking or unblocking a client's signed account, and posting a credit. The list
' actions read ListaPenduras rows, where column 3 marks an entry's status and column 2 holds its
' amount. They mirror selections into ListaPendurasCopia, whose sum is shown in txtTotalPagamento.
' The account and credit actions need a client loaded in txtNomeCliente and txtCodigo, call
' FuncoesDados routines, and then reload the client by code so the form shows the new state.
' Errors are shown and logged through UsarCLS after RotinaErro is set.
Imports FuncoesDados
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Partial Public Class FRM_Controle_Pendura
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Toggles the ListaPenduras row at Indice in ListaPendurasCopia and then recomputes the total.
    ''' It returns True once the total is written, and False for a credit-paid row, a failed add or
    ''' an exception.
    ''' </summary>
    Private Function AdicionaListaCopia(ByVal Indice As Integer) As Boolean

        Dim TotalPagamento As String
        Dim aux As Integer

        AdicionaListaCopia = False

        UsarCLS.RotinaErro = "CalculaTotalPagamento"
        Try

            TotalPagamento = 0

            ' A row marked "X" in column 3 was paid with credit and cannot be selected, so nothing
            ' changes.
            If ListaPenduras.Items(Indice).SubItems(3).Text.ToString = "X" Then
                MontaMsgBox("Paga com crédito!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            'Antes de carregar o item para a Lista de Copia, é necesario retirar da lista, verifica se existe na lista
            'Caso Exista o item na lista de cópia, significa que o mesmo já foi selecionado uma vez, retiramos para adicionar ao 
            For aux = 0 To ListaPendurasCopia.Items.Count - 1

                ' Rows are matched by their first-column text. A match means the row was already
                ' selected, so removing it deselects the row, and the jump skips the add below.
                If ListaPenduras.Items(Indice).Text.ToString = ListaPendurasCopia.Items(aux).Text.ToString Then
                    ListaPendurasCopia.Items.RemoveAt(aux)
                    GoTo DAQUI
                End If

            Next


            'Adiciona o item selecionado para a ListaPendurasCopia
            If Not AdicionaListaPenduras(ListaPendurasCopia, _
                                0, _
                                ListaPenduras.Items(Indice).Text.ToString, _
                                ListaPenduras.Items(Indice).SubItems(1).Text.ToString, _
                                ListaPenduras.Items(Indice).SubItems(2).Text.ToString, _
                                False, _
                                ListaPenduras.Items(Indice).SubItems(4).Text.ToString) Then
                AdicionaListaCopia = False
                Exit Function
            End If

' The total is rebuilt from every row left in the copy list, so it stays correct after either an
' add or a removal. For example, amounts of 10.50 and 5.25 give 15.75, which is written with two
' decimals.
DAQUI:

            For aux = 0 To ListaPendurasCopia.Items.Count - 1


                TotalPagamento = TotalPagamento + CDblMister(ListaPendurasCopia.Items(aux).SubItems(2).Text.ToString)

            Next

            txtTotalPagamento.Text = FormatNumber(TotalPagamento, 2)

            AdicionaListaCopia = True

        Catch Excecao As Exception
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both menu handlers call BloqueiaContaAssinada and differ only in the flag they pass.
    ''' </summary>
    Private Sub PbMenuBloquearContaAssinada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuBloquearContaAssinada.Click
        Try
            BloqueiaContaAssinada(True)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuDesbloquearContaAssinada_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDesbloquearContaAssinada.Click
        Try
            BloqueiaContaAssinada(False)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends the block or unblock request for the loaded client, along with the current
    ''' chkBloqueado state, the code and the store config, then reloads the record by code. It
    ''' returns False if no client is loaded or if either step fails.
    ''' </summary>
    Private Function BloqueiaContaAssinada(ByVal Bloquear As Boolean) As Boolean
        BloqueiaContaAssinada = False

        UsarCLS.RotinaErro = "BloqueiaContaAssinada"

        Try

            If txtNomeCliente.Text = "" Then
                MontaMsgBox("Selecione um cliente!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not BloqueiaContaAssinada_Dados(UsarCLS.ConexaoDados, Bloquear, chkBloqueado.Checked, txtCodigo.Text, UsarCLS.ConfigLoja) Then
                BloqueiaContaAssinada = False
                Exit Function
            End If

            ' Reselecting by code refreshes the form fields after the change.
            If Not SelecionaRegistro("Código", txtCodigo.Text, "") Then
                BloqueiaContaAssinada = False
                Exit Function
            End If

            BloqueiaContaAssinada = True

        Catch Excecao As Exception
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try

    End Function

    Private Sub PbMenuCreditos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCreditos.Click
        Try
            Credito()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Posts a credit for the loaded client in a fixed order: client present, no open entries,
    ''' password, amount input, payment screen, then a search by code to refresh. If any step fails,
    ''' it stops and returns False.
    ''' </summary>
    Private Function Credito() As Boolean
        Credito = False
        UsarCLS.RotinaErro = ""

        Try
            'PARA FAZER O LANÇAMENTO DE CREDITOS NECESSARIO QUE O CLIENTE NÃO TENHA NNENHUMA PENDURA ABERTA
            If txtNomeCliente.Text = "" Then
                Credito = False
                Exit Function
            End If

            ' A credit is allowed only when Verifica_Pendura_Aberta finds no open entry.
            If Not Verifica_Pendura_Aberta() Then
                MontaMsgBox("O Cliente possui contas em aberto, não é possível lançar créditos!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not TelaPassword(False, "LANÇAR CRÉDITO CLIENTE", "Visualizar", True) Then
                Credito = False
                Exit Function
            End If

            If Not FuncoesDados.TelaInputDados("Crédito", False, "") Then
                Credito = False
                Exit Function
            End If

            ' The client code goes into ModuloClienteCodigo before the payment screen is opened.
            ModuloClienteCodigo = txtCodigo.Text

            If Not FuncoesDados.TelaPagamento( _
                                "", _
                                 VariavelInputPadrao, _
                                 0, _
                                 0, _
                                 VariavelInputPadrao, _
                                 0, _
                                 "") Then
                Credito = False
                Exit Function
            End If

            If Not AnalisaEnterBusca("Código") Then
                Credito = False
                Exit Function
            End If

            Credito = True

        Catch Excecao As Exception
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only if no ListaPenduras row has a single space in column 3, which marks an
    ''' open entry here. An empty list also gives True.
    ''' </summary>
    Private Function Verifica_Pendura_Aberta() As Boolean
        Dim j As Integer

        Verifica_Pendura_Aberta = False
        UsarCLS.RotinaErro = ""

        Try

            For j = 0 To ListaPenduras.Items.Count - 1

                If ListaPenduras.Items(j).SubItems(3).Text.ToString = " " Then
                    Verifica_Pendura_Aberta = False
                    Exit Function
                End If

            Next

            Verifica_Pendura_Aberta = True

        Catch Excecao As Exception
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try

    End Function


    Private Sub Pagamento_Pendura()

        Try


        Catch Excecao As Exception
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try

    End Sub

End Class
