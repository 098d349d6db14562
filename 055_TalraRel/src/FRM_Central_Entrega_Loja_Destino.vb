' Lets the user confirm or change the destination store for a neighbourhood. The caller sets
' NomeBairro before showing the form. On load, the form lists the stores, looks up the store
' already linked to that neighbourhood and preselects it. Pressing Enter in the store list writes
' the chosen code to NumeroLoja and closes the form. Escape or the end button blank NumeroLoja
' before closing, so an empty NumeroLoja tells the caller that no store was chosen.
Option Explicit On
Public Class FRM_Central_Entrega_Loja_Destino
    Public NomeBairro As String
    Public NumeroLoja As String

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' If loading fails for any reason, the form closes at once.
            If FrmLoad() = False Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ' FrmClear has to run before txtBairro is filled, because it blanks that box too.
            FrmClear()

            txtBairro.Text = NomeBairro

            ' The number of stores listed is capped by Licenca_Multilojas_QTDE, and the combo's
            ' value member is the store code.
            If PreencheComboBox(Me.cbLoja, "SELECT TOP " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja] FROM [Lojas] ORDER BY [Código Loja]", "Nome Loja", "Código Loja") = False Then
                FrmLoad = False
                Exit Function
            Else
                FrmNullo()
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim Sql As String

            Sql = "SELECT "
            Sql &= vbTab & "B.[Bairro], "
            Sql &= vbTab & "B.[Código Loja], "
            Sql &= vbTab & "L.[Nome Loja] "
            Sql &= "FROM "
            Sql &= vbTab & "[Bairros] B INNER JOIN "
            Sql &= vbTab & vbTab & "[Lojas] L ON B.[Código Loja] = L.[Código Loja] "
            Sql &= "WHERE "
            ' Single quotes are doubled, so a neighbourhood typed as D'Ajuda is matched as
            ' 'D''Ajuda'.
            Sql &= vbTab & "B.[Bairro] = '" & Replace(txtBairro.Text, "'", "''") & "'"

            ' If the lookup fails, FrmLoad returns False, which makes the Load handler close the
            ' form.
            If UsarCLS.ProcuraCampoBD1("Código Loja", UsarCLS.ConexaoDados, Sql, False) = False Then
                FrmLoad = False
                Exit Function
            Else
                ' A store code of zero or less counts as no link, so the first listed store is
                ' preselected instead.
                If CDbl2(UsarCLS.Retorno1) <= 0 Then
                    If cbLoja.Items.Count <> 0 Then
                        cbLoja.SelectedIndex = 0
                    End If
                Else
                    If cbLoja.Items.Count <> 0 Then
                        ' The code is matched against the combo's value member, which is the store
                        ' code.
                        cbLoja.SelectedValue = UsarCLS.Retorno1
                    End If
                End If
            End If

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub FrmClear()
        Try
            txtBairro.Text = ""
            NumeroLoja = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Cadastro_Livro_Caixa_Transferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Key code 27 is Escape.
            If e.KeyCode = 27 Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try

            ' Key code 13 is Enter, which hands control to the store combo.
            If e.KeyCode = 13 Then
                LimpaeFoco(cbLoja, False)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbLojaDestino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbLoja.KeyDown

        Try

            If e.KeyCode = 13 Then
                FinalizaEscolha()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Function FinalizaEscolha() As Boolean

        FinalizaEscolha = False

        Try
            ' When the combo is empty, the form shows a warning and stays open.
            If cbLoja.Text <> "" Then
                NumeroLoja = cbLoja.SelectedValue
                Me.Close()
                FinalizaEscolha = True
            Else
                MsgBox("Escolha a loja de destino do pedido !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FrmClose()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub FrmClose()
        Try
            ' Clearing here leaves NumeroLoja empty, which marks the dialog as cancelled.
            FrmClear()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
