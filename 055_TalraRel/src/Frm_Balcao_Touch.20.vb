' Handles the touch counter screen's buttons for choosing a product subgroup, attaching a note to
' the typed product, picking a fractional quantity and cancelling order items. Buttons 1 to 12
' share one panel: while PWBtGrupo1 is visible they select a subgroup, and otherwise buttons 7 to
' 12 act as quantity keys. Each subgroup selection resets the shared IndexProduto and, when
' observations follow the subgroup, ObservaçãoIndex, before loading observations and then
' products. The state in arzParteFracao and the visibility of PWBtGrupo1 decide which actions are
' allowed.
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Variaveis "

#End Region

#Region " PWBtObservacoes "

    ''' <summary>
    ''' Adds this button's caption as an observation on the product being entered; buttons 14 to 18
    ''' below repeat the same steps for their own captions.
    ''' </summary>
    Private Sub PWBtObservacoes13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes13.Click
        Try
            ' The product check comes first, so tapping a note with no product shows a prompt,
            ' even when the button has no caption.
            If ProdutoFoiDigitado() Then
                ' A button with no caption is an unused slot, so the tap does nothing and shows no
                ' message.
                If PWBtObservacoes13.Text = "" Then
                    Exit Sub
                End If
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' Only when VendeCondimento accepts the note is it echoed through TextoLabel; the
            ' empty third argument is passed the same way by every observation button.
            If VendeCondimento(lstProduto, PWBtObservacoes13.Text, "") Then
                TextoLabel(PWBtObservacoes13.Text)
            Else
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            ' Unlike the subgroup handlers below, which drop errors silently, the observation
            ' buttons show the exception text to the operator.
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as button 13, reading PWBtObservacoes14's caption.
    ''' </summary>
    Private Sub PWBtObservacoes14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes14.Click
        Try
            If ProdutoFoiDigitado() Then
                If PWBtObservacoes14.Text = "" Then
                    Exit Sub
                End If
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            If VendeCondimento(lstProduto, PWBtObservacoes14.Text, "") Then
                TextoLabel(PWBtObservacoes14.Text)
            Else
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

    Private Sub PWBtObservacoes15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes15.Click
        Try
            If ProdutoFoiDigitado() Then
                If PWBtObservacoes15.Text = "" Then
                    Exit Sub
                End If
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            If VendeCondimento(lstProduto, PWBtObservacoes15.Text, "") Then
                TextoLabel(PWBtObservacoes15.Text)
            Else
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

    Private Sub PWBtObservacoes16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes16.Click
        Try
            If ProdutoFoiDigitado() Then
                If PWBtObservacoes16.Text = "" Then
                    Exit Sub
                End If
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            If VendeCondimento(lstProduto, PWBtObservacoes16.Text, "") Then
                TextoLabel(PWBtObservacoes16.Text)
            Else
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

    Private Sub PWBtObservacoes17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes17.Click
        Try
            If ProdutoFoiDigitado() Then
                If PWBtObservacoes17.Text = "" Then
                    Exit Sub
                End If
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            If VendeCondimento(lstProduto, PWBtObservacoes17.Text, "") Then
                TextoLabel(PWBtObservacoes17.Text)
            Else
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

    Private Sub PWBtObservacoes18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoes18.Click
        Try
            If ProdutoFoiDigitado() Then
                If PWBtObservacoes18.Text = "" Then
                    Exit Sub
                End If
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            If VendeCondimento(lstProduto, PWBtObservacoes18.Text, "") Then
                TextoLabel(PWBtObservacoes18.Text)
            Else
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Switches the product list to the best-sellers view, with no subgroup selected.
    ''' </summary>
    Private Sub GrupoMaisVendido()
        Try
            ' The selected subgroup is cleared to Nullo, and that same text is passed to
            ' CarregaProduto below, so the product load receives no subgroup name.
            txtSubgrupoSelect.Text = Nullo
            IndexProduto = 0
            ' When observations depend on the subgroup, the best-seller observations are loaded
            ' from their first page instead of a subgroup's list.
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservaçãoMaisVendidos()
            End If
            ' Any exception from these loads is discarded without a message.
            CarregaProduto(txtSubgrupoSelect.Text)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Shared body for subgroup button 1; buttons 2 to 6 repeat these steps inline with their own
    ''' captions.
    ''' </summary>
    Private Sub CarregaGrupo1()
        Try
            ' A button with an empty caption is a blank slot, so nothing changes and the current
            ' selection is kept.
            If PWBtGrupo1.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = PWBtGrupo1.Text
            ' Product paging restarts at zero so the new subgroup's list opens on its first page
            ' rather than at the previous subgroup's offset.
            IndexProduto = 0
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                ' Called with False and an empty string, the same arguments every subgroup button
                ' uses here.
                CarregaObservação(False, "")
            End If
            ' Observations are reloaded before products, so both lists reflect the new subgroup by
            ' the time products appear.
            CarregaProduto(PWBtGrupo1.Text)
        Catch ex As Exception
        End Try
    End Sub

#Region " PWButtonGrupo "


    ''' <summary>
    ''' Delegates to CarregaGrupo1; errors are discarded there and again here.
    ''' </summary>
    Private Sub PWBtGrupo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo1.Click
        Try
            CarregaGrupo1()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as CarregaGrupo1, for the second subgroup slot.
    ''' </summary>
    Private Sub PWBtGrupo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo2.Click
        Try
            If PWBtGrupo2.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = PWBtGrupo2.Text
            IndexProduto = 0
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If
            CarregaProduto(PWBtGrupo2.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo3.Click
        Try
            If PWBtGrupo3.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = PWBtGrupo3.Text
            IndexProduto = 0
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If
            CarregaProduto(PWBtGrupo3.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo4.Click
        Try
            If PWBtGrupo4.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = PWBtGrupo4.Text
            IndexProduto = 0
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If
            CarregaProduto(PWBtGrupo4.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo5.Click
        Try
            If PWBtGrupo5.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = PWBtGrupo5.Text
            IndexProduto = 0
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If
            CarregaProduto(PWBtGrupo5.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo6.Click
        Try
            If PWBtGrupo6.Text = "" Then Exit Sub
            txtSubgrupoSelect.Text = PWBtGrupo6.Text
            IndexProduto = 0
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ObservaçãoIndex = 0
                CarregaObservação(False, "")
            End If
            CarregaProduto(PWBtGrupo6.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Buttons 7 to 11 each serve two modes: a subgroup slot while the subgroup row is shown, or a
    ''' fraction key while it is hidden.
    ''' </summary>
    Private Sub PWBtGrupo7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo7.Click
        Try
            If PWBtGrupo7.Text = "" Then Exit Sub
            ' PWBtGrupo1's visibility marks the mode: visible means subgroup selection, hidden
            ' means fractional quantity entry.
            If PWBtGrupo1.Visible Then
                txtSubgrupoSelect.Text = PWBtGrupo7.Text
                IndexProduto = 0
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If
                CarregaProduto(PWBtGrupo7.Text)
            Else
                ' In fraction mode this button sets the quantity to one half; 8 to 11 set 1/4,
                ' 3/4, 1/3 and 2/3 in the same way.
                lblQtde.Text = "1/2"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo8.Click
        Try
            If PWBtGrupo8.Text = "" Then Exit Sub
            If PWBtGrupo1.Visible Then
                txtSubgrupoSelect.Text = PWBtGrupo8.Text
                IndexProduto = 0
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If
                CarregaProduto(PWBtGrupo8.Text)
            Else
                lblQtde.Text = "1/4"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo9.Click
        Try
            If PWBtGrupo9.Text = "" Then Exit Sub
            If PWBtGrupo1.Visible Then
                txtSubgrupoSelect.Text = PWBtGrupo9.Text
                IndexProduto = 0
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If
                CarregaProduto(PWBtGrupo9.Text)
            Else
                lblQtde.Text = "3/4"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo10.Click
        Try
            If PWBtGrupo10.Text = "" Then Exit Sub
            If PWBtGrupo1.Visible Then
                txtSubgrupoSelect.Text = PWBtGrupo10.Text
                IndexProduto = 0
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If
                CarregaProduto(PWBtGrupo10.Text)
            Else
                lblQtde.Text = "1/3"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBtGrupo11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo11.Click
        Try
            If PWBtGrupo11.Text = "" Then Exit Sub
            If PWBtGrupo1.Visible Then
                txtSubgrupoSelect.Text = PWBtGrupo11.Text
                IndexProduto = 0
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If
                CarregaProduto(PWBtGrupo11.Text)
            Else
                lblQtde.Text = "2/3"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In fraction mode button 12 acts as the exit or undo key, not as a fraction value, and its
    ''' caption must still be non-empty for the tap to reach that logic.
    ''' </summary>
    Private Sub PWBtGrupo12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupo12.Click
        Try
            If PWBtGrupo12.Text = "" Then Exit Sub
            If PWBtGrupo1.Visible Then
                txtSubgrupoSelect.Text = PWBtGrupo12.Text
                IndexProduto = 0
                If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                    ObservaçãoIndex = 0
                    CarregaObservação(False, "")
                End If
                CarregaProduto(PWBtGrupo12.Text)
            Else
                ' With no fraction part pending, the tap leaves fraction mode; with one pending,
                ' it abandons the fraction started so far.
                If arzParteFracao = 0 Then
                    ' When touch code entry is configured, the quantity just returns to 1 and the
                    ' panel stays in fraction mode.
                    If UsarCLS.Config_Balcao_Digitacao_Codigo_Touch Then
                        lblQtde.Text = 1
                    Else
                        GroupIndex = 0
                        ObservaçãoIndex = 0
                        ' The selected subgroup is saved before the buttons are erased and
                        ' reloaded, so it can be put back before the product list is rebuilt.
                        Dim Sub_Teste As String = txtSubgrupoSelect.Text
                        FrmEraseBotaoSubgrupo()
                        FrmEraseBotaoObservação()
                        ' Buttons 7 to 12 go back to right-aligned captions as subgroup slots; the
                        ' rest of this block restores the subgroup layout.
                        PWBtGrupo7.TextAlign = ContentAlignment.MiddleRight
                        PWBtGrupo8.TextAlign = ContentAlignment.MiddleRight
                        PWBtGrupo9.TextAlign = ContentAlignment.MiddleRight
                        PWBtGrupo10.TextAlign = ContentAlignment.MiddleRight
                        PWBtGrupo11.TextAlign = ContentAlignment.MiddleRight
                        PWBtGrupo12.TextAlign = ContentAlignment.MiddleRight

                        ' Showing PWBtGrupo1 again switches every dual-role handler back to
                        ' subgroup selection, because each one tests this visibility.
                        PWBtGrupo1.Visible = True
                        PWBtGrupo2.Visible = True
                        PWBtGrupo3.Visible = True
                        PWBtGrupo4.Visible = True
                        PWBtGrupo5.Visible = True
                        PWBtGrupo6.Visible = True
                        PWBtGrupoSobe.Visible = True
                        PWBtGrupoDesce.Visible = True

                        lblQtde.Text = 1

                        ' Subgroup captions are reloaded from the first page because GroupIndex
                        ' was reset above.
                        CarregaSubgrupo()
                        ' When observations are not tied to a subgroup, the general list is
                        ' reloaded here, because FrmEraseBotaoObservação cleared it.
                        If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then
                            CarregaObservação(False, "")
                        End If
                        ' The saved subgroup is restored, so products reload for the subgroup that
                        ' was active before fraction mode; an empty saved value is passed on as
                        ' empty.
                        txtSubgrupoSelect.Text = Sub_Teste
                        CarregaProduto(txtSubgrupoSelect.Text)
                    End If
                Else
                    ' A fraction part is pending. The quantity goes back to its starting value
                    ' and the last order item is deleted, using the same call that
                    ' PbCancelaUltimo makes; only when that deletion succeeds is the pending state
                    ' cleared.
                    If UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False Then
                        ' Without touch code entry the quantity resets to one half, the default
                        ' key of fraction mode, and otherwise it resets to 1.
                        lblQtde.Text = "1/2"
                    Else
                        lblQtde.Text = "1"
                    End If
                    ' If the deletion fails, arzParteFracao stays set and buttons 7 to 12 keep
                    ' their current visibility, so the fraction stays pending.
                    If ItemPedidoDeleta(True, False, True, False) Then
                        arzMaiorPreco = CStr(0)
                        arzParteFracao = 0

                        PWBtGrupo7.Visible = True
                        PWBtGrupo8.Visible = True
                        PWBtGrupo9.Visible = True
                        PWBtGrupo10.Visible = True
                        PWBtGrupo11.Visible = True
                        PWBtGrupo12.Visible = True
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Deletes a chosen order item; this call differs from PbCancelaUltimo's only in its first
    ''' argument, False.
    ''' </summary>
    Private Sub PbCancelaItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbCancelaItem.Click
        Try
            ' Blocked only while a fraction is pending in fraction mode, where it could break up
            ' the item being assembled; the operator is sent to the cancel button, meaning button
            ' 12's undo path.
            If PWBtGrupo1.Visible Or arzParteFracao = 0 Then
                ItemPedidoDeleta(False, False, True, False)
            Else
                MsgBox("Operação impossível, use o botão cancela !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the last order item with the same arguments button 12 uses to abandon a pending
    ''' fraction.
    ''' </summary>
    Private Sub PbCancelaUltimo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbCancelaUltimo.Click
        Try
            ' Allowed only in subgroup mode; in fraction mode, even with no part pending, it
            ' refuses and points to button 12.
            If PWBtGrupo1.Visible Then
                ItemPedidoDeleta(True, False, True, False)
            Else
                MsgBox("Operação impossível, use o botão cancela !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

End Class
