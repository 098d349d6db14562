' Builds a comparison report of accounts by running the stored procedure
' Proc_Rel_37_ComparativoContas with a date range, a plan flag, a date-type label and a store
' filter, then shows the rows in GridControl2. CarregaRelatorio reads the date fields, the plan
' checkboxes, the date-type combo and the checked stores in GridView5, and fills the form-level
' Armazena fields. The print and export handlers later read those fields for report titles and
' file names. For that reason they reflect the last successful filter run, not the controls'
' current state.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Public Class FRM_RelatorioContasaPagarComparativo
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Value written to every store's "Marcar" cell on the next MarcaLojaDesmarca call, then
    ''' flipped. Starting at False means the call in PageLoad unchecks all stores and labels the
    ''' button "Marca Todas".
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are currently expanded, so a right-click in GridView5 can
    ''' toggle them.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    ''' <summary>
    ''' Store filter text with the "C." alias, built by CarregaRelatorio and passed to the
    ''' procedure, e.g. "(C.Loja = 1 OR C.Loja = 12)".
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    ''' <summary>
    ''' Copy of SelecaoLojasC with every "C." removed.
    ''' </summary>
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Date range without slashes, used only in export file names.
    ''' </summary>
    Private ArmazenaDataExporta As String
    ''' <summary>
    ''' Store codes as "LJ" plus two-digit numbers joined by "-", e.g. "LJ01-12", used in titles and
    ''' file names.
    ''' </summary>
    Private ArmazenaLojaExporta As String
    Private ArmazenaPlanoExporta As String
    Private ArmazenaDtEscolhida As String
    ''' <summary>
    ''' Lets the Paint handler move focus to the start date only on the first paint.
    ''' </summary>
    Private FocoInicialPendente As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Exceptions here are swallowed. If PageLoad reports failure the form closes before it is
    ''' used.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagarComparativo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If Not PageLoad() Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes. On an exception it shows and logs the
    ''' message and returns False, which makes Load close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim bRetorno As Boolean = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comparativo Contas"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"
            Me.Cursor = Cursors.WaitCursor()

            LimpaTxtTela()

            txtDataFim.Enabled = False

            txtDataInicio.Enabled = False

            txtDataFim.Visible = True

            txtDataInicio.Visible = True

            ' With the multi-store license the store grid is filled. Otherwise the panel is hidden
            ' and CarregaRelatorio filters by the configured store instead.
            If FuncoesDados.Licenca_Multilojas Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True

            txtDataInicio.Enabled = True

            ' First call, with ArmazenaMarcado False, clears every store mark and leaves the
            ' button ready to mark all.
            MarcaLojaDesmarca()

            ' Preselects the second entry of the date-type combo, whose text becomes a procedure
            ' argument.
            CbDataEscolhida.SelectedIndex = 1

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally

            Cursor = Cursors.Default

        End Try
        Return bRetorno
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Both fields start at today's date, so the default period is a single day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates the period and store selection, builds the procedure call, and loads GridControl2.
    ''' It returns False on any validation failure, load failure or exception, and True otherwise,
    ''' including when no rows come back.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim bRetorno As Boolean = False
        Try
            Dim Comando, sStatusPago, dataI, dataF As String

            Dim conta As Integer

            ' An invalid period sends focus back to the start date and returns False before any
            ' state is changed.
            If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then

                FuncoesDados.LimpaeFoco(txtDataInicio, False)

                Exit Function
            End If

            SelecaoLojasC = ""

            SelecaoLojas = ""

            sStatusPago = CbDataEscolhida.Text

            ' The combo text is passed through unchanged except "Data Emissao", which is sent in
            ' its accented form.
            If CbDataEscolhida.Text = "Data Emissao" Then

                sStatusPago = "Data Emissão"

            End If

            If Not FuncoesDados.Licenca_Multilojas Then

                ' Single-store case: for a configured store 3 this gives "(C.Loja = 3", closed at
                ' the ")" step below, and ArmazenaLojaExporta "LJ03".
                SelecaoLojasC = "(C.Loja = " & ClasseFuncoesGerais.ConfigLoja

                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")

            Else

                ' With stores 1 and 12 checked, this builds "(C.Loja = 1 OR C.Loja = 12" and
                ' "LJ01-12". The closing parenthesis is added only after the loop.
                For conta = 0 To GridView5.DataRowCount - 1

                    ' Compares the displayed text of the check column, so a row counts only when
                    ' it shows "Checked".
                    If (GridView5.GetRowCellDisplayText(conta, "Marcar") = "Checked") Then
                        If SelecaoLojasC = "" Then

                            SelecaoLojasC = "(C.Loja = " & GridView5.GetRowCellDisplayText(conta, "Código Loja")

                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(conta, "Código Loja")).ToString("00")
                        Else

                            SelecaoLojasC = SelecaoLojasC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(conta, "Código Loja")

                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(conta, "Código Loja")).ToString("00")

                        End If

                    End If

                Next
            End If

            ' No store marked leaves the filter empty: the user is told, focus goes to the store
            ' grid and the function returns False.
            If SelecaoLojasC = "" Then
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)

                FuncoesDados.LimpaeFoco(GridControlLojas, False)

                Exit Function
            Else

                SelecaoLojasC = SelecaoLojasC & ")"

            End If

            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text

            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            ' Each date loses its slashes and the two are joined by "a", giving the period part of
            ' export file names.
            ArmazenaDataExporta = Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ArmazenaDtEscolhida = " - " & CbDataEscolhida.Text

            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            lblAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor()

            Application.DoEvents()

            ' Start at 00:00:00 and end at 23:59:59, so both boundary days are fully included.
            dataI = FuncoesDados.Formata_DataHora_Dados_ST(txtDataInicio.Text & " 00:00:00", "-")

            dataF = FuncoesDados.Formata_DataHora_Dados_ST(txtDataFim.Text & " 23:59:59", "-")

            ' The plan checkboxes are kept mutually exclusive by their handlers, so this picks the
            ' plan suffix for titles and file names.
            If ChkPlano1.Checked Then

                ArmazenaPlanoExporta = " Plano 1"

            Else

                ArmazenaPlanoExporta = " Plano 2"

            End If

            ' Runs after the wait label is shown. The Finally block hides it again on this early
            ' exit.
            If sStatusPago = "" Then

                FuncoesDados.MontaMsgBox("Escolha uma data para pesquisa !", 2, Config.paf_nome)

                FuncoesDados.LimpaeFoco(CbDataEscolhida, False)

                Exit Function
            End If

            ' Arguments in order: start, end, plan flag, date-type text and store filter. Single
            ' quotes inside the two quoted strings are doubled so they stay inside the SQL
            ' literals.
            Comando = "EXEC [Proc_Rel_37_ComparativoContas] " & dataI & "," & dataF & "," & FuncoesDados.crtBooleano(ChkPlano1.Checked) & ",'" & Replace(sStatusPago, "'", "''") & "','" & Replace(SelecaoLojasC, "'", "''") & "'"

            ' Writes the exact command text to a local file before it is executed.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' If the grid cannot be loaded, the user gets an error message and the function
            ' returns False. Finally still restores the cursor and label.
            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Comando, Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao carregar a Grade !", 3, Config.paf_nome)

                Exit Function
            End If

            lblAguarde.Visible = False

            Me.Cursor = Cursors.Default

            ' An empty result is reported but still counts as success. Print and export then
            ' refuse because the grid has no rows.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 2, Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False

            Cursor = Cursors.Default
        End Try
        Return bRetorno
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form from anywhere the form receives the key.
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


    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Re-expands every group whenever the store grid is regrouped, so no store rows are hidden
    ''' after a grouping change.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows a landscape print preview of GridControl2 with a shared header and a page-number
    ''' footer. It returns False when the grid is empty or on an exception.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim bRetorno As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)

                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor()

            Dim pageheaderfooter1 As DevExpress.XtraPrinting.PageHeaderFooter

            Dim pagefooter1 As PageFooterArea

            Dim link1 As New PrintableComponentLink(New PrintingSystem())

            link1.Component = Me.GridControl2

            FuncoesDados.TituloRelatorio = "Comparativo" & ArmazenaPlanoExporta & ArmazenaDtEscolhida

            If FuncoesDados.Licenca_Multilojas Then

                ' With several stores the codes are appended, e.g. "LJ01-12" becomes "
                ' Loja:01-12".
                FuncoesDados.TituloRelatorio = "Comparativo" & ArmazenaPlanoExporta & ArmazenaDtEscolhida & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The shared header callback reads TituloRelatorio and Figura, so both must be set
            ' before CreateDocument runs.
            AddHandler link1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            pagefooter1 = New PageFooterArea()

            ' [Page #] and [Pages #] are filled with the current page and the page count.
            pagefooter1.Content.Add("Página [Page #] of [Pages #]")

            pagefooter1.LineAlignment = BrickAlignment.Near

            pageheaderfooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pagefooter1)

            FuncoesDados.Figura = Me.PictureBox1.Image

            link1.PageHeaderFooter = pageheaderfooter1

            ' Margens
            link1.Margins.Bottom = 5

            link1.Margins.Top = 5

            link1.Margins.Left = 10

            link1.Margins.Right = 10

            link1.Landscape = True

            link1.CreateDocument()

            'Tela de Preview
            link1.ShowPreviewDialog()

            ' The preview dialog is modal, so the printing system and link are released only after
            ' the user closes it.
            link1.PrintingSystem.Dispose()

            link1.Dispose()

            bRetorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return bRetorno
    End Function

    ''' <summary>
    ''' Focus is set on the first paint rather than in Load, when the form is on screen. The flag
    ''' stops later repaints from stealing focus.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagarComparativo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If FocoInicialPendente Then
                FocoInicialPendente = False
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each click applies the pending mark state to all stores and flips it, alternating between
    ''' marking and clearing.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaLojaDesmarca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarcaLojaDesmarca()
        Dim Conta As Integer
        Try
            For Conta = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Conta, "Marcar", ArmazenaMarcado)
            Next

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
    ''' Right-click toggles between collapsing and expanding all store groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then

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
    ''' Checking one plan unchecks the other and vice versa. The nested event settles because the
    ''' second assignment leaves this box unchanged. The grid is cleared so results from the other
    ''' plan are not shown.
    ''' </summary>
    Private Sub ChkPlano1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPlano1.CheckedChanged
        Try
            If ChkPlano1.Checked Then
                chkPlano2.Checked = False
                GridControl2.DataSource = Nothing
            Else
                chkPlano2.Checked = True
                GridControl2.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPlano2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlano2.CheckedChanged
        Try
            If chkPlano2.Checked Then
                ChkPlano1.Checked = False
                GridControl2.DataSource = Nothing
            Else
                ChkPlano1.Checked = True
                GridControl2.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' File name example: Plano 1, "Data Emissao", two stores → "RLTComparativoPlano1DataEmissao" +
    ''' period + "LJ01-12.xls". The title parts lose their spaces and the " - " separator.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTComparativo" & Replace(ArmazenaPlanoExporta, " ", "") & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else

                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same file name scheme as the Excel export, exported from the grid view as HTML.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTComparativo" & Replace(ArmazenaPlanoExporta, " ", "") & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else

                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same file name scheme, exported as text. The two extra arguments are passed to the shared
    ''' export routine as they stand.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTComparativo" & Replace(ArmazenaPlanoExporta, " ", "") & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else

                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
