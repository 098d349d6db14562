' Empties and repaints the touch screen's product and group buttons, so that nothing from an
' earlier fill stays on a slot. FrmClearProduto blanks each product button together with the
' arzOrdem value paired with it. FrmRefreshProduto then forces those same buttons to repaint at
' once. Both methods test UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch to decide whether slots
' 25 to 36 take part. FrmClearGrupo blanks the twelve group buttons and the subgroup label under a
' different setting, Config_Balcao_Digitacao_Codigo_Touch. Each method wraps its work in a Try
' with an empty Catch, so a failure partway ends that method quietly and keeps the steps it had
' already done.
Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets each product button together with its arzOrdem value, so nothing from a previous fill
    ''' remains on a slot. Buttons 1 to 24 are always reset; 25 to 36 are reset only under the
    ''' setting tested below.
    ''' </summary>
    Private Function FrmClearProduto()

        ' All the slot resets sit inside this one Try. If any assignment or CorOriginal call
        ' throws, the method stops at that point. Slots handled before it stay reset, while later
        ' slots and their arzOrdem values keep their old contents. The empty Catch discards the
        ' exception, so the caller gets no sign that the clear was only partial.
        Try

            ' Image is cleared with Nothing, while Tag, Text and TooltipText take Nullo. Code that
            ' later checks whether a slot is empty therefore has to compare Image against Nothing
            ' and the other three against Nullo.
            PWBTProduto1.Image = Nothing
            ' Tag is reset along with Text, so a button whose caption is gone cannot still hand
            ' over the Tag value it was given during the previous fill.
            PWBTProduto1.Tag = Nullo
            PWBTProduto1.Text = Nullo
            ' The tooltip is reset as well, so hovering over a blank slot cannot still show the
            ' description of the product that used to be there.
            PWBTProduto1.TooltipText = Nullo
            ' Every product slot gets the same seven resets. A property that is set when a button
            ' is filled needs a matching reset in each block, including the conditional blocks for
            ' 25 to 36.
            PWBTProduto1.TranslucentStyle = 0
            ' arzOrdemN belongs to PWBTProdutoN. Resetting it together with the button stops a
            ' blank slot from still carrying the order value of its previous product.
            arzOrdem1 = Nullo
            ' CorOriginal takes the button itself and runs after that slot's property resets in
            ' every block, so whatever it changes on the button is applied last.
            CorOriginal(PWBTProduto1)

            ' Slots 2 to 24 repeat the slot 1 pattern exactly, and each touches only its own
            ' PWBTProduto and arzOrdem pair. Adding or removing a slot here also needs the
            ' matching Refresh line in FrmRefreshProduto, or that slot will not be forced to
            ' repaint.
            PWBTProduto2.Image = Nothing
            PWBTProduto2.Tag = Nullo
            PWBTProduto2.Text = Nullo
            PWBTProduto2.TooltipText = Nullo
            PWBTProduto2.TranslucentStyle = 0
            arzOrdem2 = Nullo
            CorOriginal(PWBTProduto2)

            PWBTProduto3.Image = Nothing
            PWBTProduto3.Tag = Nullo
            PWBTProduto3.Text = Nullo
            PWBTProduto3.TooltipText = Nullo
            PWBTProduto3.TranslucentStyle = 0
            arzOrdem3 = Nullo
            CorOriginal(PWBTProduto3)

            PWBTProduto4.Image = Nothing
            PWBTProduto4.Tag = Nullo
            PWBTProduto4.Text = Nullo
            PWBTProduto4.TooltipText = Nullo
            PWBTProduto4.TranslucentStyle = 0
            arzOrdem4 = Nullo
            CorOriginal(PWBTProduto4)

            PWBTProduto5.Image = Nothing
            PWBTProduto5.Tag = Nullo
            PWBTProduto5.Text = Nullo
            PWBTProduto5.TooltipText = Nullo
            PWBTProduto5.TranslucentStyle = 0
            arzOrdem5 = Nullo
            CorOriginal(PWBTProduto5)

            PWBTProduto6.Image = Nothing
            PWBTProduto6.Tag = Nullo
            PWBTProduto6.Text = Nullo
            PWBTProduto6.TooltipText = Nullo
            PWBTProduto6.TranslucentStyle = 0
            arzOrdem6 = Nullo
            CorOriginal(PWBTProduto6)

            PWBTProduto7.Image = Nothing
            PWBTProduto7.Tag = Nullo
            PWBTProduto7.Text = Nullo
            PWBTProduto7.TooltipText = Nullo
            PWBTProduto7.TranslucentStyle = 0
            arzOrdem7 = Nullo
            CorOriginal(PWBTProduto7)

            PWBTProduto8.Image = Nothing
            PWBTProduto8.Tag = Nullo
            PWBTProduto8.Text = Nullo
            PWBTProduto8.TooltipText = Nullo
            PWBTProduto8.TranslucentStyle = 0
            arzOrdem8 = Nullo
            CorOriginal(PWBTProduto8)

            PWBTProduto9.Image = Nothing
            PWBTProduto9.Tag = Nullo
            PWBTProduto9.Text = Nullo
            PWBTProduto9.TooltipText = Nullo
            PWBTProduto9.TranslucentStyle = 0
            arzOrdem9 = Nullo
            CorOriginal(PWBTProduto9)

            PWBTProduto10.Image = Nothing
            PWBTProduto10.Tag = Nullo
            PWBTProduto10.Text = Nullo
            PWBTProduto10.TooltipText = Nullo
            PWBTProduto10.TranslucentStyle = 0
            arzOrdem10 = Nullo
            CorOriginal(PWBTProduto10)

            PWBTProduto11.Image = Nothing
            PWBTProduto11.Tag = Nullo
            PWBTProduto11.Text = Nullo
            PWBTProduto11.TooltipText = Nullo
            PWBTProduto11.TranslucentStyle = 0
            arzOrdem11 = Nullo
            CorOriginal(PWBTProduto11)

            ' Slot 12 is halfway through the unconditional run; no step here depends on slots 1 to
            ' 11 having succeeded, except that an earlier exception would stop the method before
            ' reaching this block.
            PWBTProduto12.Image = Nothing
            PWBTProduto12.Tag = Nullo
            PWBTProduto12.Text = Nullo
            PWBTProduto12.TooltipText = Nullo
            PWBTProduto12.TranslucentStyle = 0
            arzOrdem12 = Nullo
            CorOriginal(PWBTProduto12)

            PWBTProduto13.Image = Nothing
            PWBTProduto13.Tag = Nullo
            PWBTProduto13.Text = Nullo
            PWBTProduto13.TooltipText = Nullo
            PWBTProduto13.TranslucentStyle = 0
            arzOrdem13 = Nullo
            CorOriginal(PWBTProduto13)

            PWBTProduto14.Image = Nothing
            PWBTProduto14.Tag = Nullo
            PWBTProduto14.Text = Nullo
            PWBTProduto14.TooltipText = Nullo
            PWBTProduto14.TranslucentStyle = 0
            arzOrdem14 = Nullo
            CorOriginal(PWBTProduto14)

            PWBTProduto15.Image = Nothing
            PWBTProduto15.Tag = Nullo
            PWBTProduto15.Text = Nullo
            PWBTProduto15.TooltipText = Nullo
            PWBTProduto15.TranslucentStyle = 0
            arzOrdem15 = Nullo
            CorOriginal(PWBTProduto15)

            PWBTProduto16.Image = Nothing
            PWBTProduto16.Tag = Nullo
            PWBTProduto16.Text = Nullo
            PWBTProduto16.TooltipText = Nullo
            PWBTProduto16.TranslucentStyle = 0
            arzOrdem16 = Nullo
            CorOriginal(PWBTProduto16)

            PWBTProduto17.Image = Nothing
            PWBTProduto17.Tag = Nullo
            PWBTProduto17.Text = Nullo
            PWBTProduto17.TooltipText = Nullo
            PWBTProduto17.TranslucentStyle = 0
            arzOrdem17 = Nullo
            CorOriginal(PWBTProduto17)

            PWBTProduto18.Image = Nothing
            PWBTProduto18.Tag = Nullo
            PWBTProduto18.Text = Nullo
            PWBTProduto18.TooltipText = Nullo
            PWBTProduto18.TranslucentStyle = 0
            arzOrdem18 = Nullo
            CorOriginal(PWBTProduto18)

            PWBTProduto19.Image = Nothing
            PWBTProduto19.Tag = Nullo
            PWBTProduto19.Text = Nullo
            PWBTProduto19.TooltipText = Nullo
            PWBTProduto19.TranslucentStyle = 0
            arzOrdem19 = Nullo
            CorOriginal(PWBTProduto19)

            PWBTProduto20.Image = Nothing
            PWBTProduto20.Tag = Nullo
            PWBTProduto20.Text = Nullo
            PWBTProduto20.TooltipText = Nullo
            PWBTProduto20.TranslucentStyle = 0
            arzOrdem20 = Nullo
            CorOriginal(PWBTProduto20)

            PWBTProduto21.Image = Nothing
            PWBTProduto21.Tag = Nullo
            PWBTProduto21.Text = Nullo
            PWBTProduto21.TooltipText = Nullo
            PWBTProduto21.TranslucentStyle = 0
            arzOrdem21 = Nullo
            CorOriginal(PWBTProduto21)

            PWBTProduto22.Image = Nothing
            PWBTProduto22.Tag = Nullo
            PWBTProduto22.Text = Nullo
            PWBTProduto22.TooltipText = Nullo
            PWBTProduto22.TranslucentStyle = 0
            arzOrdem22 = Nullo
            CorOriginal(PWBTProduto22)

            PWBTProduto23.Image = Nothing
            PWBTProduto23.Tag = Nullo
            PWBTProduto23.Text = Nullo
            PWBTProduto23.TooltipText = Nullo
            PWBTProduto23.TranslucentStyle = 0
            arzOrdem23 = Nullo
            CorOriginal(PWBTProduto23)

            ' Slot 24 is the last product slot reset whatever the settings are. Any slot after it
            ' depends on the setting tested below.
            PWBTProduto24.Image = Nothing
            PWBTProduto24.Tag = Nullo
            PWBTProduto24.Text = Nullo
            PWBTProduto24.TooltipText = Nullo
            PWBTProduto24.TranslucentStyle = 0
            arzOrdem24 = Nullo
            ' With this call done, slots 1 to 24 are fully reset. If the setting below is False,
            ' the method ends here.
            CorOriginal(PWBTProduto24)

            ' Buttons 25 to 36 are only cleared when Config_Balcao_Nao_Usar_Observacao_Touch is
            ' True. When it is False, those buttons and arzOrdem25 to arzOrdem36 keep whatever
            ' they held before. FrmRefreshProduto tests the same setting, so a change to this
            ' condition belongs in both methods.
            If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                ' Each conditional slot goes through the same seven steps as slots 1 to 24. So
                ' with the setting True all 36 slots end up reset, and with it False only 24 are.
                PWBTProduto25.Image = Nothing
                PWBTProduto25.Tag = Nullo
                PWBTProduto25.Text = Nullo
                PWBTProduto25.TooltipText = Nullo
                PWBTProduto25.TranslucentStyle = 0
                arzOrdem25 = Nullo
                CorOriginal(PWBTProduto25)

                PWBTProduto26.Image = Nothing
                PWBTProduto26.Tag = Nullo
                PWBTProduto26.Text = Nullo
                PWBTProduto26.TooltipText = Nullo
                PWBTProduto26.TranslucentStyle = 0
                arzOrdem26 = Nullo
                CorOriginal(PWBTProduto26)

                PWBTProduto27.Image = Nothing
                PWBTProduto27.Tag = Nullo
                PWBTProduto27.Text = Nullo
                PWBTProduto27.TooltipText = Nullo
                PWBTProduto27.TranslucentStyle = 0
                arzOrdem27 = Nullo
                CorOriginal(PWBTProduto27)

                PWBTProduto28.Image = Nothing
                PWBTProduto28.Tag = Nullo
                PWBTProduto28.Text = Nullo
                PWBTProduto28.TooltipText = Nullo
                PWBTProduto28.TranslucentStyle = 0
                arzOrdem28 = Nullo
                CorOriginal(PWBTProduto28)

                PWBTProduto29.Image = Nothing
                PWBTProduto29.Tag = Nullo
                PWBTProduto29.Text = Nullo
                PWBTProduto29.TooltipText = Nullo
                PWBTProduto29.TranslucentStyle = 0
                arzOrdem29 = Nullo
                CorOriginal(PWBTProduto29)

                PWBTProduto30.Image = Nothing
                PWBTProduto30.Tag = Nullo
                PWBTProduto30.Text = Nullo
                PWBTProduto30.TooltipText = Nullo
                PWBTProduto30.TranslucentStyle = 0
                arzOrdem30 = Nullo
                CorOriginal(PWBTProduto30)

                PWBTProduto31.Image = Nothing
                PWBTProduto31.Tag = Nullo
                PWBTProduto31.Text = Nullo
                PWBTProduto31.TooltipText = Nullo
                PWBTProduto31.TranslucentStyle = 0
                arzOrdem31 = Nullo
                CorOriginal(PWBTProduto31)

                PWBTProduto32.Image = Nothing
                PWBTProduto32.Tag = Nullo
                PWBTProduto32.Text = Nullo
                PWBTProduto32.TooltipText = Nullo
                PWBTProduto32.TranslucentStyle = 0
                arzOrdem32 = Nullo
                CorOriginal(PWBTProduto32)

                PWBTProduto33.Image = Nothing
                PWBTProduto33.Tag = Nullo
                PWBTProduto33.Text = Nullo
                PWBTProduto33.TooltipText = Nullo
                PWBTProduto33.TranslucentStyle = 0
                arzOrdem33 = Nullo
                CorOriginal(PWBTProduto33)

                PWBTProduto34.Image = Nothing
                PWBTProduto34.Tag = Nullo
                PWBTProduto34.Text = Nullo
                PWBTProduto34.TooltipText = Nullo
                PWBTProduto34.TranslucentStyle = 0
                arzOrdem34 = Nullo
                CorOriginal(PWBTProduto34)

                PWBTProduto35.Image = Nothing
                PWBTProduto35.Tag = Nullo
                PWBTProduto35.Text = Nullo
                PWBTProduto35.TooltipText = Nullo
                PWBTProduto35.TranslucentStyle = 0
                arzOrdem35 = Nullo
                CorOriginal(PWBTProduto35)

                ' Slot 36 is the last product slot this method resets. Any button or arzOrdem
                ' value numbered above 36 would need its own block here and a matching Refresh
                ' line.
                PWBTProduto36.Image = Nothing
                PWBTProduto36.Tag = Nullo
                PWBTProduto36.Text = Nullo
                PWBTProduto36.TooltipText = Nullo
                PWBTProduto36.TranslucentStyle = 0
                arzOrdem36 = Nullo
                ' With the setting True, this is the final step before the method returns. The
                ' function never assigns a return value, so a caller that reads its result gets
                ' Nothing.
                CorOriginal(PWBTProduto36)
            End If
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Control.Refresh invalidates and repaints each button immediately instead of waiting for the
    ''' message loop. Changed buttons therefore show at once, even if more work follows on the UI
    ''' thread before it goes idle.
    ''' </summary>
    Private Function FrmRefreshProduto()

        ' As in FrmClearProduto, an exception from any Refresh ends the method at that button and
        ' is discarded, so the buttons after it are not forced to repaint by this call.
        Try

            ' Buttons are repainted in slot order, 1 to 24 first, which follows the order in which
            ' FrmClearProduto resets them.
            PWBTProduto1.Refresh()
            PWBTProduto2.Refresh()
            PWBTProduto3.Refresh()
            PWBTProduto4.Refresh()
            PWBTProduto5.Refresh()
            PWBTProduto6.Refresh()
            PWBTProduto7.Refresh()
            PWBTProduto8.Refresh()
            PWBTProduto9.Refresh()
            PWBTProduto10.Refresh()
            PWBTProduto11.Refresh()
            PWBTProduto12.Refresh()
            PWBTProduto13.Refresh()
            PWBTProduto14.Refresh()
            PWBTProduto15.Refresh()
            PWBTProduto16.Refresh()
            PWBTProduto17.Refresh()
            PWBTProduto18.Refresh()
            PWBTProduto19.Refresh()
            PWBTProduto20.Refresh()
            PWBTProduto21.Refresh()
            PWBTProduto22.Refresh()
            PWBTProduto23.Refresh()
            ' Slot 24 is the last button refreshed whatever the settings are, which matches the
            ' last slot that FrmClearProduto always resets.
            PWBTProduto24.Refresh()

            ' This is the same condition as the extra block in FrmClearProduto, so only buttons
            ' that could have been cleared there are repainted here.
            If UsarCLS.Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                ' When the setting is False, these twelve buttons are not refreshed here, just as
                ' FrmClearProduto left them untouched.
                PWBTProduto25.Refresh()
                PWBTProduto26.Refresh()
                PWBTProduto27.Refresh()
                PWBTProduto28.Refresh()
                PWBTProduto29.Refresh()
                PWBTProduto30.Refresh()
                PWBTProduto31.Refresh()
                PWBTProduto32.Refresh()
                PWBTProduto33.Refresh()
                PWBTProduto34.Refresh()
                PWBTProduto35.Refresh()
                ' Slot 36 closes the conditional run. As with the clear method, the function sets
                ' no return value, so a caller reading it gets Nothing.
                PWBTProduto36.Refresh()
            End If
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Clears the twelve group buttons and the subgroup label, but only when code entry by touch is
    ''' off.
    ''' </summary>
    Private Sub FrmClearGrupo()

        ' This is a Sub rather than a Function, and it tests Config_Balcao_Digitacao_Codigo_Touch
        ' instead of the observation setting. The group buttons and the product buttons are
        ' therefore cleared under separate settings.
        Try
            ' The group buttons and the subgroup label are only cleared while code entry by touch
            ' is off. With it on, all twelve group buttons keep their Tag, Text and Image.
            If UsarCLS.Config_Balcao_Digitacao_Codigo_Touch = False Then
                ' A Windows Forms Label given Nothing as Text reads back as an empty string.
                txtSubgrupoSelect.Text = Nothing

                ' Group buttons reset only Tag, Text and Image. Unlike the product buttons, their
                ' TooltipText and TranslucentStyle are left as they are, and CorOriginal is not
                ' called on them.
                PWBtGrupo1.Tag = Nullo
                ' Group Text takes Nullo, the same value the product buttons use, while the
                ' subgroup label above was given Nothing.
                PWBtGrupo1.Text = Nullo
                PWBtGrupo1.Image = Nothing

                ' Groups 2 to 12 repeat the group 1 pattern. Unlike the product slots, they have
                ' no paired order variable to reset.
                PWBtGrupo2.Tag = Nullo
                PWBtGrupo2.Text = Nullo
                PWBtGrupo2.Image = Nothing

                PWBtGrupo3.Tag = Nullo
                PWBtGrupo3.Text = Nullo
                PWBtGrupo3.Image = Nothing

                PWBtGrupo4.Tag = Nullo
                PWBtGrupo4.Text = Nullo
                PWBtGrupo4.Image = Nothing

                PWBtGrupo5.Tag = Nullo
                PWBtGrupo5.Text = Nullo
                PWBtGrupo5.Image = Nothing

                PWBtGrupo6.Tag = Nullo
                PWBtGrupo6.Text = Nullo
                PWBtGrupo6.Image = Nothing

                PWBtGrupo7.Tag = Nullo
                PWBtGrupo7.Text = Nullo
                PWBtGrupo7.Image = Nothing

                PWBtGrupo8.Tag = Nullo
                PWBtGrupo8.Text = Nullo
                PWBtGrupo8.Image = Nothing

                PWBtGrupo9.Tag = Nullo
                PWBtGrupo9.Text = Nullo
                PWBtGrupo9.Image = Nothing

                PWBtGrupo10.Tag = Nullo
                PWBtGrupo10.Text = Nullo
                PWBtGrupo10.Image = Nothing

                PWBtGrupo11.Tag = Nullo
                PWBtGrupo11.Text = Nullo
                PWBtGrupo11.Image = Nothing

                ' A failure on any group ends the resets at that group, with the label and earlier
                ' groups already blank and the later groups still filled. Group 12 is the last
                ' button this method clears.
                PWBtGrupo12.Tag = Nullo
                PWBtGrupo12.Text = Nullo
                PWBtGrupo12.Image = Nothing
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
