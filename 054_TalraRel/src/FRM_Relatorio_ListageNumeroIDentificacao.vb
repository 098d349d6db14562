' Lists items that carry an identification number, with each item's status shown as text and its
' last update date, and lets the user print or export that list. Filtrar builds a SQL query for
' the configured store and has CarregaGridTotalLocal fill GridControl2. PreparaDataset instead
' builds a typed in-memory table from a simpler query and binds that to the grid. Printing and the
' Excel, HTML and text exports all work from whatever the grid currently holds, and each refuses
' when it has no rows. ArmazenaLojaExporta is added to the export file names and, under a
' multi-store license, to the printed title.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FuncoesDados
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraBars


Public Class FRM_Relatorio_ListageNumeroIDentificacao

    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' Both objects are created anew on every PreparaDataset call, so rows from an earlier call
    ''' never carry over.
    ''' </summary>
    Dim DataSET_Terminais As DataSet
    Dim DataTABLE_Terminais As DataTable
    ''' <summary>
    ''' Kept at class level and overwritten by each AdicionaValorColuna call, so after a load it
    ''' holds the last row added.
    ''' </summary>
    Dim ItemDataRow As DataRow
    Dim TotalColunas As Integer
    Dim Comprimento As Decimal
    Dim strTituloFormulario As String
    ''' <summary>
    ''' Appended to every export file name, and in the print title has "LJ" replaced by " Loja:".
    ''' </summary>
    Dim ArmazenaLojaExporta As String

    ''' <summary>
    ''' Builds an in-memory table and binds it to the grid. It returns False when the catch block
    ''' ran.
    ''' </summary>
    Public Function PreparaDataset() As Boolean
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Preenche os objetos do DataSet
        '/////////////////////////////////////////////////////////////
        PreparaDataset = False
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()


        DataSET_Terminais = New DataSet
        DataTABLE_Terminais = New DataTable

        ' Acts on the freshly created, still empty set, so it has nothing to remove here.
        DataSET_Terminais.Tables.Clear()

        DataTABLE_Terminais.TableName = "ProdutoIdentificacao"
        ' Column order must match the query's column order (status code, status text,
        ' identification, date), because AdicionaValorColuna copies rows by position through
        ' ItemArray.
        AdicionaColuna(DataTABLE_Terminais, "Status", 1)
        AdicionaColuna(DataTABLE_Terminais, "Descrição", 2)
        AdicionaColuna(DataTABLE_Terminais, "Nº Identificação", 2)
        AdicionaColuna(DataTABLE_Terminais, "Dt. Atualização", 2)

        DataSET_Terminais.Tables.Add(DataTABLE_Terminais)

        Dim SQL As String
        Dim DT_TERMINAIS As New DataSet

        ' The CASE turns codes 0 to 4 into text; any other code, such as 7, or a NULL code matches
        ' no WHEN and becomes 'STATUS INVÁLIDO'.
        SQL = " SELECT COD_STATUS, " & _
          "CASE COD_STATUS " & _
          "  WHEN 0 THEN 'DISPONÍVEL' " & _
          "  WHEN 1 THEN 'EM TRÂNSITO' " & _
          "  WHEN 2 THEN 'HIGIENIZAÇÃO' " & _
          "  WHEN 3 THEN 'MANUTENÇÃO' " & _
          "  WHEN 4 THEN 'INATIVO' " & _
          "  ELSE 'STATUS INVÁLIDO' " & _
          "END AS [DES_STATUS], " & _
          "COD_IDENT, DT_ATUALIZACAO " & _
          " FROM [PRODUTO_NUMIDENT] " & _
          " ORDER BY DT_ATUALIZACAO "

        ' This call is outside the Try, so an exception raised here is not logged by this method
        ' and reaches the caller.
        DT_TERMINAIS = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, Config.TemWEB, True)

        Try
            Dim m As Integer
            For m = 0 To DT_TERMINAIS.Tables(0).Rows.Count - 1
                ' A NULL status code is passed as "0", which becomes the Integer 0 when it reaches
                ' AdicionaValorColuna's Status parameter.
                If IsDBNull(DT_TERMINAIS.Tables(0).Rows(m).Item(0)) = True Then
                    AdicionaValorColuna(DataSET_Terminais, DT_TERMINAIS.Tables(0).Rows(m), "0")
                Else
                    AdicionaValorColuna(DataSET_Terminais, DT_TERMINAIS.Tables(0).Rows(m), DT_TERMINAIS.Tables(0).Rows(m).Item(0))
                End If
            Next m

            GridControl2.DataSource = DataSET_Terminais.Tables(0)

            If DT_TERMINAIS IsNot Nothing Then
                DT_TERMINAIS.Dispose()
            End If

            PreparaDataset = True
        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me, "", False)
            GridControl2.DataSource = Nothing
        End Try

        ' Runs whether or not the Catch ran, so the wait label and cursor are always restored.
        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()

    End Function
    ''' <summary>
    ''' Adds one row to the first table of the DataSet: the query row's status, its text,
    ''' identification number and update date, in that order, with the status given.
    ''' </summary>
    Public Function AdicionaValorColuna(ByVal DataSet1 As DataSet, ByVal Linha As DataRow, ByVal Status As Integer)
        '/////////////////////////////////////////////////////////
        '// Objetivo..: Adicona valores a coluna
        '/////////////////////////////////////////////////////////
        ItemDataRow = DataSet1.Tables(0).NewRow
        ' Copies every value by position first; the Status column is then overwritten, so a NULL
        ' code from the query ends up stored as 0 in the Decimal column.
        ItemDataRow.ItemArray = Linha.ItemArray
        ItemDataRow.Item("Status") = Status

        DataSet1.Tables(0).Rows.Add(ItemDataRow)

    End Function
    ''' <summary>
    ''' Adds one named column whose type is chosen by Tipo, and returns True only when the column
    ''' was added.
    ''' </summary>
    Public Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        '/////////////////////////////////////////////////////////
        '// Objetivo..: Adiciona uma coluna ao DataSet
        '/////////////////////////////////////////////////////////

        Try
            AdicionaColuna = False

            Dim Coluna1 As New DataColumn()
            Coluna1.ColumnName = Coluna

            ' A Tipo outside 1 to 4 sets no type, so the column keeps DataColumn's default type,
            ' String.
            Select Case Tipo
                Case 1 : Coluna1.DataType = System.Type.GetType("System.Decimal")
                Case 2 : Coluna1.DataType = System.Type.GetType("System.String")
                Case 3 : Coluna1.DataType = System.Type.GetType("System.DateTime")
                Case 4 : Coluna1.DataType = System.Type.GetType("System.Boolean")
            End Select
            ' A name already in the table makes Add throw; the Catch logs it and the function
            ' returns False.
            Datatable1.Columns.Add(Coluna1)
            AdicionaColuna = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function
    ''' <summary>
    ''' Records the form title and program name in ClasseFuncoesGerais, then shows or hides the
    ''' store filter panel based on the license.
    ''' </summary>
    Private Function PageLoad() As Boolean
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Carregamento
        '/////////////////////////////////////////////////////////////
        PageLoad = False

        strTituloFormulario = "Listagem de Itens com Número de Identificação"

        Try
            ClasseFuncoesGerais.FormularioProgramaErro = strTituloFormulario
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Me.Cursor = Cursors.WaitCursor

            ' With a multi-store license the panel is left as it is; without one it is hidden.
            If Licenca_Multilojas = True Then
            Else
                OutlookPanelFiltro.Visible = False
            End If

            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function
    ''' <summary>
    ''' Loads the grid for the configured store and returns True only when the load succeeded, even
    ''' if it found no rows.
    ''' </summary>
    Private Function Filtrar() As Boolean
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Pesquisa Itens com Número de Identificação
        '/////////////////////////////////////////////////////////////
        Filtrar = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both store selections are cleared at the start of each search.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            Dim strComando As String = ""

            ' The inner join keeps only identified items that also have a row in ESTOQUE for the
            ' same product and store.
            strComando = " SELECT [PRODUTO_NUMIDENT].[Código Produto], [Nome Produto], " & _
                         "CASE COD_STATUS " & _
                         "  WHEN 0 THEN 'DISPONÍVEL' " & _
                         "  WHEN 1 THEN 'EM TRÂNSITO' " & _
                         "  WHEN 2 THEN 'HIGIENIZAÇÃO' " & _
                         "  WHEN 3 THEN 'MANUTENÇÃO' " & _
                         "  WHEN 4 THEN 'INATIVO' " & _
                         "  ELSE 'STATUS INVÁLIDO' " & _
                         "END AS [DES_STATUS], cod_ident, DT_ATUALIZACAO " & _
                         " FROM [PRODUTO_NUMIDENT] INNER JOIN " & _
                         "      [ESTOQUE] ON  [ESTOQUE].[Código Produto] = [PRODUTO_NUMIDENT].[Código Produto] AND " & _
                         "      [ESTOQUE].Loja = [PRODUTO_NUMIDENT].Loja "


            ' The store number is added straight into the SQL text; a ConfigLoja of 2 gives "WHERE
            ' [PRODUTO_NUMIDENT].Loja = 2".
            strComando = strComando & " WHERE [PRODUTO_NUMIDENT].Loja = " & ClasseFuncoesGerais.ConfigLoja

            strComando = strComando & " ORDER BY DT_ATUALIZACAO "

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Passes the finished command text and a fixed path to Grava_Arquivo_Texto before
            ' running the query.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", strComando)
            ' When the load fails, the label and cursor are restored and the function returns its
            ' initial False.
            If (CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, strComando, Config.TemWEB) = False) Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            ' An empty result still counts as success; the user only gets an information message.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
            End If

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

            Filtrar = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function
    ''' <summary>
    ''' Escape closes the form through FechaTela; any exception here is ignored without logging.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch Ex As Exception

        End Try
    End Sub
    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub
    ''' <summary>
    ''' Builds a DevExpress print document from GridControl2 and shows it in a modal preview;
    ''' returns True once the preview has been shown.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Dim ps As PrintingSystem = Nothing
        Try

            ' Leaving here still runs the Finally, which resets the cursor; ps is still Nothing at
            ' this point.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If


            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor ' indica progresso 

            ps = New PrintingSystem
            Dim link1 As New PrintableComponentLink(ps)
            link1.Component = GridControl2

            If Licenca_Multilojas = False Then
                FuncoesDados.TituloRelatorio = "Listagem de Itens com Número de Identificação"
            Else
                ' For example, a value of "LJ3" would add " Loja:3" to the end of the title.
                FuncoesDados.TituloRelatorio = "Listagem de Itens com Número de Identificação" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The title and image stored in FuncoesDados are set before CreateDocument, which is
            ' when this header event fires.
            AddHandler link1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim pfFooter As New PageFooterArea
            ' "[Page #]" and "[Pages #]" are placeholders that DevExpress fills with the current
            ' page number and the page count.
            pfFooter.Content.Add("Página [Page #] of [Pages #]")
            pfFooter.LineAlignment = BrickAlignment.Near
            ' Nothing is passed for the header part, so this object supplies only the page footer.
            Dim phfData As New PageHeaderFooter(Nothing, pfFooter)
            FuncoesDados.Figura = PictureBox1.Image

            link1.PageHeaderFooter = phfData
            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Right = 5
            link1.Margins.Left = 5
            link1.CreateDocument()
            ' The preview is modal, so the PrintingSystem is disposed in the Finally only after
            ' the user closes it.
            link1.ShowPreviewDialog()
            PrintRelatorioFRM = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            If ps IsNot Nothing Then
                ps.Dispose()
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Fecha Tela
        '/////////////////////////////////////////////////////////////
        Try
            FechaTela()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub FRM_Relatorio_ListageNumeroIDentificacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the skin assembly when the form loads.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Imprime relatório
        '/////////////////////////////////////////////////////////////
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Exporta Relatório para Excel
        '/////////////////////////////////////////////////////////////
        Try
            If GridView1.DataRowCount > 0 Then
                ' The Excel export receives the GridControl, while the HTML and text exports
                ' receive GridView1.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemItensComNumeroDeIdentificacao" & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Exporta Relatório para HTML
        '/////////////////////////////////////////////////////////////
        Try
            If GridView1.DataRowCount > 0 Then
                ' The file name is the fixed report name, plus ArmazenaLojaExporta, plus the
                ' extension, offered in the fixed reports folder.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemItensComNumeroDeIdentificacao" & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        '/////////////////////////////////////////////////////////////
        '// Objetivo..: Exporta Relatório para Txt
        '/////////////////////////////////////////////////////////////
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemItensComNumeroDeIdentificacao" & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
