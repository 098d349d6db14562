' Prints mailing labels, prints a landscape listing and exports the clients ticked in the "Mala
' Direta" column of GridView2, and wires the form's menu buttons and filter check boxes. For
' labels, PrintLabels draws straight into the form's PS printing system. It places the ticked rows
' two per row, and the label button then sets PS margins and opens its preview. The listing
' instead builds a temporary PrintableComponentLink over GridControl2 and disposes it after a
' modal preview. Double-clicking a ticked row opens the marketing survey for that client and then
' unticks it, while the check-box handlers keep the date fields enabled in step with them.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Impressao Relatorio de produtos"
    '-------------------------------------------------------------------------
    'Classe baseada no GridBoto Main;
    Public Function PrintLabels(ByVal dv As Object) As Boolean
        ' Walks the data rows of the late-bound view dv and draws one five-line address label into
        ' PS for each row whose "Mala Direta" cell displays "Checked". Unticked rows take no label
        ' slot. Returns True after PS.End. On an exception it passes the message to MontaMsgErro
        ' and MontaInsertErro, and with no Return reached the Function yields False.
        Dim row As Integer
        Dim gr As BrickGraphics
        Dim pagina As Integer
        Dim codigoPosicao As Integer
        Dim EnderecoRegua As String
        Dim EsperaLinha As Integer
        Dim pontoInicial As Integer
        Dim linhaPixel As Integer
        Dim cidadeEstado As String
        Dim EsperaColuna As Integer
        Dim totalImagens As Integer
        Dim anchoFolha As String
        Dim MalaDireta As Integer
        Dim widthFolha As Integer
        Dim Coluna As Integer
        Dim altImagemLinha As String
        Dim heightImagem As Integer
        Dim etiqueta As Integer

        Dim EscondeColuna As Integer
        Dim Atividade

        Dim addFont As Integer

        Try

            pagina = -1

            addFont = 10

            ' EscondeColuna is a 3-unit inner padding added to both x and y before a label's text
            ' is drawn.
            EscondeColuna = 3

            gr = PS.Graph

            'paginas da regua pode ser  x = nome do cliente; proximos 3 linhas endereco; ultima linha cidade e estado

            With gr
                PS.Begin()
                ' LineLimit makes each 14-unit-high text box show only lines that fit completely,
                ' so a long address is cut off instead of spilling into the label's next line.
                .StringFormat = .StringFormat.ChangeFormatFlags(.StringFormat.FormatFlags Or StringFormatFlags.LineLimit)

                widthFolha = CInt(gr.ClientPageSize.Width - 2)
                .Modifier = BrickModifier.MarginalHeader
                .StringFormat = .StringFormat.ChangeLineAlignment(StringAlignment.Near)
                .BorderColor = Color.White
                'Fonte De Impressao 
                .Font = New Font("Arial", 8)

                'Altura da linha dentro do Laser
                linhaPixel = 14

                'Largura Total da Imagem dentro Laser
                anchoFolha = 333
                ' Each label slot is 333 wide and 83 high. anchoFolha and altImagemLinha are
                ' Strings, so these values reach MalaDireta and heightImagem through implicit
                ' conversion.
                MalaDireta = anchoFolha
                codigoPosicao = CInt(MalaDireta / 7 * 3)

                'Altura total da Imagem dentro do Laser
                altImagemLinha = 83
                heightImagem = altImagemLinha '83

                'Zera Colunas ---- X = Folha da Esquerda | Y = Folha de Cima
                pontoInicial = 0
                ' EsperaLinha is the current label's x and pontoInicial its y. etiqueta counts
                ' labels drawn so far, and its parity picks the column: even for left, odd for
                ' right.
                EsperaLinha = 0
                EsperaColuna = 0
                ' Row indexes run from 0 to DataRowCount - 1. With no rows the loop body never
                ' runs and nothing is drawn between Begin and End.
                totalImagens = dv.datarowCount - 1
                etiqueta = 0

                'Pagina Inicial ate a Final da Impressao 
                If pagina <> -1 Then
                    EsperaColuna = pagina
                    totalImagens = pagina
                End If

                For row = EsperaColuna To totalImagens

                    Atividade = dv.GetRowCellDisplayText(row, "Mala Direta")

                    ' Only the display text is compared, so the check column must render as the
                    ' exact word "Checked".
                    If Atividade = "Checked" Then

                        ' Font, alignment and background are reset for every label, so each one
                        ' starts from the same formatting.
                        .Font = New Font("Arial", 8)
                        .StringFormat = .StringFormat.ChangeAlignment(StringAlignment.Near)
                        .BackColor = Color.White

                        '---------------------------------------------------------------------------------------------------
                        'Impressão do Laser Nas Folhas

                        If etiqueta Mod 2 = 0 Then
                            ' A left-column label always starts at x = 0. A right-column label
                            ' keeps the x of 343 set after the previous label.
                            EsperaLinha = 0
                        End If

                        ' White rectangle covering the whole 333 x 83 slot, drawn before the
                        ' padding is applied.
                        .DrawRect(New RectangleF(EsperaLinha, pontoInicial, MalaDireta, heightImagem), BorderSide.None, Color.White, .BorderColor)
                        EsperaLinha = EsperaLinha + EscondeColuna '3
                        pontoInicial = pontoInicial + EscondeColuna

                        ' Each text line sits at pontoInicial + 14 * (Coluna - 1), giving offsets
                        ' 0, 14, 28, 42 and 56 below the padded top. The fifth line therefore ends
                        ' 73 below the slot top, inside the 83-high slot.
                        Coluna = 1
                        'Nome do Cliente
                        .DrawString(dv.GetRowCellDisplayText(row, "Nome Cliente"), Color.Black, New RectangleF(EsperaLinha, pontoInicial + (linhaPixel * (Coluna - 1)), MalaDireta, linhaPixel), BorderSide.None)

                        Coluna = 2
                        'Enderecos do Cliente (linha Rua, Numero e Complemento)
                        EnderecoRegua = dv.GetRowCellDisplayText(row, "Endereço") & "," & dv.GetRowCellDisplayText(row, "Numero") & "-" & dv.GetRowCellDisplayText(row, "Complemento")
                        .DrawString(EnderecoRegua, Color.Black, New RectangleF(EsperaLinha, pontoInicial + (linhaPixel * (Coluna - 1)), MalaDireta, linhaPixel), BorderSide.None)

                        Coluna = 3
                        .DrawString(dv.GetRowCellDisplayText(row, "Bairro"), Color.Black, New RectangleF(EsperaLinha, pontoInicial + (linhaPixel * (Coluna - 1)), MalaDireta, linhaPixel), BorderSide.None)

                        Coluna = 4
                        'cidade-Estado
                        cidadeEstado = dv.GetRowCellDisplayText(row, "Cidade") & "-" & dv.GetRowCellDisplayText(row, "Estado")
                        .DrawString(cidadeEstado, Color.Black, New RectangleF(EsperaLinha, pontoInicial + (linhaPixel * (Coluna - 1)), MalaDireta, linhaPixel), BorderSide.None)

                        Coluna = 5
                        'Cep do Cliente
                        .DrawString(dv.GetRowCellDisplayText(row, "CEP") & "    Cod (" & dv.GetRowCellDisplayText(row, "Código Cliente") & ")", Color.Black, New RectangleF(EsperaLinha, pontoInicial + (linhaPixel * (Coluna - 1)), MalaDireta, linhaPixel), BorderSide.None)

                        ' 343 = 333 + 10, the x of the right-column label, leaving a 10-unit gap
                        ' between the columns.
                        EsperaLinha = MalaDireta + addFont

                        'Zera Variavel
                        If etiqueta Mod 2 = 1 Then
                            pontoInicial = pontoInicial + (heightImagem + addFont)
                        Else
                            pontoInicial = pontoInicial - EscondeColuna
                        End If

                        etiqueta = etiqueta + 1
                    End If
                Next
            End With
            ' Closes the drawing session opened by PS.Begin. The caller shows the preview
            ' afterwards.
            PS.End()

            Return True
        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function
    '-------------------------------------------------------------------------
    Private Function PrintRelatorioFRM() As Boolean
        '-------------------------------------------------------------------------
        Try

            ' Prints GridControl2 as displayed through a temporary link. The function returns
            ' False on every path: the empty-grid exit, after the preview, and after an exception.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The Finally block resets the cursor to Default on every exit, including the early
            ' Exit Function.
            Cursor.Current = Cursors.WaitCursor

            Dim component As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            component.Component = GridControl2

            TituloRelatorio = "Selecao Mala Direta"
            LimpaDtRelatorio()

            ' The page header is filled by Link_CreateInnerPageHeaderArea while the document is
            ' created, so the handler must be attached before CreateDocument.
            AddHandler component.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerArea As PageFooterArea
            footerArea = New PageFooterArea()
            ' [Page #] and [Pages #] are placeholders that the printing system replaces with the
            ' current page number and the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim phf As PageHeaderFooter
            Dim headerArea As PageHeaderArea
            phf = New PageHeaderFooter(headerArea, footerArea)
            Figura = PictureBox1.Image
            component.PageHeaderFooter = phf
            component.Margins.Bottom = 70
            component.Margins.Top = 110

            component.Margins.Left = 10
            component.Margins.Right = 10

            component.Landscape = True

            ' Suppresses the printing system's prompt when the margins fall outside the printer's
            ' printable area.
            component.PrintingSystem.ShowMarginsWarning = False

            component.CreateDocument()

            ' The preview is modal, so the link and its printing system are disposed only after
            ' the user closes it.
            component.ShowPreviewDialog()

            component.PrintingSystem.Dispose()
            component.Dispose()

            Return False

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

#End Region

#Region "Metodos"

#Region "Carrega Pesquisa"
    Private Sub TelaCarregaPesquisa()

        Try

            Dim VariaVerfica As String

            ' Acts only on the focused row. A ticked client gets the marketing survey form
            ' pre-filled with its code and name. Once that dialog closes the row is unticked,
            ' whatever was done in it, so the client leaves the mailing selection. Exceptions are
            ' swallowed.
            VariaVerfica = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Mala Direta")

            If VariaVerfica = "Checked" Then
                Dim pesquisa As New FRM_PesquisaMarketing

                pesquisa.txtCodigoCliente.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")

                pesquisa.txtNomeCliente.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nome Cliente")

                pesquisa.ShowDialog()
                pesquisa.Dispose()

                GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Mala Direta", False)
            Else
                MsgBox("Cliente desmarcado..", MsgBoxStyle.Information, Config.paf_nome)
            End If

        Catch ex As Exception


        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.DoubleClick
        Try
            TelaCarregaPesquisa()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#End Region

#Region "Grade Para Tela"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAnterior.ItemClick
        Try
            AnteriorRegistro()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProximo.ItemClick
        Try
            ProximoRegistro()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuSelecionar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionar.ItemClick
        Try
            FiltraGrade(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuSelecionarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionarTodos.ItemClick
        Try
            FiltraGrade(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuLimpa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpa.ItemClick
        Try
            LimpaTxtTela()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' MarcaDesmarca(True) and MarcaDesmarca(False) back the mark-all and unmark-all buttons;
    ''' FiltraGrade likewise takes False or True for the two select buttons.
    ''' </summary>
    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try
            MarcaDesmarca(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuDesmarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarTodos.ItemClick
        Try
            MarcaDesmarca(False)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnMenuImprimirListagem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirListagem.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub btnMenuImprimirEtiquetas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirEtiquetas.ItemClick
        Try
            ' PrintLabels draws into PS and its Boolean result is not checked. Metric display and
            ' margins are then set on PS, and its preview form is shown modeless, owned by this
            ' form.
            PrintLabels(GridView2)

            PS.PreviewFormEx.PrintControl.IsMetric = True
            PS.PageSettings.LeftMargin = 90
            PS.PageSettings.TopMargin = 60
            PS.PageSettings.RightMargin = 0
            PS.PageSettings.BottomMargin = 0

            PS.PreviewFormEx.Owner = Me
            PS.PreviewFormEx.Show()

        Catch ex As Exception

        End Try
    End Sub
    '----------------------------------------------------------------------------------------
#End Region

#Region "email"
    Private Sub btnMenuEnviarEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviarEmail.ItemClick

        Try
            Dim FormEnviaEmail As New FRM_Mala_Direta_Email
            FormEnviaEmail.ShowDialog()
            FormEnviaEmail.Dispose()

            Try
                ' The form stays disabled while mails are prepared. The Finally block re-enables
                ' it even when the Exit Sub below leaves early.
                Me.Enabled = False

                txtCodigoClienteInicial.Focus()

                ' An empty FuncoesDados.EmailAssunto after the email dialog closes stops the send.
                If FuncoesDados.EmailAssunto = "" Then Exit Sub

                'Prepara os emails
                EnviarEmails()

            Catch ex As Exception

            Finally
                Me.Enabled = True
            End Try

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Exporta Dados Tela"
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' The file name appends the current short date with its slashes removed, so the
                ' name depends on the culture's date format.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTMalaDiretaDT" & Replace(Now.ToShortDateString, "/", "") & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTMalaDiretaDT" & Replace(Now.ToShortDateString, "/", "") & ".html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Filtros"

    Private Sub chkSemAtividade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSemAtividade.CheckedChanged
        Try

            ' The activity date is enabled while either activity box is checked. Checking one box
            ' clears the other, so the two are never left checked together.
            If chkSemAtividade.Checked Then
                txtDataAtividade.Enabled = True
            Else
                If chkComAtividade.Checked = False Then
                    txtDataAtividade.Enabled = False
                End If
            End If

            ' Setting chkComAtividade.Checked to False raises its CheckedChanged handler. That
            ' handler sees chkSemAtividade still checked and leaves txtDataAtividade enabled.
            If chkSemAtividade.Checked Then chkComAtividade.Checked = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkComAtividade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComAtividade.CheckedChanged
        Try

            If chkComAtividade.Checked Then
                txtDataAtividade.Enabled = True
            Else
                If chkSemAtividade.Checked = False Then
                    txtDataAtividade.Enabled = False
                End If

            End If

            ' Mirrors chkSemAtividade_CheckedChanged, and unticking the other box re-enters that
            ' handler in the same way.
            If chkComAtividade.Checked Then chkSemAtividade.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkComAtividade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkSemAtividade.KeyPress, chkComAtividade.KeyPress
        Try
            ' Enter on either activity box moves focus onward as Tab would. Marking the key
            ' handled stops any further processing of the Enter character.
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkDataCadastro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDataCadastro.CheckedChanged
        Try
            ' Both ends of the registration-date range are enabled or disabled together.
            If chkDataCadastro.Checked = True Then
                txtDataCadastroInicio.Enabled = True
                txtDataCadastroFim.Enabled = True
            Else
                txtDataCadastroInicio.Enabled = False
                txtDataCadastroFim.Enabled = False
            End If

            ' Any change to this box also unticks chkSemAtividade, whose handler then disables
            ' txtDataAtividade unless chkComAtividade is ticked.
            chkSemAtividade.Checked = False
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Class
