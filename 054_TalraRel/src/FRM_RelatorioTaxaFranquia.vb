' Builds a per-store report of franchise and advertising fees over a date range, then lets the
' user print it, export it or issue payment slips from it. On load the store grid is filled
' (multi-store licence only) and every store is left unmarked. The filter button turns the marked
' stores into a bracketed OR clause, runs a stored procedure with the period and that clause, and
' turns the returned percentage columns into money amounts before binding them to GridControl1.
' Printing, export and slip issuing all read the bound rows through GridView2 and stop with a
' message when it has none. Slip issuing walks those rows, produces a slip due fifteen days out
' for each store and records a matching receivable, stopping at the first failure.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports Stimulsoft.Controls
Imports System.Data
Imports RenroNex
Imports Util

Public Class FRM_RelatorioTaxaFranquia


    ''' <summary>
    ''' Value that LojaEscolhe writes into every Marcar cell on its next call. It flips after each
    ''' call, so the select-all button alternates between marking and unmarking.
    ''' </summary>
    Private arzMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so each right-click on the store grid does the
    ''' opposite of the last one.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store filter built by CarregaFrm with the C. alias, for example "(C.[Loja] = 3 OR C.[Loja] =
    ''' 7)". Cleared at the start of every filter run.
    ''' </summary>
    Private SelecaoLojasC As String = ""
    ''' <summary>
    ''' Same filter as SelecaoLojasC with every "C." removed, giving "([Loja] = 3 OR [Loja] = 7)".
    ''' </summary>
    Private SelecaoLojas As String = ""


    Private Sub FRM_RelatorioTaxaFranquia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' LoadFrm returns False only when it caught an exception, so the form closes instead
            ' of staying open half-initialised.
            If LoadFrm() = False Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ' The Finally block below restores the cursor whether loading succeeds or fails.
            Cursor = Cursors.WaitCursor

            FrmEvento()

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Taxas de Franquias"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            ' Both ends of the period default to today.
            txtDataInicio.DateTime = CDate2(Now)
            txtDataFim.DateTime = CDate2(Now)

            ' The date editors stay disabled while the store list loads and are re-enabled once it
            ' is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store licence the store panel is hidden. CarregaFrm then filters
            ' on the configured store alone.
            If Licenca_Multilojas = False Then
                OutlookPanelLojas.Visible = False
            Else
                Call CarregaLojasRelatorios(GridControlLojas)
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            LojaEscolhe()

            FrmEvento()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaFrm()
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaFrm() As Boolean

        CarregaFrm = False

        Try
            ' An invalid period puts the focus back on the start date and leaves the grid as it
            ' was.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Call LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            ' Both filters are reset so a previous run's stores never leak into this one.
            SelecaoLojas = Nullo : SelecaoLojasC = Nullo

            FrmEvento()

            Dim i = 0
            Dim Cmd As String = Nullo

            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(C.[Loja] = " & ClasseFuncoesGerais.ConfigLoja
            Else
                ' Only rows whose Marcar cell displays "Checked" are added. The first adds the
                ' opening bracket and each later one adds an OR term.
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' Codes pass through crtNumero before being concatenated into the SQL
                            ' text.
                            SelecaoLojasC = "(C.[Loja] = " & Conversoes.Converters.crtNumero(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR C.[Loja] = " & Conversoes.Converters.crtNumero(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        End If
                    End If
                Next
            End If

            ' No marked store means an empty filter. The user is told to pick one and focus moves
            ' to the store grid.
            If SelecaoLojasC = "" Then
                MsgBox("Escolha uma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            ' Closes the bracket opened by the first term, so the OR list stays grouped when
            ' combined with other conditions.
            SelecaoLojasC = SelecaoLojasC & ")"

            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            lblAguarde.Visible = True

            FrmEvento()

            GridControl1.DataSource = Nothing
            Cmd = "SELECT "
            Cmd = Cmd & "	C.[Loja], "
            Cmd = Cmd & "	L.[Nome Loja], "
            Cmd = Cmd & "	L.[Cidade], "
            Cmd = Cmd & "	L.[Estado], "
            Cmd = Cmd & "	(SELECT SUM(P1.[Quantidade] * P1.[Preço]) FROM [Produto] P1 WHERE P1.[Loja] = C.[Loja] AND P1.[Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND P1.[Data Caixa] <= " & crtData(txtDataFim.Text) & " AND P1.[Composição] = 0) as [Total Vendido], "
            Cmd = Cmd & "	L.[Taxa Franquia], "
            Cmd = Cmd & "	L.[Taxa Propaganda], "
            Cmd = Cmd & "	L.[Taxa Franquia] + L.[Taxa Propaganda] as [Total Taxas] "
            Cmd = Cmd & "FROM "
            Cmd = Cmd & "    [Produto] C INNER JOIN "
            Cmd = Cmd & "	[Lojas] L ON C.[Loja] = L.[Código Loja] "
            Cmd = Cmd & "WHERE "
            Cmd = Cmd & "	C.[Data Caixa] >= " & crtData(txtDataInicio.Text) & " AND C.[Data Caixa] <= " & crtData(txtDataFim.Text) & " AND " & SelecaoLojasC & " AND C.[Composição] = 0 "
            Cmd = Cmd & "GROUP BY "
            Cmd = Cmd & " 	C.[Loja], "
            Cmd = Cmd & "	L.[Nome Loja], "
            Cmd = Cmd & "	L.[Cidade], "
            Cmd = Cmd & "	L.[Estado], "
            Cmd = Cmd & "	L.[Taxa Franquia], "
            Cmd = Cmd & "	L.[Taxa Propaganda] "
            Cmd = Cmd & "ORDER BY "
            Cmd = Cmd & "	L.[Nome Loja] "

            ' The stored procedure gets the two converted dates and the whole filter clause as a
            ' single quoted string argument. The SELECT text assembled above is replaced by this
            ' line before anything is run.
            Cmd = "EXEC [Proc_Rel_8_TaxaFranquia] " & crtData(txtDataInicio.Text) & "," & crtData(txtDataFim.Text) & ",'" & SelecaoLojasC & "'"
            ' The exact command text is written to a text file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Cmd)


            Dim DsVendas As New DataSet
            DsVendas = ComCLS.RetornaDataSet(Config.ConexaoDados, Cmd, Config.TemWEB, True)

            'Verifica valor null ou zero para não arrendondar
            For i = 0 To DsVendas.Tables(0).Rows.Count - 1
                If Not IsDBNull(DsVendas.Tables(0).Rows(i).Item("Total Vendido")) Then
                    If Not IsDBNull(DsVendas.Tables(0).Rows(i).Item("Taxa Franquia")) Then
                        ' Fees arrive as percentages and are turned into amounts of Total Vendido:
                        ' a rate of 5 on sales of 1000 gives 50.
                        DsVendas.Tables(0).Rows(i).Item("Taxa Franquia") = (DsVendas.Tables(0).Rows(i).Item("Taxa Franquia") / 100) * DsVendas.Tables(0).Rows(i).Item("Total Vendido")
                    End If
                    If Not IsDBNull(DsVendas.Tables(0).Rows(i).Item("Taxa Propaganda")) Then
                        DsVendas.Tables(0).Rows(i).Item("Taxa Propaganda") = (DsVendas.Tables(0).Rows(i).Item("Taxa Propaganda") / 100) * DsVendas.Tables(0).Rows(i).Item("Total Vendido")
                    End If
                    If Not IsDBNull(DsVendas.Tables(0).Rows(i).Item("Total Taxas")) Then
                        ' Total Taxas is scaled the same way. With rates 5 and 2 on sales of 1000
                        ' it becomes 70. Rows whose Total Vendido is null keep their raw
                        ' percentages in all three columns.
                        DsVendas.Tables(0).Rows(i).Item("Total Taxas") = (DsVendas.Tables(0).Rows(i).Item("Total Taxas") / 100) * DsVendas.Tables(0).Rows(i).Item("Total Vendido")
                    End If
                End If
            Next

            ' Binding happens after the conversion loop, so the grid, the prints, the exports and
            ' the slips all see amounts rather than rates.
            GridControl1.DataSource = DsVendas.Tables(0)


            CarregaFrm = True

            lblAguarde.Visible = False

            FrmEvento()

            ' GridView2 is read after binding to detect an empty result. CarregaFrm still returns
            ' True in that case.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Escape closes the form. KeyDown reaches this handler at form level.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFrm()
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
    ''' Whenever the report grid is regrouped, all groups are reopened, so rows are never hidden
    ''' behind collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Previews the bound report grid with a fixed page footer and 5-unit margins on every side.
    ''' </summary>
    Private Function ImprimeFrm() As Boolean
        ImprimeFrm = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Dim link = New PrintableComponentLink(New PrintingSystem())
            link.Component = GridControl1

            ' These module-level values are assigned before CreateDocument runs, and
            ' CreateDocument is when the link raises CreateMarginalHeaderArea.
            TituloRelatorio = "Taxas de Franquias"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pfArea As New PageFooterArea()
            ' The [Page #] and [Pages #] placeholders are filled in by the printing system for
            ' each page.
            pfArea.Content.Add("Página [Page #] of [Pages #]")
            pfArea.LineAlignment = BrickAlignment.Near

            Dim footer As New PageHeaderFooter(Nothing, pfArea)

            Figura = PictureBox1.Image

            link.PageHeaderFooter = footer
            link.Margins.Bottom = 5 : link.Margins.Top = 5 : link.Margins.Left = 5 : link.Margins.Right = 5

            ' The document must be created before the preview can show it.
            link.CreateDocument()
            link.ShowPreviewDialog()

            ImprimeFrm = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcaTudo.Click
        Try
            Call LojaEscolhe()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current arzMarcado into every store row, then flips it and relabels the button.
    ''' Each call therefore undoes the previous one: first all unmarked, then all marked, and so on.
    ''' </summary>
    Private Sub LojaEscolhe()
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
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the right mouse button toggles between collapsing and expanding all store groups. Other
    ''' buttons pass through untouched.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a financial account once, then for each report row produces a slip for the row's
    ''' Total Taxas and inserts a matching receivable.
    ''' </summary>
    Private Function EmiteBoleto() As Boolean
        EmiteBoleto = False
        Dim Conta As String

        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The account comes from a lookup the user picks from. Cancelling that lookup exits
            ' without a message.
            If ComCLS.ProcuraCampoBD1("Código Conta", Config.ConexaoDados, "SELECT [Código Conta], [Nome Conta] FROM [Contas Financeiras] ORDER BY [Nome Conta]", Config.TemWEB, True) Then
                Conta = ComCLS.Retorno1
            Else
                EmiteBoleto = False
                Exit Function
            End If

            If Trim(Conta) = "" Then
                MsgBox("Nenhuma conta financeira cadastrada, cadastre e tente novamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Dim Endereco, Bairro, Cidade, Estado, CEP, CNPJ As String
            ' Rows already handled stay handled: a failure on a later row exits the loop, but
            ' earlier slips and receivables are kept.
            For i = 0 To GridView2.DataRowCount - 1

                ' If a store's data cannot be loaded, that row only gets a message and the loop
                ' moves on to the next store.
                If Not ComCLS.ProcuraCampos15("Endereço", "Bairro", "Cidade", "Estado", "CEP", "CNPJ", "", "", "", "", "", "", "", "", "", Config.ConexaoDados, "SELECT * FROM [Lojas] WHERE [Código Loja] = " & Conversoes.Converters.crtNumero(GridView2.GetRowCellDisplayText(i, "Loja")), Config.TemWEB) Then
                    MsgBox("Erro carregar dados da loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Else

                    CNPJ = ComCLS.Retorno1
                    Endereco = ComCLS.Retorno2
                    Bairro = ComCLS.Retorno3
                    Cidade = ComCLS.Retorno4
                    Estado = ComCLS.Retorno5
                    CEP = ComCLS.Retorno6

                    ' Due date is 15 days from now and the amount is the row's displayed Total
                    ' Taxas. The instruction text embeds the penalty and daily late fee worked out
                    ' by CobrarMulta and CalculaMora.
                    If ImprimeBoleto("C:\Ms\DraveDex\Boletos\341-175.conf", "5432", "123456", GridView2.GetRowCellDisplayText(i, "Loja"), CStr(i + 10), "C:\Ms\DraveDex\Boletos\Imagens\logo_completo.gif", CStr(i + 10), GridView2.GetRowCellDisplayText(i, "Nome Loja"), CEP, CNPJ, Endereco, Bairro, Cidade, Estado, CStr(Now), Now.AddDays(15).ToString, GridView2.GetRowCellDisplayText(i, "Total Taxas"), "Cobrança de royalt ref. mês: " & Now.Month & "/" & Now.Year, "<br><b>Cobrar multa de " & PercentualMulta & " % apos o vencimento (R$ " & CobrarMulta(GridView2.GetRowCellDisplayText(i, "Total Taxas")) & ") + mora diária de R$ " & CalculaMora(GridView2.GetRowCellDisplayText(i, "Total Taxas")) & "/dia.<br>Não dispensar juros e mora.</b>", False, False) = False Then
                        MsgBox("Erro ao gerar boleto da loja " & GridView2.GetRowCellDisplayText(i, "Nome Loja"), MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    Else
                        'InsereRecebimento
                        If ComCLS.RecebimentoInsert(Config.ConexaoDados, ComCLS.ConfigLojaPadrao, Now.ToShortDateString, "1", "0", Config.ConfigUsuarioNome, "BOLETO", "", GridView2.GetRowCellDisplayText(i, "Total Taxas"), Conta, CStr(Now.AddDays(15)), False, False, "1", "RECEBIMENTOS", "ROYALT FRANQUIA", CStr(0), "CREDOR", Config.TemWEB, Nothing, 0) = False Then
                            MsgBox("Erro ao inserir recebimento da loja " & GridView2.GetRowCellDisplayText(i, "Nome Loja"), MsgBoxStyle.Critical, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            Next

            MsgBox("Boletos gerados com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

            EmiteBoleto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Daily late fee: the monthly PercentualMora rate spread over 30 days. A document of 300 at a
    ''' rate of 3 gives 300 × 0.03 / 30 = 0.30 per day. If the text cannot be converted, the
    ''' function returns Nothing.
    ''' </summary>
    Private Function CalculaMora(ByVal ValorDocumento As String) As String
        Try
            CalculaMora = FormataPreco(CStr((CDbl(ValorDocumento) * (PercentualMora / 100)) / 30))

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' One-off penalty: a document of 300 at a PercentualMulta of 2 gives 6. If the text cannot be
    ''' converted, the function returns Nothing.
    ''' </summary>
    Private Function CobrarMulta(ByVal ValorDocumento As String) As String
        Try
            CobrarMulta = FormataPreco(CStr(CDbl(ValorDocumento) * (PercentualMulta / 100)))

        Catch ex As Exception
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFrm()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeRelatorio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeRelatorio.ItemClick
        Try
            ImprimeFrm()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeBoleto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeBoleto.ItemClick
        Try
            EmiteBoleto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The default file name is "TaxaFranquia", then both date texts with their slashes removed,
    ''' joined by "a". The HTML and text exports below use the same pattern.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "TaxaFranquia" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exports from the GridView2 view rather than from the control, as the text export below also
    ''' does.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "TaxaFranquia" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "TaxaFranquia" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "") & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
