''' <summary>
''' Builds a comparative accounts-payable report: for a chosen date column, period and set of
''' stores, it totals payables per chart-of-accounts group and shows each group's share of the
''' period total beside its expected percentage. Loading sets today's dates, fills the store grid
''' when multi-store licensing is on, and resets every store's tick. The filter button validates
''' input, composes one SQL statement and loads the result grid. That run also stores plan,
''' date-column, period and store labels in form fields, which the print and export handlers reuse
''' for titles and file names. The two plan check boxes behave as an exclusive pair, and every
''' change clears the results.
''' </summary>
Public Class FRM_RelatorioContasaPagarComparativo
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Value that MarcaLojaDesmarca writes into every store's Marcar cell on its next call. It
    ''' flips after each call, so successive clicks alternate between unticking and ticking all
    ''' stores.
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are currently expanded, so each right-click does the
    ''' opposite of the last one.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store filter with the "C." alias, for example "(C.Loja = 1 OR C.Loja = 3)". SelecaoLojas
    ''' holds the same text without the alias, for the subquery that reads the table unaliased.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' Labels captured by CarregaRelatorio and read later by the print and export handlers, so they
    ''' describe the most recent filter run.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    Dim ArmazenaPlanoExporta As String
    Dim ArmazenaDtEscolhida As String

    ''' <summary>
    ''' Closes the form straight away when PageLoad reports a failure. The error has already been
    ''' shown and logged there.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagarComparativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prepares the screen and returns True only if every step completes. Any exception is shown
    ''' and logged, then yields False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False

        ' Tells the shared error routines which routine and form to record if something below
        ' fails.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Comparativo Contas" 'Armazena Nome do Formulario para gravar em possivel erro
            UsarCLS.ExeProgramaErro = "Mister Chef Office" 'Armazena Nome do Exe para gravar em possivel erro

            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()
            ' The date editors stay disabled while the store grid loads and are re-enabled once it
            ' is filled.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            txtDataFim.Visible = True
            txtDataInicio.Visible = True

            ' Without the multi-store license the store panel is hidden. CarregaRelatorio then
            ' filters on the configured store alone.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' ArmazenaMarcado starts False, so this first call writes False into every Marcar
            ' cell, leaving no store ticked. It also labels the button "Marca Todas" for the next
            ' click.
            MarcaLojaDesmarca()

            ' Preselects the second entry of the date-column list.
            CbDataEscolhida.SelectedIndex = 1

            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)  'Grava erro 
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return Retorno
    End Function
    Private Sub LimpaTxtTela()
        Try
            ' The short date string converts back to a DateTime at midnight, which drops the
            ' current time of day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Validates the filters, builds the comparative query and binds it to GridControl2. It returns
    ''' True even when no rows come back. It returns False when the period, stores or date column
    ''' are missing, when the grid fails to load, or on an exception.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim Retorno As Boolean = False
        'Declara as variaveis para utilizar no relatorio
        Dim strSql As String
        Dim strPlanoEsperado As String
        Dim strDataEscolhida As String
        Dim StrDataOrigemF As String
        Dim StrDataFinalF As String
        Dim strGroup As String

        Dim Contador As Integer

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1" ' Armazena o nome da procedure para gravar em possivel erro

        Try

            ' An invalid period stops here before any field is changed.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""

            strDataEscolhida = CbDataEscolhida.Text
            ' The combo text "Data Emissao" is mapped to the accented column name. Any other text
            ' is used as the column name unchanged.
            If CbDataEscolhida.Text = "Data Emissao" Then
                strDataEscolhida = "Data Emissão"
            End If

            'Gera a Selecao das lojas atraves de um loop
            If Licenca_Multilojas = False Then

                SelecaoLojasC = "(C.Loja = " + UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" + CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Builds an OR chain of the ticked stores plus a two-digit export label. For
                ' example, stores 1 and 3 ticked give "(C.Loja = 1 OR C.Loja = 3" and "LJ01-03".
                ' The closing parenthesis is added after the loop.
                For Contador = 0 To GridView5.DataRowCount - 1
                    ' Compara se a linha está marcada ...
                    If GridView5.GetRowCellDisplayText(Contador, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja = " + GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                            ArmazenaLojaExporta = "LJ" + CDbl(GridView5.GetRowCellDisplayText(Contador, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " OR C.Loja = " + GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta + "-" + CDbl(GridView5.GetRowCellDisplayText(Contador, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            ' No ticked store (or no configured store) means there is nothing to filter on, so the
            ' run stops.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC + ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Slashes are stripped and the two dates are joined with "a", giving a compact period
            ' tag for export file names.
            ArmazenaDataExporta = Replace(txtDataInicio.Text, "/", "") + "a" + Replace(txtDataFim.Text, "/", "")
            ArmazenaDtEscolhida = " - " + CbDataEscolhida.Text

            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the progress picture and wait cursor repaint before the blocking query runs.
            Application.DoEvents()

            'Formata datas para o Banco
            StrDataOrigemF = FuncoesDados.Formata_DataHora_Dados_ST(txtDataInicio.Text + " 00:00:00")
            StrDataFinalF = FuncoesDados.Formata_DataHora_Dados_ST(txtDataFim.Text + " 23:59:59")

            ' Chooses which group column of the payables and purchase tables the totals are
            ' grouped by.
            If ChkPlano1.Checked Then
                strGroup = "Plano de Contas"
                ArmazenaPlanoExporta = " Plano 1"
            Else
                strGroup = "Plano de Contas2"
                ArmazenaPlanoExporta = " Plano 2"
            End If


            If strDataEscolhida = "" Then
                MontaMsgBox("Escolha uma data para pesquisa !", 2, UsarCLS.paf_nome)
                LimpaeFoco(CbDataEscolhida, False)
                Exit Function
            End If
            ' Supplies the tail of the Esperado subquery, which picks the plan number, closes
            ' ISNULL and names the column.
            If ChkPlano1.Checked Then
                strPlanoEsperado = "[Número Plano] = 1),0) 'Esperado' "
            Else
                strPlanoEsperado = "[Número Plano] = 2),0) 'Esperado' "
            End If

            ' The outer query groups the union below by plan. Realizado is 100 times the group's
            ' sum over the total of all non-deleted payables in the period and stores, including
            ' purchase ones. For example, a group worth 250 out of 1000 gives 25. Esperado is the
            ' percentage stored for that account name in the chosen plan, or 0 when there is none.
            strSql = " SELECT "
            strSql += " Tmp.[Plano] 'Plano', "
            strSql += " Round(COALESCE(Sum(TMP.[Valor]),0),2) as 'Valor', "
            strSql += "    (100 * SUM(TMP.Valor) / (Select SUM(Valor) FROM [Contas a Pagar] WHERE Deletado = 0 AND [" + strDataEscolhida + "] >= " + StrDataOrigemF + " AND [" + strDataEscolhida + "] <= " + StrDataFinalF + " AND " + SelecaoLojas + ")) 'Realizado', "
            strSql += "    ISNULL((SELECT DISTINCT([Percentual Esperado]) FROM [Plano de Contas] WHERE [Nome Conta] = TMP.[Plano] AND " + strPlanoEsperado
            ' First branch: non-purchase payables (Compra = 0), summed directly by the chosen
            ' group column.
            strSql += " From ("
            strSql += " SELECT "
            strSql += "    C.[" + strGroup + "] 'Plano', "
            strSql += "    SUM(C.Valor) 'Valor', "
            strSql += "    Cast(0 as float) 'Realizado', "
            strSql += "    Cast(0 as float) 'Esperado' "
            strSql += " FROM "
            strSql += "    [Contas a Pagar] C "
            strSql += " WHERE "
            strSql += "    C.Deletado = 0 AND "
            strSql += "    C.[" + strDataEscolhida + "] >= " + StrDataOrigemF + " AND "
            strSql += "    C.[" + strDataEscolhida + "] <= " + StrDataFinalF + " AND "
            strSql += SelecaoLojasC + " And "
            strSql += " C.Compra=0 "
            strSql += " GROUP BY "
            strSql += " C.[" + strGroup + "] "
            ' Second branch: purchase payables with a positive value, joined to delivered purchase
            ' orders. Each order's payable sum is split by the line's percentage, so 200 with a
            ' line at 30 puts 60 into that line's group.
            strSql += " UNION ALL "
            strSql += " Select Tp.[" + strGroup + "] 'Plano',  Sum(TP.Valor) 'Valor', Cast(0 as int) 'Realizado', Cast(0 as int) 'Esperado' "
            strSql += " from ("
            strSql += " Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" + strGroup + "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND C.[" + strDataEscolhida + "] >= " + StrDataOrigemF + " AND C.[" + strDataEscolhida + "] <= " + StrDataFinalF + " AND " + SelecaoLojasC + " AND C.Deletado = 0 And C.Compra=1 Group By P.[Nº Pedido], P.[" + strGroup + "], P.[%]) as TP Group By Tp.[" + strGroup + "] "

            strSql += ") AS Tmp "
            strSql += " GROUP BY Tmp.[Plano] "

            ' Saves the final SQL text to a file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", strSql)

            ' On a load failure the message is shown and the Finally block still clears the
            ' progress picture and cursor.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, strSql, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a Grade !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

            ' An empty result still counts as a successful run; the user is only told and focus
            ' goes back to the start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)  'Grava erro 
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return Retorno
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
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
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Previews GridControl2 in landscape, with a title built from the last filter's labels and a
    ''' page-number footer. It refuses to run when the grid is empty.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim Retorno As Boolean = False

        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim printableComponentLink As DevExpress.XtraPrinting.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printableComponentLink.Component = GridControl2

            ' With multiple stores the export store label is appended with "LJ" swapped for "
            ' Loja:", so "LJ01-03" becomes " Loja:01-03".
            If Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Comparativo" + ArmazenaPlanoExporta + ArmazenaDtEscolhida
            Else

                FuncoesDados.TituloRelatorio = "Comparativo" + ArmazenaPlanoExporta + ArmazenaDtEscolhida + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The shared header handler draws TituloRelatorio and Figura, so both are assigned
            ' before the document is created.
            AddHandler printableComponentLink.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea


            Dim footerArea As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim pageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)
            FuncoesDados.Figura = CType(PictureBox1.Image, Bitmap)


            printableComponentLink.PageHeaderFooter = pageHeaderFooter

            printableComponentLink.Margins.Bottom = 70
            printableComponentLink.Margins.Top = 110
            printableComponentLink.Margins.Left = 10
            printableComponentLink.Margins.Right = 10

            printableComponentLink.Landscape = True
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' the user closes it.
            printableComponentLink.CreateDocument()
            printableComponentLink.ShowPreviewDialog()
            printableComponentLink.PrintingSystem.Dispose()
            printableComponentLink.Dispose()

            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)  'Grava erro
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' The handler removes itself, so focus moves to the start date only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagarComparativo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioContasaPagarComparativo_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaLojaDesmarca()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes ArmazenaMarcado into every store row, then flips it and relabels the button to
    ''' describe what the next click will do.
    ''' </summary>
    Private Sub MarcaLojaDesmarca()
        Try
            Dim Contador As Integer

            ' Marca todas as linhas
            For Contador = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Contador, "Marcar", ArmazenaMarcado)
            Next Contador

            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A right-click collapses all store groups or expands them again, alternating on each click.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps exactly one plan box ticked by setting the other box to the opposite state. The
    ''' partner's handler then assigns this box the value it already has, so the chain stops.
    ''' Results are cleared because they belong to the previous plan.
    ''' </summary>
    Private Sub ChkPlano1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPlano1.CheckedChanged
        Try
            If ChkPlano1.Checked = True Then
                chkPlano2.Checked = False
                GridControl2.DataSource = Nothing
            Else
                chkPlano2.Checked = True
                GridControl2.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub chkPlano2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlano2.CheckedChanged
        Try
            If chkPlano2.Checked = True Then
                ChkPlano1.Checked = False
                GridControl2.DataSource = Nothing
            Else
                ChkPlano1.Checked = True
                GridControl2.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Exports only when rows exist. The file name joins the plan label without spaces, the date
    ''' column without " - " or spaces, the period tag and the store label, for example
    ''' "RLTComparativoPlano1DataEmissao" followed by the dates and "LJ01-03.xls".
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTComparativo" + Replace(ArmazenaPlanoExporta, " ", "") + Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same file-name scheme as the Excel export, but it passes the grid view rather than the
    ''' control and uses the .html extension.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTComparativo" + Replace(ArmazenaPlanoExporta, " ", "") + Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same file-name scheme again with a .txt extension. The two extra arguments are handed to
    ''' ExportaRelatoriosTXT as they stand.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTComparativo" + Replace(ArmazenaPlanoExporta, " ", "") + Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
