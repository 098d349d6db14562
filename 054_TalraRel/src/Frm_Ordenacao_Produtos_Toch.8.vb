' Handles mouse clicks on subgroup buttons 8 to 12 and on product buttons 1 to 36. A subgroup
' click shows the button caption in txtSubgrupoSelect and resets IndiceProdutos. When observations
' are per subgroup, it also resets IndiceObservacoes and calls CarregaObservacao. It then calls
' CarregaProduto with that caption. While TrocandoOrdem is set, a subgroup click goes through only
' if its caption equals arzGrupo. A product click passes the button's Tag, its position number and
' the arzOrdem field with the same number to PreparaTrocaProduto. The state these handlers share
' is TrocandoOrdem, arzGrupo, the two indices and the subgroup label.
Imports ClassesMisterChefNet.ConexaoFB
Imports ClassesMisterChefNet.Funcoes
Imports ClasseDAVSalao
Imports ClasseDAV_Integracao
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One string per product button position, 1 to 36, and the number in each name matches the
    ''' btnProdutoN handler that passes it to PreparaTrocaProduto. They are declared without an
    ''' initializer, so each holds Nothing until something assigns it. The handlers pick the field
    ''' by name, not by index, so renumbering buttons means keeping each field paired with its
    ''' button.
    ''' </summary>
    Dim arzOrdem1, arzOrdem2, arzOrdem3, arzOrdem4, arzOrdem5, arzOrdem6, arzOrdem7, arzOrdem8, arzOrdem9, _
     arzOrdem10, arzOrdem11, arzOrdem12, arzOrdem13, arzOrdem14, arzOrdem15, arzOrdem16, arzOrdem17, _
     arzOrdem18, arzOrdem19, arzOrdem20, arzOrdem21, arzOrdem22, arzOrdem23, arzOrdem24, arzOrdem25, _
     arzOrdem26, arzOrdem27, arzOrdem28, arzOrdem29, arzOrdem30, arzOrdem31, arzOrdem32, arzOrdem33, _
     arzOrdem34, arzOrdem35, arzOrdem36 As String

    ''' <summary>
    ''' Loads the subgroup named by this button's caption. When observations are tied to subgroups,
    ''' they are reloaded first. Any exception restores the previous label and is shown in a message.
    ''' </summary>
    Private Sub btnGrupo8_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo8.OnCliqueDoMouse
        ' Captured before the Try so the Catch can put this value back. The two Exit Sub checks
        ' run before the label is touched, so those paths need nothing restored.
        Dim subgrupoAnterior As String = txtSubgrupoSelect.Text
        Try
            ' In VB, = binds tighter than Not, so this reads as TrocandoOrdem And Not (caption =
            ' arzGrupo). For example, with TrocandoOrdem True and arzGrupo "BEBIDAS", a caption of
            ' "LANCHES" exits here and "BEBIDAS" continues. With TrocandoOrdem False, every
            ' non-empty caption continues. And evaluates both sides, which costs nothing here
            ' because both are plain comparisons.
            If TrocandoOrdem And Not btnGrupo8.Text = arzGrupo Then Exit Sub
            ' An empty caption marks a button with no subgroup. Exiting here leaves the label,
            ' both indices and the loaded lists as they were.
            If btnGrupo8.Text = "" Then Exit Sub
            ' The label changes before anything loads. If a load throws, the previous label is
            ' restored and the error is shown.
            txtSubgrupoSelect.Text = btnGrupo8.Text
            'limpando as observações selecionadas
            IndiceProdutos = 0
            ' The observation reload runs only when the configuration ties observations to
            ' subgroups, and it runs before CarregaProduto. When the flag is off,
            ' IndiceObservacoes keeps its value and CarregaObservacao is not called.
            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            ' The caption is the subgroup key handed to CarregaProduto, so the label and the
            ' products loaded come from the same string. IndiceProdutos was reset just above, so
            ' CarregaProduto sees 0 rather than the index left by the previous subgroup.
            CarregaProduto(btnGrupo8.Text)
        Catch ex As Exception
            ' Only the label is rolled back. IndiceProdutos and IndiceObservacoes stay at 0, and
            ' an observation reload that already ran is not undone.
            txtSubgrupoSelect.Text = subgrupoAnterior
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnGrupo8, reading btnGrupo9 throughout: guard on TrocandoOrdem and arzGrupo,
    ''' skip an empty caption, set the label, reset the indices, then load observations and products
    ''' for this caption.
    ''' </summary>
    Private Sub btnGrupo9_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo9.OnCliqueDoMouse
        Dim subgrupoAnterior As String = txtSubgrupoSelect.Text
        Try
            ' During a reorder this blocks every subgroup except the one whose caption equals
            ' arzGrupo, so the products shown cannot switch to another subgroup mid-swap.
            If TrocandoOrdem And Not btnGrupo9.Text = arzGrupo Then Exit Sub
            If btnGrupo9.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = btnGrupo9.Text
            'limpando as observações selecionadas
            IndiceProdutos = 0
            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            ' Called after the label is set, so a throw here lands in the Catch with the label
            ' already changed, and the Catch restores it.
            CarregaProduto(btnGrupo9.Text)
        Catch ex As Exception
            txtSubgrupoSelect.Text = subgrupoAnterior
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copy of the btnGrupo8 handler for btnGrupo10, differing only in which button's caption is
    ''' read.
    ''' </summary>
    Private Sub btnGrupo10_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo10.OnCliqueDoMouse
        Dim subgrupoAnterior As String = txtSubgrupoSelect.Text
        Try
            If TrocandoOrdem And Not btnGrupo10.Text = arzGrupo Then Exit Sub
            If btnGrupo10.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = btnGrupo10.Text
            'limpando as observações selecionadas
            IndiceProdutos = 0
            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            ' Same ordering as the other subgroup handlers: the observations for the new caption
            ' load first, and the products load last.
            CarregaProduto(btnGrupo10.Text)
        Catch ex As Exception
            txtSubgrupoSelect.Text = subgrupoAnterior
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copy of the btnGrupo8 handler for btnGrupo11. A change to the guard or the reset order has
    ''' to be repeated in all five subgroup handlers.
    ''' </summary>
    Private Sub btnGrupo11_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo11.OnCliqueDoMouse
        Dim subgrupoAnterior As String = txtSubgrupoSelect.Text
        Try
            If TrocandoOrdem And Not btnGrupo11.Text = arzGrupo Then Exit Sub
            If btnGrupo11.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = btnGrupo11.Text
            'limpando as observações selecionadas
            IndiceProdutos = 0
            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo11.Text)
        Catch ex As Exception
            txtSubgrupoSelect.Text = subgrupoAnterior
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Last of the five subgroup handlers. It is identical to the others except that it reads
    ''' btnGrupo12.
    ''' </summary>
    Private Sub btnGrupo12_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo12.OnCliqueDoMouse
        Dim subgrupoAnterior As String = txtSubgrupoSelect.Text
        Try
            If TrocandoOrdem And Not btnGrupo12.Text = arzGrupo Then Exit Sub
            If btnGrupo12.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = btnGrupo12.Text
            'limpando as observações selecionadas
            IndiceProdutos = 0
            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            ' If this throws, the label goes back to subgrupoAnterior, but the cleared indices
            ' stay cleared.
            CarregaProduto(btnGrupo12.Text)
        Catch ex As Exception
            txtSubgrupoSelect.Text = subgrupoAnterior
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the button Tag as an Object, the fixed position 1 and arzOrdem1 to
    ''' PreparaTrocaProduto. CInt on a literal just yields the Integer 1. Any exception is caught
    ''' and dropped without a message, so unlike the subgroup handlers, a failure leaves no visible
    ''' sign and restores nothing.
    ''' </summary>
    Private Sub btnProduto1_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto1.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto1.Tag, CInt(1), arzOrdem1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position 2 pairs with arzOrdem2. The position literal and the field suffix must change
    ''' together if buttons are renumbered.
    ''' </summary>
    Private Sub btnProduto2_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto2.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto2.Tag, CInt(2), arzOrdem2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto3_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto3.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto3.Tag, CInt(3), arzOrdem3)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto4_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto4.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto4.Tag, CInt(4), arzOrdem4)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto5_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto5.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto5.Tag, CInt(5), arzOrdem5)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto6_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto6.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto6.Tag, CInt(6), arzOrdem6)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto7_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto7.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto7.Tag, CInt(7), arzOrdem7)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto8_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto8.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto8.Tag, CInt(8), arzOrdem8)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto9_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto9.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto9.Tag, CInt(9), arzOrdem9)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto10_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto10.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto10.Tag, CInt(10), arzOrdem10)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for position 11: Tag, the number 11 and arzOrdem11 go to PreparaTrocaProduto,
    ''' and any exception is swallowed.
    ''' </summary>
    Private Sub btnProduto11_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto11.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto11.Tag, CInt(11), arzOrdem11)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto12_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto12.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto12.Tag, CInt(12), arzOrdem12)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto13_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto13.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto13.Tag, CInt(13), arzOrdem13)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto14_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto14.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto14.Tag, CInt(14), arzOrdem14)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto15_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto15.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto15.Tag, CInt(15), arzOrdem15)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto16_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto16.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto16.Tag, CInt(16), arzOrdem16)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto17_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto17.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto17.Tag, CInt(17), arzOrdem17)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto18_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto18.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto18.Tag, CInt(18), arzOrdem18)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto19_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto19.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto19.Tag, CInt(19), arzOrdem19)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position 20 with arzOrdem20. Each product handler differs only in the button, the number and
    ''' the field, and all three share the same digit.
    ''' </summary>
    Private Sub btnProduto20_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto20.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto20.Tag, CInt(20), arzOrdem20)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto21_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto21.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto21.Tag, CInt(21), arzOrdem21)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto22_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto22.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto22.Tag, CInt(22), arzOrdem22)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto23_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto23.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto23.Tag, CInt(23), arzOrdem23)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto24_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto24.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto24.Tag, CInt(24), arzOrdem24)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto25_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto25.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto25.Tag, CInt(25), arzOrdem25)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto26_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto26.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto26.Tag, CInt(26), arzOrdem26)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto27_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto27.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto27.Tag, CInt(27), arzOrdem27)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto28_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto28.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto28.Tag, CInt(28), arzOrdem28)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Position 29 with arzOrdem29. No TrocandoOrdem check happens here, so any check of that kind
    ''' belongs to PreparaTrocaProduto.
    ''' </summary>
    Private Sub btnProduto29_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto29.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto29.Tag, CInt(29), arzOrdem29)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto30_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto30.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto30.Tag, CInt(30), arzOrdem30)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto31_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto31.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto31.Tag, CInt(31), arzOrdem31)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto32_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto32.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto32.Tag, CInt(32), arzOrdem32)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto33_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto33.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto33.Tag, CInt(33), arzOrdem33)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto34_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto34.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto34.Tag, CInt(34), arzOrdem34)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProduto35_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto35.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto35.Tag, CInt(35), arzOrdem35)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Highest position on this form. The number 36 matches the last arzOrdem field, so adding a
    ''' product button also needs a new field and a handler like this one.
    ''' </summary>
    Private Sub btnProduto36_OnCliqueDoMouse(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnProduto36.OnCliqueDoMouse
        Try
            PreparaTrocaProduto(btnProduto36.Tag, CInt(36), arzOrdem36)
        Catch ex As Exception

        End Try
    End Sub

End Class
