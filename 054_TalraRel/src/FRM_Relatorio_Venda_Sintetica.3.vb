' Drives a synthetic sales report form: it fills the area, store model and subgroup pickers, runs
' a stored procedure for the chosen period and filters, and shows the result in a grid whose first
' row also feeds a printed summary footer. PageLoad prepares the filter controls and calls
' PopulaSubgrupo, which binds a checkable subgroup list to GridView5. Filtrar reads those controls
' and builds the procedure call. It then rebuilds the shared Table and DS_2 fields column by
' column through AddColunaDataSet, copies the returned rows into them and binds the result to
' GridControl1. CriaTodasColunas defines GridView2 columns through CriaColunaGrid, and the footer
' handler reads totals from GridView2 and writes them line by line with EscreverLinhaRelatorio.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Relatorio_Venda_Sintetica
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaracoes Globais"

#End Region

#Region "Rotinas"

    ''' <summary>
    ''' Prepares the filter controls and returns True only when both combo boxes load. A failed fill
    ''' returns False at once. An exception is logged and falls through to the Boolean default,
    ''' False. The Finally restores the cursor on every path, including the early returns.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            'Rotina para carregar variavel de erro caso ocorra erro 
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Venda Sintética"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()
            ' The date editors are disabled while their values are assigned and enabled again
            ' right after.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' Converting the short date string back with CDate drops the time part, so both ends
            ' start at midnight of today; Filtrar later appends its own times of day to the editor
            ' text.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The UNION adds a row with a null code to the list. Filtrar only reads a value when
            ' the chosen index is above 0, so the first entry always sends 0.
            If Not FuncoesDados.PreencheComboBox(cbArea, "SELECT Codigo_Area Codigo, Desc_Area Sigla FROM Area_Loja " & _
                              "UNION SELECT null Codigo, '' Sigla FROM Area_Loja " & _
                              "ORDER BY Desc_Area ", "Sigla", "Codigo") Then Return False

            ' Same pattern for store models: the extra row has a null code and a null description,
            ' display member Sigla and value member Codigo.
            If Not FuncoesDados.PreencheComboBox(cbModelo, "SELECT Id_ModeloLoja Codigo, Descricao Sigla FROM Modelo_Loja " & _
                              "UNION SELECT null Codigo, null Sigla FROM Modelo_Loja " & _
                              "ORDER BY Descricao ", "Sigla", "Codigo") Then Return False

            ' Marcador False leaves every subgroup unchecked on first load.
            PopulaSubgrupo(False)
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Relatório de Vendas Sinética", False)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the subgroup picker from the distinct subgroup descriptions: each becomes a row
    ''' with a Boolean Marcar flag, all set to Marcador, and the table is bound to gcSubgrupo.
    ''' arraySelectedRows is emptied first and then refilled with one False per row shown in
    ''' GridView5, so its length follows the grid after each call.
    ''' </summary>
    Private Function PopulaSubgrupo(ByVal Marcador As Boolean)
        Dim DS_2 As New DataSet
        Dim DS As New DataSet
        Dim Comando As String
        Dim Coluna As DataColumn
        Dim Linha As DataRow
        Dim I As Integer
        Dim Tabela As New DataTable


        '---------------------------------
        'Limpa o array dos subgrupos
        '--------------------------------
        arraySelectedRows.Clear()

        ' Only rows whose Grupo is 'SUBGRUPO' are read; DISTINCT removes repeated descriptions and
        ' the list comes back sorted by description.
        Comando = "SELECT DISTINCT [Descrição] FROM [Grupo Subgrupo] WHERE [Grupo]= 'SUBGRUPO' ORDER BY [Descrição]"

        DS = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

        Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", Comando)

        ' Two columns: Boolean Marcar for the check box and String Subgrupo for the text. Filtrar
        ' reads both back through GridView5 by these exact names.
        Coluna = New DataColumn
        Coluna.ColumnName = "Marcar"
        Coluna.DataType = System.Type.GetType("System.Boolean")
        Tabela.Columns.Add(Coluna)

        Coluna = New DataColumn
        Coluna.ColumnName = "Subgrupo"
        Coluna.DataType = System.Type.GetType("System.String")
        Tabela.Columns.Add(Coluna)


        DS_2.Tables.Add(Tabela)

        ' One picker row per description returned; an empty result binds an empty two-column
        ' table.
        For I = 0 To (DS.Tables(0).Rows.Count - 1)
            Linha = DS_2.Tables(0).NewRow()
            Linha("Marcar") = Marcador
            Linha("Subgrupo") = DS.Tables(0).Rows.Item(I).Item("Descrição")
            DS_2.Tables(0).Rows.Add(Linha)
        Next

        gcSubgrupo.DataSource = DS_2.Tables(0)

        'Insere valor no array
        For I = 0 To GridView5.RowCount - 1
            ' Runs after binding, so RowCount already counts the new rows; with 12 subgroups the
            ' array holds 12 False entries at indexes 0 to 11.
            arraySelectedRows.Insert(I, False)
        Next

    End Function

    ''' <summary>
    ''' Clears the end date text and deselects both combo boxes; any exception raised here is
    ''' discarded.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataFim.Text = ""
            txtDataFim.Text = ""
            cbArea.SelectedIndex = -1
            cbModelo.SelectedIndex = -1
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Adds the six GridView2 columns in order and returns False at the first one CriaColunaGrid
    ''' cannot add; columns added before it stay in the grid. Every column is read-only,
    ''' unfocusable, not sortable, not grouped at start and has no summary. All but the first are
    ''' right-aligned with the n2 format, which shows two decimals, e.g. 1234.5 as 1,234.50 under an
    ''' English culture.
    ''' </summary>
    Private Function CriaTodasColunas() As Boolean
        Try
            If Not CriaColunaGrid("Subgrupo", "Col_subgrupo", "Subgrupo", DevExpress.Utils.HorzAlignment.Near, DevExpress.Utils.HorzAlignment.Near, True, True, DevExpress.Utils.DefaultBoolean.False, False, False, True, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.FormatType.None, "", 165, -1, DevExpress.Data.SummaryItemType.None) Then
                Return False
            End If

            If Not CriaColunaGrid("Nome Produto", "Col_NomeProduto", "Descrição", DevExpress.Utils.HorzAlignment.Far, DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.False, False, False, True, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.FormatType.Numeric, "n2", 56, -1, DevExpress.Data.SummaryItemType.None) Then
                Return False
            End If

            If Not CriaColunaGrid("Preco", "Col_Preco", "Vlr. Unit.", DevExpress.Utils.HorzAlignment.Far, DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.False, False, False, True, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.FormatType.Numeric, "n2", 56, -1, DevExpress.Data.SummaryItemType.None) Then
                Return False
            End If

            If Not CriaColunaGrid("Desconto", "Col_Desconto", "Desconto", DevExpress.Utils.HorzAlignment.Far, DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.False, False, False, True, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.FormatType.Numeric, "n2", 60, -1, DevExpress.Data.SummaryItemType.None) Then
                Return False
            End If

            If Not CriaColunaGrid("VlrTotal", "Col_VlrTotal", "Total", DevExpress.Utils.HorzAlignment.Far, DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.False, False, False, True, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.FormatType.Numeric, "n2", 60, -1, DevExpress.Data.SummaryItemType.None) Then
                Return False
            End If

            If Not CriaColunaGrid("PercentualVendas", "Col_PercentualVenda", "% Vendas", DevExpress.Utils.HorzAlignment.Far, DevExpress.Utils.HorzAlignment.Far, True, True, DevExpress.Utils.DefaultBoolean.False, False, False, True, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.FormatType.Numeric, "n2", 60, -1, DevExpress.Data.SummaryItemType.None) Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Relatório de Vendas Sinética", False)
        End Try
    End Function

    ''' <summary>
    ''' Runs the report for the chosen period, area, model and checked subgroups and binds the rows
    ''' to GridControl1. Returns True only when the data loads. An invalid period focuses the start
    ''' date and exits with the default False. An exception is logged and also returns False. The
    ''' Finally hides the wait label and restores the cursor on every path.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim DataInicio As String
        Dim DataFinal As String
        Dim Comando As String
        Dim ds As DataSet
        Dim I As Integer
        Try
            'verifica se o periodo é valido
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                txtDataInicio.Focus()
                Exit Function
            Else
                Dim Area As Integer
                Dim Modelo As Integer
                Dim LCategorias As String

                LCategorias = ""

                Me.Cursor = Cursors.WaitCursor
                lblAguarde.Visible = True
                ' DoEvents lets the wait cursor and label paint before the blocking query runs.
                Application.DoEvents()

                'caso seja uma nova consulta apaga os dados antigos
                DS_2 = New DataSet
                ' DS_2 and Table are replaced before any column is added, because AddColunaDataSet
                ' adds to Me.Table; reusing the old table would add the same column names again
                ' and raise a duplicate name exception.
                Table = New DataTable

                'Limpa Dados
                GridControl1.DataSource = Nothing
                ds = New DataSet
                ' The start gets 00:00:00 and the end 23:59:59, so a period with start and end
                ' both today covers that whole day.
                DataInicio = Formata_DataHora_Dados_ST(txtDataInicio.Text + " 00:00:00", "-")
                DataFinal = Formata_DataHora_Dados_ST(txtDataFim.Text + " 23:59:59", "-")

                ' Area and Modelo start at 0 and take the selected value only when the list has
                ' items and an entry past index 0 is chosen; otherwise 0 is sent to the procedure.
                If cbArea.Items.Count > 0 Then
                    If cbArea.SelectedIndex > 0 Then
                        Area = cbArea.SelectedValue
                    End If
                End If

                If cbModelo.Items.Count > 0 Then
                    If cbModelo.SelectedIndex > 0 Then
                        Modelo = cbModelo.SelectedValue
                    End If
                End If


                'Verifica quais grupos foram selecionados pelo usuario
                For I = 0 To (GridView5.DataRowCount - 1)
                    ' A checked box shows the display text Checked, so only marked subgroups are
                    ' collected.
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        ' Builds one SQL literal holding a quoted list. Checking A then B gives
                        ' '''A'',''B''' once the closing quote below is added, and SQL reads that
                        ' as the text 'A','B'. An apostrophe inside a name is turned into four
                        ' quotes here, so it reaches the procedure doubled.
                        LCategorias = LCategorias + IIf((LCategorias = ""), ("'''"), (",''")) + Replace(GridView5.GetRowCellDisplayText(I, "Subgrupo"), "'", "''''") + "''"
                    End If

                Next

                ' Arguments go in the order start, end, model, area, subgroup list. With nothing
                ' checked the last one is an empty literal; otherwise the appended quote closes
                ' the literal opened in the loop.
                Comando = "EXEC  [Relatorio_Venda_Sintetica] " + DataInicio + ", " + DataFinal + ", " & Modelo & ", " & Area & ", " & IIf((LCategorias = ""), ("''"), (LCategorias & "'"))
                ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

                Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", Comando)

                ' Code 2 makes the two text columns String and code 1 makes every value column
                ' Decimal. The copy loop below reads each source column by the same name, so these
                ' names must match the procedure's result.
                AddColunaDataSet("SubGrupo", 2)
                AddColunaDataSet("Nome Produto", 2)
                AddColunaDataSet("QTDEVENDAPRODUTO", 1)
                AddColunaDataSet("PRECOPRODUTO", 1)
                AddColunaDataSet("DESCONTOPRODUTO", 1)
                AddColunaDataSet("VLRTOTALPRODUTO", 1)
                AddColunaDataSet("PERCENTUALVENDAS", 1)
                AddColunaDataSet("QTDEVENDA", 1)
                AddColunaDataSet("TOTALVENDA", 1)
                AddColunaDataSet("TICKETMEDIOVENDA", 1)
                AddColunaDataSet("TOTALATENDIMENTO", 1)
                AddColunaDataSet("VOLUME", 1)
                AddColunaDataSet("VOLUMEVENDACANCELADA", 1)
                AddColunaDataSet("TOTALVENDACANCELADA", 1)
                AddColunaDataSet("MEDIAATENDIMENTODIA", 1)
                AddColunaDataSet("ABERTURAGAVETA", 1)
                AddColunaDataSet("TOTALGERALVENDA", 1)
                AddColunaDataSet("DESPESA", 1)
                AddColunaDataSet("DIFERENCA", 1)

                ' Table joins DS_2 only after all its columns exist. Each returned row is then
                ' copied field by field, so a result lacking one of these columns raises an
                ' exception that is logged and leaves the grid unbound.
                DS_2.Tables.Add(Me.Table)
                For I = 0 To (ds.Tables(0).Rows.Count - 1)
                    Dim DR_2 As DataRow = DS_2.Tables(0).NewRow()
                    DR_2.Item("SubGrupo") = ds.Tables(0).Rows(I).Item("SubGrupo")
                    DR_2.Item("Nome Produto") = ds.Tables(0).Rows(I).Item("Nome Produto")
                    DR_2.Item("QTDEVENDAPRODUTO") = ds.Tables(0).Rows(I).Item("QTDEVENDAPRODUTO")
                    DR_2.Item("PRECOPRODUTO") = ds.Tables(0).Rows(I).Item("PRECOPRODUTO")
                    DR_2.Item("DESCONTOPRODUTO") = ds.Tables(0).Rows(I).Item("DESCONTOPRODUTO")
                    DR_2.Item("VLRTOTALPRODUTO") = ds.Tables(0).Rows(I).Item("VLRTOTALPRODUTO")
                    DR_2.Item("PERCENTUALVENDAS") = ds.Tables(0).Rows(I).Item("PERCENTUALVENDAS")
                    DR_2.Item("QTDEVENDA") = ds.Tables(0).Rows(I).Item("QTDEVENDA")
                    DR_2.Item("TOTALVENDA") = ds.Tables(0).Rows(I).Item("TOTALVENDA")
                    DR_2.Item("VOLUME") = ds.Tables(0).Rows(I).Item("VOLUME")
                    DR_2.Item("TICKETMEDIOVENDA") = ds.Tables(0).Rows(I).Item("TICKETMEDIOVENDA")
                    DR_2.Item("TOTALATENDIMENTO") = ds.Tables(0).Rows(I).Item("TOTALATENDIMENTO")
                    DR_2.Item("TICKETMEDIOVENDA") = ds.Tables(0).Rows(I).Item("TICKETMEDIOVENDA")
                    DR_2.Item("VOLUMEVENDACANCELADA") = ds.Tables(0).Rows(I).Item("VOLUMEVENDACANCELADA")
                    DR_2.Item("TOTALVENDACANCELADA") = ds.Tables(0).Rows(I).Item("TOTALVENDACANCELADA")
                    DR_2.Item("MEDIAATENDIMENTODIA") = ds.Tables(0).Rows(I).Item("MEDIAATENDIMENTODIA")
                    DR_2.Item("ABERTURAGAVETA") = ds.Tables(0).Rows(I).Item("ABERTURAGAVETA")
                    DR_2.Item("TOTALGERALVENDA") = ds.Tables(0).Rows(I).Item("TOTALGERALVENDA")
                    DR_2.Item("DIFERENCA") = ds.Tables(0).Rows(I).Item("DIFERENCA")
                    DR_2.Item("DESPESA") = ds.Tables(0).Rows(I).Item("DESPESA")

                    DS_2.Tables(0).Rows.Add(DR_2)
                Next I


                ' Binding here fills GridView2, which is read straight after to detect an empty
                ' result.
                GridControl1.DataSource = DS_2.Tables(0)

                ' With no rows the user is told and focus returns to the start date, but the
                ' function still returns True.
                If GridView2.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                    txtDataInicio.Focus()
                End If

                Filtrar = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Relatório de Vendas Sinética", False)
        Finally
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
            Application.DoEvents()
        End Try
    End Function

    ''' <summary>
    ''' Prints the summary block from the first GridView2 row only, since the loop runs once with i
    ''' = 0. Each line right-aligns the label to end at character 75, adds one space and
    ''' right-aligns the value in 24 characters. That makes 100 characters, the width of the dashed
    ''' rule, and Courier New is fixed-width, so these character counts line up on paper. Espaco is
    ''' the running vertical offset that EscreverLinhaRelatorio advances.
    ''' </summary>
    Private Sub VendaSintetica_CreateReportFooterArea(sender As Object, e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim Espaco As Integer = 0
        Dim i As Integer = 0
        Dim Config As Integer = 0
        Dim fonte As Font = New Font("Courier New", 8, FontStyle.Bold)
        e.Graph.BackColor = Color.Transparent

        Dim Linha As String

        Dim LDescricao As String
        Dim LValor As String
        Dim LTexto As String

        ' 47 spaces put the six-letter title near the middle of the 100-character width.
        Linha = Space(47) + "RESUMO"

        EscreverLinhaRelatorio(e.Graph, Linha, fonte, Espaco)

        EscreverLinhaRelatorio(e.Graph, New String("-", 100), fonte, Espaco)

        For i = 0 To 0
            LValor = GridView2.GetRowCellDisplayText(i, "TOTALATENDIMENTO")
            LDescricao = "TOTAL DE ATENDIMENTOS:"
            ' TOTAL DE ATENDIMENTOS: has 22 characters, so 53 spaces precede it. A 5-character
            ' value such as 1.234 gets 19 spaces before it, so the line ends at column 100.
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "TICKETMEDIOVENDA")
            LDescricao = "TICKET MÉDIO TOTAL:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "VOLUME")
            LDescricao = "VOLUMES:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "TOTALVENDACANCELADA")
            LDescricao = "QTDE. VENDAS CANCELADAS:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "VOLUMEVENDACANCELADA")
            LDescricao = "VOLUME DE VENDAS CANCELADAS:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "MEDIAATENDIMENTODIA")
            LDescricao = "ATENDIMETOS DIA:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "ABERTURAGAVETA")
            LDescricao = "ABERTURA DE GAVETA:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "DIFERENCA")
            LDescricao = "DIFERENÇA:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "TOTALGERALVENDA")
            LDescricao = "TOTAL VENDIDO:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
            LValor = GridView2.GetRowCellDisplayText(i, "DESPESA")
            LDescricao = "DESPESAS:"
            LTexto = Space(75 - LDescricao.Length) + LDescricao + Space(1) + Space(24 - LValor.Length) + LValor
            EscreverLinhaRelatorio(e.Graph, LTexto, fonte, Espaco)
        Next

    End Sub

    ''' <summary>
    ''' Appends a column named Coluna to the shared Table, mapping Tipo 1 to Decimal, 2 to String, 3
    ''' to Boolean and 4 to DateTime. Any other code keeps the DataColumn default type, String.
    ''' Returns True once added; a failure such as a repeated name is logged and returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Try
            Dim Dt As New DataColumn
            Dt.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    Dt.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    Dt.DataType = System.Type.GetType("System.String")
                Case 3
                    Dt.DataType = System.Type.GetType("System.Boolean")
                Case 4
                    Dt.DataType = System.Type.GetType("System.DateTime")
            End Select
            Table.Columns.Add(Dt)
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Relatório de Vendas Sinética", False)
        End Try
    End Function

    ''' <summary>
    ''' Adds one column to GridView2, copies every argument onto it and returns True; an exception
    ''' is logged and gives False. FieldName ties the column to the data source field of the same
    ''' name. The summary item is fixed to that field with two decimals, and SummaryItemType.None
    ''' shows no summary at all.
    ''' </summary>
    Private Function CriaColunaGrid(ByVal Campo As String, ByVal Coluna As String, ByVal Caption As String, ByVal HAlignmentCell As DevExpress.Utils.HorzAlignment, ByVal HAlignmentHeader As DevExpress.Utils.HorzAlignment, ByVal ReadyyOnly As Boolean, ByVal AllowMove As Boolean, ByVal AllowSort As DevExpress.Utils.DefaultBoolean, ByVal AllowEdit As Boolean, ByVal AllowFocus As Boolean, ByVal AllowFilter As Boolean, ByVal AllowGroup As DevExpress.Utils.DefaultBoolean, ByVal FormatType As DevExpress.Utils.FormatType, ByVal FormatString As String, ByVal Tamanho As Integer, ByVal GroupIndex As Integer, ByVal SummaryType As DevExpress.Data.SummaryItemType) As Boolean
        Try
            Dim NewColumn As DevExpress.XtraGrid.Columns.GridColumn = Me.GridView2.Columns.Add
            NewColumn.FieldName = Campo
            NewColumn.Name = Coluna
            NewColumn.Caption = Caption
            NewColumn.AppearanceCell.Options.UseTextOptions = True
            NewColumn.AppearanceCell.TextOptions.HAlignment = HAlignmentCell
            NewColumn.AppearanceHeader.Options.UseTextOptions = True
            NewColumn.AppearanceHeader.TextOptions.HAlignment = HAlignmentHeader
            NewColumn.OptionsColumn.ReadOnly = ReadyyOnly
            NewColumn.OptionsColumn.AllowMove = AllowMove
            NewColumn.OptionsColumn.AllowSort = AllowSort
            NewColumn.OptionsColumn.AllowEdit = AllowEdit
            NewColumn.OptionsColumn.AllowFocus = AllowFocus
            NewColumn.OptionsFilter.AllowFilter = AllowFilter
            NewColumn.OptionsColumn.AllowGroup = AllowGroup
            NewColumn.DisplayFormat.FormatType = FormatType
            NewColumn.DisplayFormat.FormatString = FormatString
            ' GroupIndex -1 keeps the column out of grouping; 0 or above would group the grid by
            ' it at that level.
            NewColumn.GroupIndex = GroupIndex
            NewColumn.Width = Tamanho
            NewColumn.Visible = True
            NewColumn.SummaryItem.SummaryType = SummaryType
            NewColumn.SummaryItem.FieldName = Campo
            NewColumn.SummaryItem.DisplayFormat = "{0:n2}"
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Relatório de Vendas Sinética", False)
        End Try
    End Function

    ''' <summary>
    ''' Draws one line across the full printable width at offset y, one font height tall, then moves
    ''' y down by that height. Consecutive calls that share the same ByRef counter therefore stack
    ''' lines without overlap.
    ''' </summary>
    Private Sub EscreverLinhaRelatorio(gr As DevExpress.XtraPrinting.BrickGraphics, texto As String, fonte As Font, ByRef y As Integer)
        gr.Font = fonte
        gr.DrawString(texto, Color.Black, (New RectangleF(0, y, gr.ClientPageSize.Width, gr.Font.Height)), DevExpress.XtraPrinting.BorderSide.None)
        y = y + gr.Font.Height
    End Sub

#End Region

End Class
