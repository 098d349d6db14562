' Lets the user add a range of products to the barcode label list and shows help text for the
' chosen label model. Pressing Enter in the quantity box calls InserirIntervaloProdutos. It checks
' the start code, end code and quantity, reads the matching Estoque rows for the configured store,
' and passes each row to AdicionaCodigo. Menus are blocked while the rows load. Choosing a model
' in cbEtiqueta calls HelpModeloEtiqueta to fill txtAjuda.
Imports ClassesMisterChefNet.FuncoesDados
Imports ClassesMisterChefNet.WindowsFru

Imports System
Imports System.Data
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class FRM_Etiqueta_Codigo_Barras
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtQtdeLinhasIntervalo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeLinhasIntervalo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Focus returns to the start code box only after a successful insert, so the next
                ' range can be typed at once.
                If InserirIntervaloProdutos() Then
                    Me.txtCodigoInicial.Focus()
                End If
                e.Handled = False
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every row in the range was added and the fields were cleared; each
    ''' failed check shows a message, focuses the box at fault and returns False.
    ''' </summary>
    Private Function InserirIntervaloProdutos() As Boolean
        InserirIntervaloProdutos = False

        UsarCLS.RotinaErro = "InserirIntervaloProdutos"
        Try
            If txtCodigoInicial.Text = "" Then
                MsgBox("Código inicial em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigoInicial.Focus()
                Exit Function
            End If

            ' A start code that converts to 0 is rejected, so a range can never begin at code 0.
            If CDblMister(txtCodigoInicial.Text) = 0 Then
                MsgBox("Código inicial inválido!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigoInicial.Focus()
                Exit Function
            End If

            If txtCodigoFinal.Text = "" Then
                MsgBox("Código final em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigoFinal.Focus()
                Exit Function
            End If

            If CDblMister(txtCodigoFinal.Text) = 0 Then
                MsgBox("Código final inválido!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigoFinal.Focus()
                Exit Function
            End If

            ' The codes are compared as numbers, so start 10 with end 9 is rejected even though
            ' "9" sorts after "10" as text.
            If CDblMister(txtCodigoFinal.Text) < CDblMister(txtCodigoInicial.Text) Then
                MsgBox("Código final não pode ser menor que código inicial!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigoFinal.Focus()
                Exit Function
            End If

            ' A negative quantity is rejected, while a quantity that converts to 0 is replaced
            ' with 1, so each product gets at least one label.
            If CDblMister(txtQtdeLinhasIntervalo.Text) < 0 Then
                MontaMsgBox("Quantidade de etiquetas inválida!", vbAbortRetryIgnore, UsarCLS.paf_nome)
                LimpaeFoco(txtQtdeLinhasIntervalo, True)
                Exit Function
            ElseIf CDblMister(txtQtdeLinhasIntervalo.Text) = 0 Then
                txtQtdeLinhasIntervalo.Text = 1
            End If

            Me.Cursor = Cursors.WaitCursor

            BloqueiaMenus()

            Dim tbIntervalo As New DataSet
            Dim sSql As String
            Dim i As Integer


            ' Both bounds are inclusive and rows are limited to the configured store; for 100 to
            ' 102, only codes 100, 101 and 102 that exist in that store come back, in code order.
            sSql = "SELECT * FROM Estoque WHERE [Código Produto] >=" & _
            " " & Formata_Numerico_Dados(txtCodigoInicial.Text) & " AND [Código Produto] <=" & _
            " " & Formata_Numerico_Dados(txtCodigoFinal.Text) & "" & _
            " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Código Produto]"
            tbIntervalo = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, sSql, UsarCLS.TemWEB)

            ' The loop stops at the first row that AdicionaCodigo fails to add; rows added before
            ' it stay in the list.
            For i = 0 To tbIntervalo.Tables(0).Rows.Count - 1
                If AdicionaCodigo(tbIntervalo.Tables(0).Rows(i).Item("Código Produto"), _
                tbIntervalo.Tables(0).Rows(i).Item("Nome Produto"), _
                tbIntervalo.Tables(0).Rows(i).Item("Preço Venda"), txtQtdeLinhasIntervalo.Text, False) = False Then
                    MontaMsgBox("Erro ao inserir produto na lista!", vbAbortRetryIgnore, UsarCLS.paf_nome)
                    Exit Function
                End If
            Next

            ' The range fields are cleared only after every row was added, so a failed run keeps
            ' what the user typed.
            LimpaCamposIntervalo()
            InserirIntervaloProdutos = True

        Catch ex As System.Exception
            ' The error is shown and also logged, and the function returns False.
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early returns from the checks, which happen before
            ' the menus are blocked.
            Me.Cursor = Cursors.Default
            DesbloqueiaMenus()
        End Try
    End Function

    Private Sub cbEtiqueta_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEtiqueta.SelectionChangeCommitted
        Try
            Call HelpModeloEtiqueta()
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Text that matches no case leaves txtAjuda unchanged.
    ''' </summary>
    Private Sub HelpModeloEtiqueta()
        Try
            Select Case cbEtiqueta.Text
                Case "Modelo 1"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 1 ainda não disponível."

                Case "Modelo 2"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 2 ainda não disponível."

                Case "Modelo 3"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 3 ainda não disponível."

                Case "Modelo 4"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 4 ainda não disponível."

                Case "Modelo 5"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 5 ainda não disponível."

                Case "Modelo 6"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 6 ainda não disponível."

                Case "Modelo 7"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 7 ainda não disponível."

                Case "Modelo 8"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 8 ainda não disponível."

                Case "Modelo 9"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 9 ainda não disponível."

                Case "Modelo 10"
                    txtAjuda.Text = "Detalhes sobre a etiqueta modelo 10 ainda não disponível."

            End Select
        Catch ex As System.Exception

        End Try
    End Sub

End Class
