' Prints, exports and edits a customer selection shown in GridView2 for direct mailing.
' PrintLabels walks a grid view row by row and draws a five-line address label for each row whose
' "Mala Direta" cell reads "Checked", two labels per row of the page. PrintRelatorioFRM instead
' prints the whole grid as a landscape report with a page-number footer. The activity and
' registration-date checkboxes keep their date fields enabled only while a matching box is ticked,
' and the two activity boxes clear each other. Double-clicking a checked customer opens a
' marketing survey for it and then unchecks it, and the export buttons write the grid to Excel,
' HTML or text only when it has rows.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing.Printing

Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

    ''' <summary>
    ''' Late-bound: dv must offer datarowCount and GetRowCellDisplayText(row, column), and all
    ''' drawing goes between PS.Begin and PS.End. Returns True only when the whole pass reaches
    ''' PS.End; any exception is shown and logged through UsarCLS and False is returned.
    ''' </summary>
    Public Function PrintLabels(ByVal dv As Object) As Boolean
        Dim Lin As Integer
        Dim lRetorno As Boolean
        lRetorno = False
        UsarCLS.RotinaErro = "PrintLabels"
        Dim iLinha As Integer
        Dim espaco As Integer
        Dim lin_menos As Integer
        Dim Y, nEtq As Integer
        Dim CurS, LinhaY As Integer
        Dim Gr As BrickGraphics
        Dim IniPrint As Integer
        Dim FimPrint As Integer
        Dim TamLinha As Integer
        Dim CurX, CurY, TamCol As Integer
        Dim formatacaoe As String
        Dim sErro As String

        Try
            ' With lin_menos at -1 the full row range is printed; a value of 0 or more would limit
            ' the loop to that one row.
            lin_menos = -1
            ' LinhaY is the gap between labels both across and down, and espaco is the inner
            ' padding from a label's corner to its text.
            LinhaY = 10
            espaco = 3

            Gr = PS.Graph


            PS.Begin()

            Gr.StringFormat = Gr.StringFormat.ChangeFormatFlags(Gr.StringFormat.FormatFlags Or 8192)


            TamLinha = Gr.ClientPageSize.Width - 2


            Gr.Modifier = BrickModifier.None
            Gr.StringFormat = Gr.StringFormat.ChangeLineAlignment(StringAlignment.Near)

            Gr.BorderColor = Color.White
            Gr.Font = New Font("Arial", 8)
            ' Each of the five text lines is 14 units high, and a label is 333 wide, so the text
            ' takes 70 of the label's height.
            iLinha = 14
            sErro = 333
            TamCol = sErro

            CurY = ((TamCol / 7) * 3)

            ' Label height is fixed at 83 here, replacing the page width read above; both the
            ' drawn box and the downward step between pairs use it.
            formatacaoe = (83)
            TamLinha = formatacaoe

            CurX = 0
            CurS = 0
            IniPrint = 0
            FimPrint = dv.datarowCount - 1
            If lin_menos <> -1 Then
                IniPrint = lin_menos
                FimPrint = lin_menos
            End If
            ' Row handles run from 0 to datarowCount - 1; an empty view runs the loop zero times
            ' and the method still returns True with nothing drawn.
            For Y = IniPrint To FimPrint Step 1


                If dv.GetRowCellDisplayText(Y, "Mala Direta") = "Checked" Then

                    Gr.Font = New Font("Arial", 8)
                    Gr.StringFormat = Gr.StringFormat.ChangeAlignment(StringAlignment.Near)
                    Gr.BackColor = Color.White


                    ' Labels go two per row. The column is chosen by how many labels have been
                    ' printed, not by the grid row index Y.
                    If nEtq Mod 2 = 0 Then CurX = 0
                    ' nEtq starts at the Integer default 0. Trace from CurS = 0: label 0 is boxed
                    ' at x 0 with text from (3, 3), then CurX becomes 343 and CurS drops back to
                    ' 0; label 1 is boxed at x 343 with text from (346, 3), then CurS grows by 83
                    ' + 10 to 96, the top of the next pair.
                    Gr.DrawRect(New RectangleF(CurX, CurS, TamCol, TamLinha), DevExpress.XtraPrinting.BorderSide.None,
                        System.Drawing.Color.White, Gr.BorderColor)

                    CurX = CurX + espaco
                    CurS = CurS + espaco


                    Lin = 1
                    ' Each line sits iLinha below the one before, at offsets 0, 14, 28, 42 and 56
                    ' from the padded top of the label.
                    Gr.DrawString(dv.GetRowCellDisplayText(Y, "Nome Cliente"), Color.Black, New RectangleF(CurX, CurS + (iLinha * (Lin - 1)), TamCol, iLinha),
                                      DevExpress.XtraPrinting.BorderSide.None)
                    Lin = 2
                    Gr.DrawString(dv.GetRowCellDisplayText(Y, "Endereço"), Color.Black, New RectangleF(CurX, CurS + (iLinha * (Lin - 1)), TamCol, iLinha),
                                      DevExpress.XtraPrinting.BorderSide.None)
                    Lin = 3
                    Gr.DrawString(dv.GetRowCellDisplayText(Y, "Bairro"), Color.Black, New RectangleF(CurX, CurS + (iLinha * (Lin - 1)), TamCol, iLinha),
                                      DevExpress.XtraPrinting.BorderSide.None)
                    Lin = 4
                    Gr.DrawString(dv.GetRowCellDisplayText(Y, "Cidade") & "-" & dv.GetRowCellDisplayText(Y, "Estado"), Color.Black, New RectangleF(CurX, CurS + (iLinha * (Lin - 1)), TamCol, iLinha),
                                        DevExpress.XtraPrinting.BorderSide.None)

                    Lin = 5
                    ' Postal code and customer code share the fifth line.
                    Gr.DrawString(dv.GetRowCellDisplayText(Y, "CEP") & "    Cod (" & dv.GetRowCellDisplayText(Y, "Código Cliente") & ")", Color.Black, New RectangleF(CurX, CurS + (iLinha * (Lin - 1)), TamCol, iLinha),
                                        DevExpress.XtraPrinting.BorderSide.None)


                    CurX = TamCol + LinhaY
                    ' An odd count closes a pair and moves down a full label plus gap; an even
                    ' count only undoes the padding, so the right-hand label starts at the same
                    ' top.
                    If nEtq Mod 2 = 1 Then
                        CurS = CurS + (TamLinha + LinhaY)
                    Else
                        CurS = CurS - espaco
                    End If
                    nEtq = nEtq + 1
                End If
            Next

            PS.End()

            lRetorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return lRetorno

    End Function


#Region "Menu Principal Impressao"


    ''' <summary>
    ''' As in the other handlers of this form, any exception is caught and dropped without a
    ''' message; PrintRelatorioFRM shows and logs its own errors.
    ''' </summary>
    Private Sub PbMenuImprimirListagem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimirListagem.Click
        Try

            PrintRelatorioFRM()


        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Prints GridControl2 through a new PrintableComponentLink with its own PrintingSystem, shown
    ''' in a modal preview; both are disposed once the preview closes.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim lRetorno As Boolean
        Dim pht As PageHeaderFooter
        Dim Ftx As PageFooterArea

        UsarCLS.RotinaErro = "PrintRelatorioFRM"

        Try


            lRetorno = False

            ' The empty check runs inside the Try, so jumping to Saida still passes through the
            ' Finally block that resets the cursor.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome) : GoTo Saida
            End If

            Cursor.Current = Cursors.WaitCursor


            ' Create a new link and assign a component to print (a XtraGrid control)
            Dim link As New PrintableComponentLink(New PrintingSystem())

            link.Component = GridControl2
            ' TituloRelatorio and Figura are assigned before CreateDocument, which raises
            ' CreatePageHeaderArea while the pages are built.
            TituloRelatorio = "Selecao Mala Direta"
            LimpaDtRelatorio()

            ' Assign a report header using a PageHeader Band via custom 
            ' event handler with the parameters required for the band constructor 
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            ' Assign a PageFooterArea via the custom event arguments 
            Ftx = New PageFooterArea()
            ' [Page #] and [Pages #] are placeholders the printing library replaces with the
            ' current page number and the page count.
            Ftx.Content.Add("Página [Page #] of [Pages #]")
            Ftx.LineAlignment = BrickAlignment.Near


            pht = New PageHeaderFooter(Nothing, Ftx)
            Figura = DirectCast(PictureBox1.Image, Bitmap)


            link.PageHeaderFooter = pht
            ' The top margin is much deeper than the others to leave room for the page header, and
            ' the thin side margins give the landscape grid its width.
            link.Margins.Bottom = 70


            link.Margins.Top = 110
            link.Margins.Left = 10

            link.Margins.Right = 10


            link.Landscape = True
            link.PrintingSystem.ShowMarginsWarning = False
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog blocks until the preview is closed, so the disposal below happens
            ' only after the user is done with it.
            link.PrintingSystem.Dispose()
            link.Dispose()
            lRetorno = False
            GoTo Saida
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            GoTo Saida
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
Saida:
        Return lRetorno
    End Function


#End Region

#Region "Botoes Principais Grid"

    ''' <summary>
    ''' The date field stays enabled while either activity box is ticked. Unticking the other box
    ''' below raises its own CheckedChanged, which sees this box ticked and leaves the field
    ''' enabled.
    ''' </summary>
    Private Sub chkSemAtividade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSemAtividade.CheckedChanged
        Try
            If chkSemAtividade.Checked Then
                txtDataAtividade.Enabled = True
            Else
                If chkComAtividade.Checked = False Then
                    txtDataAtividade.Enabled = False
                End If
            End If
            ' Checking this box clears the other activity box.
            If chkSemAtividade.Checked Then chkComAtividade.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of chkSemAtividade_CheckedChanged with the roles swapped; together they keep at most
    ''' one activity box ticked, though both may be clear.
    ''' </summary>
    Private Sub chkComAtividade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComAtividade.CheckedChanged
        Try
            If chkComAtividade.Checked Then
                txtDataAtividade.Enabled = True
            Else
                If chkSemAtividade.Checked = False Then
                    txtDataAtividade.Enabled = False

                End If
            End If
            If chkComAtividade.Checked Then chkSemAtividade.Checked = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by both activity boxes: Enter moves focus on as Tab would, and marking the key
    ''' handled stops it from reaching the checkbox.
    ''' </summary>
    Private Sub chkComAtividade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkSemAtividade.KeyPress, chkComAtividade.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkDataCadastro_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDataCadastro.CheckedChanged
        Try
            If chkDataCadastro.Checked = True Then
                txtDataCadastroInicio.Enabled = True
                txtDataCadastroFim.Enabled = True

            Else
                txtDataCadastroInicio.Enabled = False
                txtDataCadastroFim.Enabled = False

            End If
            ' Any change to this box clears chkSemAtividade, whose handler then disables
            ' txtDataAtividade unless chkComAtividade is ticked.
            chkSemAtividade.Checked = False
        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "Grid"

    ''' <summary>
    ''' Only a checked row opens FRM_PesquisaMarketing, prefilled with that row's code and name;
    ''' once the modal form closes, the row is unchecked, so PrintLabels, which prints only checked
    ''' rows, will skip it.
    ''' </summary>
    Private Sub TelaCarregaPesquisa()
        Try
            If GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Mala Direta") = "Checked" Then
                Dim frmpg As New FRM_PesquisaMarketing()

                frmpg.txtCodigoCliente.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
                frmpg.txtNomeCliente.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nome Cliente")

                frmpg.ShowDialog()
                frmpg.Dispose()
                GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Mala Direta", False)
            Else
                MsgBox("Cliente desmarcado..", MsgBoxStyle.Information, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            TelaCarregaPesquisa()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCadastroClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroClientes.Click
        Try
            TelaCadastroClientes(True, UsarCLS.TemWEB)

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Exportação Geral"

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' The proposed file name is a prefix plus today's short date with its slashes
                ' removed, so exports on the same day propose the same name; the last argument is
                ' the save dialog filter.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\",
                                           "RLTMalaDiretaDT" & Replace(Now.ToShortDateString, "/", "") & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHtml.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' Same naming and row check as the Excel export, with an HTML extension and
                ' filter.
                ExportaRelatoriosHTML(GridControl2, "C:\Ms\SelleRioNet\Relatorios\",
                                           "RLTMalaDiretaDT" & Replace(Now.ToShortDateString, "/", "") & ".html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTxt.Click
        Try
            If GridView2.DataRowCount > 0 Then
                ' Same naming and row check again, for a text file; the two extra arguments are
                ' passed straight to ExportaRelatoriosTXT.
                ExportaRelatoriosTXT(GridControl2, "C:\Ms\SelleRioNet\Relatorios\",
                                           "RLTMalaDiretaDT" & Replace(Now.ToShortDateString, "/", "") & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome) : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub PowerButtonOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonOperacoes.Click

    End Sub

    Private Sub PbMenuSelecionarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSelecionarTodos.Click
        Try
            FiltraGrade(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuLimpa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuLimpa.Click
        Try
            LimpaTxtTela()

        Catch ex As Exception
        End Try
    End Sub

End Class
