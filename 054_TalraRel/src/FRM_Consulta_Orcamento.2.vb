' A quote lookup form that searches the current store's quotes, lets the user open one, print or
' e-mail it, and cancel several open ones at once. Buscar fills GridConsulta and rebuilds
' _SelectedRows with one False per result row. The unbound tick column and the cancel action both
' read _SelectedRows by data row index. Opening a quote loads it through ObterOrcamento into
' _OrcamentoSelecionado and closes the form, so the caller reads OrcamentoSelecionado afterwards.
' GerarRelatorio stores its quote in _OrcamentoRelatorio before building the document, because the
' header and footer handlers raised during CreateDocument draw from that field.
Imports System.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports ClassesDraveDex.Produto
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesDraveDex.PrintLabel
Imports System.Linq
Imports TalraRel.ConsultaComHistoricoAlteracoes
Imports TalraRel.MovimentacoesDeEstoqueHistorico

Partial Public Class FRM_Consulta_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads one quote and its items from the store database. ehDAV switches the lookup key from
    ''' quote number to DAV number. Returns Nothing when no quote matches.
    ''' </summary>
    Public Function ObterOrcamento(ByVal idOrcamento As Integer, ByVal codigoLoja As Integer, Optional ByVal ehDAV As Boolean = False, Optional ByVal servico As Boolean = False) As Orcamento
        Dim dtOrcamento As DataTable
        Dim objOrcamento As Orcamento = Nothing
        ' The procedure call is built as text, with each value passed through Formata_Texto_Dados
        ' before it is appended. For example, quote 15 at store 2 gives "Execute
        ' [ORCAMENTO_Listar] @ID_ORCAMENTO = " plus the formatted 15, then ", @LOJA = " plus the
        ' formatted 2.
        Dim sql As String = "Execute [ORCAMENTO_Listar] "

        If ehDAV Then
            sql = sql & "@ID_DAV = " & Formata_Texto_Dados(CStr(idOrcamento))
        Else
            sql = sql & "@ID_ORCAMENTO = " & Formata_Texto_Dados(CStr(idOrcamento))
        End If
        sql = sql & ", @LOJA = " & Formata_Texto_Dados(CStr(codigoLoja))

        dtOrcamento = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql, "", False)

        Dim row As DataRow
        Dim dtItens As DataTable
        Dim rowItem As DataRow
        Dim item As ItemOrcamento

        ' A Nothing table and an empty table are treated alike: objOrcamento keeps its initial
        ' Nothing, and that is what callers test for.
        If Not dtOrcamento Is Nothing AndAlso dtOrcamento.Rows.Count > 0 Then
            ' Only the first row is used, so any further rows are ignored.
            row = dtOrcamento.Rows(0)
            objOrcamento = New Orcamento()
            ' These columns are read without a DBNull check, so a null value in any of them makes
            ' the load throw.
            objOrcamento.Numero = Integer.Parse(CStr(row("ID_ORCAMENTO")))
            objOrcamento.CodigoLoja = Integer.Parse(CStr(row("Código Loja")))
            objOrcamento.CodigoCliente = Integer.Parse(CStr(row("Código Cliente")))
            ' The stored integer is cast straight to EstadoOrcamento without checking its range.
            objOrcamento.Estado = CType(Integer.Parse(CStr(row("ESTADO_ORCAMENTO"))), EstadoOrcamento)
            objOrcamento.Total = Decimal.Parse(CStr(row("TOTAL")))
            objOrcamento.SubTotal = Decimal.Parse(CStr(row("SUBTOTAL")))
            objOrcamento.Desconto = Decimal.Parse(CStr(row("DESCONTO")))
            objOrcamento.ValorEntrega = Decimal.Parse(CStr(row("VALOR_ENTREGA")))
            objOrcamento.NomeCliente = CStr(row("Nome Cliente"))
            If IsDBNull(row("DOCUMENTO_CLIENTE")) Then
                objOrcamento.DocumentoCliente = ""
            Else
                objOrcamento.DocumentoCliente = CStr(row("DOCUMENTO_CLIENTE"))
            End If
            objOrcamento.IdDAV = Integer.Parse(CStr(row("ID_DAV")))
            objOrcamento.ImpressoECF = CBool(row("FLG_ECF"))
            ' DataAlteracao and OperadorAlteracao stay unset on a quote that was never altered.
            If Not row("DTALTERACAO") Is DBNull.Value Then
                objOrcamento.DataAlteracao = Date.Parse(CStr(row("DTALTERACAO")))
                objOrcamento.OperadorAlteracao = CStr(row("OPERADOR_ALT"))
            End If
            objOrcamento.DataCadastro = Date.Parse(CStr(row("DTCADASTRO")))
            objOrcamento.OperadorCadastro = CStr(row("OPERADOR_CAD"))
            If Not row("GuidVenda") Is DBNull.Value Then
                objOrcamento.GuidVenda = CType(row("GuidVenda"), Guid)
            End If

            ' Itens is created before the items query, so a quote with no items comes back with an
            ' empty list rather than Nothing.
            objOrcamento.Itens = New ArrayList()

            sql = "Execute [ITEM_ORCAMENTO_Listar] "
            ' Items are fetched by the quote number read from the row, not by idOrcamento. When
            ' ehDAV is set, idOrcamento holds the DAV number, so using it here would load the
            ' wrong items.
            sql = sql & "@ID_ORCAMENTO = " & Formata_Texto_Dados(CStr(objOrcamento.Numero))
            sql = sql & ", @LOJA = " & Formata_Texto_Dados(CStr(objOrcamento.CodigoLoja))
            ' Service quotes ask the procedure for service items as well and pass NULL for the
            ' cancelled-text option.
            If servico Then
                sql &= ", @MOSTRA_TEXTO_CANCELADO = NULL, @MOSTRA_SERVICO = 1"
            End If

            dtItens = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql, "", False)

            ' Each item row becomes one ItemOrcamento, added in the order the procedure returns
            ' them. Operador, TipoNota, DescontoSocioTorcedor and GuidVenda keep their default
            ' values when the column is null.
            For Each rowItem In dtItens.Rows
                item = New ItemOrcamento()
                item.CodigoProduto = CDbl(rowItem("Código Produto"))
                item.DataAlteracao = CDate(rowItem("DT_ALTERACAO"))
                item.NomeProduto = CStr(rowItem("Nome Produto"))
                If Not IsDBNull(rowItem("OPERADOR")) Then
                    item.Operador = CStr(rowItem("OPERADOR"))
                End If
                item.Preco = CDec(rowItem("PRECO"))
                item.Quantidade = CDbl(rowItem("QUANTIDADE"))
                item.Sequencial = CInt(rowItem("SEQ_ITEM_ORCAMENTO"))
                If Not IsDBNull(rowItem("ID_TIPO_NOTA")) Then
                    item.TipoNota = CType(CInt(rowItem("ID_TIPO_NOTA")), TipoNota)
                End If
                item.ValorDesconto = CDec(rowItem("DESCONTO"))
                If Not IsDBNull(rowItem("DescontoSocioTorcedor")) Then
                    item.DescontoSocioTorcedor = CDec(rowItem("DescontoSocioTorcedor"))
                End If
                ' CANCELADO is kept as text, not converted to a flag.
                item.Cancelado = CStr(rowItem("CANCELADO"))
                item.BaixaOnLine = CBool(rowItem("ESTOQUE ONLINE"))
                If Not rowItem("GuidVenda") Is DBNull.Value Then
                    item.GuidVenda = CType(rowItem("GuidVenda"), Guid)
                End If
                objOrcamento.Itens.Add(item)
            Next
        End If

        Return objOrcamento
    End Function

    Private Sub GridConsulta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridConsulta.Click

    End Sub

    Private Sub GridOrcamentos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridOrcamentos.Click
        ' The handler is called with Nothing for sender and args, so it must not depend on either.
        btnMenuVisualizar_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The tick-box column is unbound, and its values live in _SelectedRows, indexed by the data
    ''' source row index rather than the visible row.
    ''' </summary>
    Private Sub GridOrcamentos_CustomUnboundColumnData(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridOrcamentos.CustomUnboundColumnData
        ' The tick column is recognised by its Name. The get and set branches are separate checks
        ' because the grid raises this event once for each direction.
        If e.Column.Name = "ColCheckBox" Then
            If (e.IsGetData) Then
                Try
                    ' A missing list or an index past its end shows the row as unticked instead of
                    ' raising.
                    e.Value = _SelectedRows(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If
            If (e.IsSetData) Then
                Try
                    _SelectedRows(e.ListSourceRowIndex) = e.Value
                Catch ex As Exception
                    ' A failed store is only logged, so the tick is lost without notice.
                    ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                End Try
            End If
        End If
    End Sub

    Private Sub GridConsulta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridConsulta.Enter

    End Sub

    Private Sub GridConsulta_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridConsulta.DoubleClick

    End Sub

    ''' <summary>
    ''' Enter in the grid does the same as the Visualizar menu item. The key is not marked handled,
    ''' so the grid still receives it.
    ''' </summary>
    Private Sub GridOrcamentos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridOrcamentos.KeyDown
        If e.KeyValue = Keys.Enter Then
            btnMenuVisualizar_ItemClick(Nothing, Nothing)
            Exit Sub
        End If

    End Sub

    Private Sub GridOrcamentos_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridOrcamentos.KeyPress

    End Sub

    ''' <summary>
    ''' Set by btnMenuVisualizar just before a successful close and cleared by btnMenuFim. A caller
    ''' reading it after ShowDialog gets Nothing when the user left through Fim.
    ''' </summary>
    Public ReadOnly Property OrcamentoSelecionado() As Orcamento
        Get
            Return _OrcamentoSelecionado
        End Get
    End Property

    Private Sub btnMenuVisualizar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizar.ItemClick
        Try
            ' A negative handle means no data row is focused, for example when the grid is empty.
            If GridOrcamentos.FocusedRowHandle < 0 Then
                MsgBox("Selecione um orçamento!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            Dim linha As Integer = GridOrcamentos.FocusedRowHandle
            ' The quote number and store are parsed from the grid's display text. ehDAV and
            ' servico keep their defaults, so the lookup is by quote number and no service items
            ' are requested.
            _OrcamentoSelecionado = ObterOrcamento(Integer.Parse(GridOrcamentos.GetRowCellDisplayText(linha, "ID_ORCAMENTO")), Integer.Parse(GridOrcamentos.GetRowCellDisplayText(linha, "Código Loja")))
            ' The form closes only when the quote loads. When it does not, it stays open so the
            ' user can pick another.
            If Not _OrcamentoSelecionado Is Nothing Then
                Me.Close()
            Else
                MsgBox("Orçamento não encontrado!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the quote document from its items: imprimir sends it to the printer, otherwise it
    ''' is sent to the customer by e-mail (EnvioOrcamento).
    ''' </summary>
    Public Sub GerarRelatorio(ByVal imprimir As Boolean, ByVal idOrcamento As Integer, ByVal codigoLoja As Integer)
        Try
            ' _OrcamentoRelatorio must be set before CreateDocument, because
            ' Orcamento_CreateReportHeaderArea and Orcamento_CreateReportFooterArea read it while
            ' the document is built.
            _OrcamentoRelatorio = ObterOrcamento(idOrcamento, codigoLoja)
            If _OrcamentoRelatorio Is Nothing Then
                MsgBox("Orçamento não encontrado!", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If
            ' The item grid's columns are the item procedure's own, so it is bound to its rows.
            Dim itens As New DataTable
            ' Only @ID_ORCAMENTO and @LOJA are sent, so the procedure's other options stay at its
            ' own defaults. This is the same as ObterOrcamento without servico.
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDados), cmd As New SqlClient.SqlCommand("ITEM_ORCAMENTO_Listar", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@ID_ORCAMENTO", _OrcamentoRelatorio.Numero)
                cmd.Parameters.AddWithValue("@LOJA", _OrcamentoRelatorio.CodigoLoja)
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(itens)
                End Using
            End Using
            gridItens.DataSource = itens

            Cursor.Current = Cursors.WaitCursor
            Dim link As New PrintableComponentLink(New PrintingSystem)
            link.Component = gridItens
            ' The handlers are attached to a new link on each call, so repeated reports do not
            ' stack handlers on a shared object.
            AddHandler link.CreateReportHeaderArea, AddressOf Orcamento_CreateReportHeaderArea
            AddHandler link.CreateReportFooterArea, AddressOf Orcamento_CreateReportFooterArea
            ' Building the document raises the header and footer events, which draw from
            ' _OrcamentoRelatorio above and below the item grid.
            link.CreateDocument()
            If imprimir Then
                link.PrintDlg()
            Else
                ' the quote goes to the customer's e-mail as a PDF in the folder EnvioOrcamento
                ' attaches from (it deletes the file once sent)
                Dim nomeArquivo As String = "Orcamento_" & _OrcamentoRelatorio.Numero & "_" & _OrcamentoRelatorio.CodigoLoja & ".pdf"
                ' CreateDirectory does nothing when the folder already exists, so it can run
                ' before every export.
                IO.Directory.CreateDirectory("C:\Ms\MisterChefNet\Arquivos")
                link.ExportToPdf("C:\Ms\MisterChefNet\Arquivos\" & nomeArquivo)
                ' The success message appears only when EnviarOrcamentoEmail returns True. A False
                ' result shows nothing here.
                If New EnvioOrcamento().EnviarOrcamentoEmail(CInt(_OrcamentoRelatorio.CodigoCliente), _OrcamentoRelatorio.CodigoLoja, nomeArquivo) Then
                    MsgBox("Orçamento enviado por e-mail!", MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If
            ' The PrintingSystem created inline has no other owner, so it is disposed explicitly
            ' along with the link.
            link.PrintingSystem.Dispose()
            link.Dispose()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub Orcamento_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        ' currentY starts at the top of the area, and EscreverLinha moves it down one font height
        ' per call. The five header lines therefore stack: with a height of h they start at 0, h,
        ' 2h, 3h and 4h.
        Dim currentY As Integer = 0
        Dim font As New Font("Courier New", 8, FontStyle.Regular)
        Dim font_bold As New Font("Courier New", 8, FontStyle.Bold)
        EscreverLinha(e.Graph, "ORÇAMENTO Nº " & _OrcamentoRelatorio.Numero, font_bold, currentY)
        EscreverLinha(e.Graph, "Denominação: " & Config.ConfigProprietarioLicenca & "  CNPJ: " & Config.ConfigCNPJ, font, currentY)
        EscreverLinha(e.Graph, "Cliente: " & _OrcamentoRelatorio.NomeCliente & "  CPF/CNPJ: " & _OrcamentoRelatorio.DocumentoCliente, font, currentY)
        EscreverLinha(e.Graph, "Data: " & _OrcamentoRelatorio.DataCadastro.ToShortDateString, font, currentY)
        ' The rule of 101 dashes separates the header from the item grid.
        EscreverLinha(e.Graph, New String("-"c, 101), font_bold, currentY)
    End Sub

    Private Sub Orcamento_CreateReportFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        ' The footer has its own currentY starting at 0, because each report area is drawn in its
        ' own coordinates.
        Dim currentY As Integer = 0
        Dim font_bold As New Font("Courier New", 8, FontStyle.Bold)
        EscreverLinha(e.Graph, New String("-"c, 35), font_bold, currentY)
        ' Each total line is the label padded to 15 characters plus the N2 value right-aligned in
        ' 20 characters. That makes 35 characters, the width of the dash rule above. For example,
        ' 1234.5 becomes "1,234.50" or "1.234,50" depending on the current culture, with spaces on
        ' its left.
        EscreverLinha(e.Graph, "Subtotal:".PadRight(15, " "c) & _OrcamentoRelatorio.SubTotal.ToString("N2").PadLeft(20, " "c), font_bold, currentY)
        EscreverLinha(e.Graph, "Desconto:".PadRight(15, " "c) & _OrcamentoRelatorio.Desconto.ToString("N2").PadLeft(20, " "c), font_bold, currentY)
        EscreverLinha(e.Graph, "Entrega:".PadRight(15, " "c) & _OrcamentoRelatorio.ValorEntrega.ToString("N2").PadLeft(20, " "c), font_bold, currentY)
        EscreverLinha(e.Graph, "Total:".PadRight(15, " "c) & _OrcamentoRelatorio.Total.ToString("N2").PadLeft(20, " "c), font_bold, currentY)
    End Sub

    ''' <summary>
    ''' Draws one line of text across the full page width in a rectangle one font-height tall at y,
    ''' then advances y by the same height. The font is assigned first so that gr.Font.Height
    ''' matches the text being drawn.
    ''' </summary>
    Private Sub EscreverLinha(ByVal gr As BrickGraphics, ByVal texto As String, ByVal fonte As Font, ByRef y As Integer)
        gr.Font = fonte
        gr.DrawString(texto, Color.Black, New RectangleF(0, y, gr.ClientPageSize.Width, gr.Font.Height), BorderSide.None)
        y = y + gr.Font.Height
    End Sub

    Private Sub FRM_Consulta_Orcamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both dates start at today. Buscar adds a day to the end date, so the default range
        ' covers all of today.
        txtDataInicio.DateTime = Now.Date
        txtDataFim.DateTime = Now.Date
        ' Starting at index 0 selects number search and raises SelectedIndexChanged, which sets up
        ' the fields for that mode.
        cbTipoBusca.SelectedIndex = 0
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Buscar(False)
    End Sub

    Private Sub btTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTodos.Click
        txtBuscaRapida.Text = String.Empty
        cbTipoBusca.SelectedIndex = 0
        Buscar(True)
    End Sub

    ''' <summary>
    ''' Number search takes digits only and no dates; name search takes text and dates; the state
    ''' searches (open, cancelled, approved) take dates only.
    ''' </summary>
    Private Sub cbTipoBusca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectedIndexChanged
        ' Index 0 (number) accepts integers only and keeps the dates disabled. Index 1 (name)
        ' enables both the text and the dates. Index 2 and above (states) disable the text and
        ' enable the dates. For example, choosing index 3 greys out the text box and clears it.
        txtBuscaRapida.Formatacao = If(cbTipoBusca.SelectedIndex = 0, Controles.TextoNumerico.TipoFormatacao.Inteiro, Controles.TextoNumerico.TipoFormatacao.Todos)
        txtBuscaRapida.Enabled = cbTipoBusca.SelectedIndex <= 1
        txtDataInicio.Enabled = cbTipoBusca.SelectedIndex > 0
        txtDataFim.Enabled = cbTipoBusca.SelectedIndex > 0
        txtBuscaRapida.Text = String.Empty
        txtBuscaRapida.Focus()
    End Sub

    ''' <summary>
    ''' Lists the store's quotes (ORCAMENTO_Listar) and keeps those matching the chosen search: the
    ''' number, or the client name within the creation dates, or the state within the dates.
    ''' </summary>
    Private Sub Buscar(ByVal todos As Boolean)
        Try
            Dim tabela As New DataTable
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDados), cmd As New SqlClient.SqlCommand("ORCAMENTO_Listar", cn)
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Parameters.AddWithValue("@LOJA", CInt(ClasseFuncoesGerais.ConfigLoja))
                ' The number goes to the procedure only for a non-empty number search. Every other
                ' search fetches all of the store's quotes and filters them in memory below. CInt
                ' on text that is not a number throws, and the exception goes to the log handler.
                If Not todos AndAlso cbTipoBusca.SelectedIndex = 0 AndAlso txtBuscaRapida.Text.Trim <> "" Then
                    cmd.Parameters.AddWithValue("@ID_ORCAMENTO", CInt(txtBuscaRapida.Text.Trim))
                End If
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(tabela)
                End Using
            End Using

            Dim linhas As IEnumerable(Of DataRow) = tabela.Rows.Cast(Of DataRow)()
            If Not todos AndAlso cbTipoBusca.SelectedIndex > 0 Then
                Dim inicio As Date = txtDataInicio.DateTime.Date
                ' The end bound is the day after the chosen end date and is compared with "<", so
                ' the whole last day counts. For a range of 10 to 12, rows from the 10th at 00:00
                ' up to, but not including, the 13th at 00:00 are kept.
                Dim fim As Date = txtDataFim.DateTime.Date.AddDays(1)
                linhas = linhas.Where(Function(r) CDate(r("DTCADASTRO")) >= inicio AndAlso CDate(r("DTCADASTRO")) < fim)
                If cbTipoBusca.SelectedIndex = 1 Then
                    ' Both sides are upper-cased, so the match ignores case. An empty text box
                    ' matches every name within the dates.
                    linhas = linhas.Where(Function(r) CStr(r("Nome Cliente")).ToUpper.Contains(txtBuscaRapida.Text.Trim.ToUpper))
                Else
                    ' Index 2 maps to Aberto and index 3 to Cancelado. Any higher index maps to
                    ' Aprovado.
                    Dim estado As EstadoOrcamento = If(cbTipoBusca.SelectedIndex = 2, EstadoOrcamento.Aberto, If(cbTipoBusca.SelectedIndex = 3, EstadoOrcamento.Cancelado, EstadoOrcamento.Aprovado))
                    linhas = linhas.Where(Function(r) CInt(r("ESTADO_ORCAMENTO")) = estado)
                End If
            End If

            ' CopyToDataTable throws on an empty sequence. Clone supplies an empty table with the
            ' same columns instead, so the grid keeps its layout.
            Dim resultado As DataTable = If(linhas.Any, linhas.CopyToDataTable(), tabela.Clone())
            ' The tick list is rebuilt on every search with one False per result row. Ticks are
            ' therefore cleared, and index i lines up with row i of resultado, which both the
            ' unbound column and the cancel loop rely on.
            _SelectedRows = New ArrayList(Enumerable.Repeat(False, resultado.Rows.Count).ToList())
            GridConsulta.DataSource = resultado
            If resultado.Rows.Count = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome)
            End If
            GridConsulta.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False after warning the user when no row is focused. Otherwise it fills idOrcamento
    ''' and codigoLoja from the focused row's display text and returns True.
    ''' </summary>
    Private Function OrcamentoFocado(ByRef idOrcamento As Integer, ByRef codigoLoja As Integer) As Boolean
        If GridOrcamentos.FocusedRowHandle < 0 Then
            MsgBox("Selecione um orçamento!", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If
        idOrcamento = Integer.Parse(GridOrcamentos.GetRowCellDisplayText(GridOrcamentos.FocusedRowHandle, "ID_ORCAMENTO"))
        codigoLoja = Integer.Parse(GridOrcamentos.GetRowCellDisplayText(GridOrcamentos.FocusedRowHandle, "Código Loja"))
        Return True
    End Function

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Dim idOrcamento, codigoLoja As Integer
        If OrcamentoFocado(idOrcamento, codigoLoja) Then GerarRelatorio(True, idOrcamento, codigoLoja)
    End Sub

    Private Sub btnMenuEnviarEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarEmail.ItemClick
        Dim idOrcamento, codigoLoja As Integer
        If OrcamentoFocado(idOrcamento, codigoLoja) Then GerarRelatorio(False, idOrcamento, codigoLoja)
    End Sub

    ''' <summary>
    ''' Cancels the ticked quotes that are still open, the state change FRM_Orcamento's own cancel
    ''' makes (ORCAMENTO_TrocarEstado, state 1), then lists again.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            Dim tabela As DataTable = TryCast(GridConsulta.DataSource, DataTable)
            If tabela Is Nothing Then Exit Sub
            Dim marcados As New List(Of DataRow)
            ' The loop is bounded by the shorter of the table and the tick list. Only ticked rows
            ' whose state is Aberto are collected, and ticked rows in any other state are passed
            ' over silently. For example, with three ticked rows of which one is already
            ' cancelled, two are collected and the prompt says 2.
            For i As Integer = 0 To Math.Min(tabela.Rows.Count, _SelectedRows.Count) - 1
                If CBool(_SelectedRows(i)) AndAlso CInt(tabela.Rows(i)("ESTADO_ORCAMENTO")) = EstadoOrcamento.Aberto Then marcados.Add(tabela.Rows(i))
            Next
            If marcados.Count = 0 Then
                MsgBox("Marque os orçamentos abertos a cancelar!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            ' Anything other than Yes leaves every quote unchanged.
            If MsgBox("Cancelar " & marcados.Count & " orçamento(s) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) <> MsgBoxResult.Yes Then Exit Sub
            ' One connection is opened once and reused for each command. The commands run one
            ' after another without a transaction, so if one throws, the quotes before it stay
            ' cancelled and the rest are not processed.
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDados)
                cn.Open()
                For Each linha As DataRow In marcados
                    ' The parameters are placed positionally in the EXECUTE text, and the state
                    ' argument is the literal 1 for every row.
                    Using cmd As New SqlClient.SqlCommand("Execute ORCAMENTO_TrocarEstado @ID_ORCAMENTO, @LOJA, @OPERADOR, 1", cn)
                        cmd.Parameters.AddWithValue("@ID_ORCAMENTO", CInt(linha("ID_ORCAMENTO")))
                        cmd.Parameters.AddWithValue("@LOJA", CInt(linha("Código Loja")))
                        cmd.Parameters.AddWithValue("@OPERADOR", Config.ConfigUsuarioNome)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
            MsgBox("Orçamento cancelado!", vbInformation, Config.paf_nome)
            ' Listing again with the current filters shows the new states and also clears all
            ' ticks.
            Buscar(False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        ' Clearing the selection before closing lets the caller tell that no quote was chosen.
        _OrcamentoSelecionado = Nothing
        Me.Close()
    End Sub
End Class
