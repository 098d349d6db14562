' Builds a royalty report of store sales for a chosen range of months in one year and shows it in
' a grid, with printing and export to Excel, text and HTML. On load the form sets the default
' period and fills the store picker when the multi-store licence is on. The filter button then
' validates the period, builds a store filter from the ticked rows, turns the rate boxes into
' numbers and runs a stored-procedure call into GridControl1. The print and export handlers work
' on whatever that call left in the grid, and each stops with a message when the grid is empty.
' State shared with code outside the class includes SelecaoLojas, SelecaoLojasC, CarregandoTela,
' TituloRelatorio, Figura and ExpandirLojas.
Imports RenroNex
Imports ClassesMisterChefNet

Partial Public Class FRM_Relatorio_royalties_TalneLix
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Relatorio_royalties_TalneLix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The skin assembly is registered before PageLoad, so the form's controls can draw
            ' with it. Any exception here is swallowed and the form stays open.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' PageLoad returns False both on an explicit failure and after its Catch block has
            ' reported an error, so any load error closes the form.
            If Not PageLoad() Then Me.Close() : Exit Sub
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Try
            ' These error-context values are set first, before any step that can throw, so errors
            ' reported in the Catch below already carry them.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Cursor = Cursors.WaitCursor

            ' With the multi-store licence the store grid is filled and passed to ToNaLoja.
            ' Without it the store panel is hidden, and CarregaRelatorio later uses the configured
            ' store instead of grid ticks.
            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
                ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If

            ' The loading flag is cleared only after the store grid is filled.
            CarregandoTela = False

            Cursor = Cursors.Default
            ' DefaultValue_Opcoes gets True here and False after a report loads with rows, so the
            ' two calls mark the before-report and after-report states.
            DefaultValue_Opcoes(True)
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' Both months are set to the current month and the year to the current year, so the
            ' default report covers the current month only.
            cbMesA.Text = Now.Month.ToString
            cbMesB.Text = Now.Month.ToString
            cbAno.Text = Now.Year.ToString
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------
    ' Ativar relatório com Portugues = True ----------------------------------------------------
    '------------------------------------------------------------------------------------------
    Private Function CarregaRelatorio() As Boolean
        Try
            Dim Ano As String
            Dim Sql, TaxaBase, CIDE, RoyaltiesSTR, IOF, IR As String
            Dim Portugues As Boolean
            Dim RoyaltiesDb As String
            Dim TaxaBaseDB As String
            Dim y As Integer
            ' verifica mesA e mesB
            If CDbl2(cbMesA.Text) < 1 Or CDbl2(cbMesA.Text) > 12 Then
                MsgBox("O mes início é inválido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
                LimpaeFoco(cbMesA, False)
                Exit Function
            End If

            If CDbl2(cbMesB.Text) < 1 Or CDbl2(cbMesB.Text) > 12 Then
                MsgBox("O mes fim é inválido !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
                LimpaeFoco(cbMesB, False)
                Exit Function
            End If

            ' The range must not run backwards. For example, a start month of 5 with an end month
            ' of 3 is refused.
            If CDbl2(cbMesA.Text) > CDbl2(cbMesB.Text) Then
                MsgBox("O mes início não pode ser maior que o mes fim !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
                LimpaeFoco(cbMesA, False)
                Exit Function
            End If

            If SeVazio(cbAno.Text) Then
                MsgBox("Selecione o ano para o relatório !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
                LimpaeFoco(cbAno, False)
                Exit Function
            End If

            Portugues = ChkPortugues.Checked
            ' Both selection strings are reset so that stores from an earlier run don't carry over
            ' into this filter.
            SelecaoLojasC = "" : SelecaoLojas = ""

            If Licenca_Multilojas Then
                For y = 0 To GridView5.DataRowCount - 1
                    ' A store counts as chosen when the display text of its Marcar cell equals
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(y, "Marcar") = "Checked" Then
                        ' The store code goes through CLng and invariant-culture formatting, so
                        ' only plain digits reach the command text.
                        Dim CodigoLoja As String = CLng(CDbl2(GridView5.GetRowCellDisplayText(y, "Código Loja"))).ToString(Globalization.CultureInfo.InvariantCulture)
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & CodigoLoja
                        Else
                            ' Example: with stores 3 and 7 ticked, the string grows to "(C.Loja =3
                            ' or C.Loja =7". The closing bracket is added only after the empty
                            ' check.
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & CodigoLoja
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
            End If

            ' An empty string at this point means no row was ticked in multi-store mode. The
            ' single-store branch always sets a value.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If
            SelecaoLojasC += ")"

            ' The months and the year become invariant integer text, so input such as "3" reaches
            ' the command as 3.
            Dim MesAStr As String = CInt(CDbl2(cbMesA.Text)).ToString(Globalization.CultureInfo.InvariantCulture)
            Dim MesBSTR As String = CInt(CDbl2(cbMesB.Text)).ToString(Globalization.CultureInfo.InvariantCulture)
            Ano = CInt(CDbl2(cbAno.Text)).ToString(Globalization.CultureInfo.InvariantCulture)


            Dim DolarStr As String = crtNumero(CDbl2(txtDolar.Text))

            ' The royalty, CIDE, IOF and IR boxes hold percentages and are divided by 100, so 5
            ' becomes 0.05. The dollar rate and the tax base are passed without scaling.
            RoyaltiesDb = crtNumero(CDbl2(TxtRoyalties.Text) / 100)
            TaxaBaseDB = crtNumero(CDbl2(TxtTxBase.Text))

            CIDE = crtNumero(CDbl2(TxtCIDE.Text) / 100)
            IOF = crtNumero(CDbl2(TxtIOF.Text) / 100)
            IR = crtNumero(CDbl2(TxtIR.Text) / 100)

            ' Every "C." is removed with a case-sensitive replace, so "(C.Loja =3 or C.Loja =7)"
            ' becomes "(Loja =3 or Loja =7)", the form passed on to the query.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "", 1, -1, CompareMethod.Binary)
            ' The wait label is shown and DoEvents is called so the label paints before the query
            ' blocks the UI thread.
            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
            If Portugues Then
                Sql = " SET LANGUAGE 'Português (Brasil)' " & vbCr
            End If
            Sql = Sql & " SELECT " & vbCr
            Sql = Sql & "    [Loja]," & vbCr
            Sql = Sql & "	YEAR([Data Caixa]) 'Ano'," & vbCr
            Sql = Sql & "	UPPER(Datename(m,[Data Caixa])) 'Mês'," & vbCr
            Sql = Sql & "	DAY([Data Caixa]) 'Dia'," & vbCr
            Sql = Sql & "	UPPER(Datename(dw,[Data Caixa])) 'Dia Semana'," & vbCr
            Sql = Sql & "	ROUND(SUM(Quantidade * Preço),2) 'Gross sales (R$)'," & vbCr
            Sql = Sql & "	ROUND(SUM(Quantidade * Preço) / " & DolarStr & ", 2) 'Gross sales (US$)'," & vbCr
            Sql = Sql & "	ROUND((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ", 2) 'Royalties'," & vbCr
            Sql = Sql & "	ROUND(((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ", 2) 'Tax base'," & vbCr
            Sql = Sql & "	ROUND((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & CIDE & ", 2) 'CIDE'," & vbCr
            Sql = Sql & "	ROUND((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & IOF & ", 2) 'IOF'," & vbCr
            Sql = Sql & "	ROUND((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & IR & ", 2) 'IR'," & vbCr
            Sql = Sql & "	ROUND(((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & CIDE & ") + ((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & IOF & ") + ((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & IR & "),2) 'Income Taxes'," & vbCr
            Sql = Sql & "	ROUND(((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") -  ((((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & CIDE & " + (((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & IOF & " + (((SUM(Quantidade * Preço) / " & DolarStr & ") * " & RoyaltiesDb & ") / " & TaxaBaseDB & ") * " & IR & "),2)  'Net Royaltie'" & vbCr
            Sql = Sql & " FROM " & vbCr
            Sql = Sql & "	[Produto] " & vbCr
            Sql = Sql & " WHERE " & vbCr
            Sql = Sql & " 	Composição = 0 AND " & vbCr
            Sql = Sql & " 	YEAR([Data Caixa])=" & Ano & " AND " & vbCr
            Sql = Sql & " 	(MONTH([Data Caixa])>=" & MesAStr & " And MONTH([Data Caixa])<=" & MesBSTR & ")  " & vbCr
            Sql = Sql & "    AND " & SelecaoLojas & vbCr
            Sql = Sql & " GROUP BY " & vbCr
            Sql = Sql & "	[loja]," & vbCr
            Sql = Sql & "	YEAR([Data Caixa])," & vbCr
            Sql = Sql & "	UPPER(Datename(m,[Data Caixa]))," & vbCr
            Sql = Sql & "	DAY([Data Caixa])," & vbCr
            Sql = Sql & "	UPPER(Datename(dw,[Data Caixa]))" & vbCr
            Sql = Sql & " ORDER BY " & vbCr
            Sql = Sql & "	[loja]," & vbCr
            Sql = Sql & "	YEAR([Data Caixa])," & vbCr
            Sql = Sql & "	UPPER(Datename(m,[Data Caixa]))," & vbCr
            Sql = Sql & "	DAY([Data Caixa])," & vbCr
            Sql = Sql & "	UPPER(Datename(dw,[Data Caixa]))" & vbCr

            'coloquei a proc aqui.....
            Sql = "EXEC [Proc_Rel_73_TaxaFranquia] " & MesAStr & "," & MesBSTR & "," & Ano & "," & crtBooleano(Portugues) & "," & DolarStr & "," & RoyaltiesDb & "," & TaxaBaseDB & "," & CIDE & "," & IOF & "," & IR & ",'" & Replace(SelecaoLojas, "'", "''") & "'"

            ' At this point Sql holds the stored-procedure call. Its arguments are, in order:
            ' start month, end month, year, the language flag from crtBooleano, the dollar rate,
            ' royalty, tax base, CIDE, IOF and IR. The store filter comes last as a quoted string
            ' with its single quotes doubled. The text is written to this file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Sql)
            ' On a load failure the function exits, but the Finally block still hides the wait
            ' label and restores the cursor.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Sql, Configuracoes.Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.Default
            lblAguarde.Visible = False
            ' With no rows, focus goes back to the start month so the user can change the period.
            ' Otherwise the options switch to their after-report state.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, Configuracoes.Config.paf_nome)
                cbMesA.Focus()
            Else
                DefaultValue_Opcoes(False)
            End If
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Pressing Escape closes the form through CloseFRM, and e.Handled stays False.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#Region "Exporta Normal"

    ''' <summary>
    ''' Prints the grid with a preview, while the 40-column item below hands the "CAIXA" section,
    ''' the ini path and the terminal number to PrintProdutoVendido.
    ''' </summary>
    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos40Col_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos40Col.ItemClick
        Try
            PrintProdutoVendido("CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Configuracoes.Config.TerminalNumero)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' Every export first checks GridView2 for rows. The Excel export reads GridControl1,
            ' while the text and HTML exports read GridView2.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Groups in the results grid are expanded whenever grouping ends, so the rows stay visible
    ''' after a regroup.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The store grid expands its groups after each regrouping, and a right-click can collapse or
    ''' expand them again.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch
        End Try
    End Sub

    Private Function PrintRelatorio() As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' A new link and printing system are made on each print, so the header handler added
            ' below is attached once per document and never piles up.
            Dim suImprime As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            suImprime.Component = GridControl1
            ' The title and picture are assigned before CreateDocument, so they are in place when
            ' the header area is built for this report.
            TituloRelatorio = "Venda de Produtos"
            AddHandler suImprime.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim PageFooterArea As New DevExpress.XtraPrinting.PageFooterArea
            ' "[Page #]" and "[Pages #]" are DevExpress placeholders for the current page number
            ' and the page count.
            PageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim PageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea)
            Figura = PictureBox1.Image
            suImprime.PageHeaderFooter = PageHeaderFooter
            ' All four margins are set to 5 before the document is created.
            suImprime.Margins.Bottom = 5
            suImprime.Margins.Top = 5
            suImprime.Margins.Right = 5
            suImprime.Margins.Left = 5
            suImprime.CreateDocument()
            suImprime.ShowPreviewDialog()
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

#End Region

    Private Sub FRM_Relatorio_royalties_TalneLix_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' A Static local keeps its value across calls for this form instance, so the focus move
        ' below runs on the first paint only and later repaints leave focus alone.
        Static FocoInicialFeito As Boolean
        Try
            If FocoInicialFeito Then Exit Sub
            FocoInicialFeito = True
            cbMesA.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right-click toggles the store groups between all collapsed and all expanded, and
            ' ExpandirLojas records which state was applied last.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch
        End Try
    End Sub

End Class
