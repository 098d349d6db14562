' Builds and shows an accounts-payable report. The user picks stores, a date column with a date
' range (or a control-number range) and status checkboxes, and Filtrar turns these into a SELECT
' on [Contas a Pagar] that fills GridControl2. With the overdue box checked, Atrasadas runs a
' fixed unpaid-and-past-due query instead. Both queries share the store-selection logic and leave
' behind the title pieces that PrintRelatorio joins into the printed title, so printing reflects
' the last filter run. PageLoad must run first, and the status checkboxes keep each other
' exclusive through their CheckedChanged handlers.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid

Partial Public Class FRM_RelatorioContasaPagar

    Inherits DevExpress.XtraEditors.XtraForm

#Region " Designer Generated Code "
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDataInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataFim As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PbAguarde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CbDataEscolhida As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ChkAtrasadas As DevExpress.XtraEditors.CheckEdit
#End Region


#Region "Variaveis"
    ''' <summary>
    ''' Holds the value the next MarcandoGradeLoja call writes to every Marcar cell. It starts
    ''' False, so the call in PageLoad leaves all stores unmarked and flips it to True.
    ''' </summary>
    Private ArmazenaMarcado As Boolean                          'Marcar todas as Lojas do Grid
    ''' <summary>
    ''' Starts False, so the first right-click on the store grid expands all groups.
    ''' </summary>
    Private ArmazenaExpandeLoja As Boolean                      'Enyão expande de novo
    ''' <summary>
    ''' With stores 1 and 3 marked, it ends as "(C.Loja = 1 OR C.Loja = 3)" once the closing
    ''' parenthesis is appended.
    ''' </summary>
    Private SelecaoLojaC As String                              'Armazena as lojas Marcadas no Grid com C antes de loja
    ''' <summary>
    ''' Derived from SelecaoLojaC by removing every "C.", for example "(Loja = 1 OR Loja = 3)". This
    ''' is the form placed in the query.
    ''' </summary>
    Private SelecaoLoja As String                               'Armazena as lojas Marcadas no Grid sem o C antes de loja
    Private ArmazenaDataExporta As String                       'Armazena as datas para exporta o mapa
    ''' <summary>
    ''' Two-digit store codes joined by hyphens after an LJ prefix, so stores 1 and 3 give
    ''' "LJ01-03". PrintRelatorio replaces LJ with " Loja:" for the multi-store title.
    ''' </summary>
    Private ArmazenaLojaExporta As String                       'Armazena as lojas para exportação
    Private ArmazenaDtEscolhida As String                       'Armazena o nome da data escolhida no expota o MAPA titulo do PDF
    ''' <summary>
    ''' Nothing after Filtrar and " Atrasadas" after Atrasadas. Concatenating Nothing adds no text
    ''' to the title.
    ''' </summary>
    Private ArmazenaTextoAtrasado As String                     'Armazena o texto Atrasadas do relatorio final
#End Region

    ''' <summary>
    ''' Closes the form when PageLoad reports failure, so a half-configured screen is never left
    ''' open. Exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()

        Catch ex As Exception
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the end is reached. On an exception the error is shown and logged,
    ''' and the False result makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Contas a Pagar"
            UsarCLS.ExeProgramaErro = "TalraRel"

            Call LimpaTxtTela()                                    'Limpa as Textbox de pesquisa

            Me.Cursor = Cursors.WaitCursor

            ' Carregando as Lojas em uma Grade
            txtDataFim.Enabled = False : txtDataInicio.Enabled = False
            txtNumeroFim.Visible = False : txtNumeroInicio.Visible = False

            txtDataFim.Visible = True : txtDataInicio.Visible = True

            ' In multi-store mode the result grid groups by store (GroupIndex 0) and the store
            ' list is loaded. Otherwise grouping is removed and the store panel hidden, because
            ' the filters then use the configured store.
            If Licenca_Multilojas = True Then                       'Se for uma rede de lojas
                Col_Loja.GroupIndex = 0
                Col_Loja.Visible = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                Col_Loja.GroupIndex = -1
                Col_Loja.Visible = False
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True : txtDataInicio.Enabled = True
            ' Errors from column setup or from selecting the first date type are ignored, so the
            ' form still opens.
            Try
                Call ConfiguraColunas()
                CbDataEscolhida.SelectedIndex = 0
            Catch ex As Exception
            End Try


            ' Called while ArmazenaMarcado is still False, so this unmarks every store and labels
            ' the button Marca Todas.
            Call MarcandoGradeLoja()
            Me.Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Both dates default to today, so an unchanged search covers a single day.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtNumeroFim.Text = ""
            txtNumeroInicio.Text = ""
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try
            Call Filtrar()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after the grid loads. When the overdue box is checked, it hands off to
    ''' Atrasadas and returns False whatever that call returns.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Dim Comando As String
        Dim Quantidades As String
        Dim TipoData As String

        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            If ChkAtrasadas.Checked = True Then
                Call Atrasadas()
                Exit Function
            End If

            GridControl2.DataSource = Nothing

            ' The combo text doubles as the column name. Two entries are mapped to the real column
            ' names, and any other text is used unchanged inside brackets.
            TipoData = CbDataEscolhida.Text

            If CbDataEscolhida.Text = "Data Exclusao" Then
                TipoData = "Data Delete"
            ElseIf CbDataEscolhida.Text = "Data Emissao" Then
                TipoData = "Data Emissão"
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Visible date editors mean a date-range search. Otherwise the control-number fields
            ' are validated and used.
            If txtDataInicio.Visible = True Then
                If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                    Call LimpaeFoco(txtDataInicio, False)
                    Exit Function
                End If
            Else
                If UsarCLS.VerificaIntervaloValido(txtNumeroInicio.Text, txtNumeroFim.Text) = False Then
                    Call LimpaeFoco(txtNumeroInicio, False)
                    Exit Function
                End If
            End If

            Dim Q1 As Integer

            ''Quais lojas
            SelecaoLojaC = ""
            SelecaoLoja = ""
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Only rows whose Marcar display text is "Checked" count. With stores 1 and 3
                ' marked, the first match opens the clause and the second appends an OR, giving
                ' "(C.Loja = 1 OR C.Loja = 3" before the parenthesis is closed below.
                For Q1 = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Q1, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(Q1, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(Q1, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(Q1, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(Q1, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            ' With no store marked the clause stays empty. The user is asked to pick one and no
            ' query is built.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            ' Clearing this drops the overdue suffix from the printed title after a normal filter.
            ArmazenaTextoAtrasado = Nothing

            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim TipoData1 As String
            Dim TipoData2 As String

            If txtDataInicio.Visible = True Then

                ' The start gets 00:00:00 and the end 23:59:59, so both whole days are included.
                ' TipoData2 holds the start and TipoData1 the end.
                TipoData2 = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
                TipoData1 = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")
                arzDataUmRelatorio = txtDataInicio.Text
                arzDataDoisRelatorio = txtDataFim.Text
                ArmazenaDtEscolhida = " - " & CbDataEscolhida.Text
                ' Slashes are removed from both dates, which are then joined with "a".
                ArmazenaDataExporta = Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            Else
                TipoData2 = txtNumeroInicio.Text
                TipoData1 = txtNumeroFim.Text
                arzDataUmRelatorio = txtNumeroInicio.Text
                arzDataDoisRelatorio = txtNumeroFim.Text
                ArmazenaDtEscolhida = " - Controle"
                ' Spaces are removed and the numbers joined with "ao", so 100 and 200 give
                ' "100ao200".
                ArmazenaDataExporta = Replace(txtNumeroInicio.Text, " ", "") & "ao" & Replace(txtNumeroFim.Text, " ", "")
            End If

            Quantidades = " * "

            Comando = "SELECT " & Quantidades
            Comando = Comando & "FROM [Contas a Pagar] "
            Comando = Comando & "WHERE "

            ' Pagas and Abertas are kept exclusive by their handlers, so at most one payment
            ' condition is added. With neither checked, both paid and unpaid rows are returned.
            If chkPagas.Checked = True Then
                Comando = Comando & "Pagamento = 1 AND "
            End If

            If chkAbertas.Checked = True Then
                Comando = Comando & "Pagamento = 0 AND "
            End If

            ' The deleted flag is always constrained: only deleted rows when Excluidas is checked,
            ' only non-deleted rows otherwise.
            If chkExcluidas.Checked = True Then
                Comando = Comando & "Deletado = 1 AND "
            Else
                Comando = Comando & "Deletado = 0 AND "
            End If

            If txtDataInicio.Visible = True Then
                ' Every earlier condition ends in AND, so the range test and the store clause
                ' complete the WHERE. CONVERT style 102 is SQL Server's yyyy.mm.dd date form.
                Comando = Comando & "[" & TipoData & "] >= (CONVERT(DATETIME," & TipoData2 & ",102)) AND [" & TipoData & "] <= (CONVERT(DATETIME," & TipoData1 & ",102)) AND " & SelecaoLoja
            Else
                Comando = Comando & "[N Controle] >= " & TipoData2 & "AND [N Controle] <=" & TipoData1 & " AND " & SelecaoLoja
            End If

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' A False return stops here without setting the result. The Finally block still hides
            ' the wait button and restores the cursor.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados do relatorio !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = True
            Application.DoEvents()

            GridView2.BestFitColumns()

            ' An empty result is not treated as a failure. The first search field is refocused and
            ' the function still returns True.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                If txtDataInicio.Visible = True Then
                    LimpaeFoco(txtDataInicio, False)
                Else
                    LimpaeFoco(txtNumeroInicio, False)
                End If
            End If

            Filtrar = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            ' Runs on every exit path, including the early exits and the Atrasadas hand-off.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try
    End Function

    ''' <summary>
    ''' Lists unpaid, non-deleted bills due before today for the marked stores, ignoring the date
    ''' and number fields. Returns True once the grid loads, even when no rows come back.
    ''' </summary>
    Private Function Atrasadas() As Boolean
        Atrasadas = False
        Dim Comando As String
        Dim DataDe As String

        UsarCLS.RotinaErro = "Atrasadas"
        Try

            Me.Cursor = Cursors.WaitCursor

            PbAguarde.Visible = True
            Application.DoEvents()

            SelecaoLoja = ""
            SelecaoLojaC = ""

            Dim Q1 As Integer

            ''Quais lojas

            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(C.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                For Q1 = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Q1, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(Q1, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(Q1, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(Q1, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(Q1, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If

            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            LimpaDtRelatorio()

            ' Makes the title read "Contas a Pagar Atrasadas" plus the stores, with no date-type
            ' suffix.
            ArmazenaTextoAtrasado = " Atrasadas"
            ArmazenaDtEscolhida = Nothing
            ' The export tag is DT followed by today's date without slashes.
            ArmazenaDataExporta = "DT" & Replace(Now.ToShortDateString, "/", "")

            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            DataDe = Formata_Data_Dados_ST(Now.ToShortDateString)

            Comando = Comando & "SELECT * "
            Comando = Comando & " FROM [Contas a Pagar] "
            Comando = Comando & "WHERE Pagamento = 0 AND Deletado = 0 AND "
            ' Comando starts as Nothing, which VB string concatenation treats as empty. The
            ' due-date comparison is strict, so a bill due exactly at the DataDe value is not
            ' listed.
            Comando = Comando & "[Data Vencimento] < " & DataDe & " AND " & SelecaoLoja

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados do relatorio !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default

            PbAguarde.Visible = True
            Application.DoEvents()

            GridView2.BestFitColumns()

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
            End If

            Atrasadas = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call Me.CloseFRM()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form the same way the exit button does.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If

        Catch ex As Exception
            Exit Sub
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
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Re-expands every store group whenever grouping changes, so no store stays collapsed out of
    ''' view.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    '--------------------------------------------- Rotinas de Impreção ---------------------------------------------
    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            Call PrintRelatorio()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Previews GridControl2 as a landscape document with a page-number footer and refuses an empty
    ''' grid. The title comes from the fields set by the last Filtrar or Atrasadas run, for example
    ''' "Contas a Pagar - &lt;date type&gt; Loja:01-03" in multi-store mode.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim Grafico As BrickGraphics
        PrintRelatorio = False

        UsarCLS.RotinaErro = "PrintRelatorio"
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim link As New PrintableComponentLink(New PrintingSystem)
            link.Component = GridControl2

            If Licenca_Multilojas = False Then
                TituloRelatorio = "Contas a Pagar" & ArmazenaTextoAtrasado & ArmazenaDtEscolhida
            Else
                TituloRelatorio = "Contas a Pagar" & ArmazenaTextoAtrasado & ArmazenaDtEscolhida & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim pageFooterArea1 As PageFooterArea = New PageFooterArea()
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near
            Dim phf As PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea1)
            ' TituloRelatorio and Figura are assigned before CreateDocument, which is when the
            ' page header area is built.
            Figura = PictureBox1.Image

            link.PageHeaderFooter = phf
            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.Margins.Left = 10
            link.Margins.Right = 10
            link.Landscape = True

            link.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the preview closes.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            PrintRelatorio = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)

            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Function
    '--------------------------------------------- Rotinas de Impreção ---------------------------------------------

    Private Sub FRM_RelatorioContasaPagar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Unhooks itself first, so focus is set on the first paint only and not on every
            ' repaint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioContasaPagar_Paint
            If txtDataInicio.Visible = True Then
                Call LimpaeFoco(txtDataInicio, False)
            Else
                Call LimpaeFoco(txtNumeroInicio, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Writes ArmazenaMarcado into every row's Marcar cell, then inverts the flag and relabels the
    ''' button to offer the opposite action. The first click after load therefore marks all stores
    ''' and shows Desmarca Todas.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Dim Q1 As Integer

        Try

            For Q1 = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Q1, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If


        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            ' Only the right button acts, alternating between collapsing and expanding every store
            ' group.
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
    ''' Checking overdue clears the other status boxes and hides the date inputs, since Atrasadas
    ''' uses today's date; unchecking shows them again. Clearing the other boxes fires their
    ''' handlers, which add nothing further because those boxes become unchecked.
    ''' </summary>
    Private Sub ChkAtrasadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAtrasadas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If ChkAtrasadas.Checked = False Then
                Label1.Visible = True
                Label2.Visible = True
                txtDataInicio.Visible = True
                txtDataFim.Visible = True
            Else
                chkPagas.Checked = False
                chkAbertas.Checked = False
                chkExcluidas.Checked = False
                chkControle.Checked = False
                Label1.Visible = False
                Label2.Visible = False
                txtDataInicio.Visible = False
                txtDataFim.Visible = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Checking Abertas clears the other status boxes. Clearing ChkAtrasadas here also fires its
    ''' handler, which makes the date inputs visible again.
    ''' </summary>
    Private Sub chkAbertas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAbertas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If chkAbertas.Checked = True Then
                chkPagas.Checked = False
                ChkAtrasadas.Checked = False
                chkExcluidas.Checked = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Checking Pagas clears Abertas, Excluidas and the overdue box, keeping a single status
    ''' choice.
    ''' </summary>
    Private Sub chkPagas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPagas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If chkPagas.Checked = True Then
                ChkAtrasadas.Checked = False
                chkAbertas.Checked = False
                chkExcluidas.Checked = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Excluidas is exclusive with Abertas and Pagas, so the query never combines a payment
    ''' condition with deleted rows.
    ''' </summary>
    Private Sub chkExcluidas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExcluidas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If chkExcluidas.Checked = True Then
                ChkAtrasadas.Checked = False
                chkAbertas.Checked = False
                chkPagas.Checked = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
End Class
