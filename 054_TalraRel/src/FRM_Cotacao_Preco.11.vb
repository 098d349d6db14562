' Runs the price-quotation screen's grid logic and menu actions. It recomputes a row's suggested
' quantity and value from the ticked store columns and the chosen supplier's price. It copies a
' delivery date or payment term entered on one row to every row of the same supplier, and routes
' toolbar clicks to search, save, order, export and e-mail routines. Item data lives in GridView2
' and the store selection in GridView5, while four supplier check boxes and combos decide who is
' e-mailed. Sending saves the quote first, then e-mails the ticked suppliers in slot order 1 to 4,
' stopping at the first failure.
Imports System.Data.SqlClient
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config
Imports Util.Conversoes.Converters
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes one GridView2 row in two steps. Sugestão becomes the sum of that row's Loja
    ''' columns for the stores ticked in GridView5 whose columns are visible. Valor becomes Sugestão
    ''' times the price in the Fornecedor column whose caption matches the row's Fornecedor text.
    ''' Returns True only when every step finishes, and an empty grid returns False with nothing
    ''' changed.
    ''' </summary>
    Private Function CalculaLinha(ByVal Linha As Integer) As Boolean
        Try
            Dim Sugestao As Decimal
            Dim i As Integer
            Dim NomeColuna As String
            Dim BoolSoma As Boolean
            Dim Fornecedor As String

            CalculaLinha = False

            If GridView2.DataRowCount = 0 Then
                Exit Function
            End If

            Sugestao = 0

            ' The store sum is rebuilt only while the store panel is shown; otherwise the Sugestão
            ' already in the row is used for Valor below.
            If GBoxLojas.Visible Then
                For i = 0 To GridView5.DataRowCount - 1
                    ' The tick is read from the cell's display text, so a store counts only when
                    ' its cell renders exactly as "Checked".
                    BoolSoma = GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked"
                    ' Store columns are named "Loja" plus the store code: ticked stores 1 and 3
                    ' with cells 10 and 5 read Loja1 and Loja3 and give Sugestão 15.
                    NomeColuna = "Loja" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                    If BoolSoma Then
                        If GridView2.Columns.Item(NomeColuna).Visible = True Then
                            Sugestao = Sugestao + CDblMister(GridView2.GetRowCellDisplayText(Linha, NomeColuna))
                        End If
                    End If
                Next
                GridView2.SetRowCellValue(Linha, "Sugestão", Sugestao)
            End If

            If GridView2.GetRowCellDisplayText(Linha, "Fornecedor") <> "" Then
                Fornecedor = GridView2.GetRowCellDisplayText(Linha, "Fornecedor")
                ' The row's supplier is matched against column captions, not codes, so the caption
                ' decides which price column is used; when nothing matches, Valor is left
                ' unchanged. Example: Sugestão 15 with a Fornecedor2 price of 2.50 gives Valor
                ' 37.5.
                Select Case Fornecedor
                    Case ColFornecedor1.Caption
                        GridView2.SetRowCellValue(Linha, "Valor", CDbl(GridView2.GetRowCellDisplayText(Linha, "Sugestão")) * CDbl(GridView2.GetRowCellDisplayText(Linha, "Fornecedor1")))
                    Case ColFornecedor2.Caption
                        GridView2.SetRowCellValue(Linha, "Valor", CDbl(GridView2.GetRowCellDisplayText(Linha, "Sugestão")) * CDbl(GridView2.GetRowCellDisplayText(Linha, "Fornecedor2")))
                    Case ColFornecedor3.Caption
                        GridView2.SetRowCellValue(Linha, "Valor", CDbl(GridView2.GetRowCellDisplayText(Linha, "Sugestão")) * CDbl(GridView2.GetRowCellDisplayText(Linha, "Fornecedor3")))
                    Case ColFornecedor4.Caption
                        GridView2.SetRowCellValue(Linha, "Valor", CDbl(GridView2.GetRowCellDisplayText(Linha, "Sugestão")) * CDbl(GridView2.GetRowCellDisplayText(Linha, "Fornecedor4")))
                End Select
                ' Processes pending UI messages so the changed cell can repaint before the row is
                ' committed.
                Application.DoEvents()
            End If

            ' Commits any open cell editor and the focused row to the grid's data source before
            ' reporting success.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
            CalculaLinha = True
        Catch ex As Exception
            ' Null-reference errors are dropped without a message, while any other error is shown
            ' and logged; either way the function returns False.
            If ex.Message = "Object reference not set to an instance of an object." Then
            Else
                MontaMsgErro(ex.Message)
                MontaInsertErro(ex.Message)
            End If
        End Try

    End Function

    ''' <summary>
    ''' The edit is committed first so the focused row's Entrega and Pagamento read below hold the
    ''' new value. Each value that isn't DBNull is then copied to every row with the same supplier.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemLookUpEdit1.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega")) Then
                RevisaEntrega(CStr(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega")), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento")) Then
                RevisaPagamento(CStr(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Pagamento")), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Commits the lookup's pending value to the focused row when the editor loses focus.
    ''' </summary>
    Private Sub RepositoryItemLookUpEdit1_Leave(sender As Object, e As EventArgs) Handles RepositoryItemLookUpEdit1.Leave
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The editor is posted before the copy, so it copies the Entrega value just chosen in the
    ''' calendar.
    ''' </summary>
    Private Sub Calendario_Leave(sender As Object, e As EventArgs) Handles Calendario.Leave
        Try
            GridView2.PostEditor()
            If Not IsDBNull(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega")) Then
                RevisaEntrega(CStr(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Entrega")), GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Fornecedor"))
            End If

            ' Commits the row again after RevisaEntrega has written dates into the grid.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets Entrega to the date parsed from Texto on every row whose displayed Fornecedor equals
    ''' FornecedorLinha, the source row included. An empty supplier does nothing. Text that CDate
    ''' cannot parse throws at the first match, so no row changes and the error is swallowed.
    ''' </summary>
    Private Sub RevisaEntrega(ByVal Texto As String, ByVal FornecedorLinha As String)
        Dim i As Integer
        Try
            If FornecedorLinha = "" Then
                Exit Sub
            End If

            For i = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Fornecedor") = FornecedorLinha Then
                    GridView2.SetRowCellValue(i, "Entrega", CDate(Texto))
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same propagation as RevisaEntrega, but Texto is written unconverted, so no parse step can
    ''' stop the loop.
    ''' </summary>
    Private Sub RevisaPagamento(ByVal Texto As String, ByVal FornecedorLinha As String)
        Dim i As Integer
        Try
            If FornecedorLinha = "" Then
                Exit Sub
            End If

            For i = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Fornecedor") = FornecedorLinha Then
                    GridView2.SetRowCellValue(i, "Pagamento", Texto)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButton1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Closing, including through the window's close button, is cancelled whenever PodeFechar is
    ''' False.
    ''' </summary>
    Private Sub FRM_Cotacao_Preco_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs checks in a fixed order before any e-mail goes out: the quote must not be closed, the
    ''' grid must have rows and a supplier must be ticked. TiraFornecedorIgual must then pass, the
    ''' user must confirm and GravarCotacao(False) must save. Returns True only when every ticked
    ''' supplier's e-mail succeeds; suppliers already e-mailed before a failure stay sent.
    ''' </summary>
    Private Function EnviarCotacaoSite() As Boolean
        Try

            EnviarCotacaoSite = False

            If chkEncerrada.Checked = True Then
                MontaMsgBox("Esta cotação já foi encerrada!", 2, paf_nome)
                Exit Function
            End If

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para envio!", 2, paf_nome)
                Exit Function
            End If

            If chkFornecedor1.Checked = False And chkFornecedor2.Checked = False And chkFornecedor3.Checked = False And chkFornecedor4.Checked = False Then
                MontaMsgBox("Escolha algum fornecedor para a cotação!", 2, paf_nome)
                Exit Function
            End If

            If TiraFornecedorIgual() = False Then
                EnviarCotacaoSite = False
                Exit Function
            End If

            If MontaMsgBox("Confirma envio de cotação para o(s) fornecedore(s)?", 4, paf_nome) = MsgBoxResult.No Then
                EnviarCotacaoSite = False
                Exit Function
            End If


            ' Saving happens before any e-mail, so a failed save sends nothing.
            If GravarCotacao(False) = False Then
                EnviarCotacaoSite = False
                Exit Function
            End If

            ' The Finally block restores the default cursor, including on the early exits inside
            ' the send loop.
            Me.Cursor = Cursors.WaitCursor

            ' Each ticked supplier passes its combo's SelectedValue as the code, its slot number
            ' and its combo text for error messages.
            If chkFornecedor1.Checked = True Then
                If Enviar(txtCodigoCotacao.Text, cbFornecedor1.SelectedValue, 1, cbFornecedor1.Text) = False Then
                    EnviarCotacaoSite = False
                    Exit Function
                End If
            End If


            If chkFornecedor2.Checked = True Then
                If Enviar(txtCodigoCotacao.Text, cbFornecedor2.SelectedValue, 2, cbFornecedor2.Text) = False Then
                    EnviarCotacaoSite = False
                    Exit Function
                End If
            End If


            If chkFornecedor3.Checked = True Then
                If Enviar(txtCodigoCotacao.Text, cbFornecedor3.SelectedValue, 3, cbFornecedor3.Text) = False Then
                    EnviarCotacaoSite = False
                    Exit Function
                End If
            End If


            If chkFornecedor4.Checked = True Then
                If Enviar(txtCodigoCotacao.Text, cbFornecedor4.SelectedValue, 4, cbFornecedor4.Text) = False Then
                    EnviarCotacaoSite = False
                    Exit Function
                End If
            End If

            EnviarCotacaoSite = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    ''' <summary>
    ''' Builds an HTML body with a link carrying the quote, supplier code and slot number, then
    ''' looks up the supplier's e-mail. It sends the mail from the configured purchasing name and
    ''' address through the configured SMTP server, passing EmailAnexo along. Returns True only when
    ''' EnviarEmail succeeds.
    ''' </summary>
    Private Function Enviar(Cotacao As String, CodFornecedor As String, nFornecedor As String, Fornecedor As String) As Boolean

        Try

            Enviar = False

            Dim msg As String
            msg = "<html><body>"

            msg = msg & "<p><font face=Arial>Prezado fornecedor...</font></p>"
            msg = msg & "<p><font face=Arial>A empresa " & Config.ConfigNomeFantasia & " solicita que preencha a cotação pelo link abaixo:</font></p>"
            ' Query parameters come straight from the arguments: quote 120, supplier code 45 and
            ' slot 2 give cotacao=120&fornecedor=45&nforn=2.
            msg = msg & "<p><font face=Arial><a href=http://www.cotacoes-fornecedor.example/Cotacao/webfrmcotacao.aspx?cotacao=" & Cotacao & "&fornecedor=" & CodFornecedor & "&nforn=" & nFornecedor & "> Cotação de Mercadorias</a></font></p>"

            msg = msg & "<p><font face=Arial>Obrigado.</font></p>"

            msg = msg & "</html></body>"

            ' OrElse rejects a non-numeric supplier code before the lookup query is built.
            ' Otherwise ProcuraCampos1 fetches the e-mail column, and on success the address is
            ' read back from ComCLS.Retorno1.
            If IsNumeric(CodFornecedor) = False OrElse ComCLS.ProcuraCampos1("e-mail", Config.ConexaoDados, "SELECT [e-mail] FROM Fornecedores WHERE [Código Fornecedor] = " & CodFornecedor, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao selecionar o e-mail do fornecedor " & Fornecedor & "!", 2, paf_nome)
                Exit Function
            End If

            If EnviarEmail(ComCLS.Retorno1, Config.Config_Compras_Nome_Email & " <" & Config.Config_Compras_Email & ">", Config.Config_Compras_Servidor_SMTP, "Cotação de Mercadorias nº " & Cotacao, EmailAnexo, msg) = False Then
                Enviar = False
                Exit Function
            Else
                Enviar = True
            End If


        Catch ex As Exception
            ' Errors are logged through ComCLS and the function returns its initial value, False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Loads the distinct winning suppliers (VENCEDOR, with their names as NOME) of the given quote
    ''' into dsFornecedores. Returns False after logging when the query fails. The result is also
    ''' kept in the form field DataSet_Cotacao, replacing whatever was there.
    ''' </summary>
    Private Function FornecedoresPedido(ByRef dsFornecedores As DataSet, CodPedido As Integer) As Boolean

        Dim strsql As String
        strsql = "SELECT DISTINCT VENCEDOR, [nome fornecedor] 'NOME' "
        strsql = strsql & " FROM [COTAÇÃO DE PREÇOS], fornecedores "
        strsql = strsql & " WHERE [código fornecedor] = vencedor"
        strsql = strsql & " AND [CÓDIGO COTAÇÃO] = " & CodPedido

        Try
            DataSet_Cotacao = New DataSet

            DataSet_Cotacao = ComCLS.RetornaDataSet(ConexaoFuncoesDados, strsql, False, True)

            dsFornecedores = DataSet_Cotacao

            FornecedoresPedido = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            FornecedoresPedido = False
        End Try

    End Function

    ''' <summary>
    ''' Loads the distinct stores of the given quote by joining its CÓDIGO FORNECEDOR2 column to
    ''' store codes, returned as LOJA and NOME. It writes the same DataSet_Cotacao field as
    ''' FornecedoresPedido, so whichever runs last owns its contents.
    ''' </summary>
    Private Function LojasPedido(ByRef dsLojas As DataSet, CodPedido As Integer) As Boolean

        Dim strsql As String
        strsql = " SELECT DISTINCT [CÓDIGO LOJA] 'LOJA', [NOME LOJA] 'NOME' "
        strsql = strsql & " FROM [COTAÇÃO DE PREÇOS] C , LOJAS L "
        strsql = strsql & " WHERE [CÓDIGO FORNECEDOR2] = [código loja] "
        strsql = strsql & " AND [CÓDIGO COTAÇÃO] = " & CodPedido

        Try
            DataSet_Cotacao = New DataSet

            DataSet_Cotacao = ComCLS.RetornaDataSet(ConexaoFuncoesDados, strsql, False, True)
            dsLojas = DataSet_Cotacao

            LojasPedido = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            LojasPedido = False
        End Try

    End Function

    ''' <summary>
    ''' The screen will not close from this button while the grid still has rows; the user must
    ''' clear or finish the quote first.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                MsgBox("Encerre a cotação antes de fechar esta tela.", MsgBoxStyle.Information, paf_nome)
                Exit Sub
            End If

            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saving is refused for closed quotes, needs the user's confirmation and requires
    ''' ChecaSeTemDados to pass. It calls GravarCotacao with True, whereas sending calls it with
    ''' False.
    ''' </summary>
    Private Sub btnMenuOperacoesGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGravar.ItemClick
        Try
            If chkEncerrada.Checked = True Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, paf_nome)
                Exit Sub
            End If

            If MontaMsgBox("Gravar esta cotação?", 4, paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If

            If ChecaSeTemDados() = False Then
                Exit Sub
            End If

            GravarCotacao(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesSelecionarGrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarGrupos.ItemClick
        Try
            AbreGrupos()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesSelecionarSubgrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarSubgrupos.ItemClick
        Try
            AbreSubGrupos()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesSelecionarFornecedores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarFornecedores.ItemClick
        Try
            AbreFornecedores()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' blnCotacaoSimples picks between the full and the simple search; the order button uses the
    ''' same switch.
    ''' </summary>
    Private Sub btnMenuOperacoesPesquisar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesPesquisar.ItemClick
        Try
            If blnCotacaoSimples = False Then
                PesquisarCotacao()
            Else
                PesquisarCotacaoSimples()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesCancelamentoLinha_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoLinha.ItemClick
        Try
            RemoveItem("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when the grid has rows; an empty grid is cleared at once.
    ''' </summary>
    Private Sub btnMenuOperacoesCancelamentoTotal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoTotal.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Deseja cancelar a cotação atual?", 5, paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            LimpaCotacao()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesEncomendar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesEncomendar.ItemClick
        Try
            If blnCotacaoSimples = False Then
                MenuEncomendar()
            Else
                MenuEncomendarSimples()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuMarcarTodasLojas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodasLojas.ItemClick
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is not used here; EnviarCotacaoSite and Enviar show their own messages
    ''' for their checks.
    ''' </summary>
    Private Sub btnMenuOperacoesEnviarCotacaoSite_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesEnviarCotacaoSite.ItemClick
        Try
            EnviarCotacaoSite()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            ImprimeProdutos(False, "Cotação de preços")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each export refuses an empty grid. The Excel export takes GridControl1, while the HTML and
    ''' TXT exports take GridView2 and first pass the reports folder to VerificaDiretorio.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            VerificaDiretorio("c:\Ms\DraveDex\Relatorios")
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados na lista!", 1, paf_nome)
                Exit Sub
            End If

            VerificaDiretorio("c:\Ms\DraveDex\Relatorios")
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Config.TemWEB is passed through unchanged to the registration screens opened by this and the
    ''' next handler.
    ''' </summary>
    Private Sub btnMenuCadastroLojas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojas.ItemClick
        Try
            TelaCadastroLoja(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroEstoque_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
        Try
            TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

End Class
