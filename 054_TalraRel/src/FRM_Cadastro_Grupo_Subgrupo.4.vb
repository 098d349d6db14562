' Code-behind for the group/subgroup registration form: it handles the search-type combo, grid row
' selection, the mutually exclusive Grupo/Subgrupo checkboxes, keyboard shortcuts and the toolbar
' buttons, which all delegate to shared routines such as SelecionaLinha, BotaoInserir, BotaoGravar
' and FrmEvento. The ComGravacao flag is shared state that switches behaviour: while it is True,
' grid navigation and the next/previous buttons do nothing. EscolheImagem copies a chosen JPEG
' into the images folder under the description's name and shows it on btnTouch. SubgrupoTudo links
' a subgroup to every discount type marked as applying to all subgroups.
Imports Stimulsoft.Base.Drawing
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Gauge
Imports System.Data.OleDb
Imports DevExpress
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes


Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Restante do Método"

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            ' The search box is always cleared first; only indexes 0 and 1 then reset its
            ' formatting, set a 50-character limit and refocus it, so any other index just leaves
            ' it empty.
            EmBranco(txtBuscaRapida)
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = 0
                    txtBuscaRapida.MaxLength = 50
                    LimpaeFoco(txtBuscaRapida, False)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' Grid navigation only reloads the editor while no insert or edit is pending, so the
            ' fields being typed are not overwritten.
            If ComGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    Call SelecionaLinha()
                    e.Handled = False
                    txtDescricao.Focus()
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                    Call SelecionaLinha()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If ComGravacao = False Then
                Call SelecionaLinha()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub chkGrupo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkGrupo.KeyPress, _
    chkSubgrupo.KeyPress, chkPedidoCompleto.KeyPress
        Try
            ' Enter (character 13) is turned into a Tab so it moves to the next control, and
            ' Handled = True stops the Enter itself from reaching the checkbox.
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkGrupo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkGrupo.Click
        Try
            ' Keeps exactly one of the two boxes checked. If the user unchecks Grupo while
            ' Subgrupo is off, Subgrupo is turned on. If both end up checked, Subgrupo is cleared.
            ' FrmEvento runs only when this correction happens.
            If chkGrupo.Checked = False And chkSubgrupo.Checked = False Then
                chkSubgrupo.Checked = True
                Call FrmEvento()
            ElseIf chkGrupo.Checked = True And chkSubgrupo.Checked = True Then
                chkSubgrupo.Checked = False
                Call FrmEvento()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkSubgrupo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubgrupo.Click
        Try
            ' Mirror of chkGrupo_Click. The second test cannot also fire after the first, because
            ' chkSubgrupo is still unchecked at that point.
            If chkSubgrupo.Checked = False And chkGrupo.Checked = False Then
                chkGrupo.Checked = True : Call FrmEvento()
            End If
            If chkSubgrupo.Checked = True And chkGrupo.Checked = True Then
                chkGrupo.Checked = False : Call FrmEvento()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Regrouping the grid would otherwise leave the new groups collapsed and hide their
            ' rows.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Cadastro_Grupo_Subgrupo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' FrmOpen limits this to the first paint after it is set. It is reset below, so later
            ' repaints do not keep stealing focus back to the search box.
            If FrmOpen = True Then
                If Config.TemWEB Then
                    Call LimpaeFoco(txtBuscaRapida, False)
                Else
                    If GridView2.DataRowCount > 0 Then
                        Call LimpaeFoco(txtBuscaRapida, False)
                    Else
                        Call LimpaeFoco(txtBuscaRapida, False)
                    End If
                End If
            End If
            FrmOpen = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkExibir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkExibir.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on the last checkbox acts as the submit key. It calls BotaoInserir when
                ' ComGravacao is True and BotaoGravar otherwise.
                If ComGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDescricao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescricao.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtDescricao.Text <> "" Then
                ' The duplicate check on Enter runs only in insert mode and only when the web
                ' connection is off. When ValidaRepetido returns True, the description box is
                ' cleared and refocused.
                If ComGravacao = True And Config.TemWEB = False Then
                    If ValidaRepetido() Then Call LimpaeFoco(txtDescricao, True)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTouch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTouch.Click
        Try
            Call EscolheImagem()
        Catch

        End Try
    End Sub

    Private Function EscolheImagem() As Boolean
        Try
            ' The image is saved as "<description>.jpg", so a description is required. An empty
            ' one returns False before any lookup.
            If SeVazio(txtDescricao.Text) Then Return False
            If ComCLS.CampoOptional(Config.ConexaoMDB, "SELECT [Bloqueia Produto] FROM [Configurações Controles]", False, True, "Bloqueia Produto", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") = False Then
                Return False
            End If
            ' When the configuration lookup fails the function returns False. Otherwise a true
            ' "Bloqueia Produto" value blocks the change for every user code except "9999".
            If Config.ConfigUsuarioCodigo <> "9999" And CBool2(ComCLS.Retorno1) Then Return False
            Dim Arquivo As String
            ' For example, the description "Bebidas" gives "Bebidas.jpg", which is offered as the
            ' default name in the file search and used as the destination name.
            Dim ImageFileName = txtDescricao.Text & ".jpg"
            Arquivo = ProcuraArquivo(ImageFileName, "C:\Ms\MisterChefNet", "jpeg files (*.jpg)|*.jpg")
            ' An empty path means nothing was chosen; execution then reaches the end of the
            ' function and returns the default False.
            If Arquivo <> "" Then
                ' The old image is detached and disposed before the file is deleted. An image
                ' loaded with Image.FromFile keeps its file locked, so the delete below would fail
                ' without this.
                Dim imgAnterior As Image = btnTouch.Image
                btnTouch.Image = Nothing
                If imgAnterior IsNot Nothing Then imgAnterior.Dispose()

                If System.IO.File.Exists("C:\Ms\MisterChefNet\imagens\" & ImageFileName) = True Then
                    Try
                        System.IO.File.Delete("C:\Ms\MisterChefNet\imagens\" & ImageFileName)
                    Catch ex As Exception
                        MsgBox("Erro ao gravar imagem !" & Chr(13) & ex.Message.ToString, MsgBoxStyle.Exclamation, Config.paf_nome)
                        ' Exit Function returns False, and the button keeps no image because the
                        ' previous one was already released.
                        Exit Function
                    End Try
                End If

                FileCopy(Arquivo, "C:\Ms\MisterChefNet\Imagens\" & ImageFileName)
                btnTouch.Image = Image.FromFile("C:\Ms\Misterchefnet\Imagens\" & txtDescricao.Text & ".jpg")
                MsgBox("Imagem gravada !", MsgBoxStyle.Information, Config.paf_nome)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function SubgrupoTudo(ByVal arzSubgrupo As String, ByVal TableName As String) As Boolean
        Try
            Dim dSet As New DataSet
            ' Only "Descontos" is handled. Any other table name does nothing and still returns
            ' True. An exception shows its message and returns the default False.
            Select Case TableName
                Case "Descontos"
                    dSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Código Desconto] FROM [Descontos Tipos] WHERE [Todos Subgrupos] = 1", Config.TemWEB, True)
                    ' For example, three flagged discount types with one null code produce two
                    ' inserts. The first failed insert returns False immediately and stops the
                    ' loop.
                    For I = 0 To dSet.Tables(0).Rows.Count - 1
                        If Not IsDBNull(dSet.Tables(0).Rows(I)("Código Desconto")) Then
                            If ComCLS.SubgrupoDescontosInsert(arzSubgrupo, dSet.Tables(0).Rows(I)("Código Desconto"), Config.ConexaoDados, Config.TemWEB) = False Then
                                Return False
                            End If
                        End If
                    Next
            End Select
            If dSet IsNot Nothing Then dSet.Dispose()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FrmClose()
        Catch

        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' Moving to the next or previous record is ignored while an insert or edit is pending,
            ' as in the grid handlers.
            If ComGravacao = False Then
                Call ProximoRegistro()
            End If
        Catch

        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If ComGravacao = False Then
                Call AnteriorRegistro()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each toolbar button only delegates to its routine. The empty Catch blocks silently discard
    ''' any exception that routine raises.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            Call BotaoInserir()
        Catch

        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            Call BotaoCancela()
        Catch

        End Try
    End Sub


    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            Call BotaoGravar()
        Catch

        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            Call BotaoExcluir()
        Catch

        End Try
    End Sub


    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            ' Clears the quick-search box and puts the cursor back in it, as the first paint does.
            LimpaeFoco(txtBuscaRapida, False)
        Catch

        End Try
    End Sub
End Class
