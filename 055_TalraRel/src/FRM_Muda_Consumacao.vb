''' <summary>
''' Form that edits either a card's limit or its consumption value, chosen by TelaLimite, which the
''' caller sets along with arzCartao before showing it. On load it reads the card's limit,
''' consumption value and Homem flag through a stored procedure, shows the chosen value, and closes
''' if that read fails. Enter routes to FrmLimite or FrmConsumo, which write the change, log an
''' occurrence on the local connection, set TrocouConsumacao to True and close. Escape closes with
''' the flag False.
''' </summary>
Public Class FRM_Muda_Consumacao

    Public TelaLimite As Boolean
    Public arzCartao As String
    Public arzLimite As String
    Public ValorConsumacao As String
    Public arzHomem As Boolean

    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FrmLoad returns False both when the card lookup fails and after an exception, so in
            ' either case the form closes at once.
            If Not Me.FrmLoad Then Me.Close() : Exit Sub

        Catch ex As Exception
            Dim erro As Exception
            erro = ex
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        Dim Retorno As Boolean = False
        ' Reset on every load so a True left from an earlier edit is not seen by the caller.
        TrocouConsumacao = False
        Try

            If TelaLimite Then
                Me.Text = "Limite"
                FrmEvento()
            End If

            ' The three requested columns arrive in order as Retorno1 to Retorno3: limit,
            ' consumption value, and the Homem flag, which is converted with CBool.
            If Not UsarCLS.ProcuraCampos("Limite", "Valor Consumação", "Homem", "", "", "", "", "", "", "", UsarCLS.ConexaoDados, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & crtTexto(arzCartao), False) Then Return (False)

            arzLimite = UsarCLS.Retorno1
            ValorConsumacao = UsarCLS.Retorno2
            arzHomem = CBool(UsarCLS.Retorno3)

            Dim c As String

            If TelaLimite Then
                c = FormataPreco(arzLimite)
                txtConsumacao.Text = c
                LimpaeFoco(txtConsumacao, False)
                Return (True)
            Else
                c = FormataPreco(ValorConsumacao)
                txtConsumacao.Text = c
                LimpaeFoco(txtConsumacao, False)
                Return (True)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    Private Sub FRM_Muda_Consumacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Leaving with Escape keeps TrocouConsumacao False, so the caller sees no change.
            If e.KeyCode = Keys.Escape Then TrocouConsumacao = False : e.Handled = False : Me.Close() : Exit Sub

        Catch ex As Exception
            Dim erro As Exception
            erro = ex
        End Try
    End Sub

    Private Sub txtConsumacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsumacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtConsumacao.Enabled = False
                ' In limit mode the handler exits here, so FrmConsumo runs only when editing
                ' consumption.
                If TelaLimite Then FrmLimite() : e.Handled = False : LimpaeFoco(txtConsumacao, False) : Exit Sub
                FrmConsumo()
                e.Handled = False
                LimpaeFoco(txtConsumacao, False)
                Exit Sub
            End If

        Catch ex As Exception
            Dim erro As Exception
            erro = ex
        End Try
    End Sub
    Private Function FrmConsumo() As Boolean
        Dim Retorno As Boolean = False
        Dim z As String
        Try

            ' Empty input returns without a message, while zero is refused with one because
            ' removing the consumption is done elsewhere.
            If Trim(txtConsumacao.Text) = "" Then Return (False)

            If CDbl2(txtConsumacao.Text) = 0 Then MsgBox("Valor zero não é permitido, use a função para tirar a consumação !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            z = FormataPreco(ValorConsumacao)
            ' Both amounts are passed through FormataPreco before converting, so an unchanged
            ' amount is refused.
            If CDbl2(z) = CDbl2(FormataPreco(txtConsumacao.Text)) Then MsgBox("O valor da nova consumação não pode ser o mesmo da anterior !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            If Not UsarCLS.TrocaConsumacao(UsarCLS.ConexaoDados, arzCartao, arzHomem, txtConsumacao.Text) Then Return (False)

            ' The log runs only after the change succeeds; the limit is passed as both old and new
            ' value, and only consumption differs.
            If Not UsarCLS.OcorrenciaCartaoInsert(UsarCLS.ConexaoDadosLocal, "MUDANÇAS DE CONSUMAÇÃO", arzCartao, arzLimite, arzLimite, ValorConsumacao, txtConsumacao.Text) Then Return (False)

            Retorno = True

            TrocouConsumacao = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function
    Private Function FrmLimite() As Boolean
        Dim Retorno As Boolean = False
        Try

            ' Unlike consumption, an empty limit is refused with a message, but zero is accepted.
            If Trim(txtConsumacao.Text) = "" Then MsgBox("Valor nulo não é permitido, coloque zero se necessário !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            If Not UsarCLS.MudarLimite(UsarCLS.ConexaoDados, arzCartao, txtConsumacao.Text) Then Return (False)

            ' Here the limit's old and new values differ, and the consumption value is passed
            ' unchanged on both sides.
            If Not UsarCLS.OcorrenciaCartaoInsert(UsarCLS.ConexaoDadosLocal, "MUDANÇAS DE LIMITE", arzCartao, arzLimite, txtConsumacao.Text, ValorConsumacao, ValorConsumacao) Then Return (False)

            Retorno = True

            TrocouConsumacao = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function
End Class
