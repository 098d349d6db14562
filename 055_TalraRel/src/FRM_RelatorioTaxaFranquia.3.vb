' Builds a franchise fee report per store for a date range, then prints it, exports it to Excel or
' issues boletos and receivable entries from it. Loading fills the store picker grid when
' multi-store licensing is on and hides it otherwise. The filter button reads the checked stores
' into a SQL condition, runs one grouped query and turns the stored fee percentages into currency
' amounts before binding the result to GridControl1. Printing, export and boleto issuing all work
' on whatever that grid currently holds, so the filter must run first. Form-level flags arzMarcado
' and ExpandirLojas carry toggle state between clicks.
Partial Public Class FRM_RelatorioTaxaFranquia
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception is swallowed here, so a failure inside LoadFrm shows only LoadFrm's own
    ''' message box, and its False result closes the form.
    ''' </summary>
    Private Sub FRM_RelatorioTaxaFranquia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If LoadFrm() = False Then
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts as False and becomes True only after every step succeeds; an exception skips the
    ''' Return, so the caller sees False and closes the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            Me.Cursor = Cursors.WaitCursor

            Call FuncoesDados.FrmEvento()

            UsarCLS.FormularioProgramaErro = "Relatorio Taxas de Franquias"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            txtDataInicio.DateTime = FuncoesDados.CDate2(Now())
            txtDataFim.DateTime = FuncoesDados.CDate2(Now())

            ' The date pickers stay disabled while the store list loads and are enabled again once
            ' it is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the store panel is hidden, and CarregaFrm filters on
            ' UsarCLS.ConfigLoja instead of the grid.
            If Licenca_Multilojas = False Then
                OutlookPanelLojas.Visible = False
            Else
                Call FuncoesDados.CarregaLojasRelatorios(Me.GridControlLojas)
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The first LojaEscolhe call sets every store row to the current arzMarcado value and
            ' flips the flag, so the button caption matches the next click.
            Call LojaEscolhe()
            Call FuncoesDados.FrmEvento()
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaFrm()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the query ran and the grid was bound; an invalid period or no chosen
    ''' store exits early and leaves the result False.
    ''' </summary>
    Private Function CarregaFrm() As Boolean
        Dim SQLRelatorio As String
        Dim TabRepositorio As DataSet
        Try

            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Call FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Both selection strings are reset so that stores checked in an earlier run do not
            ' carry over into this condition.
            SelecaoLojas = Nullo
            SelecaoLojasC = Nullo
            Call FuncoesDados.FrmEvento()
            Dim i As Integer = 0
            SQLRelatorio = Nullo
            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(C.[Loja] = " & UsarCLS.ConfigLoja
            Else
                ' A row counts as chosen only when the Marcar cell's display text is exactly
                ' "Checked". For example, if stores 3 and 7 are checked, the loop builds
                ' "(C.[Loja] = 3 OR C.[Loja] = 7"; the closing parenthesis is added below.
                For i = 0 To (GridView5.DataRowCount - 1)
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.[Loja] = " & Val(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR " & "C.[Loja] = " & Val(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        End If
                    End If
                Next
            End If
            ' An empty string means the single-store branch was not taken and no row was checked,
            ' so there is nothing to filter on.
            If SelecaoLojasC = "" Then
                MsgBox("Escolha uma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Call FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"
            ' The same condition without the table alias, e.g. "([Loja] = 3 OR [Loja] = 7)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            Me.PbAguarde.Visible = True
            Call FuncoesDados.FrmEvento()
            Me.GridControl1.DataSource = Nothing

            SQLRelatorio = "SELECT "
            SQLRelatorio = SQLRelatorio & "	C.[Loja], "
            SQLRelatorio = SQLRelatorio & "	L.[Nome Loja], "
            SQLRelatorio = SQLRelatorio & "	L.[Cidade], "
            SQLRelatorio = SQLRelatorio & "	L.[Estado], "
            ' The correlated subquery totals Quantidade times Preço for the row's store over the
            ' same period and Composição = 0 filter as the outer WHERE, so every grouped store row
            ' carries its own sales total.
            SQLRelatorio = SQLRelatorio & "	(SELECT SUM(P1.[Quantidade] * P1.[Preço]) FROM [Produto] P1 WHERE P1.[Loja] = C.[Loja] AND P1.[Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND P1.[Data Caixa] <= " & crtData(txtDataFim.Text) & " AND P1.[Composição] = 0) as [Total Vendido], "
            SQLRelatorio = SQLRelatorio & "	L.[Taxa Franquia], "
            SQLRelatorio = SQLRelatorio & "	L.[Taxa Propaganda], "
            ' Total Taxas is still a sum of percentages at this point; the loop below turns all
            ' three fee columns into amounts.
            SQLRelatorio = SQLRelatorio & "	L.[Taxa Franquia] + L.[Taxa Propaganda] as [Total Taxas] "
            SQLRelatorio = SQLRelatorio & "FROM "
            SQLRelatorio = SQLRelatorio & "    [Produto] C INNER JOIN "
            SQLRelatorio = SQLRelatorio & "	[Lojas] L ON C.[Loja] = L.[Código Loja] "
            SQLRelatorio = SQLRelatorio & "WHERE "
            ' The OR list is wrapped in parentheses so it combines with the surrounding AND
            ' conditions as one unit.
            SQLRelatorio = SQLRelatorio & "	C.[Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND C.[Data Caixa] <= " & crtData(txtDataFim.Text) & " AND " & SelecaoLojasC & " AND C.[Composição] = 0 "
            ' Grouping by the store and its Lojas columns collapses the many Produto rows into one
            ' row per store.
            SQLRelatorio = SQLRelatorio & "GROUP BY "
            SQLRelatorio = SQLRelatorio & " 	C.[Loja], "
            SQLRelatorio = SQLRelatorio & "	L.[Nome Loja], "
            SQLRelatorio = SQLRelatorio & "	L.[Cidade], "
            SQLRelatorio = SQLRelatorio & "	L.[Estado], "
            SQLRelatorio = SQLRelatorio & "	L.[Taxa Franquia], "
            SQLRelatorio = SQLRelatorio & "	L.[Taxa Propaganda] "
            SQLRelatorio = SQLRelatorio & "ORDER BY "
            SQLRelatorio = SQLRelatorio & "	L.[Nome Loja] "
            ' The finished SQL text is written to this file before the query runs.
            Call UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", SQLRelatorio)

            TabRepositorio = New DataSet()
            TabRepositorio = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQLRelatorio, UsarCLS.TemWEB)
            ' Each fee column is replaced in place by percent / 100 × Total Vendido. For example,
            ' Taxa Franquia 5, Taxa Propaganda 2 and Total Vendido 10000 become 500, 200 and Total
            ' Taxas 700. A row whose Total Vendido is null keeps its raw percentages, and a null
            ' fee column is left null.
            For i = 0 To TabRepositorio.Tables(0).Rows.Count - 1
                If Not IsDBNull(TabRepositorio.Tables(0).Rows(i).Item("Total Vendido")) Then
                    If Not IsDBNull(TabRepositorio.Tables(0).Rows(i).Item("Taxa Franquia")) Then TabRepositorio.Tables(0).Rows(i).Item("Taxa Franquia") = TabRepositorio.Tables(0).Rows(i).Item("Taxa Franquia") / 100 * TabRepositorio.Tables(0).Rows(i).Item("Total Vendido")
                    If Not IsDBNull(TabRepositorio.Tables(0).Rows(i).Item("Taxa Propaganda")) Then TabRepositorio.Tables(0).Rows(i).Item("Taxa Propaganda") = TabRepositorio.Tables(0).Rows(i).Item("Taxa Propaganda") / 100 * TabRepositorio.Tables(0).Rows(i).Item("Total Vendido")
                    If Not IsDBNull(TabRepositorio.Tables(0).Rows(i).Item("Total Taxas")) Then TabRepositorio.Tables(0).Rows(i).Item("Total Taxas") = TabRepositorio.Tables(0).Rows(i).Item("Total Taxas") / 100 * TabRepositorio.Tables(0).Rows(i).Item("Total Vendido")
                End If
            Next
            Me.GridControl1.DataSource = TabRepositorio.Tables(0)

            CarregaFrm = True
            Me.PbAguarde.Visible = False
            Call FuncoesDados.FrmEvento()

            ' The empty-result check reads GridView2's row count after binding, and focus returns
            ' to the start date for a new search.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Call FuncoesDados.LimpaeFoco(txtDataInicio, False)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFrm()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape anywhere on the form closes it through the same path as the exit button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call CloseFrm()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFrm()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Whenever the user groups the result grid, every group is opened again.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PbMenuImprimeRelatorio.Click
        Try
            Call ImprimeFrm()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only a non-empty grid is previewed; the function result is True only after the preview
    ''' dialog has been shown.
    ''' </summary>
    Private Function ImprimeFrm() As Boolean
        Dim defFoot As DevExpress.XtraPrinting.PageFooterArea
        Dim Link As DevExpress.XtraPrinting.PrintableComponentLink
        Dim phf As DevExpress.XtraPrinting.PageHeaderFooter
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            Link = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            Link.Component = GridControl1

            ' The title, the two period dates and FuncoesDados.Figura are set before
            ' CreateDocument, which is when the CreatePageHeaderArea handler attached here is
            ' raised.
            TituloRelatorio = "Taxas de Franquias"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler Link.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            defFoot = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are DevExpress placeholders that are filled with the current
            ' page and the page count when the document is built.
            defFoot.[Content].Add("Página [Page #] of [Pages #]")
            defFoot.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Only a footer is supplied; the header area comes from the handler attached above.
            phf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, defFoot)

            FuncoesDados.Figura = PictureBox1.Image

            Link.PageHeaderFooter = phf
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Function

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcaTudo.Click
        Try
            Call LojaEscolhe()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets every store row to the current arzMarcado value and then inverts the flag, so repeated
    ''' clicks alternate between checking and clearing all stores. The caption names the action the
    ''' next click will perform.
    ''' </summary>
    Private Sub LojaEscolhe()
        Dim i As Integer
        Try
            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", arzMarcado)
            Next
            If arzMarcado = True Then
                arzMarcado = False
                btMarcaTudo.Text = "Desmarcar Todos"
            Else
                arzMarcado = True
                btMarcaTudo.Text = "Marcar Todos"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding every store group, and ExpandirLojas
    ''' remembers which of the two happened last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuBoletos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeBoleto.Click
        Try
            Call EmiteBoleto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Issues one boleto and one receivable per row of the result grid, all booked to a single
    ''' financial account chosen up front.
    ''' </summary>
    Private Function EmiteBoleto() As Boolean
        Dim Mes_Referencia As String
        Dim Nome_ContaLojaB, Nome_ContaLojaC, Nome_ContaLojaD, Nome_ContaLojaE, Nome_Conta As String
        Dim Cod_Conta As String
        Dim Cod_Loja As String
        Dim i As Integer
        EmiteBoleto = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' A False result from the account lookup ends the run silently, and an empty code
            ' stops it with a message.
            If UsarCLS.ProcuraCampoBD1("Código Conta", UsarCLS.ConexaoDados, "SELECT [Código Conta], [Nome Conta] FROM [Contas Financeiras] ORDER BY [Nome Conta]", UsarCLS.TemWEB) = True Then
                Cod_Conta = UsarCLS.Retorno1
            Else
                EmiteBoleto = False
                Exit Function
            End If
            If Trim(Cod_Conta) = "" Then
                MsgBox("Nenhuma conta financeira cadastrada, cadastre e tente novamente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' A failed store lookup only skips that row. A failure in ImprimeBoleto or
            ' RecebimentoInsert ends the whole run, while boletos and receivables already made for
            ' earlier rows stay in place.
            For i = 0 To GridView2.DataRowCount - 1

                If UsarCLS.ProcuraCampos15("Endereço", "Bairro", "Cidade", "Estado", "CEP", "CNPJ", "", "", "", "", "", "", "", "", "", UsarCLS.ConexaoDados, "SELECT * FROM [Lojas] WHERE [Código Loja] = " & UsarCLS.crtNumero(GridView2.GetRowCellDisplayText(i, "Loja")), UsarCLS.TemWEB) = False Then
                    MsgBox("Erro carregar dados da loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Continue For
                End If
                ' The six lookup results are read from UsarCLS.Retorno1 to Retorno6 right after
                ' the call and passed on to ImprimeBoleto as the store's data.
                Cod_Loja = UsarCLS.Retorno1
                Nome_ContaLojaB = UsarCLS.Retorno2
                Nome_ContaLojaD = UsarCLS.Retorno3
                Nome_ContaLojaE = UsarCLS.Retorno4
                Nome_ContaLojaC = UsarCLS.Retorno5
                Nome_Conta = UsarCLS.Retorno6

                ' The reference month is today's month and year, not the report period.
                Mes_Referencia = "Cobrança de royalt ref. mês: " & Now.Month & "/" & Now.Year

                ' The document number is the row index plus 10, so row 0 gets "10". The due date
                ' is 15 days from now, and the fine and daily late-fee amounts in the message are
                ' worked out from the row's Total Taxas text.
                If ImprimeBoleto("C:\Ms\SelleRionet\Boletos\341-175.conf", "5432", "123456", _
                      GridView2.GetRowCellDisplayText(i, "Loja"), _
                      CStr(i + 10), _
                      "C:\Ms\SelleRionet\Boletos\Imagens\logo_completo.gif", _
                      i + 10, _
                      GridView2.GetRowCellDisplayText(i, "Nome Loja"), _
                      Nome_Conta, Cod_Loja, Nome_ContaLojaB, Nome_ContaLojaD, Nome_ContaLojaE, Nome_ContaLojaC, _
                      Now(), Now.AddDays(15).ToString, _
                      GridView2.GetRowCellDisplayText(i, "Total Taxas"), Mes_Referencia, "<br><b>Cobrar multa de " & PercentualMulta & " % apos o vencimento (R$ " & CobrarMulta(GridView2.GetRowCellDisplayText(i, "Total Taxas")) & ") + mora diária de R$ " & CalculaMora(GridView2.GetRowCellDisplayText(i, "Total Taxas")) & "/dia.<br>Não dispensar juros e mora.</b>", False, False) = False Then
                    MsgBox("Erro ao gerar boleto da loja " & GridView2.GetRowCellDisplayText(i, "Nome Loja"), MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' The receivable is recorded for the configured default store, with the same
                ' 15-day due date and the row's Total Taxas as its value.
                If UsarCLS.RecebimentoInsert(UsarCLS.ConexaoDados, UsarCLS.ConfigLojaPadrao, Now.ToShortDateString, "1", "0", UsarCLS.ConfigUsuarioNome, "BOLETO", "", GridView2.GetRowCellDisplayText(i, "Total Taxas"), Cod_Conta, Now.AddDays(15), False, False, "1", "RECEBIMENTOS", "ROYALT FRANQUIA", 0, "CREDOR", UsarCLS.TemWEB) = False Then
                    MsgBox("Erro ao inserir recebimento da loja " & GridView2.GetRowCellDisplayText(i, "Nome Loja"), MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If
            Next
            MsgBox("Boletos gerados com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            EmiteBoleto = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Daily late fee: the amount times PercentualMora percent, spread over 30 days. For example,
    ''' 700 at 1 % gives 7 / 30 ≈ 0.233 before FormataPreco formats it. Text that CDbl cannot
    ''' convert leaves the result as Nothing.
    ''' </summary>
    Private Function CalculaMora(ValorDocumento As String) As String
        Try
            CalculaMora = FormataPreco((((CDbl(ValorDocumento) * (PercentualMora / 100)) / 30)))
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' One-off fine: the amount times PercentualMulta percent, so 700 at 2 % gives 14. Text that
    ''' CDbl cannot convert leaves the result as Nothing.
    ''' </summary>
    Private Function CobrarMulta(ValorDocumento As String) As String
        Try
            CobrarMulta = FormataPreco((CDbl(ValorDocumento) * (PercentualMulta / 100)))
        Catch ex As Exception
        End Try
    End Function

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The file name joins both period dates with their slashes removed, the start and end
            ' separated by "a", so each period gets its own file name.
            ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "TaxaFranquia" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
