' Code-behind for a touch screen that sets the display order of products, either inside a subgroup
' or in the "Mais Vendidos" list (shown when txtSubgrupoSelect is empty). Paging buttons move the
' IndiceProdutos, IndiceObservacoes and IndiceGrupos offsets by a fixed page step and then reload
' the matching button area. Swapping the order of two products takes three steps in this order:
' PreparaTrocaProduto records a first product, btnTrocaOrdem_Click switches TrocandoOrdem on, and
' a second PreparaTrocaProduto call passes both products to TrocaOrdem. TrocaOrdem writes UPDATE
' statements on estoque and then resets the shared swap fields. The alphabetical buttons run
' OrdemAlfabetica twice in sequence, and the second run only happens if the first one succeeds.
Imports System.Data.SqlClient
Imports MisterPdv
Imports ClassesDraveDex

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With MsgErro False the confirmation is skipped and the form closes at once. Answering No
    ''' returns False and leaves the form open.
    ''' </summary>
    Private Function FrmClose(Optional ByVal MsgErro As Boolean = True) As Boolean
        Dim retorno As Boolean = False
        Try
            ' The empty Then branch is intentional: the no-prompt case falls through to the
            ' closing steps below.
            If Not MsgErro Then

            ElseIf MsgBox("Encerrar essa tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                retorno = False
                Exit Function
            End If

            ' retorno is set before Close, so the function has already recorded success by the
            ' time the form starts closing.
            retorno = True
            Me.Close()

        Catch ex As Exception

        End Try
        Return retorno
    End Function


#Region "Produto"
    ''' <summary>
    ''' The page step is 36 when Config_Balcao_Nao_Usar_Observacao_Touch is True and 24 otherwise,
    ''' and the index never goes below 0. Example with step 24: IndiceProdutos 30 gives 30-24=6, but
    ''' IndiceProdutos 20 gives -4, which is ≤0, so the index becomes 0.
    ''' </summary>
    Private Sub btnProdutoSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdutoSobe.Click
        Try
            If Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                If IndiceProdutos - 36 <= 0 Then
                    IndiceProdutos = 0
                Else
                    IndiceProdutos = IndiceProdutos - 36
                End If
            Else
                If IndiceProdutos - 24 <= 0 Then
                    IndiceProdutos = 0
                Else
                    IndiceProdutos = IndiceProdutos - 24
                End If
            End If
            CarregaProduto(Me.txtSubgrupoSelect.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This handler sets no upper bound; each click adds one full page step, using the same 36/24
    ''' choice as btnProdutoSobe_Click so paging stays symmetric.
    ''' </summary>
    Private Sub btnProdutoDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdutoDesce.Click
        Try
            If Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                IndiceProdutos = IndiceProdutos + 36
            Else
                IndiceProdutos = IndiceProdutos + 24
            End If
            CarregaProduto(Me.txtSubgrupoSelect.Text)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Observações"
    ''' <summary>
    ''' Observations page by 18 with a floor of 0. Example: 10-18=-8, so the index becomes 0.
    ''' </summary>
    Private Sub btnObservacoesSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacoesSobe.Click
        Try
            If IndiceObservacoes - 18 <= 0 Then
                IndiceObservacoes = 0
            Else
                IndiceObservacoes = IndiceObservacoes - 18
            End If

            ' An empty subgroup means the Mais Vendidos view, which has its own observation
            ' loader.
            If Me.txtSubgrupoSelect.Text = "" Then
                CarregaObservacaoMV()
            Else
                CarregaObservacao(False, "")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnObservacoesDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacoesDesce.Click
        Try
            IndiceObservacoes = IndiceObservacoes + 18
            If Me.txtSubgrupoSelect.Text = "" Then
                CarregaObservacaoMV()
            Else
                CarregaObservacao(False, "")
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Subgrupo"
    ''' <summary>
    ''' Subgroup buttons page by 12 with a floor of 0. Example: IndiceGrupos 12 gives 0, and
    ''' IndiceGrupos 30 gives 18.
    ''' </summary>
    Private Sub btnGrupoSobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupoSobe.Click
        Try
            If IndiceGrupos - 12 <= 0 Then
                IndiceGrupos = 0
            Else
                IndiceGrupos = IndiceGrupos - 12
            End If
            CarregaGrupo()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnGrupoDesce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrupoDesce.Click
        Try
            IndiceGrupos = IndiceGrupos + 12
            CarregaGrupo()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Troca de Ordem"

    ''' <summary>
    ''' Each product receives the other's order value: Prod_Origem gets Ordem_destino and
    ''' Prod_Destino gets Ordem_Origem. The flags arzProd_OrigemMaisVendido and
    ''' arzProd_DestinoMaisVendido decide which column is written. A product code that converts to 0
    ''' stands for an empty slot and produces no statement, so only the other product moves into
    ''' that position.
    ''' </summary>
    Private Function TrocaOrdem(ByVal Prod_Origem As String, ByVal Ordem_destino As String, ByVal Prod_Destino As String, ByVal Ordem_Origem As String) As Boolean
        Try

            TrocaOrdem = False
            ' If both slots are empty there is nothing to swap, and the function leaves with its
            ' False result.
            If (CDbl2(Prod_Origem) = 0 And CDbl2(Prod_Destino) = 0) Then
                Exit Function
            End If


            Dim comando_Origem, comando_destino As String

            ' Both selections came from the Mais Vendidos view, so only [Ordem Mais Vendidos] is
            ' exchanged. Example: product 15 at order 3 and an empty slot at order 7 produce one
            ' UPDATE that sets product 15 to 7.
            If arzProd_OrigemMaisVendido = True And arzProd_DestinoMaisVendido = True Then

                If CDbl2(Prod_Origem) = 0 Then
                    comando_Origem = ""
                Else
                    comando_Origem = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_destino & " where [código produto]=" & Prod_Origem & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    comando_destino = ""
                Else
                    comando_destino = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_Origem & " where [código produto]=" & Prod_Destino & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If
            ElseIf arzProd_OrigemMaisVendido = False And arzProd_DestinoMaisVendido = False Then
                'ESTA COERENTE
                If CDbl2(Prod_Origem) = 0 Then
                    comando_Origem = ""
                Else
                    comando_Origem = " Update estoque set [Ordem Touch] = " & Ordem_destino & " where [código produto]=" & Prod_Origem & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    comando_destino = ""
                Else
                    comando_destino = " Update estoque set [Ordem Touch] = " & Ordem_Origem & " where [código produto]=" & Prod_Destino & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

            ElseIf arzProd_OrigemMaisVendido = True And arzProd_DestinoMaisVendido = False Then

                If CDbl2(Prod_Origem) = 0 Then
                    comando_Origem = ""
                Else
                    comando_Origem = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_destino & ", [Mais Vendidos] = 1 where [código produto]=" & Prod_Origem & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    comando_destino = ""
                Else
                    comando_destino = " Update estoque set [Ordem Mais Vendidos] = Null, [Mais Vendidos] = 0  where [código produto]=" & Prod_Destino & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

            ElseIf arzProd_OrigemMaisVendido = False And arzProd_DestinoMaisVendido = True Then

                If CDbl2(Prod_Origem) = 0 Then
                    comando_Origem = ""
                Else
                    comando_Origem = " Update estoque set [Ordem Mais Vendidos] = Null, [Mais Vendidos] = 0  where [código produto]=" & Prod_Origem & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    comando_destino = ""
                Else
                    comando_destino = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_Origem & ", [Mais Vendidos] = 1 where [código produto]=" & Prod_Destino & " And loja=" & ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & " "
                End If

            End If

            Dim Permitido As Boolean = False
            ' If the same product is picked once in each view, it would be both added to and
            ' removed from Mais Vendidos, so that combination is refused. The same product twice
            ' in one view is still allowed.
            If CDbl2(Prod_Origem) = CDbl2(Prod_Destino) And arzProd_OrigemMaisVendido <> arzProd_DestinoMaisVendido Then
                'NAO PERMITIDO
                MsgBox("Selecione produtos diferentes, não permitido selecionar o mesmo produto !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Else
                Permitido = True
            End If

            If Permitido = True Then
                ' Both statements are concatenated into a single command string. An empty string
                ' on either side simply drops that update.
                If Not DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, comando_Origem & comando_destino, Configuracoes.Config.TemWEB, True, False) Then
                    MsgBox("Erro ao executar comando no banco de dados, a ordem dos produtos não foi reajustada !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                End If
            End If

            ' The swap state is reset whether or not the update ran or succeeded, so the screen
            ' always returns to normal selection mode and reloads the current subgroup.
            Me.btnTrocaOrdem.Text = "Troca Ordem"

            arzOrdemProduto = ""
            arzCodProduto = ""
            TrocandoOrdem = False
            AllowClose = True
            FrmClearProduto()
            CarregaProduto(Me.txtSubgrupoSelect.Text)

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' This method is called with the clicked slot. OrdemPB is the button position on the current
    ''' page, and Ordem is the product's stored order. When TrocandoOrdem is False it only remembers
    ''' the first selection; when True it completes the swap with the second selection.
    ''' </summary>
    Private Function PreparaTrocaProduto(ByVal Prod As String, ByVal OrdemPB As String, ByVal Ordem As String)
        Try

            If TrocandoOrdem = False Then
                ' For an empty slot the absolute order is the page position plus the paging
                ' offset. Example: OrdemPB "5" with IndiceProdutos 24 gives order 29.
                If Prod = Nullo Then
                    arzCodProduto = ""
                    arzOrdemProduto = CDbl2(OrdemPB) + IndiceProdutos
                Else
                    ' arzOrdemProduto becoming non-empty is what lets btnTrocaOrdem_Click enter
                    ' swap mode, so this first selection must come before that button.
                    arzCodProduto = CDbl2(Prod)
                    arzOrdemProduto = Ordem
                End If

                ' The view the first product was picked in is recorded, because TrocaOrdem uses it
                ' to choose the column to update.
                If Me.txtSubgrupoSelect.Text = "" Then
                    arzProd_OrigemMaisVendido = True
                Else
                    arzProd_OrigemMaisVendido = False
                End If
            Else

                ' An empty second slot gets its order the same way, from the button position plus
                ' IndiceProdutos.
                If Prod = "" Then
                    Ordem = CDbl2(OrdemPB) + IndiceProdutos
                End If


                If Me.txtSubgrupoSelect.Text = "" Then
                    arzProd_DestinoMaisVendido = True
                Else
                    arzProd_DestinoMaisVendido = False
                End If

                ' The second product is passed as Prod_Origem with its own order as Ordem_Origem.
                ' The stored first product is passed as Prod_Destino with arzOrdemProduto as
                ' Ordem_destino.
                TrocaOrdem(CDbl2(Prod), arzOrdemProduto, arzCodProduto, Ordem)
                arzGrupo = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try
    End Function
#End Region

#Region "Ordem Alfabetica"
    ''' <summary>
    ''' Writes an XML copy of Estoque, limited to one Loja when one is given, under a file name
    ''' built from NomeLOG plus day, month, year, hour, minute and second. These parts are separated
    ''' by spaces and are not zero-padded.
    ''' </summary>
    Private Function BackupSeguranca(ByVal NomeLOG As String, Optional ByVal Loja As String = "") As Boolean
        BackupSeguranca = False

        Try
            Dim CaminhoXML As String = "C:\Ms\Dravedex\Dados\XML\Ordenacao Produtos\"
            Dim NomeArquivo As String = NomeLOG & Now.Day & " " & Now.Month & " " & Now.Year & " " & Now.Hour & " " & Now.Minute & " " & Now.Second & ".xml"
            Dim Selecao As String = "Select * from Estoque "
            If Loja <> "" Then
                Selecao = Selecao & " Where Loja=" & crtNumero(Loja)
            End If
            BackupBDSegurancaEmXML(CaminhoXML, NomeArquivo, Selecao)


            BackupSeguranca = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
        End Try
    End Function

    ''' <summary>
    ''' Alphabetical ordering applies to the current subgroup, or to Mais Vendidos when no subgroup
    ''' is selected. DefaultButton2 makes No the default answer to the prompt.
    ''' </summary>
    Private Sub btnOrdemAlfabetica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdemAlfabetica.Click
        Try
            Dim Msg As String
            If Me.txtSubgrupoSelect.Text = "" Then
                Msg = "MAIS VENDIDOS"
            Else
                Msg = Me.txtSubgrupoSelect.Text
            End If

            If MsgBox("Tem certeza que deseja ordenar alfabeticamente o subgrupo: (" & Msg & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The first call, with False as the second argument, must return True before the
            ' second call, with True, is made; the inline notes mark these as the Touch and Mais
            ' Vendidos passes.
            If OrdemAlfabetica(False, False, ConfigLoja, True) = True Then
                If OrdemAlfabetica(False, True, ConfigLoja, True) = True Then

                    If Msg = "MAIS VENDIDOS" Then
                        CarregaGrupoMV()
                    Else
                        ' The reload uses the subgroup name captured in Msg before the ordering
                        ' calls ran.
                        Me.txtSubgrupoSelect.Text = Msg
                        CarregaProduto(Me.txtSubgrupoSelect.Text)
                    End If

                    MsgBox("Subgrupo (" & Msg & ") alterado com sucesso !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                End If 'finaliza ordena Mais vendidos
            End If 'Finaliza oredna Touch

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handles btnCancelaTudo: it resets product paging to the first page and then calls
    ''' FrmErase(False).
    ''' </summary>
    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaTudo.Click
        Try
            IndiceProdutos = 0
            FrmErase(False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This works like btnOrdemAlfabetica_Click, but with True as the first argument for every
    ''' subgroup, and it always reloads the Mais Vendidos groups afterwards.
    ''' </summary>
    Private Sub btnOrdemAlfabeticaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrdemAlfabeticaTodos.Click
        Try
            If MsgBox("Tem certeza que deseja ordenar alfabeticamente todos os subgrupos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If

            If OrdemAlfabetica(True, False, ConfigLoja, True) = True Then
                If OrdemAlfabetica(True, True, ConfigLoja, True) = True Then
                    CarregaGrupoMV()
                    MsgBox("Subgrupos alterados com sucesso !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                End If 'finaliza ordena Mais vendidos
            End If 'Finaliza ordena Touch

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMaisVendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaisVendidos.Click
        Try
            EnviaMaisVendidos()
        Catch ex As Exception

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' This button toggles swap mode and needs a product selected first through
    ''' PreparaTrocaProduto. Entering swap mode locks group navigation to arzGrupo and sets
    ''' AllowClose False; cancelling clears the stored selection and sets AllowClose back to True.
    ''' </summary>
    Private Sub btnTrocaOrdem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrocaOrdem.Click
        Try

            If arzOrdemProduto = "" Then
                MsgBox("Selecione um produto primeiro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If TrocandoOrdem = False Then
                Me.btnTrocaOrdem.Text = "Cancela Troca"
                TrocandoOrdem = True
                arzGrupo = Me.txtSubgrupoSelect.Text
                AllowClose = False
            Else
                Me.btnTrocaOrdem.Text = "Troca Ordem"
                TrocandoOrdem = False
                arzGrupo = ""
                arzCodProduto = ""
                arzOrdemProduto = ""
                AllowClose = True
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The popup menu opens at the cursor's screen position when the mouse is released over the
    ''' button.
    ''' </summary>
    Private Sub btnOperacoes_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOperacoes.MouseUp
        Me.PopupMenu1.ShowPopup(Control.MousePosition)
    End Sub

    ''' <summary>
    ''' Unlike the other group buttons, slot 1 goes through CarregaGrupo1 instead of loading
    ''' products directly.
    ''' </summary>
    Private Sub btnGrupo1_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo1.OnCliqueDoMouse
        Try
            ' While a swap is pending, only the group button whose text matches the group of the
            ' first selection responds. In Mais Vendidos arzGrupo is empty, so any button that has
            ' text is blocked.
            If TrocandoOrdem = True And Me.btnGrupo1.Text <> arzGrupo Then Exit Sub
            CarregaGrupo1()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGrupo2_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo2.OnCliqueDoMouse
        Try
            If TrocandoOrdem = True And Me.btnGrupo2.Text <> arzGrupo Then Exit Sub

            ' An empty button is an unused slot on the current group page.
            If Me.btnGrupo2.Text = "" Then
                Exit Sub
            End If

            Me.txtSubgrupoSelect.Text = Me.btnGrupo2.Text
            ' Opening a subgroup always starts at the first product page. Observations are reset
            ' and reloaded only when they are configured per subgroup.
            IndiceProdutos = 0
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo2.Text)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Slots 3 to 7 below follow the same steps as slot 2: the swap-lock check, the empty-slot
    ''' check, the subgroup assignment, the paging reset, and the product load.
    ''' </summary>
    Private Sub btnGrupo3_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo3.OnCliqueDoMouse
        Try
            If TrocandoOrdem = True And Me.btnGrupo3.Text <> arzGrupo Then Exit Sub

            If Me.btnGrupo3.Text = "" Then
                Exit Sub
            End If

            Me.txtSubgrupoSelect.Text = Me.btnGrupo3.Text
            IndiceProdutos = 0
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo3.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGrupo4_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo4.OnCliqueDoMouse
        Try
            If TrocandoOrdem = True And Me.btnGrupo4.Text <> arzGrupo Then Exit Sub

            If Me.btnGrupo4.Text = "" Then
                Exit Sub
            End If

            Me.txtSubgrupoSelect.Text = Me.btnGrupo4.Text
            IndiceProdutos = 0
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo4.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGrupo5_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo5.OnCliqueDoMouse
        Try
            If TrocandoOrdem = True And Me.btnGrupo5.Text <> arzGrupo Then Exit Sub

            If Me.btnGrupo5.Text = "" Then
                Exit Sub
            End If

            Me.txtSubgrupoSelect.Text = Me.btnGrupo5.Text
            IndiceProdutos = 0
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo5.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnGrupo6_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo6.OnCliqueDoMouse
        Try
            If TrocandoOrdem = True And Me.btnGrupo6.Text <> arzGrupo Then Exit Sub

            If Me.btnGrupo6.Text = "" Then
                Exit Sub
            End If

            Me.txtSubgrupoSelect.Text = Me.btnGrupo6.Text
            IndiceProdutos = 0
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo6.Text)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Setting txtSubgrupoSelect before CarregaProduto matters, because the paging and swap
    ''' handlers later read the subgroup from that text box.
    ''' </summary>
    Private Sub btnGrupo7_OnCliqueDoMouse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGrupo7.OnCliqueDoMouse
        Try

            If TrocandoOrdem = True And Me.btnGrupo7.Text <> arzGrupo Then Exit Sub


            If Me.btnGrupo7.Text = "" Then
                Exit Sub
            End If

            Me.txtSubgrupoSelect.Text = Me.btnGrupo7.Text
            IndiceProdutos = 0
            If ClassesDraveDex.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                IndiceObservacoes = 0
                CarregaObservacao(False, "")
            End If
            CarregaProduto(btnGrupo7.Text)
        Catch ex As Exception
        End Try
    End Sub

End Class
