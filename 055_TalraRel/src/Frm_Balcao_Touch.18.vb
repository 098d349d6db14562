' Helper routines for a touch sales form. They send price or observation changes to the database
' through stored-procedure calls, copy those changes into the lstProduto list view and then
' recompute the totals. Totals go through PropertyCalcula when UsarCLS.FrmVenda contains "Balcão"
' and through PropertyCalculaNumero otherwise. Fraction selling shares the fields arzParteFracao
' and arzMaiorPreco: SugereQtde and EscondeBotaoQTDE read arzParteFracao, and FinalizaFracao
' resets both and rebuilds the subgroup, observation and product buttons. List rows are read by
' column position: 1 quantity text, 2 line total, 3 counter, 4 ContadorECF, 5 fraction flag, 6
' code, 7 quantity, 8 unit price, 9 unit.
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'Inicio - Eventos Auxiliares

    Private Function UpdatePrecoMaior(ByVal arzMesa As String, ByVal Contador As String, ByVal Preco As String) As Boolean
        ' The result stays False unless every step finishes; an exception is shown in a message
        ' box and the function returns False.
        UpdatePrecoMaior = False

        Try

            Dim arzsql As String
            Dim arzUPreco As String
            Dim arzCont As Integer
            Dim arzI As Integer

            ' Cria a string do Update com o maior preco
            arzsql = "Execute Produto_Update_Preco "
            ' The call passes its arguments by position, so the order mesa, counter, price must
            ' match the procedure's parameter list.
            arzsql = arzsql + crtNumero(arzMesa)
            arzsql = arzsql + "," + crtNumero(Contador)
            arzsql = arzsql + "," + crtNumero(Preco)

            ' Executa query Update
            If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, arzsql, False) Then
                UpdatePrecoMaior = False
                Exit Function
            End If

            arzCont = lstProduto.Items.Count

            ' Every row whose subitem 3 equals Contador is updated, so more than one row can
            ' change in one call.
            For arzI = 0 To arzCont - 1 Step 1
                If Contador = lstProduto.Items(arzI).SubItems(3).Text Then
                    ' Pega Quantidade para atualiza subtotal
                    arzUPreco = lstProduto.Items(arzI).SubItems(7).Text

                    ' The new line total is quantity (subitem 7) times the new price; for example
                    ' 0.5 × 40.00 gives 20.00.
                    lstProduto.Items(arzI).SubItems(2).Text = FormataPreco(C_dblCampo(arzUPreco) * C_dblCampo(Preco))
                    lstProduto.Items(arzI).SubItems(8).Text = FormataPreco(Preco)
                End If
            Next


            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                If Not PropertyCalcula() Then
                    UpdatePrecoMaior = False
                    Exit Function
                End If
            Else
                ' Outside counter mode, totals are recomputed by the table number in txtMesa and
                ' written into the text boxes passed in.
                If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, UsarCLS.FrmVenda, txtTaxaEntrega, 0) Then
                    UpdatePrecoMaior = False
                    Exit Function
                End If
            End If

            UpdatePrecoMaior = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' When UmTerco is False the label is reset to 1; otherwise the label comes from the fraction
    ''' already taken: 0.25 or 0.75 gives 1/4, 0.333/0.334 or 0.666/0.667 gives 1/3, and 0, 0.5 or
    ''' any other value gives 1/2.
    ''' </summary>
    Private Sub SugereQtde(ByVal UmTerco As Boolean)

        ' Exceptions are swallowed, so on failure the label keeps its previous text.
        Try
            If Not UmTerco Then
                lblQtde.Text = 1
            Else
                Dim arzParte As Double = arzParteFracao
                Select Case arzParte

                    Case Is = 0
                        lblQtde.Text = "1/2"

                    Case Is = 0.5
                        lblQtde.Text = "1/2"

                    Case Is = 0.25
                        lblQtde.Text = "1/4"

                    Case 0.333, 0.334
                        lblQtde.Text = "1/3"

                    Case 0.666, 0.667
                        lblQtde.Text = "1/3"

                    Case Is = 0.75
                        lblQtde.Text = "1/4"

                    Case Else
                        lblQtde.Text = "1/2"
                End Select
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows only the buttons for the fraction still open; at 0.75 only PWBtGrupo8 stays visible. A
    ''' value not listed, including 0, leaves every button as it was.
    ''' </summary>
    Private Sub EscondeBotaoQTDE()

        Try
            Dim arzParte As Double = arzParteFracao
            Select Case arzParte
                Case Is = 0.5
                    PWBtGrupo7.Visible = True
                    PWBtGrupo8.Visible = True
                    PWBtGrupo9.Visible = False
                    PWBtGrupo10.Visible = False
                    PWBtGrupo11.Visible = False

                Case Is = 0.25
                    PWBtGrupo7.Visible = True
                    PWBtGrupo8.Visible = True
                    PWBtGrupo9.Visible = True
                    PWBtGrupo10.Visible = False
                    PWBtGrupo11.Visible = False

                Case Is = 0.75
                    PWBtGrupo7.Visible = False
                    PWBtGrupo8.Visible = True
                    PWBtGrupo9.Visible = False
                    PWBtGrupo10.Visible = False
                    PWBtGrupo11.Visible = False

                Case 0.333, 0.334
                    PWBtGrupo7.Visible = False
                    PWBtGrupo8.Visible = False
                    PWBtGrupo9.Visible = False
                    PWBtGrupo10.Visible = True
                    PWBtGrupo11.Visible = True

                Case 0.666, 0.667
                    PWBtGrupo7.Visible = False
                    PWBtGrupo8.Visible = False
                    PWBtGrupo9.Visible = False
                    PWBtGrupo10.Visible = True
                    PWBtGrupo11.Visible = False

            End Select

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FinalizaFracao()

        Try

            ' Both fraction fields are cleared first so the next item starts a new fraction with
            ' no carried-over maximum price.
            arzMaiorPreco = 0

            arzParteFracao = 0

            ' The subgroup is saved because FrmEraseBotaoSubgrupo clears txtSubgrupoSelect when
            ' button mode is active.
            Dim arzSelectSubgrupo As String = txtSubgrupoSelect.Text

            GroupIndex = 0
            ObservaçãoIndex = 0

            Call FrmEraseBotaoSubgrupo()
            Call FrmEraseBotaoObservação()

            ' Alignment and the group and scroll buttons are restored only in button mode, where
            ' FrmEraseBotaoSubgrupo has blanked them.
            If Not UsarCLS.Config_Balcao_Digitacao_Codigo_Touch Then
                PWBtGrupo7.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo8.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo9.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo10.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo11.TextAlign = ContentAlignment.BottomCenter
                PWBtGrupo12.TextAlign = ContentAlignment.BottomCenter

                PWBtGrupo1.Visible = True
                PWBtGrupo2.Visible = True
                PWBtGrupo3.Visible = True
                PWBtGrupo4.Visible = True
                PWBtGrupo5.Visible = True
                PWBtGrupo6.Visible = True
                PWBtGrupoSobe.Visible = True
                PWBtGrupoDesce.Visible = True
            End If

            ' Buttons 7–12 are always made visible again, which undoes any hiding done by
            ' EscondeBotaoQTDE.
            PWBtGrupo7.Visible = True
            PWBtGrupo8.Visible = True
            PWBtGrupo9.Visible = True
            PWBtGrupo10.Visible = True
            PWBtGrupo11.Visible = True
            PWBtGrupo12.Visible = True

            CarregaSubgrupo()

            ' Observations are loaded here only when they are not tied to a subgroup.
            If Not UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                CarregaObservação(False, "")
            End If

            ' The saved subgroup is put back and its products are reloaded.
            txtSubgrupoSelect.Text = arzSelectSubgrupo

            CarregaProduto(txtSubgrupoSelect.Text)

        Catch ex As Exception
            Dim arzErro As Exception = ex
        End Try
    End Sub

    ''' <summary>
    ''' Controle is late-bound, and Row must be an existing index. Qtde and Preco are converted with
    ''' CType, so non-numeric text raises an exception and the function returns False. Subitems 3, 5
    ''' and 7 are not changed.
    ''' </summary>
    Private Function UpdateProdutoLista(ByVal Controle As Object, ByVal Row As Integer, ByVal Produto As String, ByVal Qtde As String, ByVal Preco As String, ByVal ContadorECF As String, ByVal Codigo As String, ByVal Unidade As String) As Boolean

        UpdateProdutoLista = False

        Try

            ' For example, Qtde "2" and Preco "3.5" set the line total to 7.00.
            Controle.Items(Row).Text = Produto.ToUpper
            Controle.Items(Row).SubItems(1).Text = UsarCLS.FormataQTDE(Qtde)
            Controle.Items(Row).SubItems(2).Text = FormataPreco(CType(Qtde, Double) * CType(Preco, Double))
            Controle.Items(Row).SubItems(4).Text = ContadorECF
            Controle.Items(Row).SubItems(6).Text = Codigo
            Controle.Items(Row).SubItems(8).Text = FormataPreco(Preco)
            Controle.Items(Row).SubItems(9).Text = Unidade

            UpdateProdutoLista = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Appends an observation row with ten blank subitems except subitem 6, which holds the product
    ''' code. The item keeps the default ImageIndex of -1, so PropertyCalcula never adds it to the
    ''' subtotal.
    ''' </summary>
    Private Function VendeCondimento(ByVal Controle As Object, ByVal Texto As String, ByVal CodigoProduto As String) As Boolean

        VendeCondimento = False
        Dim xx As ListViewItem

        Try

            xx = New ListViewItem("> " + Texto.ToUpper)
            xx.SubItems.Add("")
            xx.SubItems.Add("")
            xx.SubItems.Add("")
            xx.SubItems.Add("")
            xx.SubItems.Add("")
            xx.SubItems.Add(CodigoProduto)
            xx.SubItems.Add("")
            xx.SubItems.Add("")
            xx.SubItems.Add("")
            xx.SubItems.Add("")

            ' The row colour marks the sale mode: red outside counter mode and navy inside it.
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                xx.ForeColor = Color.Red
            Else
                xx.ForeColor = Color.Navy
            End If

            Controle.Items.Add(xx)
            ' The new last row is scrolled into view and selected.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True

            VendeCondimento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds up only rows that have an image, writes the subtotal and sets the total to subtotal
    ''' minus discount. When the highest-price setting is on and subitem 5 is true, consecutive rows
    ''' with the same counter are charged their unit price only once.
    ''' </summary>
    Public Function PropertyCalcula() As Boolean

        PropertyCalcula = False

        Try

            Dim intP As Integer
            Dim SubTotalProd As Double = 0
            ' Holds the counter of the previous row checked, for the same-item test.
            Dim ProdCodigo As String = 0

            For intP = 0 To lstProduto.Items.Count - 1 Step 1

                If Not lstProduto.Items(intP).ImageIndex = -1 Then

                    If Not UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                        SubTotalProd += FormataPreco(lstProduto.Items(intP).SubItems(7).Text * lstProduto.Items(intP).SubItems(8).Text)

                    ElseIf (IsDBNull(lstProduto.Items(intP).SubItems(3).Text)) Or (IsDBNull(lstProduto.Items(intP).SubItems(5).Text)) Then

                        SubTotalProd += FormataPreco(lstProduto.Items(intP).SubItems(7).Text * lstProduto.Items(intP).SubItems(8).Text)

                    Else

                        If Not CBool(lstProduto.Items(intP).SubItems(5).Text) Then

                            SubTotalProd += FormataPreco(lstProduto.Items(intP).SubItems(7).Text * lstProduto.Items(intP).SubItems(8).Text)

                        ElseIf CDbl(lstProduto.Items(intP).SubItems(3).Text) <> ProdCodigo Then

                            ' A fraction row adds only its unit price, not quantity × price. Two
                            ' adjacent halves with counter 7, both priced 40.00 after
                            ' UpdatePrecoMaior, therefore add 40.00 in total.
                            SubTotalProd += lstProduto.Items(intP).SubItems(8).Text

                        End If

                        ' This is updated after every row in this branch, so only adjacent rows
                        ' count as the same item.
                        ProdCodigo = lstProduto.Items(intP).SubItems(3).Text

                    End If

                End If

            Next

            txtSubtotal.Text = FormataPreco(SubTotalProd)
            ' Service and delivery fees are not part of this total.
            txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) - C_dblCampo(txtDesconto.Text))

            PropertyCalcula = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' When arzCompleta is True, the stored observation is read first and placed before the new
    ''' text, so "SEM SAL" plus "BEM PASSADO" is saved as "SEM SAL BEM PASSADO".
    ''' </summary>
    Private Function ProdutoCondimentoUpdate(ByVal mEsa As String, ByVal arzCount As String, ByVal itemCondimento As String, ByVal arzCodigo As String, ByVal arzCompleta As Boolean) As Boolean

        ProdutoCondimentoUpdate = False

        Try

            If arzCompleta Then
                Dim arzsql As String = "Execute Produto_Seleciona_Observacao "
                arzsql += UsarCLS.C_numCampo(mEsa, False)
                arzsql += "," + UsarCLS.C_numCampo(arzCount, False)
                arzsql += "," + UsarCLS.C_numCampo(arzCodigo, False)

                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, arzsql, False, True, "Observação", "") Then
                    ProdutoCondimentoUpdate = False
                    Exit Function
                End If

                ' The old text is added only when it is not empty, which avoids a leading space.
                If Not SeVazio(UsarCLS.Retorno1) Then
                    itemCondimento = Trim(UsarCLS.Retorno1) + Space(1) + itemCondimento
                End If
            End If

            If UsarCLS.ProdutoCondimentoUpdate(UsarCLS.ConexaoDados, mEsa, arzCodigo, arzCount, itemCondimento) Then
                ProdutoCondimentoUpdate = True
            Else
                ' A failed save is reported to the user and the function returns False.
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' In button mode, clears the subgroup selection and blanks the Tag, Text and Image of all
    ''' twelve group buttons, leaving their visibility unchanged. When code entry is enabled,
    ''' nothing is changed.
    ''' </summary>
    Private Sub FrmEraseBotaoSubgrupo()
        Try
            If Not UsarCLS.Config_Balcao_Digitacao_Codigo_Touch Then

                txtSubgrupoSelect.Text = Nothing

                PWBtGrupo1.Tag = Nullo
                PWBtGrupo1.Text = Nullo
                PWBtGrupo1.Image = Nothing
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
                PWBtGrupo12.Tag = Nullo
                PWBtGrupo12.Text = Nullo
                PWBtGrupo12.Image = Nothing


            End If

        Catch ex As Exception
            Dim arzErro As Exception = ex
        End Try
    End Sub

    'Fim - Eventos Auxiliares

End Class
