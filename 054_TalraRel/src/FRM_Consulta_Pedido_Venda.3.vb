' Searches sales orders in a grid, hands the chosen one back by closing the form, exports the
' result list and prints two reports from an order's items: a sales document and a loan
' ("comodato") contract. Both print methods put the items into gridItens and set the shared fields
' _pedidoRelatorio, TituloRelatorio and the column layout. They then build a DevExpress
' PrintableComponentLink whose header and footer handlers draw the rest. The export buttons name
' their files from expData and expLoja, which GerarRelatorio fills.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Partial Public Class FRM_Consulta_Pedido_Venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atributos"

    ''' <summary>
    ''' Numbers the search modes that ValidarFiltros checks; each mode has its own required inputs.
    ''' </summary>
    Private Enum TipoConsulta As Integer
        NumeroPedido = 0
        NomeCliente = 1
        Status = 2
    End Enum
#End Region

#Region "Métodos Públicos"

    Public Sub GerarRelatorio(pedido As DAO_Entidades.Pedido)
        Try

            ' Slashes are stripped from both dates so the pair can sit in an export file name,
            ' joined by "a".
            Me.expData = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' The store setting is read as a number and padded to two digits, so store 3 gives
            ' "LJ03" and store 12 gives "LJ12".
            Me.expLoja = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            _pedidoRelatorio = pedido

            gridItens.DataSource = _pedidoRelatorio.Itens

            ' Hides the serial column and gives the other columns fixed positions, undoing the
            ' layout a contract print leaves behind.
            clmEtiquetaNumeroSerie.Visible = False
            clmQtd.VisibleIndex = 2
            clmValor.VisibleIndex = 4
            clmDesconto.VisibleIndex = 5
            clmTipoNota.VisibleIndex = 6

            Cursor.Current = Cursors.WaitCursor

            ' The link prints gridItens; the three area events it raises during CreateDocument
            ' draw the inner page header, the report header and the report footer.
            Dim link As New PrintableComponentLink(New PrintingSystem)
            link.Component = gridItens
            TituloRelatorio = "DOCUMENTO AUXILIAR DE VENDA - PEDIDO DE VENDA"
            AddHandler link.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            AddHandler link.CreateReportHeaderArea, AddressOf Pedido_CreateReportHeaderArea
            AddHandler link.CreateReportFooterArea, AddressOf Pedido_CreateReportFooterArea

            ' Build a footer area with page information -> page x of y
            Dim footerArea As New PageFooterArea()
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = BrickAlignment.Far
            Dim phfArea As New PageHeaderFooter(Nothing, footerArea)

            Dim nome As String

            ' Dir returns the file name only when the file exists, so the comparison below tests
            ' for the logo and otherwise falls back to the form's built-in picture.
            nome = Dir("C:\Ms\DraveDex\Imagens\Relatorios\logotipoDAV.jpg")

            If nome = "logotipoDAV.jpg" Then
                Figura = Image.FromFile("C:\Ms\DraveDex\Imagens\Relatorios\logotipoDAV.jpg")
            Else
                Figura = PictureBox1.Image
            End If

            ' Figura, the title and the footer must all be set here, before CreateDocument builds
            ' the pages.
            link.PageHeaderFooter = phfArea
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the printing system and link are released only after
            ' the user closes the preview.
            link.PrintingSystem.Dispose()
            link.Dispose()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Public Sub GerarContratoComodato(pedido As DAO_Entidades.Pedido, dataVencimento As DateTime)
        Try
            Dim lista As New ArrayList

            ' Keeps only the items whose TipoNota is Comodato, in their original order.
            For Each item As DAO_Entidades.ItemPedido In pedido.Itens
                If item.TipoNota = DAO_Entidades.TipoNota.Comodato Then
                    lista.Add(item)
                End If
            Next

            If lista.Count = 0 Then
                ' With no loan items the thrown exception goes straight to the Catch below, so the
                ' error is logged and no report opens.
                Throw New Exception("Não foi possível gerar contrato de comodato." & Environment.NewLine &
                                    "Motivo: Não existem itens de comodato")
            End If

            ' From here on, pedido's Itens holds only the loan items.
            pedido.Itens = lista

            _pedidoRelatorio = pedido
            _dataVencimentoContratoComodato = dataVencimento
            gridItens.DataSource = _pedidoRelatorio.Itens

            ' GerarRelatorio puts the columns back in their places, and hides the serial column
            ' again, for a later sales document printed from the same form.
            clmValor.Visible = False
            clmDesconto.Visible = False
            clmTipoNota.Visible = False
            clmEtiquetaNumeroSerie.Visible = True
            clmQtd.Visible = False

            Cursor.Current = Cursors.WaitCursor

            Dim link As New PrintableComponentLink(New PrintingSystem)
            ' The contract uses A4 paper with equal margins of 50 on every side and, unlike
            ' GerarRelatorio, adds no page header or page-number footer.
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            link.Margins.Left = 50
            link.Margins.Right = 50
            link.Margins.Top = 50
            link.Margins.Bottom = 50

            link.Component = gridItens
            TituloRelatorio = "CONTRATO DE COMODATO"

            AddHandler link.CreateReportHeaderArea, AddressOf Contrato_Comodato_CreateReportHeaderArea
            AddHandler link.CreateReportFooterArea, AddressOf Contrato_Comodato_CreateReportFooterArea

            link.CreateDocument()
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one line of text across the full page width and moves y down by the font height, so
    ''' repeated calls stack lines. With a font height of 15 and y = 0, the text fills 0 to 15 and y
    ''' becomes 15.
    ''' </summary>
    Public Sub EscreverLinhaRelatorio(gr As BrickGraphics, texto As String, fonte As Font, ByRef y As Integer)

        gr.Font = fonte

        gr.DrawString(texto, Color.Black,
               (New RectangleF(0, y, gr.ClientPageSize.Width, gr.Font.Height)),
               DevExpress.XtraPrinting.BorderSide.None)

        y = y + gr.Font.Height
    End Sub

#End Region

#Region "Métodos Privados"

    Private Sub txtBuscaRapida_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Only the first two search types need text; for the other types Enter searches with
            ' an empty box.
            If cbTipoBusca.SelectedIndex < 2 And txtBuscaRapida.Text = String.Empty Then
                MsgBox("Campo de busca não pode ser vazio! Informe o filtro a ser localizado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
            Else
                Me.Buscar(False)
                e.Handled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the focused row's ID_PEDIDO and ID_LOJA, loads that order, and on success stores it in
    ''' _pedidoSelecionado and closes the form, so the caller reads the choice after closing. A
    ''' parse or lookup error is caught and logged.
    ''' </summary>
    Private Function Visualizar() As Boolean
        Try
            If Not VerificaSelecao() Then
                Exit Function
            End If
            Dim linha As Double
            Dim idPedido, idLoja As Integer
            Dim pedido As DAO_Entidades.Pedido

            linha = GridPedidos.FocusedRowHandle

            idPedido = Integer.Parse(GridPedidos.GetRowCellDisplayText(CInt(linha), "ID_PEDIDO"))
            idLoja = Integer.Parse(GridPedidos.GetRowCellDisplayText(CInt(linha), "ID_LOJA"))
            pedido = New DAO_Entidades.Pedido
            pedido = pedido.ConsultarPedido(idPedido, idLoja, False, False, False)

            If Not IsNothing(pedido) Then
                _pedidoSelecionado = pedido
                Me.Close()
            Else
                MsgBox("Pedido não encontrado!", MsgBoxStyle.Information, Config.paf_nome)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    Private Function VerificaSelecao() As Boolean
        Dim isValido As Boolean = True
        Dim msg As String = "Selecione um pedido!"
        ' Negative handles mean no data row is focused; the message is shown and the function ends
        ' on its default False.
        If GridPedidos.FocusedRowHandle < 0 Then
            isValido = False
        End If
        If isValido = False Then
            MsgBox(msg, MsgBoxStyle.Exclamation, Config.paf_nome)
        Else
            Return isValido
        End If
    End Function

    Private Function ValidarFiltros(tipo As TipoConsulta) As Boolean
        ' Status and NomeCliente both need a valid date range. Text that does not parse as a date
        ' makes Convert.ToDateTime throw out of this function. Equal dates pass, because only a
        ' start later than the end is rejected.
        Select Case tipo
            Case TipoConsulta.Status, TipoConsulta.NomeCliente
                'Verifica se periodo das datas é válido
                Dim dataInicio As DateTime = Convert.ToDateTime(txtDataInicio.Text.Trim)
                Dim datafim As DateTime = Convert.ToDateTime(txtDataFim.Text.Trim)
                If dataInicio > datafim Then
                    MsgBox("Data inicial deve ser menor que data final!", MsgBoxStyle.Information, Config.paf_nome)
                    Return False
                End If

                If tipo = TipoConsulta.NomeCliente Then
                    If txtBuscaRapida.Text.Trim.Equals(String.Empty) Then
                        MsgBox("Favor informar o nome do cliente!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Return False
                    End If
                End If

            ' A search by number checks only that text was typed; the dates are not checked.
            Case TipoConsulta.NumeroPedido
                'Verifica se foi informado número do pedido
                If txtBuscaRapida.Text.Trim.Equals(String.Empty) Then
                    MsgBox("Favor informar número do pedido!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Return False
                End If
        End Select
        ' Any other mode, and any mode that passed its checks, is accepted.
        Return True
    End Function

    Private Sub FRM_Consulta_Pedido_Venda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape runs the same code as the exit button, passing Nothing for both arguments.
            Me.btnFim_itemClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            ' DataRowCount counts data rows only, so a grid with no data rows never exports. Any
            ' export error is caught and logged.
            If GridPedidos.DataRowCount > 0 Then
                ' The file name is "RLTPedidos" plus the date and store parts set by
                ' GerarRelatorio.
                ExportaRelatoriosExcel(GridConsulta, "C:\Ms\DraveDex\Relatorios\", "RLTPedidos" & Me.expData & Me.expLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")

            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Sub btnMenuExportaHTML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTML.ItemClick

        Try

            ' The HTML export skips an empty list in the same way as the Excel export.
            If GridPedidos.DataRowCount > 0 Then

                ExportaRelatoriosHTML(GridPedidos, "C:\Ms\DraveDex\Relatorios\", "RLTPedidos" & Me.expData & Me.expLoja & ".html", "Arquivos Texto (*.html)|*.html")

            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try

            If GridPedidos.DataRowCount > 0 Then

                ' The TXT export skips an empty list in the same way and also passes an empty
                ' string and True to the export call.
                ExportaRelatoriosTXT(GridPedidos, "C:\Ms\DraveDex\Relatorios\", "RLTPedidos" & Me.expData & Me.expLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Sub chkDataEntrega_CheckedChanged(sender As Object, e As EventArgs) Handles chkDataEntrega.CheckedChanged
        ' Makes the two date options mutually exclusive, though both may be cleared. Clearing the
        ' other box runs its handler, which does nothing when unchecked, so the handlers do not
        ' loop.
        If chkDataEntrega.Checked Then chkDataCriacao.Checked = False
    End Sub

    Private Sub chkDataCriacao_CheckedChanged(sender As Object, e As EventArgs) Handles chkDataCriacao.CheckedChanged
        If chkDataCriacao.Checked Then chkDataEntrega.Checked = False
    End Sub

#End Region

End Class
