' Sets up a touch-screen form for reordering products and fills its observation buttons from the
' database. On load, FrmLoad(True) lays out the product and observation buttons through
' ConfigInicioBT. It then asks the user to confirm, because ordering changes cannot be undone, and
' resets the screen through FrmErase; if the user declines, the form closes. Observation buttons
' are filled one page of 18 at a time by CarregaObservacao, using the shared offset
' IndiceObservacoes. CarregaObservacaoMV first gathers the subgroups of best-selling items and
' passes them to CarregaObservacao. Form fields such as TrocandoOrdem, the arz fields and
' AllowClose are reset together by FrmErase.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes


Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the primary screen is at most 850 pixels wide and at most 650 pixels
    ''' high. For example, 800x600 gives True, while 1024x600 gives False because the width alone
    ''' exceeds the limit.
    ''' </summary>
    Private Function FrmSize() As Boolean

        ' This default is the result if reading the screen bounds throws, because the empty Catch
        ' falls through to the end of the function.
        FrmSize = False

        Try
            Dim Width As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim Heigth As Integer = Screen.PrimaryScreen.Bounds.Height

            If Width <= 850 And Heigth <= 650 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form through FrmClose(True); any other key passes through untouched.
    ''' Errors are shown in a message box instead of being raised.
    ''' </summary>
    Private Sub Frm_Ordenacao_Produtos_Toch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                FrmClose(True)
                ' Handled stays False, so the Escape key is not marked as consumed after the close
                ' call.
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' If FrmLoad reports failure, FuncoesDados.ComCLS.FrmVenda is cleared and the form closes
    ''' before it is shown. This happens when the user answers No or when FrmLoad hits an exception.
    ''' Exceptions raised here are swallowed silently.
    ''' </summary>
    Private Sub Frm_Balcao_Touch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If Not FrmLoad(True) Then
                FuncoesDados.ComCLS.FrmVenda = Nothing
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms the prompt. A No answer leaves the initial False in
    ''' place, and an exception shows its message and also returns False. When First is False, the
    ''' button layout is not recomputed.
    ''' </summary>
    Private Function FrmLoad(ByVal First As Boolean) As Boolean

        FrmLoad = False

        Try

            If First Then
                ConfigInicioBT()
            End If


            ' The dialog title comes from Config.paf_nome. Any answer other than Yes skips the
            ' whole block, so FrmErase never runs and the caller closes the form.
            If MsgBox("As alterações de ordenação de produtos não poderão ser desfeitas." & vbNewLine & "Deseja prosseguir ?", MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then

                ' Both branches reset the screen and succeed. With a multi-store licence, only the
                ' visibility of the multi-store save menu item differs.
                If FuncoesDados.Licenca_Multilojas Then

                    btnMenuGravarLojas.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    FrmErase()
                    Return True
                Else
                    btnMenuGravarLojas.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    FrmErase()
                    Return True
                End If


            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the form to its starting state. It clears the product, group and observation areas,
    ''' then reloads the groups, and also reloads the best-seller groups unless NaoCarregaGrupoMV is
    ''' True. It also leaves order-swapping mode and clears the three arz selection fields.
    ''' </summary>
    Private Sub FrmErase(Optional ByVal NaoCarregaGrupoMV As Boolean = False)

        Try

            FrmClearProduto()
            FrmClearGrupo()
            FrmClearObserver()
            CarregaGrupo()
            If NaoCarregaGrupoMV = False Then
                CarregaGrupoMV()
            End If
            ' The caption and TrocandoOrdem are reset together so that the button text matches the
            ' swap mode after a reset.
            btnTrocaOrdem.Text = "Troca Ordem"
            TrocandoOrdem = False
            arzGrupo = FuncoesDados.Nullo
            arzCodProduto = FuncoesDados.Nullo
            arzOrdemProduto = FuncoesDados.Nullo

            ' AllowClose is set only after every earlier step succeeds; an exception in any of
            ' them jumps to the Catch and leaves AllowClose as it was.
            AllowClose = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#Region " -- Configurações da Tela -- "

    ''' <summary>
    ''' Two configuration flags decide the layout. When observations are in use, product buttons
    ''' 25–36 give their space to 18 observation buttons plus the typed-observation and scroll
    ''' buttons. When observations are off, buttons 25–36 appear unless code-typing mode is on.
    ''' Code-typing mode also hides buttons 1–24 and the product scroll buttons. With observations
    ''' on and typing on, no product button is shown at all.
    ''' </summary>
    Private Sub ConfigInicioBT()

        Try

            ' The flag is negated, so this branch runs when observations are in use.
            If Not Config.Config_Balcao_Nao_Usar_Observacao_Touch Then

                btnProduto25.Visible = False
                btnProduto26.Visible = False
                btnProduto27.Visible = False
                btnProduto28.Visible = False
                btnProduto29.Visible = False
                btnProduto30.Visible = False
                btnProduto31.Visible = False
                btnProduto32.Visible = False
                btnProduto33.Visible = False
                btnProduto34.Visible = False
                btnProduto35.Visible = False
                btnProduto36.Visible = False

                btnObservacoes1.Visible = True
                btnObservacoes2.Visible = True
                btnObservacoes3.Visible = True
                btnObservacoes4.Visible = True
                btnObservacoes5.Visible = True
                btnObservacoes6.Visible = True
                btnObservacoes7.Visible = True
                btnObservacoes8.Visible = True
                btnObservacoes9.Visible = True
                btnObservacoes10.Visible = True
                btnObservacoes11.Visible = True
                btnObservacoes12.Visible = True
                btnObservacoes13.Visible = True
                btnObservacoes14.Visible = True
                btnObservacoes15.Visible = True
                btnObservacoes16.Visible = True
                btnObservacoes17.Visible = True
                btnObservacoes18.Visible = True

                btnObservacaoDigitada.Visible = True
                btnObservacoesSobe.Visible = True
                btnObservacoesDesce.Visible = True

                ' The product grid now ends at button 24, so the product down-scroll button is
                ' aligned to that button's top.
                btnProdutoDesce.Top = btnProduto24.Top
            Else

                If Not Config.Config_Balcao_Digitacao_Codigo_Touch Then

                    btnProduto25.Visible = True
                    btnProduto26.Visible = True
                    btnProduto27.Visible = True
                    btnProduto28.Visible = True
                    btnProduto29.Visible = True
                    btnProduto30.Visible = True
                    btnProduto31.Visible = True
                    btnProduto32.Visible = True
                    btnProduto33.Visible = True
                    btnProduto34.Visible = True
                    btnProduto35.Visible = True
                    btnProduto36.Visible = True
                Else

                    btnProduto25.Visible = False
                    btnProduto26.Visible = False
                    btnProduto27.Visible = False
                    btnProduto28.Visible = False
                    btnProduto29.Visible = False
                    btnProduto30.Visible = False
                    btnProduto31.Visible = False
                    btnProduto32.Visible = False
                    btnProduto33.Visible = False
                    btnProduto34.Visible = False
                    btnProduto35.Visible = False
                    btnProduto36.Visible = False
                End If

                btnObservacoes1.Visible = False
                btnObservacoes2.Visible = False
                btnObservacoes3.Visible = False
                btnObservacoes4.Visible = False
                btnObservacoes5.Visible = False
                btnObservacoes6.Visible = False
                btnObservacoes7.Visible = False
                btnObservacoes8.Visible = False
                btnObservacoes9.Visible = False
                btnObservacoes10.Visible = False
                btnObservacoes11.Visible = False
                btnObservacoes12.Visible = False
                btnObservacoes13.Visible = False
                btnObservacoes14.Visible = False
                btnObservacoes15.Visible = False
                btnObservacoes16.Visible = False
                btnObservacoes17.Visible = False
                btnObservacoes18.Visible = False

                btnObservacaoDigitada.Visible = False
                btnObservacoesSobe.Visible = False
                btnObservacoesDesce.Visible = False

                ' With observations off the grid can extend to button 36, so the down-scroll
                ' button follows the last product button.
                btnProdutoDesce.Top = btnProduto36.Top
            End If

            ' This check is independent of the observation setting and always decides the
            ' visibility of product buttons 1–24 and both product scroll buttons.
            If Not Config.Config_Balcao_Digitacao_Codigo_Touch Then

                btnProduto1.Visible = True
                btnProduto2.Visible = True
                btnProduto3.Visible = True
                btnProduto4.Visible = True
                btnProduto5.Visible = True
                btnProduto6.Visible = True
                btnProduto7.Visible = True
                btnProduto8.Visible = True
                btnProduto9.Visible = True
                btnProduto10.Visible = True
                btnProduto11.Visible = True
                btnProduto12.Visible = True
                btnProduto13.Visible = True
                btnProduto14.Visible = True
                btnProduto15.Visible = True
                btnProduto16.Visible = True
                btnProduto17.Visible = True
                btnProduto18.Visible = True
                btnProduto19.Visible = True
                btnProduto20.Visible = True
                btnProduto21.Visible = True
                btnProduto22.Visible = True
                btnProduto23.Visible = True
                btnProduto24.Visible = True

                btnProdutoDesce.Visible = True
                btnProdutoSobe.Visible = True
            Else
                btnProduto1.Visible = False
                btnProduto2.Visible = False
                btnProduto3.Visible = False
                btnProduto4.Visible = False
                btnProduto5.Visible = False
                btnProduto6.Visible = False
                btnProduto7.Visible = False
                btnProduto8.Visible = False
                btnProduto9.Visible = False
                btnProduto10.Visible = False
                btnProduto11.Visible = False
                btnProduto12.Visible = False
                btnProduto13.Visible = False
                btnProduto14.Visible = False
                btnProduto15.Visible = False
                btnProduto16.Visible = False
                btnProduto17.Visible = False
                btnProduto18.Visible = False
                btnProduto19.Visible = False
                btnProduto20.Visible = False
                btnProduto21.Visible = False
                btnProduto22.Visible = False
                btnProduto23.Visible = False
                btnProduto24.Visible = False

                btnProdutoDesce.Visible = False
                btnProdutoSobe.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of the distinct subgroups of this store's stock items that are
    ''' shown on the menu, flagged as best sellers and given a non-zero best-seller order. It then
    ''' loads the observations for those subgroups. If no subgroup is found, it exits without
    ''' calling CarregaObservacao, so the observation buttons keep their current text.
    ''' </summary>
    Private Function CarregaObservacaoMV() As Boolean

        Try
            Dim strsql As String
            Dim DtTable As DataSet
            Dim Subgrupos As String
            Dim i As Integer

            Subgrupos = ""
            strsql = "SELECT Distinct([SubGrupo]) as 'SubGrupo' FROM [Estoque] WHERE [Não Exibir no Cardápio] = 0 AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja & " AND [Ordem Mais Vendidos] <> 0 AND [Mais Vendidos] = 1 ORDER BY [Subgrupo]"

            DtTable = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, strsql, False, True)
            ' NULL subgroups are skipped, and each value passes through FuncoesDados.crtTexto
            ' before joining. The joined text is pasted inside an IN ( ) clause by
            ' CarregaObservacao, so every item must come out as a valid SQL list element; for two
            ' subgroups the result has the form item1,item2.
            For i = 0 To DtTable.Tables(0).Rows.Count - 1
                If Not IsDBNull(DtTable.Tables(0).Rows(i)("SubGrupo")) Then
                    If Subgrupos = "" Then
                        Subgrupos = FuncoesDados.crtTexto(DtTable.Tables(0).Rows(i)("SubGrupo"))
                    Else
                        Subgrupos = Subgrupos & "," & FuncoesDados.crtTexto(DtTable.Tables(0).Rows(i)("SubGrupo"))
                    End If
                End If
            Next
            If Not DtTable Is Nothing Then
                DtTable.Dispose()
            End If
            If Subgrupos <> "" Then
                CarregaObservacao(True, Subgrupos)
            Else
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the 18 observation buttons with one page of observation texts, starting after the
    ''' first IndiceObservacoes rows. It returns True at once without querying when observations are
    ''' switched off. It returns True after a successful load and False after an exception, which is
    ''' also shown in a message box.
    ''' </summary>
    Private Function CarregaObservacao(Optional ByVal MaisVendidos As Boolean = False, Optional ByVal Subgrupos As String = "") As Boolean

        CarregaObservacao = False

        Dim Contador As Integer = 0
        Dim Indice As Long
        Dim IndiceObs As Long
        Dim strsql As String
        Dim DtsetSubgrupo As DataSet

        Try

            If Config.Config_Balcao_Nao_Usar_Observacao_Touch = False Then
                FrmClearObserver()
            Else
                Return True
            End If

Recarrega:

            ' Three row sources are possible: all observations when observations are not tied to
            ' subgroups, the observations of the given best-seller subgroup list, or a stored
            ' procedure keyed on the subgroup currently in txtSubgrupoSelect.
            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then

                strsql = "SELECT [Observação] FROM Observações ORDER BY [Observação]"

            Else

                If MaisVendidos Then

                    strsql = "SELECT DISTINCT(Observações.[Observação]) FROM [Observações Subgrupos] INNER JOIN [Observações] ON [Observações Subgrupos].[Código Observação] = Observações.[Código Observação] WHERE [Subgrupo]  IN  (" & Subgrupos & ") ORDER BY Observações.[Observação]"

                Else
                    strsql = "Execute Observacoes_Carrega_Lista_Subgrupo " & FuncoesDados.crtTexto(txtSubgrupoSelect.Text)

                End If

            End If

            ' Indice is the 1-based number of the current row. IndiceObs counts how many buttons
            ' have been filled on this page.
            Indice = 1
            IndiceObs = 0

            DtsetSubgrupo = New DataSet
            DtsetSubgrupo = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, strsql, Config.TemWEB, True)

            For Contador = 0 To DtsetSubgrupo.Tables(0).Rows.Count - 1

                ' Rows numbered up to IndiceObservacoes belong to earlier pages and are skipped.
                ' The rest go to button Indice - IndiceObservacoes. For example, with an offset of
                ' 18 and 25 rows, rows 19 to 25 fill buttons 1 to 7 and IndiceObs ends at 7.
                If Indice >= IndiceObservacoes + 1 Then

                    IndiceObs = IndiceObs + 1

                    Select Case Indice - IndiceObservacoes

                        Case 1

                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes1.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 2

                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes2.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If


                        Case 3
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes3.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 4
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes4.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 5
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes5.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 6

                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes6.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 7
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes7.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 8
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes8.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 9
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes9.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 10
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes10.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 11
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes11.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 12
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes12.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 13
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes13.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 14
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes14.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 15
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes15.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 16
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes16.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 17
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes17.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        Case 18
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes18.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If

                        ' Reached only if the computed button position falls outside 1–18; such a
                        ' row is written to the first button.
                        Case Else
                            If Not IsDBNull(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0)) Then
                                btnObservacoes1.Text = FuncoesDados.Primeira_Maiscula(DtsetSubgrupo.Tables(0).Rows(Contador).Item(0))
                            End If
                    End Select
                End If

                ' Stops after 18 buttons are filled, so later rows wait for the next page. Buttons
                ' past the last available row are not written here.
                If IndiceObs = 18 Then
                    Exit For
                End If

                Indice = Indice + 1

            Next

            ' If the offset points past the last row, nothing is filled, so the offset is moved
            ' back one page and the query runs again. For example, an offset of 36 with 25 rows
            ' fills nothing, the offset drops to 18, and the second pass shows rows 19–25. The
            ' loop ends once a page fills or the offset is no longer positive.
            If IndiceObs = 0 And IndiceObservacoes > 0 Then
                IndiceObservacoes = IndiceObservacoes - 18
                DtsetSubgrupo.Dispose()
                GoTo Recarrega
            End If

            If Not DtsetSubgrupo Is Nothing Then
                DtsetSubgrupo.Dispose()
            End If


            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

End Class
