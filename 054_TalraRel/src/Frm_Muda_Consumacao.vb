' Shows a small dialog that changes either the consumption value or the limit of one card, chosen
' by TelaLimite, which the caller sets before the form loads. On load it reads the card's current
' limit, consumption value and gender flag through ComCLS.ProcuraCampos and puts the relevant
' amount in the text box. Pressing Enter sends the typed value to FrmLimite or FrmConsumo. Each of
' those checks the value, writes the change through ComCLS, logs an occurrence on the local
' connection and closes the form. TrocouConsumacao is cleared on load and on Escape, and this form
' sets it true after both the write and the log succeed, so the caller can read it once the form
' closes.
Imports ClassesDraveDex.Configuracoes

Public Class FRM_Muda_Consumacao


#Region "Variaveis do Formualrio"

    ''' <summary>
    ''' When True, the form works in limit mode: its title is "Limite", it shows the limit, and
    ''' Enter goes to FrmLimite instead of FrmConsumo.
    ''' </summary>
    Public TelaLimite As Boolean
    ''' <summary>
    ''' Card identifier supplied by the caller and passed to the query, the update and the
    ''' occurrence log.
    ''' </summary>
    Public arzCartao As String
    Public arzLimite As String
    Public ValorConsumacao As String
    Public arzHomem As Boolean

#End Region


#Region "Carrega/Fecha o Form"


    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A False result from the data lookup, or a caught error, closes the form before it is
            ' shown for input.
            If FrmLoad() = False Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try

    End Sub


    Private Function FrmLoad() As Boolean

        Dim FrmLoadOK As Boolean = False

        TrocouConsumacao = False

        Try
            If TelaLimite = True Then
                Me.Text = "Limite"
                FrmEvento()
            End If

            ' The three field names map in order to Retorno1, Retorno2 and Retorno3 below. If the
            ' lookup fails, the function returns False.
            If ComCLS.ProcuraCampos("Limite", "Valor Consumação", "Homem", "", "", "", "", "", "", "", Config.ConexaoDados, _
            "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & crtTexto(arzCartao), False) = False Then FrmLoad = False : Exit Function

            arzLimite = ComCLS.Retorno1             'Limite 
            ValorConsumacao = ComCLS.Retorno2       'Valor Consumação
            arzHomem = ComCLS.Retorno3              ' Homem

            If TelaLimite = True Then
                txtConsumacao.Text = FormataPreco(arzLimite)
                LimpaeFoco(txtConsumacao, False)
                FrmLoadOK = True
            Else
                txtConsumacao.Text = FormataPreco(ValorConsumacao)
                LimpaeFoco(txtConsumacao, False)
                FrmLoadOK = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

        Return FrmLoadOK


    End Function


    Private Sub FRM_Muda_Consumacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                ' Escape leaves the flag False, so the caller sees that nothing was changed.
                TrocouConsumacao = False
                e.Handled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region


    Private Sub txtConsumacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsumacao.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                txtConsumacao.Enabled = False
                If TelaLimite = True Then
                    FrmLimite()
                    e.Handled = False
                    LimpaeFoco(txtConsumacao, False)
                    Exit Sub
                Else
                    FrmConsumo()
                    e.Handled = False
                    LimpaeFoco(txtConsumacao, False)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Function FrmConsumo() As Boolean

        Dim FrmConsumoOK As Boolean = False

        Try

            ' An empty entry returns quietly with no message. FrmLimite shows a message in the
            ' same case.
            If Trim(txtConsumacao.Text) = "" Then
                FrmConsumo = False
                Exit Function
            End If

            ' Zero is refused for consumption but accepted for the limit, because FrmLimite only
            ' rejects empty text.
            If CDbl2(txtConsumacao.Text) = 0 Then
                MsgBox("Valor zero não é permitido, use a função para tirar a consumação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Both sides go through the same FormataPreco and CDbl2 conversion, so the amounts are
            ' compared after conversion rather than as raw text.
            If CDbl2(FormataPreco(ValorConsumacao)) = CDbl2(FormataPreco(txtConsumacao.Text)) Then
                MsgBox("O valor da nova consumação não pode ser o mesmo da anterior !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            If ComCLS.TrocaConsumacao(Config.ConexaoDados, arzCartao, arzHomem, txtConsumacao.Text) = False Then
                FrmConsumo = False
                Exit Function
            End If

            ' Logs the old and new consumption. The limit is passed as both the old and new value
            ' because it does not change here.
            If ComCLS.OcorrenciaCartaoInsert(Config.ConexaoDadosLocal, "MUDANÇAS DE CONSUMAÇÃO", arzCartao, arzLimite, arzLimite, ValorConsumacao, _
                                    txtConsumacao.Text) = False Then FrmConsumo = False : Exit Function

            FrmConsumoOK = True
            ' The flag is set before Close so the caller reads True after the dialog returns.
            TrocouConsumacao = True

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try


        Return FrmConsumoOK

    End Function

    Private Function FrmLimite() As Boolean

        Dim FrmLimiteOK As Boolean = False

        Try


            If Trim(txtConsumacao.Text) = "" Then
                MsgBox("Valor nulo não é permitido, coloque zero se necessário !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If ComCLS.MudarLimite(Config.ConexaoDados, arzCartao, txtConsumacao.Text) = False Then
                FrmLimite = False
                Exit Function
            End If


            ' Mirrors the consumption log. The old and new limit differ, and the consumption value
            ' is repeated as unchanged.
            If ComCLS.OcorrenciaCartaoInsert(Config.ConexaoDadosLocal, "MUDANÇAS DE LIMITE", arzCartao, arzLimite, _
                                    txtConsumacao.Text, ValorConsumacao, ValorConsumacao) = False Then FrmLimite = False : Exit Function

            FrmLimiteOK = True
            TrocouConsumacao = True

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

        Return FrmLimiteOK


    End Function

End Class
