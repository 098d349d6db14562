' Reports how much of one product each customer consumed over a date range, optionally limited to
' stores ticked in a store grid when the multi-store licence is on. Load runs PageLoad, which
' resets the inputs, fills the store grid or hides its panel, and runs the tick toggle once. The
' product is resolved from its code by pressing Enter or through the menu picker. Filtrar then
' builds the SQL, loads GridControl2 and stores the product name, date tag and store tag in
' fields. Printing and the three exports reuse those fields for titles and file names.
Imports DevExpress.XtraGrid
Public Class FRM_Relatorio_Consumo_Clientes_Produto
    ''' <summary>
    ''' True only until the first Paint, which uses it to put focus on the start date once.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' Value the next MarcandoGradeLoja call writes into every Marcar cell; each call flips it, so
    ''' the button alternates between ticking and unticking all stores.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are currently expanded, so each right-click does the
    ''' opposite.
    ''' </summary>
    Private ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Built by Filtrar as "(C.Loja = x OR C.Loja = y)"; SelecaoLoja holds the same text with every
    ''' "C." removed.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' These three hold values from the last Filtrar run that passed validation; printing and the
    ''' exports read them, so their titles and file names follow that run, not the current inputs.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    Dim ArmzenaProdutoExporta As String

    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If any setup step threw, PageLoad returns False and the form closes at once.
            If Me.PageLoad = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets UsarCLS error-context fields first, so a failure here is shown and logged under this
    ''' routine and form; returns True only if every step finishes.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Consumo Clientes"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid is being filled and are enabled
            ' again afterwards.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            If Licenca_Multilojas Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' ArmazenaMarcado starts False, so this first call unticks every store and sets the
            ' button to "Marca Todas"; the user must tick stores before filtering.
            MarcandoGradeLoja()

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    Private Sub LimpaTxtTela()

        Try

            ' Converting to a short date string and back drops the time of day, so both dates
            ' start at today with no time part.
            txtDataInicio.DateTime = CType(Now.ToShortDateString, Date)
            txtDataFim.DateTime = CType(Now.ToShortDateString, Date)

            txtCodigo.Text = ""
            txtNomeProduto.Text = ""

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Checks run in order: the period, then the resolved product, then at least one store. Each
    ''' failure shows a message or focuses a control and returns False; True means the grid was
    ''' loaded, even if it is empty.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Dim WComandoSQL As String
        Dim WDataDe As String
        Dim WDataEm As String
        Dim Linha As Integer
        Dim WCodProduto As String

        Filtrar = False

        UsarCLS.RotinaErro = "Filtrar"
        Try

            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' The name box is cleared whenever the code changes, so a code that was typed but
            ' never resolved by Enter or the picker stops here.
            If txtNomeProduto.Text = "" Then
                MontaMsgBox("Escolha um produto !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            SelecaoLojaC = ""
            SelecaoLoja = ""

            Me.Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()

            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CType(UsarCLS.ConfigLoja, Double).ToString("00")
            Else
                ' Only rows whose Marcar cell shows "Checked" are used. For example, ticking
                ' stores 1 and 3 gives "(C.Loja = 1 OR C.Loja = 3" and the export tag "LJ01-03";
                ' the closing parenthesis is added after the loop.
                For Linha = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Linha, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CType(GridView5.GetRowCellDisplayText(Linha, "Código Loja"), Double).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(Linha, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CType(GridView5.GetRowCellDisplayText(Linha, "Código Loja"), Double).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty selection means nothing was ticked, or, in single-store mode, the
            ' configured store gave nothing.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ArmzenaProdutoExporta = txtNomeProduto.Text
            ' Slashes are stripped so the tag can sit in a file name: "DT", then the start-date
            ' digits, "a", and the end-date digits.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            WCodProduto = txtCodigo.Text
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            ' The date texts go through Formata_Data_Dados_ST before being placed in the query;
            ' both bounds below are inclusive.
            WDataDe = Formata_Data_Dados_ST(txtDataInicio.Text)
            WDataEm = Formata_Data_Dados_ST(txtDataFim.Text)

            ' The LEFT OUTER JOIN keeps sales lines whose customer has no match in Clientes, so
            ' those rows get empty customer columns. Grouping by customer code and customer store
            ' gives one row per customer per store, and Valor sums quantity times price line by
            ' line.
            WComandoSQL = "SELECT Clientes.[Tipo], C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], C.[Loja Cliente], SUM(C.[Quantidade]) AS 'Quantidade', SUM(C.[Quantidade] * C.[Preço]) AS 'Valor', Clientes.[Bairro]"
            WComandoSQL = WComandoSQL & " FROM Produto C LEFT OUTER JOIN"
            WComandoSQL = WComandoSQL & " Clientes ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.[Loja Cliente] = Clientes.Loja"
            WComandoSQL = WComandoSQL & " WHERE C.[Data Caixa] >= " & WDataDe & " AND C.[Data Caixa] <= " & WDataEm & " AND " & SelecaoLojaC

            WComandoSQL = WComandoSQL & " AND C.[Código Produto]= " & Formata_Numerico_Dados(WCodProduto)

            WComandoSQL = WComandoSQL & " GROUP BY C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], C.[Loja Cliente], Clientes.[Tipo], Clientes.[Bairro]"

            ' Writes the finished command text to a file before running it.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", WComandoSQL)

            ' On failure, Filtrar exits without returning True; the Finally block still hides the
            ' progress image and resets the cursor.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, WComandoSQL, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result only shows a message; the function still returns True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            Filtrar = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Key code 27 is Escape, which closes the form through CloseFRM.
            If e.KeyCode = 27 Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the inputs before closing.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            LimpaTxtTela()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Regrouping would otherwise leave the new groups collapsed, so all of them are expanded.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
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
    ''' Needs a loaded grid. The title comes from fields set by Filtrar, and TituloRelatorio and
    ''' Figura are assigned before CreateDocument, with the page-header handler attached to the
    ''' link. The footer shows page numbers, and the link and its printing system are disposed once
    ''' the preview dialog closes.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean

        PrintRelatorioFRM = False

        Dim ps As New DevExpress.XtraPrinting.PrintingSystem
        Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)

        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            link.Component = GridControl2

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Consumo de Clientes - Produto: " & ArmzenaProdutoExporta
            Else
                ' The store tag is reused for the title, so "LJ01-03" becomes " Loja:01-03" after
                ' the product name.
                TituloRelatorio = "Consumo de Clientes - Produto: " & ArmzenaProdutoExporta & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' Make New PageFooter area
            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Make PageHeaderFooter
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)
            Figura = Me.PictureBox1.Image
            link.PageHeaderFooter = phf
            link.Margins.Bottom = 70
            link.Margins.Top = 100

            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' After the first paint, later repaints no longer move the focus.
            If AberturaTela Then
                LimpaeFoco(txtDataInicio, False)
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current ArmazenaMarcado value to every row, then flips it and relabels the button
    ''' to describe what the next click will do.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim I As Integer

            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next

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
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right mouse button toggles; left clicks still reach the grid as usual.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja Then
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
    ''' Clearing the name marks the product as unresolved until Enter or the picker fills it in
    ''' again.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            txtNomeProduto.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            ' Key code 13 is Enter, which looks up the product name for the typed code.
            If e.KeyCode = 13 Then
                EnterCodigo()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuEscolheProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuEscolheProduto.Click
        Try
            EscolheProduto()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the Produto_Seleciona_Dados_Venda procedure with the code and the configured store. A
    ''' failed lookup returns False without a message, while an empty name shows "not found"; True
    ''' only when a name is filled in.
    ''' </summary>
    Private Function EnterCodigo() As Boolean

        Dim wProdutoNome As String = ""

        EnterCodigo = False
        Try

            If txtCodigo.Text = "" Then
                EnterCodigo = False
                Exit Function
            End If

            If UsarCLS.ProcuraCampoBD1("Nome Produto", UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(txtCodigo.Text) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja), False) = False Then
                EnterCodigo = False
                Exit Function
            Else
                wProdutoNome = UsarCLS.Retorno1
            End If

            If wProdutoNome = "" Then
                MontaMsgBox("Produto nao encontrado !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            txtNomeProduto.Text = wProdutoNome

            EnterCodigo = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    Private Sub EscolheProduto()

        Try
            ' The shared code is cleared before the picker opens, so an empty value afterwards
            ' means the user chose nothing.
            ArmazenaCodigoCardapio = ""
            TelaCardapio(1, "Cardápio", True, UsarCLS.TemWEB, "")

            If ArmazenaCodigoCardapio <> "" Then
                ' The code must be set before the name, because setting the code fires
                ' TextChanged, which clears the name box.
                txtCodigo.Text = ArmazenaCodigoCardapio
                txtNomeProduto.Text = ArmazenaProdutoCardapio
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click

        Try
            ' The file name joins the product name with the date and store tags from the last
            ' Filtrar. Excel export receives GridControl2, while the HTML and TXT exports below
            ' receive GridView1.
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoClienteProduto" & ArmzenaProdutoExporta & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click

        Try
            If GridView1.DataRowCount > 0 Then
                ' HTML export has the same empty-grid check and file name as the Excel export.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoClienteProduto" & ArmzenaProdutoExporta & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            ' TXT export passes an empty string and True as its last two arguments to
            ' ExportaRelatoriosTXT, unlike the other exports.
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoClienteProduto" & ArmzenaProdutoExporta & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
