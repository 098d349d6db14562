' Drives a supplier price-quotation screen. Menu images open other registration screens. Edits in
' the main quotation grid are committed as they happen, and each committed row is recalculated.
' Delivery and payment terms chosen on one row are copied to every row of the same supplier.
' Sending validates the quotation, saves it, and then emails each checked supplier a link to fill
' in their prices.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.FuncoesDados
Imports ClassesSelleRioNet.FuncoesInternet
Imports Stimulsoft.Report
Imports TalraRel.FORM_VendasMenu
Imports TalraRel.FRM_LancarPedidosLoja
Imports TalraRel.FRM_RecebimentoMercadoria
Imports TalraRel.FRM_Exportar
Imports DevExpress.Utils.Paint

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each menu handler passes False and UsarCLS.TemWEB to the screen it opens and swallows any
    ''' exception, so a failed open leaves this form unchanged; this one also resets
    ''' CompostoProdutoLOAD to VazioTxt first.
    ''' </summary>
    Private Sub PbMenuCadastroComposicoes_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroComposicoes.Click
        Try
            CompostoProdutoLOAD = VazioTxt
            TelaCadastroComposicoes(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroEstoque_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroEstoque.Click
        Try
            TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click
        Try
            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroProdutos.Click
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojas.Click
        Try
            TelaCadastroLoja(False, UsarCLS.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any key pressed in the grid posts the active editor and saves the row. Once the row is
    ''' saved, RowUpdated below recalculates it, so totals follow typing without leaving the row.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            ' Recalculates the focused row rather than the row handle carried in e, so it relies
            ' on the updated row still having focus.
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the row is recalculated and committed, and False on an empty grid or an
    ''' error. Sugestão is the sum of the "Loja" + store-code columns for stores ticked in
    ''' GridView5. Valor is Sugestão times the price column whose caption matches the row's
    ''' Fornecedor text. Example: stores 1 and 3 are ticked with Loja1 = 4 and Loja3 = 6, so
    ''' Sugestão = 10; if Fornecedor equals ColFornecedor2.Caption and Fornecedor2 shows 2.5, then
    ''' Valor = 25.
    ''' </summary>
    Private Function CalculaLinha(ByVal Linha As Integer) As Boolean
        CalculaLinha = False
        UsarCLS.RotinaErro = "CalculaLinha"
        Try
            If GridView2.DataRowCount = 0 Then Exit Function
            Dim vSugestao As Decimal = 0
            ' Sugestão is only recomputed while the store panel is visible; otherwise the value
            ' already in the row is kept and used below.
            If GBoxLojas.Visible = True Then
                Dim C As Integer
                For C = 0 To GridView5.DataRowCount - 1
                    ' The tick is tested by its display text, so only cells shown as "Checked"
                    ' count.
                    If GridView5.GetRowCellDisplayText(C, "Marcar") = "Checked" Then
                        Dim NomeLoja As String = "Loja" + GridView5.GetRowCellDisplayText(C, "Código Loja")
                        ' A ticked store whose column is hidden in GridView2 adds nothing to the
                        ' sum.
                        If GridView2.Columns(NomeLoja).Visible = True Then vSugestao = vSugestao + UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(Linha, NomeLoja))
                    End If
                Next
                GridView2.SetRowCellValue(Linha, "Sugestão", vSugestao)
            End If

            Dim Coluna As String
            ' If the row has no supplier, or its text matches none of the four captions, Valor is
            ' left as it was.
            If GridView2.GetRowCellDisplayText(Linha, "Fornecedor") <> "" Then
                Coluna = GridView2.GetRowCellDisplayText(Linha, "Fornecedor")
                If Coluna = ColFornecedor1.Caption Then
                    ' Both operands are display strings multiplied through VB's implicit
                    ' conversion, so they must parse as numbers in the current culture.
                    GridView2.SetRowCellValue(Linha, "Valor", GridView2.GetRowCellDisplayText(Linha, "Sugestão") * GridView2.GetRowCellDisplayText(Linha, "Fornecedor1"))
                ElseIf Coluna = ColFornecedor2.Caption Then
                    GridView2.SetRowCellValue(Linha, "Valor", GridView2.GetRowCellDisplayText(Linha, "Sugestão") * GridView2.GetRowCellDisplayText(Linha, "Fornecedor2"))
                ElseIf Coluna = ColFornecedor3.Caption Then
                    GridView2.SetRowCellValue(Linha, "Valor", GridView2.GetRowCellDisplayText(Linha, "Sugestão") * GridView2.GetRowCellDisplayText(Linha, "Fornecedor3"))
                ElseIf Coluna = ColFornecedor4.Caption Then
                    GridView2.SetRowCellValue(Linha, "Valor", GridView2.GetRowCellDisplayText(Linha, "Sugestão") * GridView2.GetRowCellDisplayText(Linha, "Fornecedor4"))
                End If
                Application.DoEvents()

            End If
            ' Commits the values just set so the grid's data source holds them.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
            CalculaLinha = True
        Catch exc As Exception
            ' Null-reference errors are dropped silently; any other error is shown and logged
            ' through UsarCLS, and the function returns False.
            If exc.Message <> "Object reference not set to an instance of an object." Then
                UsarCLS.MontaMsgErro(exc.Message, True)
                UsarCLS.MontaInsertErro(exc.Message)
            End If

        End Try

    End Function

    ''' <summary>
    ''' Posting first makes the new lookup value visible to GetRowCellValue. Then the focused row's
    ''' Entrega and Pagamento are copied to all rows sharing its supplier. Each copy is skipped when
    ''' that cell is DBNull.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega")) Then
                RevisaEntrega(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega"), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If
            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento")) Then
                RevisaPagamento(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento"), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RepositoryItemLookUpEdit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEdit1.Leave
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Calendario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendario.Leave
        Try
            ' The editor is posted first, so the date just chosen is copied to the other rows.
            GridView2.PostEditor()
            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega")) Then
                RevisaEntrega(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega"), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If
            ' A second post and commit makes the dates written by RevisaEntrega part of the saved
            ' row.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies one delivery date to every row whose Fornecedor display text equals FornecedorLinha,
    ''' the focused row included. An empty supplier changes nothing. If Texto is not a date, CDate
    ''' throws at the first matching row and the error is swallowed, so no row changes.
    ''' </summary>
    Private Sub RevisaEntrega(ByVal Texto As String, ByVal FornecedorLinha As String)
        Dim I As Integer
        Try
            If FornecedorLinha = "" Then Exit Sub
            For I = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(I, "Fornecedor") = FornecedorLinha Then
                    GridView2.SetRowCellValue(I, "Entrega", CDate(Texto))
                End If
            Next
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same propagation as RevisaEntrega, but the payment text is written unchanged, with no
    ''' conversion.
    ''' </summary>
    Private Sub RevisaPagamento(ByVal Texto As String, ByVal FornecedorLinha As String)
        Dim I As Integer
        Try
            If FornecedorLinha = "" Then Exit Sub
            For I = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(I, "Fornecedor") = FornecedorLinha Then
                    GridView2.SetRowCellValue(I, "Pagamento", Texto)
                End If
            Next
        Catch exc As Exception
        End Try
    End Sub

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click
    End Sub

    ''' <summary>
    ''' The form can only close while PodeFechar is True; otherwise every close attempt is
    ''' cancelled.
    ''' </summary>
    Private Sub FRM_Cotacao_Preco_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesEnviarCotacaoSite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesEnviarCotacaoSite.Click
        Try
            Call EnviarCotacaoSite()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: not closed, grid not empty, at least one supplier ticked,
    ''' TiraFornecedorIgual passes, user confirms, GravarCotacao(False) succeeds. Then suppliers 1
    ''' to 4 are emailed in that order. The first failed send stops the loop, and emails already
    ''' sent stay sent. The cursor is restored in Finally on every path.
    ''' </summary>
    Private Function EnviarCotacaoSite() As Boolean
        EnviarCotacaoSite = False
        UsarCLS.RotinaErro = "EnviarCotacaoSite"
        Try
            If chkEncerrada.Checked = True Then
                MontaMsgBox("Esta cotação já foi encerrada!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para envio!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If chkFornecedor1.Checked = False And chkFornecedor2.Checked = False And chkFornecedor3.Checked = False And chkFornecedor4.Checked = False Then
                MontaMsgBox("Escolha algum fornecedor para a cotação!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not TiraFornecedorIgual() Then
                EnviarCotacaoSite = False
                Exit Function
            End If

            ' MontaMsgBox with type 4 returns the user's answer, compared here against
            ' DialogResult.No.
            Dim Resp As Double = MontaMsgBox("Confirma envio de cotação para o(s) fornecedore(s)?", 4, UsarCLS.paf_nome)
            If Resp = System.Windows.Forms.DialogResult.No Then
                EnviarCotacaoSite = False : Exit Function
            End If

            ' The quotation is saved before any email goes out, so a later send failure still
            ' leaves it saved.
            If Not GravarCotacao(False) Then
                EnviarCotacaoSite = False : Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            If chkFornecedor1.Checked = True Then
                ' The slot number 1 to 4 travels into the link as nforn, next to the quotation
                ' code and the supplier's selected code.
                If Not Enviar(txtCodigoCotacao.Text, cbFornecedor1.SelectedValue, 1, cbFornecedor1.Text) Then
                    EnviarCotacaoSite = False : Exit Function
                End If
            End If

            If chkFornecedor2.Checked = True Then
                If Not Enviar(txtCodigoCotacao.Text, cbFornecedor2.SelectedValue, 2, cbFornecedor2.Text) Then
                    EnviarCotacaoSite = False : Exit Function
                End If
            End If


            If chkFornecedor3.Checked = True Then
                If Not Enviar(txtCodigoCotacao.Text, cbFornecedor3.SelectedValue, 3, cbFornecedor3.Text) Then
                    EnviarCotacaoSite = False : Exit Function
                End If
            End If

            If chkFornecedor4.Checked = True Then
                If Not Enviar(txtCodigoCotacao.Text, cbFornecedor4.SelectedValue, 4, cbFornecedor4.Text) Then
                    EnviarCotacaoSite = False : Exit Function
                End If
            End If
            EnviarCotacaoSite = True
        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the supplier's e-mail is found and EnviarEmail succeeds. The HTML
    ''' body embeds a link whose query carries the quotation, supplier code and slot number. The
    ''' message is sent from the configured purchasing name, address and SMTP server, with
    ''' EmailAnexo as the attachment.
    ''' </summary>
    Private Function Enviar(ByVal Cotacao As String, ByVal CodFornecedor As String, ByVal nFornecedor As String, ByVal Fornecedor As String) As Boolean
        Enviar = False
        UsarCLS.RotinaErro = "Enviar"
        Try
            Dim TextoEmail As String = "<html><body>"
            TextoEmail += "<p><font face=Arial>Prezado fornecedor...</font></p>"
            TextoEmail += "<p><font face=Arial>A empresa " + UsarCLS.ConfigNomeFantasia + " solicita que preencha a cotação pelo link abaixo:</font></p>"
            TextoEmail += "<p><font face=Arial><a href=http://www.cotacoes-fornecedores.example/Cotacao/webfrmcotacao.aspx?cotacao=" + Cotacao + "&fornecedor=" + CodFornecedor + "&nforn=" + nFornecedor + "> Cotação de Mercadorias</a></font></p>"
            TextoEmail += "<p><font face=Arial>Obrigado.</font></p>"
            TextoEmail += "</html></body>"
            Dim CodigoNumerico As Long
            ' Only a code that parses as Long reaches the SQL text, so a non-numeric code fails
            ' here before any query runs. The same message covers both a parse failure and a
            ' failed lookup.
            If Not Long.TryParse(CodFornecedor, CodigoNumerico) OrElse Not UsarCLS.ProcuraCampos1("e-mail", UsarCLS.ConexaoDados, "SELECT [e-mail] FROM Fornecedores WHERE [Código Fornecedor] = " + CodigoNumerico.ToString(), UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao selecionar o e-mail do fornecedor " + Fornecedor + "!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' On success the address found by the lookup is read from UsarCLS.Retorno1. The sender
            ' is formatted as "Name <address>" from the purchasing settings.
            If Not EnviarEmail(UsarCLS.Retorno1, UsarCLS.Config_Compras_Nome_Email + " <" + UsarCLS.Config_Compras_Email + ">", UsarCLS.Config_Compras_Servidor_SMTP, "Cotação de Mercadorias nº " + Cotacao, EmailAnexo, TextoEmail) Then
                Enviar = False : Exit Function
            End If
            Enviar = True
        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try
    End Function

    Private Sub GridControlLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControlLojas.Click

    End Sub


End Class
