' Event handlers for the group/subgroup registration form. Grid clicks and arrow or page keys load
' the focused row through SelecionaLinha, but only while ComGravacao is False. The group and
' subgroup check boxes are kept so that exactly one of them is checked. Toolbar buttons and Enter
' keys pass control to BotaoInserir, BotaoGravar, BotaoCancela and BotaoExcluir. EscolheImagem
' copies a chosen JPEG into a fixed images folder, and SubgrupoTudo links a subgroup to every
' discount type flagged for all subgroups.
Option Strict Off
Option Explicit On
Imports Controles.FuncoesDados
Imports Controles.FuncoesFormatacao
Imports Controles.FuncoesValidaCliForn

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            ' The quick-search box is cleared for every selection. Indexes 0 and 1 also reset its
            ' formatting to normal text with a 50-character limit and refocus it. Any other index
            ' only clears it.
            EmBranco(txtBuscaRapida)
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.tpForcaNormal
                    txtBuscaRapida.MaxLength = 50
                    LimpaeFoco(txtBuscaRapida, False)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' The handler runs on KeyUp, after the grid has moved its focused row, so
            ' SelecionaLinha reads the newly reached row. Enter also moves focus to the
            ' description field for editing.
            If Not ComGravacao Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinha()
                    e.Handled = False
                    txtDescricao.Focus()
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinha()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If Not ComGravacao Then
                SelecionaLinha()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkGrupo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkGrupo.KeyPress, chkSubgrupo.KeyPress, chkPedidoCompleto.KeyPress
        Try
            ' Chr(13) is Enter. It is turned into a Tab so focus moves to the next control, and
            ' Handled stops the key from being processed any further.
            If e.KeyChar = Chr(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupo.Click
        Try
            ' If the click leaves both boxes unchecked, the subgroup box is rechecked. If it
            ' leaves both checked, the subgroup box is cleared. For example, clicking Grupo while
            ' Subgrupo is checked ends with only Grupo checked. FrmEvento runs only when a box was
            ' changed here.
            If Not chkGrupo.Checked And Not chkSubgrupo.Checked Then
                chkSubgrupo.Checked = True : FrmEvento()
            ElseIf chkGrupo.Checked And chkSubgrupo.Checked Then
                chkSubgrupo.Checked = False : FrmEvento()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkSubgrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubgrupo.Click
        Try
            ' This mirrors chkGrupo_Click: exactly one of the two boxes ends up checked, and
            ' FrmEvento runs after each correction.
            If Not chkSubgrupo.Checked And Not chkGrupo.Checked Then
                chkGrupo.Checked = True : FrmEvento()
            End If
            If chkSubgrupo.Checked And chkGrupo.Checked Then
                chkGrupo.Checked = False : FrmEvento()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.EndGrouping
        Try
            ' Regrouping would otherwise leave groups collapsed and hide the rows, so every group
            ' is expanded after each grouping change.
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#Region " Botões de Accções   -   Cima "

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub FRM_Cadastro_Grupo_Subgrupo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' FrmOpen is True only until the first paint. Focus goes to the quick-search box once,
            ' and clearing the flag stops later repaints from taking focus away from other
            ' controls.
            If FrmOpen Then
                If UsarCLS.TemWEB Then
                    LimpaeFoco(txtBuscaRapida, False)
                Else
                    If GridView2.DataRowCount > 0 Then
                        LimpaeFoco(txtBuscaRapida, False)
                    Else
                        LimpaeFoco(txtBuscaRapida, False)
                    End If
                End If
            End If
            FrmOpen = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkExibir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkExibir.KeyDown
        Try
            ' Enter on this check box calls BotaoInserir when ComGravacao is True and BotaoGravar
            ' otherwise.
            If e.KeyCode = Keys.Enter Then
                If ComGravacao Then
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
            ' A non-empty description is checked for duplicates only in ComGravacao mode and only
            ' when TemWEB is False. When ValidaRepetido returns True, LimpaeFoco is called on the
            ' description field with True.
            If e.KeyCode = Keys.Enter And Not txtDescricao.Text = "" Then
                If ComGravacao And Not UsarCLS.TemWEB Then
                    If ValidaRepetido() Then
                        LimpaeFoco(txtDescricao, True)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PButtonTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PButtonTouch.Click
        Try
            EscolheImagem()
        Catch ex As Exception

        End Try
    End Sub

    Private Function EscolheImagem() As Boolean
        Try
            ' The function returns False when the description is empty, when the configuration
            ' flag cannot be read, or when the flag is set and the user code is not "9999". It
            ' also returns False when no file is picked, when deleting the old file fails, or when
            ' an error occurs.
            If SeVazio(txtDescricao.Text) Then Return False
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoMDB, "SELECT [Bloqueia Produto] FROM [Configurações Controles]", False, True, "Bloqueia Produto") Then Return False
            If Not UsarCLS.ConfigUsuarioCodigo = "9999" And CBool2(UsarCLS.Retorno1) Then Return False

            Dim archLOAD As String
            ' The stored file is named after the description, so a description of "Bebidas" is
            ' saved as Bebidas.jpg.
            Dim nomeArquivo As String = txtDescricao.Text & ".jpg"
            archLOAD = ProcuraArquivo(nomeArquivo, "C:\Ms\SelleRioNet", "jpeg files (*.jpg)|*.jpg")
            If Not archLOAD = "" Then
                ' The button's current image is detached and disposed before the old file is
                ' deleted. An image loaded with Image.FromFile keeps its file locked until it is
                ' disposed, which would make the delete fail.
                Dim imgAnterior As Image = PButtonTouch.Image
                PButtonTouch.Image = Nothing
                If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
                Const caminho As String = "C:\Ms\SelleRioNet\imagens\"
                ' An existing image with the same name is deleted before the copy. If the delete
                ' fails, the function stops with an error message.
                If System.IO.File.Exists(caminho & nomeArquivo) Then
                    Try
                        System.IO.File.Delete(caminho & nomeArquivo)
                    Catch ex As Exception
                        MsgBox("Erro ao gravar imagem !" & vbCr & ex.Message.ToString, 48, UsarCLS.paf_nome)
                        Exit Function
                    End Try
                End If
                FileCopy(archLOAD, "C:\Ms\SelleRioNet\Imagens\" & nomeArquivo)
                ' The image is reloaded from the copied file so the button shows what was saved.
                PButtonTouch.Image = Image.FromFile("C:\Ms\Sellerionet\Imagens\" & txtDescricao.Text & ".jpg")
                MsgBox("Imagem gravada !", 64, UsarCLS.paf_nome)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function SubgrupoTudo(ByVal arzSubgrupo As String, ByVal TableName As String) As Boolean
        Dim DsDescontos As DataSet = Nothing
        Try
            ' Only the "Descontos" table name does any work. Any other name returns True without
            ' changes.
            Select Case TableName
                Case "Descontos"
                    DsDescontos = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Desconto] FROM [Descontos Tipos] WHERE [Todos Subgrupos] = 1", UsarCLS.TemWEB)
                    Dim r As Integer
                    For r = 0 To DsDescontos.Tables(0).Rows.Count - 1
                        ' Rows with a null discount code are skipped. The first failed insert
                        ' returns False at once, and the remaining codes are not processed.
                        If Not IsDBNull(DsDescontos.Tables(0).Rows(r).Item("Código Desconto")) Then
                            If Not UsarCLS.SubgrupoDescontosInsert(arzSubgrupo, DsDescontos.Tables(0).Rows(r).Item("Código Desconto"), UsarCLS.ConexaoDados, UsarCLS.TemWEB) Then Return False
                        End If
                    Next
            End Select
            If Not DsDescontos Is Nothing Then DsDescontos.Dispose()
            Return True
        Catch ex As Exception
            ' After an exception the function falls through and returns the default False.
            MsgBox(ex.Message)
        End Try
    End Function

End Class
