' Resets and reloads the grids of touch buttons on this form: product slots, group buttons and
' btnObservacoes buttons, each wired by hand rather than through a collection. Clearing a product
' slot also clears its paired arzOrdemN field, so the button and that field must be kept in step.
' The configuration flag Config_Balcao_Nao_Usar_Observacao_Touch decides the layout: when it is
' true, 36 product slots are cleared and refreshed and the btnObservacoes buttons are left alone.
' When it is false, only 24 product slots are handled and the 18 btnObservacoes buttons are
' cleared instead. The loaders share state through txtSubgrupoSelect.Text, which holds the
' selected subgroup, and through IndiceProdutos and IndiceObservacoes, which they zero before
' loading. The menu handlers call GravarLojas and show a critical message only when it returns
' False.
Imports System.Windows.Forms
Imports MenuPAF
Imports Util
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.ServiceModel
Imports System.Data.SqlClient
Imports System.Web.Services.Protocols
Imports DevExpress.XtraBars
Imports ClassesDraveDex

Partial Public Class Frm_Ordenacao_Produtos_Toch

#Region "Funções Uteis"

    ''' <summary>
    ''' Empties every product slot by the same six steps: image set to Nothing, tag, text and
    ''' tooltip set to Nullo, Visible forced to True, the paired arzOrdemN set to Nullo, and
    ''' CorOriginal restoring the button's colour. Declared as a Function with no return type and no
    ''' Return, so it yields Nothing and callers cannot learn whether it finished. An exception in
    ''' any slot jumps to the empty Catch, so that slot and every later one keep their old contents
    ''' with no message shown.
    ''' </summary>
    Private Function FrmClearProduto()
        Try
            btnProduto1.Imagem = Nothing
            btnProduto1.TagBotao = Nullo
            btnProduto1.TextoBotao = Nullo
            btnProduto1.ToolTipBotao = Nullo
            ' Visible is set back to True on each slot, so a slot that was hidden before the reset
            ' shows again as an empty button.
            btnProduto1.Visible = True
            ' Each slot N pairs btnProdutoN with arzOrdemN. Adding, removing or renumbering a slot
            ' means changing both, and the matching Refresh in FrmRefreshProduto as well.
            arzOrdem1 = Nullo
            ' CorOriginal runs last in each block, after the content has been cleared, so the
            ' slot's colour is reset together with its data.
            CorOriginal(btnProduto1)

            btnProduto2.Imagem = Nothing
            btnProduto2.TagBotao = Nullo
            btnProduto2.TextoBotao = Nullo
            btnProduto2.ToolTipBotao = Nullo
            btnProduto2.Visible = True
            arzOrdem2 = Nullo
            CorOriginal(btnProduto2)

            btnProduto3.Imagem = Nothing
            btnProduto3.TagBotao = Nullo
            btnProduto3.TextoBotao = Nullo
            btnProduto3.ToolTipBotao = Nullo
            btnProduto3.Visible = True
            arzOrdem3 = Nullo
            CorOriginal(btnProduto3)

            btnProduto4.Imagem = Nothing
            btnProduto4.TagBotao = Nullo
            btnProduto4.TextoBotao = Nullo
            btnProduto4.ToolTipBotao = Nullo
            btnProduto4.Visible = True
            arzOrdem4 = Nullo
            CorOriginal(btnProduto4)

            btnProduto5.Imagem = Nothing
            btnProduto5.TagBotao = Nullo
            btnProduto5.TextoBotao = Nullo
            btnProduto5.ToolTipBotao = Nullo
            btnProduto5.Visible = True
            arzOrdem5 = Nullo
            CorOriginal(btnProduto5)

            btnProduto6.Imagem = Nothing
            btnProduto6.TagBotao = Nullo
            btnProduto6.TextoBotao = Nullo
            btnProduto6.ToolTipBotao = Nullo
            btnProduto6.Visible = True
            arzOrdem6 = Nullo
            CorOriginal(btnProduto6)

            btnProduto7.Imagem = Nothing
            btnProduto7.TagBotao = Nullo
            btnProduto7.TextoBotao = Nullo
            btnProduto7.ToolTipBotao = Nullo
            btnProduto7.Visible = True
            arzOrdem7 = Nullo
            CorOriginal(btnProduto7)

            btnProduto8.Imagem = Nothing
            btnProduto8.TagBotao = Nullo
            btnProduto8.TextoBotao = Nullo
            btnProduto8.ToolTipBotao = Nullo
            btnProduto8.Visible = True
            arzOrdem8 = Nullo
            CorOriginal(btnProduto8)

            btnProduto9.Imagem = Nothing
            btnProduto9.TagBotao = Nullo
            btnProduto9.TextoBotao = Nullo
            btnProduto9.ToolTipBotao = Nullo
            btnProduto9.Visible = True
            arzOrdem9 = Nullo
            CorOriginal(btnProduto9)

            btnProduto10.Imagem = Nothing
            btnProduto10.TagBotao = Nullo
            btnProduto10.TextoBotao = Nullo
            btnProduto10.ToolTipBotao = Nullo
            btnProduto10.Visible = True
            arzOrdem10 = Nullo
            CorOriginal(btnProduto10)

            btnProduto11.Imagem = Nothing
            btnProduto11.TagBotao = Nullo
            btnProduto11.TextoBotao = Nullo
            btnProduto11.ToolTipBotao = Nullo
            btnProduto11.Visible = True
            arzOrdem11 = Nullo
            CorOriginal(btnProduto11)

            btnProduto12.Imagem = Nothing
            btnProduto12.TagBotao = Nullo
            btnProduto12.TextoBotao = Nullo
            btnProduto12.ToolTipBotao = Nullo
            btnProduto12.Visible = True
            arzOrdem12 = Nullo
            CorOriginal(btnProduto12)

            btnProduto13.Imagem = Nothing
            btnProduto13.TagBotao = Nullo
            btnProduto13.TextoBotao = Nullo
            btnProduto13.ToolTipBotao = Nullo
            btnProduto13.Visible = True
            arzOrdem13 = Nullo
            CorOriginal(btnProduto13)

            btnProduto14.Imagem = Nothing
            btnProduto14.TagBotao = Nullo
            btnProduto14.TextoBotao = Nullo
            btnProduto14.ToolTipBotao = Nullo
            btnProduto14.Visible = True
            arzOrdem14 = Nullo
            CorOriginal(btnProduto14)

            btnProduto15.Imagem = Nothing
            btnProduto15.TagBotao = Nullo
            btnProduto15.TextoBotao = Nullo
            btnProduto15.ToolTipBotao = Nullo
            btnProduto15.Visible = True
            arzOrdem15 = Nullo
            CorOriginal(btnProduto15)

            btnProduto16.Imagem = Nothing
            btnProduto16.TagBotao = Nullo
            btnProduto16.TextoBotao = Nullo
            btnProduto16.ToolTipBotao = Nullo
            btnProduto16.Visible = True
            arzOrdem16 = Nullo
            CorOriginal(btnProduto16)

            btnProduto17.Imagem = Nothing
            btnProduto17.TagBotao = Nullo
            btnProduto17.TextoBotao = Nullo
            btnProduto17.ToolTipBotao = Nullo
            btnProduto17.Visible = True
            arzOrdem17 = Nullo
            CorOriginal(btnProduto17)

            btnProduto18.Imagem = Nothing
            btnProduto18.TagBotao = Nullo
            btnProduto18.TextoBotao = Nullo
            btnProduto18.ToolTipBotao = Nullo
            btnProduto18.Visible = True
            arzOrdem18 = Nullo
            CorOriginal(btnProduto18)

            btnProduto19.Imagem = Nothing
            btnProduto19.TagBotao = Nullo
            btnProduto19.TextoBotao = Nullo
            btnProduto19.ToolTipBotao = Nullo
            btnProduto19.Visible = True
            arzOrdem19 = Nullo
            CorOriginal(btnProduto19)

            btnProduto20.Imagem = Nothing
            btnProduto20.TagBotao = Nullo
            btnProduto20.TextoBotao = Nullo
            btnProduto20.ToolTipBotao = Nullo
            btnProduto20.Visible = True
            arzOrdem20 = Nullo
            CorOriginal(btnProduto20)

            btnProduto21.Imagem = Nothing
            btnProduto21.TagBotao = Nullo
            btnProduto21.TextoBotao = Nullo
            btnProduto21.ToolTipBotao = Nullo
            btnProduto21.Visible = True
            arzOrdem21 = Nullo
            CorOriginal(btnProduto21)

            btnProduto22.Imagem = Nothing
            btnProduto22.TagBotao = Nullo
            btnProduto22.TextoBotao = Nullo
            btnProduto22.ToolTipBotao = Nullo
            btnProduto22.Visible = True
            arzOrdem22 = Nullo
            CorOriginal(btnProduto22)

            btnProduto23.Imagem = Nothing
            btnProduto23.TagBotao = Nullo
            btnProduto23.TextoBotao = Nullo
            btnProduto23.ToolTipBotao = Nullo
            btnProduto23.Visible = True
            arzOrdem23 = Nullo
            CorOriginal(btnProduto23)

            btnProduto24.Imagem = Nothing
            btnProduto24.TagBotao = Nullo
            btnProduto24.TextoBotao = Nullo
            btnProduto24.ToolTipBotao = Nullo
            btnProduto24.Visible = True
            arzOrdem24 = Nullo
            CorOriginal(btnProduto24)


            ' Slots 25 to 36 are reset only when this flag is true. FrmRefreshProduto uses the
            ' same test and FrmClearObserver uses its negation. With the flag false, the reset
            ' covers 24 product slots and the 18 btnObservacoes buttons. With it true, it covers
            ' 36 product slots and no btnObservacoes buttons.
            If Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch Then


                btnProduto25.Imagem = Nothing
                btnProduto25.TagBotao = Nullo
                btnProduto25.TextoBotao = Nullo
                btnProduto25.ToolTipBotao = Nullo
                btnProduto25.Visible = True
                arzOrdem25 = Nullo
                CorOriginal(btnProduto25)


                btnProduto26.Imagem = Nothing
                btnProduto26.TagBotao = Nullo
                btnProduto26.TextoBotao = Nullo
                btnProduto26.ToolTipBotao = Nullo
                btnProduto26.Visible = True
                arzOrdem26 = Nullo
                CorOriginal(btnProduto26)

                btnProduto27.Imagem = Nothing
                btnProduto27.TagBotao = Nullo
                btnProduto27.TextoBotao = Nullo
                btnProduto27.ToolTipBotao = Nullo
                btnProduto27.Visible = True
                arzOrdem27 = Nullo
                CorOriginal(btnProduto27)

                btnProduto28.Imagem = Nothing
                btnProduto28.TagBotao = Nullo
                btnProduto28.TextoBotao = Nullo
                btnProduto28.ToolTipBotao = Nullo
                btnProduto28.Visible = True
                arzOrdem28 = Nullo
                CorOriginal(btnProduto28)

                btnProduto29.Imagem = Nothing
                btnProduto29.TagBotao = Nullo
                btnProduto29.TextoBotao = Nullo
                btnProduto29.ToolTipBotao = Nullo
                btnProduto29.Visible = True
                arzOrdem29 = Nullo
                CorOriginal(btnProduto29)

                btnProduto30.Imagem = Nothing
                btnProduto30.TagBotao = Nullo
                btnProduto30.TextoBotao = Nullo
                btnProduto30.ToolTipBotao = Nullo
                btnProduto30.Visible = True
                arzOrdem30 = Nullo
                CorOriginal(btnProduto30)

                btnProduto31.Imagem = Nothing
                btnProduto31.TagBotao = Nullo
                btnProduto31.TextoBotao = Nullo
                btnProduto31.ToolTipBotao = Nullo
                btnProduto31.Visible = True
                arzOrdem31 = Nullo
                CorOriginal(btnProduto31)

                btnProduto32.Imagem = Nothing
                btnProduto32.TagBotao = Nullo
                btnProduto32.TextoBotao = Nullo
                btnProduto32.ToolTipBotao = Nullo
                btnProduto32.Visible = True
                arzOrdem32 = Nullo
                CorOriginal(btnProduto32)

                btnProduto33.Imagem = Nothing
                btnProduto33.TagBotao = Nullo
                btnProduto33.TextoBotao = Nullo
                btnProduto33.ToolTipBotao = Nullo
                btnProduto33.Visible = True
                arzOrdem33 = Nullo
                CorOriginal(btnProduto33)

                btnProduto34.Imagem = Nothing
                btnProduto34.TagBotao = Nullo
                btnProduto34.TextoBotao = Nullo
                btnProduto34.ToolTipBotao = Nullo
                btnProduto34.Visible = True
                arzOrdem34 = Nullo
                CorOriginal(btnProduto34)

                btnProduto35.Imagem = Nothing
                btnProduto35.TagBotao = Nullo
                btnProduto35.TextoBotao = Nullo
                btnProduto35.ToolTipBotao = Nullo
                btnProduto35.Visible = True
                arzOrdem35 = Nullo
                CorOriginal(btnProduto35)

                btnProduto36.Imagem = Nothing
                btnProduto36.TagBotao = Nullo
                btnProduto36.TextoBotao = Nullo
                btnProduto36.ToolTipBotao = Nullo
                btnProduto36.Visible = True
                arzOrdem36 = Nullo
                CorOriginal(btnProduto36)


            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Calls Refresh on each product slot so their current state is redrawn. It covers exactly the
    ''' slots FrmClearProduto handles: 24 always, plus 25 to 36 under the same flag. The two methods
    ''' must stay gated alike, or some slots would be cleared without being redrawn. Like
    ''' FrmClearProduto, it returns Nothing, and an exception stops the remaining refreshes
    ''' silently.
    ''' </summary>
    Private Function FrmRefreshProduto()
        Try
            btnProduto1.Refresh()
            btnProduto2.Refresh()
            btnProduto3.Refresh()
            btnProduto4.Refresh()
            btnProduto5.Refresh()
            btnProduto6.Refresh()
            btnProduto7.Refresh()
            btnProduto8.Refresh()
            btnProduto9.Refresh()
            btnProduto10.Refresh()
            btnProduto11.Refresh()
            btnProduto12.Refresh()
            btnProduto13.Refresh()
            btnProduto14.Refresh()
            btnProduto15.Refresh()
            btnProduto16.Refresh()
            btnProduto17.Refresh()
            btnProduto18.Refresh()
            btnProduto19.Refresh()
            btnProduto20.Refresh()
            btnProduto21.Refresh()
            btnProduto22.Refresh()
            btnProduto23.Refresh()
            btnProduto24.Refresh()

            ' Same test as in FrmClearProduto. If the flag changes while the form is open, the two
            ' methods can disagree about which slots exist only if they run across that change.
            If Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch Then

                btnProduto25.Refresh()
                btnProduto26.Refresh()
                btnProduto27.Refresh()
                btnProduto28.Refresh()
                btnProduto29.Refresh()
                btnProduto30.Refresh()
                btnProduto31.Refresh()
                btnProduto32.Refresh()
                btnProduto33.Refresh()
                btnProduto34.Refresh()
                btnProduto35.Refresh()
                btnProduto36.Refresh()

            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Clears the selected subgroup text and the twelve group buttons: TagBotao and TextoBotao go
    ''' to Nullo and Imagem to Nothing. Unlike product slots, group buttons keep their visibility
    ''' and colour. Nothing happens at all when Config_Balcao_Digitacao_Codigo_Touch is true.
    ''' Exceptions are swallowed, leaving later buttons uncleared.
    ''' </summary>
    Private Sub FrmClearGrupo()
        Try

            If Not Configuracoes.Config.Config_Balcao_Digitacao_Codigo_Touch Then

                ' Clearing txtSubgrupoSelect drops the stored selection that CarregaGrupoMV and
                ' CarregaGrupo1 write. This text is set to Nothing here, whereas the other resets
                ' in this file use Nullo.
                txtSubgrupoSelect.Text = Nothing

                btnGrupo1.TagBotao = Nullo
                btnGrupo1.TextoBotao = Nullo
                btnGrupo1.Imagem = Nothing

                btnGrupo2.TagBotao = Nullo
                btnGrupo2.TextoBotao = Nullo
                btnGrupo2.Imagem = Nothing

                btnGrupo3.TagBotao = Nullo
                btnGrupo3.TextoBotao = Nullo
                btnGrupo3.Imagem = Nothing

                btnGrupo4.TagBotao = Nullo
                btnGrupo4.TextoBotao = Nullo
                btnGrupo4.Imagem = Nothing

                btnGrupo5.TagBotao = Nullo
                btnGrupo5.TextoBotao = Nullo
                btnGrupo5.Imagem = Nothing

                btnGrupo6.TagBotao = Nullo
                btnGrupo6.TextoBotao = Nullo
                btnGrupo6.Imagem = Nothing

                btnGrupo7.TagBotao = Nullo
                btnGrupo7.TextoBotao = Nullo
                btnGrupo7.Imagem = Nothing

                btnGrupo8.TagBotao = Nullo
                btnGrupo8.TextoBotao = Nullo
                btnGrupo8.Imagem = Nothing

                btnGrupo9.TagBotao = Nullo
                btnGrupo9.TextoBotao = Nullo
                btnGrupo9.Imagem = Nothing

                btnGrupo10.TagBotao = Nullo
                btnGrupo10.TextoBotao = Nullo
                btnGrupo10.Imagem = Nothing

                btnGrupo11.TagBotao = Nullo
                btnGrupo11.TextoBotao = Nullo
                btnGrupo11.Imagem = Nothing

                btnGrupo12.TagBotao = Nullo
                btnGrupo12.TextoBotao = Nullo
                btnGrupo12.Imagem = Nothing

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears Tag and Text of the 18 btnObservacoes buttons. It runs only when
    ''' Config_Balcao_Nao_Usar_Observacao_Touch is false, the opposite case from product slots 25 to
    ''' 36. Exceptions are swallowed, so a failure part way leaves the remaining buttons with their
    ''' old Tag and Text.
    ''' </summary>
    Private Sub FrmClearObserver()
        Try

            If Not Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch Then

                btnObservacoes1.Tag = Nullo
                btnObservacoes1.Text = Nullo

                btnObservacoes2.Tag = Nullo
                btnObservacoes2.Text = Nullo

                btnObservacoes3.Tag = Nullo
                btnObservacoes3.Text = Nullo

                btnObservacoes4.Tag = Nullo
                btnObservacoes4.Text = Nullo

                btnObservacoes5.Tag = Nullo
                btnObservacoes5.Text = Nullo

                btnObservacoes6.Tag = Nullo
                btnObservacoes6.Text = Nullo

                btnObservacoes7.Tag = Nullo
                btnObservacoes7.Text = Nullo

                btnObservacoes8.Tag = Nullo
                btnObservacoes8.Text = Nullo

                btnObservacoes9.Tag = Nullo
                btnObservacoes9.Text = Nullo

                btnObservacoes10.Tag = Nullo
                btnObservacoes10.Text = Nullo

                btnObservacoes11.Tag = Nullo
                btnObservacoes11.Text = Nullo

                btnObservacoes12.Tag = Nullo
                btnObservacoes12.Text = Nullo

                btnObservacoes13.Tag = Nullo
                btnObservacoes13.Text = Nullo

                btnObservacoes14.Tag = Nullo
                btnObservacoes14.Text = Nullo

                btnObservacoes15.Tag = Nullo
                btnObservacoes15.Text = Nullo

                btnObservacoes16.Tag = Nullo
                btnObservacoes16.Text = Nullo

                btnObservacoes17.Tag = Nullo
                btnObservacoes17.Text = Nullo

                btnObservacoes18.Tag = Nullo
                btnObservacoes18.Text = Nullo

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Click handler for btnCarregaMaisVendidos1, which only delegates to CarregaGrupoMV. Any
    ''' exception escaping that call is discarded, so a failed load leaves the form as it was
    ''' without telling the user.
    ''' </summary>
    Private Sub btnCarregaMaisVendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarregaMaisVendidos1.Click
        Try
            CarregaGrupoMV()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empties the subgroup selection, optionally reloads observations through CarregaObservacaoMV,
    ''' then calls CarregaProduto with txtSubgrupoSelect.Text. Because the text was just set to
    ''' Nullo, CarregaProduto receives that cleared value rather than a subgroup name taken from a
    ''' button. The clear must run before the call, or the previously selected subgroup would be
    ''' passed instead. Unlike CarregaGrupo1, this method leaves IndiceProdutos unchanged. Declared
    ''' as a Function but returns Nothing.
    ''' </summary>
    Private Function CarregaGrupoMV()
        Try

            'CLEAR

            txtSubgrupoSelect.Text = Nullo

            'SE USA OBSERVACAO POR SUBGRUPO, RECARREGA AS OBSERVACOES DOS MAIS VENDIDOS
            If Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ' IndiceObservacoes is zeroed before CarregaObservacaoMV runs, so that load starts
                ' from index 0 instead of wherever a previous subgroup left it. This only happens
                ' when Config_Vendas_Usar_Observacoes_Por_Subgrupo is true. Otherwise the index
                ' keeps its earlier value.
                IndiceObservacoes = 0
                CarregaObservacaoMV()
            End If

            'CARREGA PRODUTO
            CarregaProduto(txtSubgrupoSelect.Text)

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Selects the subgroup shown on btnGrupo1 and loads its data in a fixed order. First it
    ''' returns early if the button's Text is empty. Then it stores the text in txtSubgrupoSelect,
    ''' zeros IndiceProdutos and, when observations are per subgroup, zeros IndiceObservacoes and
    ''' reloads them. Finally it loads products for that text. For example, with btnGrupo1.Text
    ''' equal to "", nothing changes: the previous selection and both indices stay as they were. The
    ''' check reads Text, while FrmClearGrupo clears TextoBotao.
    ''' </summary>
    Private Sub CarregaGrupo1()
        ' An exception from any of the loads below is swallowed. Earlier steps, such as the stored
        ' selection and the zeroed IndiceProdutos, stay in effect even if a later load fails.
        Try

            'VERIFICA SE O BOTAO TEM SUBGRUPO
            If btnGrupo1.Text = "" Then Exit Sub

            'ARMAZENA SUBGRUPO
            txtSubgrupoSelect.Text = btnGrupo1.Text

            'LIMPA INDICE DOS PRODUTO
            IndiceProdutos = 0

            'SE USA OBSERVACAO POR SUBGRUPO, RECARREGA AS OBSERVACOES DO SUBGRUPO
            If Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo Then
                ' Zeroed for the same reason as in CarregaGrupoMV, so the subgroup's observations
                ' are read from index 0.
                IndiceObservacoes = 0
                ' The fixed arguments False and "" are passed unchanged on every call from this
                ' button.
                CarregaObservacao(False, "")
            End If

            'CARREGA PRODUTO
            CarregaProduto(btnGrupo1.Text)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Calls GravarLojas(False) and, when it returns False, shows a critical MsgBox captioned with
    ''' Configuracoes.Config.paf_nome. An exception thrown inside GravarLojas skips the message
    ''' entirely, so only a False return reaches the user.
    ''' </summary>
    Private Sub btnMenuCopiaOutrasLojasOrdemSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiaOutrasLojasOrdemSubgrupo.ItemClick
        ' The Try wraps both the call and the MsgBox, so even a failure while showing the message
        ' is discarded.
        Try
            If Not GravarLojas(False) Then
                MsgBox("Erro ao copiar ordenação subgrupos para outras lojas", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Same pattern as the subgroup handler but calls GravarLojas(True) with its own error text.
    ''' The two handlers differ only in that Boolean argument and the message. A thrown exception is
    ''' swallowed here too, so the message appears only on a False return.
    ''' </summary>
    Private Sub btnMenuCopiaOutrasLojasOrdemMaisVendidos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCopiaOutrasLojasOrdemMaisVendidos.ItemClick
        Try
            If Not GravarLojas(True) Then
                MsgBox("Erro ao copiar mais vendidos para outras lojas", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
