' Shows a window that totals how much of one chosen product each customer consumed over a date
' range in one or more stores, then lets the user print or export the result. On load the date
' fields are reset, the store grid is filled only when the multi-store license is on, and every
' store row is set to the same checked state. The product is picked either by typing a code and
' pressing Enter or from the menu picker, and either route fills the product name that filtering
' requires. Filtering builds a stored-procedure call from the dates, the product code and the
' checked stores, and it loads the result grid. It also saves product, date and store tags in form
' fields, and the print title and every export file name are built from those tags, so a filter
' must run first.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Relatorio_Consumo_Clientes_Produto

#Region "Variaveis"

    ''' <summary>
    ''' True only until the first Paint, so the date field gets the initial focus once and later
    ''' repaints leave the focus alone.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' Value that the next MarcandoGradeLoja call writes into every store row. It starts False, so
    ''' the call made during load leaves all stores unchecked and flips the button to check them all
    ''' next time.
    ''' </summary>
    Private ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so each right-click in the store grid does the
    ''' opposite of the previous one.
    ''' </summary>
    Private ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store condition on the C alias, built by Filtrar and passed to the procedure as a quoted
    ''' text argument.
    ''' </summary>
    Private SelecaoLojaC As String = ""
    Private SelecaoLoja As String = ""
    ''' <summary>
    ''' File-name tags filled by Filtrar and later reused by printing and exporting. They stay
    ''' Nothing until a filter has run.
    ''' </summary>
    Private ArmazenaDataExporta As String
    Private ArmazenaLojaExporta As String
    Private ArmzenaProdutoExporta As String


#End Region

#Region "Funcoes e Rotinas"

    ''' <summary>
    ''' Registers the custom skin assembly before anything is drawn. If PageLoad reports a failure,
    ''' the form closes at once instead of showing half-initialized controls.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns True only when every setup step ran without an exception. On an exception the error
    ''' is shown and logged, and False makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Consumo Clientes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"


            '//---------------------------------
            '//LIMPA COMPONENTES NA TELA
            LimpaTxtTela()
            '//---------------------------------
            '//CARREGAR DADOS DE CONFIGURACAO DA
            '//ABERTURA DA TELA
            Cursor = Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Without the multi-store license the store panel is hidden and Filtrar uses the
            ' configured store, so the store grid stays empty.
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Runs after the grid is loaded so the checked state reaches every store row.
            MarcandoGradeLoja()

            '//---------------------------------

            Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Resets both dates to today and clears the product fields.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try

            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

            txtCodigo.Text = ""
            txtNomeProduto.Text = ""

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks the inputs, builds the store condition and the procedure call, and loads
    ''' GridControl2. Returns True only when the grid loaded without error, even if no rows came
    ''' back. Each early exit shows a message and moves the focus to the field that must be
    ''' corrected.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False
        Dim OK As Boolean
        Dim SelectSQL As String
        Dim DataU As String
        Dim DataD As String
        Dim i As Integer
        Try

            '//CRITICA DATAS
            OK = FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text)
            If OK = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' The name is filled only by a successful code lookup or the picker, and any edit of
            ' the code clears it, so this also rejects a code that was never looked up.
            If txtNomeProduto.Text = "" Then
                FuncoesDados.MontaMsgBox("Escolha um produto !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' Cleared on each run so checks from an earlier filter do not carry over.
            SelecaoLojaC = ""
            SelecaoLoja = ""
            Cursor = Cursors.WaitCursor

            lblAguarde.Visible = True
            ' Lets the "please wait" label paint before the blocking database call.
            Application.DoEvents()


            If FuncoesDados.Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " & ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                ' Builds an OR chain from the checked rows. For example, with stores 1 and 3
                ' checked it gives "(C.Loja = 1 OR C.Loja = 3" and a store tag of "LJ01-03". The
                ' closing parenthesis is added after the loop.
                For i = 0 To GridView5.DataRowCount - 1
                    ' The checkbox column is read by its display text, so only rows that show
                    ' "Checked" count.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' An empty condition here means that no store row was checked.
            If SelecaoLojaC = "" Then
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            ArmzenaProdutoExporta = txtNomeProduto.Text
            ' Removes the slashes from both dates, so a start of dd/mm/yyyy and an end of
            ' dd/mm/yyyy give "DTddmmyyyyaddmmyyyy".
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' Despite its name, this holds the product code from txtCodigo and is sent as the
            ' product argument.
            Dim CodigoCliente As String = txtCodigo.Text


            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
            DataD = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            DataU = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            SelectSQL = "SELECT Clientes.[Tipo], C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], C.[Loja Cliente], SUM(C.[Quantidade]) AS 'Quantidade', SUM(C.[Quantidade] * C.[Preço]) AS 'Valor', Clientes.[Bairro]"
            SelectSQL = SelectSQL & " FROM Produto C LEFT OUTER JOIN"
            SelectSQL = SelectSQL & " Clientes ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.[Loja Cliente] = Clientes.Loja"
            SelectSQL = SelectSQL & " WHERE C.[Data Caixa] >= " & DataD & " AND C.[Data Caixa] <= " & DataU & " AND " & SelecaoLojaC

            SelectSQL = SelectSQL & " AND C.[Código Produto]= " & FuncoesDados.Formata_Numerico_Dados(CodigoCliente)

            'GROUP BY
            SelectSQL = SelectSQL & " GROUP BY C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], C.[Loja Cliente], Clientes.[Tipo], Clientes.[Bairro]"


            ' The grid is loaded from this procedure call, which passes the two formatted dates,
            ' the numeric product code and the store condition as a quoted string.
            SelectSQL = "EXEC [Proc_Rel_33_ConsumoCliente] " & DataD & "," & DataU & "," & FuncoesDados.Formata_Numerico_Dados(CodigoCliente) & ",'" & SelecaoLojaC & "'"

            ' Writes the final command text to a file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SelectSQL)

            '//---------------------------------
            '//CARREGA A GRADE
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl2, SelectSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade!", 2, Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is reported but still counts as success.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            Filtrar = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Escape clears the fields and closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            LimpaTxtTela()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Keeps every group open after the user regroups the result grid.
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

    ''' <summary>
    ''' Builds a print preview of GridControl2 with a title, a page-number footer and 5-unit
    ''' margins. Returns False when the grid is empty or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean

        PrintRelatorioFRM = False

        Dim link As DevExpress.XtraPrinting.PrintableComponentLink
        Dim Rodape As PageHeaderFooter
        Dim areaRodape As PageFooterArea

        Try

            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            ' Each call creates its own printing system, and the Finally block disposes it.
            link = New PrintableComponentLink(New PrintingSystem())
            link.Component = GridControl2

            If FuncoesDados.Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Consumo de Clientes - Produto: " & ArmzenaProdutoExporta
            Else
                ' Turns the store tag into readable text, so "LJ01-03" is shown as " Loja:01-03"
                ' after the product name.
                FuncoesDados.TituloRelatorio = "Consumo de Clientes - Produto: " & ArmzenaProdutoExporta & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The shared title and picture are assigned before CreateDocument, because that call
            ' raises the header event.
            AddHandler link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea


            areaRodape = New PageFooterArea()
            areaRodape.Content.Add("Página [Page #] of [Pages #]")
            areaRodape.LineAlignment = BrickAlignment.Near
            ' Only a footer area is given, so the page header comes from the marginal-header
            ' handler alone.
            Rodape = New PageHeaderFooter(Nothing, areaRodape)

            FuncoesDados.Figura = PictureBox1.Image

            link.PageHeaderFooter = Rodape
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5

            link.CreateDocument()
            ' The preview dialog is modal, so the link is disposed only after the user closes it.
            link.ShowPreviewDialog()

            PrintRelatorioFRM = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
            ' The link stays Nothing when the method exits early on an empty grid, so it is
            ' checked before it is disposed.
            If link IsNot Nothing Then
                If link.PrintingSystem IsNot Nothing Then link.PrintingSystem.Dispose()
                link.Dispose()
            End If
        End Try


    End Function

    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            If AberturaTela = True Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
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
    ''' Writes the current flag value into every store row, then inverts the flag and the button
    ''' caption. The caption therefore always describes the next click: "Desmarca Todas" after
    ''' checking all, and "Marca Todas" after clearing all.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim Total As Integer

            For Total = 0 To GridView5.DataRowCount - 1 'Carregando o loop para marcar as checkbox
                GridView5.SetRowCellValue(Total, "Marcar", ArmazenaMarcado)
            Next Total

            If ArmazenaMarcado = True Then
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
    ''' A right-click toggles between collapsing and expanding all store groups, and any other
    ''' button is ignored.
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
    ''' Any edit of the code makes the shown name stale, so the name is cleared until the next
    ''' lookup or picker choice.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            txtNomeProduto.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                EnterCodigo()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the product name for the typed code with the configured store as the second
    ''' argument. Returns True only when a non-empty name comes back and has been placed in
    ''' txtNomeProduto. An empty code or a failed query returns False without a message.
    ''' </summary>
    Private Function EnterCodigo() As Boolean


        EnterCodigo = False
        Dim ok As Boolean

        Try

            If txtCodigo.Text = "" Then
                EnterCodigo = False
                Exit Function
            End If

            ok = FuncoesDados.ComCLS.ProcuraCampoBD1("Nome Produto", Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text) & "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), False, True)
            If ok = False Then
                EnterCodigo = False
                Exit Function
            End If

            ' A query that succeeds but returns no name is treated as an unknown product.
            If FuncoesDados.ComCLS.Retorno1 = "" Then
                FuncoesDados.MontaMsgBox("Produto nao encontrado !", 2, Config.paf_nome)
                Exit Function
            End If

            txtNomeProduto.Text = FuncoesDados.ComCLS.Retorno1
            EnterCodigo = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Clears the shared picker code first, so a value left from an earlier use is not taken as a
    ''' new choice.
    ''' </summary>
    Private Sub EscolheProduto()

        Try

            FuncoesDados.ArmazenaCodigoCardapio = ""
            FuncoesDados.TelaCardapio(1, "Cardápio", True, Config.TemWEB, "", False, "", 0, False)

            If FuncoesDados.ArmazenaCodigoCardapio <> "" Then
                ' The code is set before the name because setting the code fires TextChanged,
                ' which clears the name.
                txtCodigo.Text = FuncoesDados.ArmazenaCodigoCardapio
                txtNomeProduto.Text = FuncoesDados.ArmazenaProdutoCardapio
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuEscolheProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEscolheProduto.ItemClick
        Try
            EscolheProduto()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The file name joins the product, date and store tags from the last filter, for example
    ''' "RLTConsumoClienteProduto" + name + "DT…a…" + "LJ01-03" + ".xls". The grid holds rows only
    ''' after a filter, so those tags are set here.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try
            If GridView1.DataRowCount > 0 Then

                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoClienteProduto" & ArmzenaProdutoExporta & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuExportaHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTML.ItemClick

        Try
            If GridView1.DataRowCount > 0 Then

                ' The HTML export takes the view rather than the control, and it uses the same
                ' tag-based file name.
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoClienteProduto" & ArmzenaProdutoExporta & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")

            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try

            If GridView1.DataRowCount > 0 Then
                ' The text export also takes the view and uses the same tags, with an empty string
                ' and True as its last two arguments.
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsumoClienteProduto" & ArmzenaProdutoExporta & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
