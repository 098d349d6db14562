' Loads every row of the Erros table into a DevExpress grid when the form opens, then lets the
' user preview a landscape print, export the rows to Excel, text or HTML, or close with Escape or
' the close button. The Load handler calls PageLoad, which calls Filtrar to fill GridControl1
' through CarregaGridTotalLocal. If PageLoad returns False, the form closes itself during Load.
' The print and export handlers each check GridView2.DataRowCount first and stop with a message
' when the grid is empty.
Imports FuncoesDados.UsarCLS
Imports Controles
Imports ClassesMisterChefNet
Imports ClassFidelidade
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing

Public Class FRM_RelatoriodeErros
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Código gerado pelo Windows Form Designer "

    ''' <summary>
    ''' InitializeComponent creates the grid, picture box and menu controls, so it must run before
    ''' the Load handler touches them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'O Windows Form Designer requer essa chamada.
        InitializeComponent()

    End Sub

#End Region


#Region " Funções e Procedimentos Responsáveis pela página "


    '''''''''''''''''''''''
    '
    '   Sub PageLoad      Quando o formulário é carregado, esse sub-programa é 
    '                     ativado e carrega todas as informações necessárias.
    '   Parâmetros        Nenhum parâmetro envolvido.
    '   Retorno           Sim, retorna True se a página foi carregada 
    '                     corretamente.
    '
    '''''''''''''''''''''''
    Private Function PageLoad() As Boolean

        'Atribui o valor Falso para a função.
        PageLoad = False

        'Rotina de tratamento de erro.
        RotinaErro = "PageLoad1"
        ' PageLoad ends False only if something throws into this Try. LimpaCampos and Filtrar
        ' catch their own exceptions, and the Boolean returned by Filtrar is not tested here, so
        ' the form stays open after a grid load that reported failure.
        Try

            ' Both values are assigned before any Catch block in this form can call
            ' MontaInsertErro.
            FormularioProgramaErro = "Relatorio Erros"
            ExeProgramaErro = "Mister Chef Ferramentas"

            ' Limpa os campos
            LimpaCampos()

            Filtrar()

            ' Coloca o mouse padrao
            Cursor = Cursors.Default

            'Atribui o valor verdadeiro para a função.
            PageLoad = True

        Catch X As Exception

            'Mostra a mensagem de erro padrão.
            MontaMsgErro(X.Message, True)

            'Monta o Insert do erro
            MontaInsertErro(X.Message)

        End Try

    End Function

    Private Sub LimpaCampos()

        Try

        Catch ex As Exception
            'Mostra a mensagem de erro padrão.
            MontaMsgErro(ex.Message, True)

            'Monta o Insert do erro
            MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Filtrar returns True only when it reaches the end of the Try. It returns False when
    ''' CarregaGridTotalLocal returns False or an exception is caught; an empty result still counts
    ''' as success.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False

        RotinaErro = "ModoCarregamentoGrade1"

        Try

            ' DoEvents lets the wait cursor and the PbAguarde indicator paint before the blocking
            ' grid load starts.
            Cursor = Cursors.WaitCursor
            PbAguarde.Visible = True
            Application.DoEvents()


            ' Both selection strings are reset on every call, before the query is built.
            SelecaoLojasC = ""
            SelecaoLojas = ""


            Dim Comando As String
            Comando = ""

            ' The query has no WHERE clause, so each call reloads the whole Erros table.
            Comando = Comando & "Select * From Erros"

            ' The command text is written to this fixed path before it is executed.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Comando)

            ' Atualiza o DataSet com todos os dados
            If CarregaGridTotalLocal(ConexaoDadosLocal, GridControl1, Comando, TemWEB) = False Then
                ' On a failed load, the indicator and cursor are restored before leaving, and
                ' Filtrar keeps its initial False.
                PbAguarde.Visible = False
                Cursor = Cursors.Default
                Exit Function
            End If


            Cursor = Cursors.Default
            PbAguarde.Visible = True
            ' A zero row count only informs the user; execution continues and Filtrar still
            ' returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, paf_nome)
            End If

            Cursor = Cursors.Default
            ' The final reset hides the indicator, and DoEvents repaints before control returns to
            ' PageLoad.
            PbAguarde.Visible = False
            Application.DoEvents()

            Filtrar = True

        Catch X As Exception

            'Mostra a mensagem de erro padrão.
            MontaMsgErro(X.Message, True)

            'Monta o Insert do erro
            MontaInsertErro(X.Message)

        End Try

    End Function

#End Region

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try


            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Windows.Forms.Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both exit paths, the close button and Escape, go through here, so LimpaCampos always runs
    ''' before Close. Any exception is swallowed and the form stays open.
    ''' </summary>
    Private Sub FechaTela()
        Try

            LimpaCampos()
            Close()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click

    End Sub

    Private Sub FRM_RelatoriodeErros_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closing inside Load keeps the form from being shown when PageLoad returns False.
        If Me.PageLoad = False Then
            Me.Close()
            Exit Sub
        End If
        Application.DoEvents()
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private MarcarTodos As Boolean = False
    Private ExpandirLojas As Boolean = True
    Private PodeFechar As Boolean

    Private SelecaoLojasC As String = ""
    Private SelecaoLojas As String = ""

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)


    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Every group is expanded after each grouping change, so no rows stay hidden under
        ' collapsed groups.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Filtrar()
    End Sub

    ''' <summary>
    ''' Builds a preview of GridControl1 with a PrintableComponentLink: the header comes from
    ''' Link_CreateInnerPageHeaderArea, the footer shows page numbers, and the layout is landscape.
    ''' Nothing is built when the grid has no rows.
    ''' </summary>
    Sub ImprimeFaturamento()

        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim pcl As PrintableComponentLink

        Try

            pcl = New PrintableComponentLink(New PrintingSystem())
            pcl.Component = GridControl1

            ' The title and both date strings are set before CreateDocument. The dates are emptied
            ' because this query has no date range.
            TituloRelatorio = "Relatório de Erros"
            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""

            Dim newHeaderArea As DevExpress.XtraPrinting.BrickGraphics

            ' The handler must be attached before CreateDocument, which raises
            ' CreatePageHeaderArea while it builds the pages.
            AddHandler pcl.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim myFooterArea As DevExpress.XtraPrinting.PageFooterArea
            myFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled with the page number and the page count when the document is
            ' built.
            myFooterArea.Content.Add("Página [Page #] of [Pages #]")
            myFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            Dim myHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter
            ' Nothing is passed as the page header, so the header content comes only from the
            ' CreatePageHeaderArea handler.
            myHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, myFooterArea)

            ' Figura is assigned from PictureBox1 before the document is built.
            Figura = PictureBox1.Image

            pcl.PageHeaderFooter = myHeaderFooter

            ' Margins are in hundredths of an inch, so the top of 110 gives 1.1 inch for the
            ' custom header and the bottom of 70 gives 0.7 inch for the footer.
            pcl.Margins.Bottom = 70
            pcl.Margins.Top = 110
            pcl.Landscape = True

            ' This stops the printing system from showing a margins warning dialog.
            pcl.PrintingSystem.ShowMarginsWarning = False

            pcl.CreateDocument()
            ' ShowPreviewDialog is modal, so the cursor reset below runs only after the preview
            ' closes.
            pcl.ShowPreviewDialog()

        Catch ex As Exception
            ' Errors here are shown with MsgBox only; MontaMsgErro and MontaInsertErro are not
            ' called.
            MsgBox("Erro: " & ex.Message)
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Private Sub FRM_RelatoriodeErros_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuImprimeFaturamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeFaturamento.Click
        ImprimeFaturamento()
    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    Private Sub ChkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click

        Try

            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' The Excel export receives GridControl1, while the text and HTML exports receive
            ' GridView2. The file name joins "Erros ", ConfigNomeFantasia, ConfigLicenca and
            ' CaixaNumero; for example, "Loja", "123" and "01" give "Erros Loja12301.xls".
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "Erros " & UsarCLS.ConfigNomeFantasia & UsarCLS.ConfigLicenca & UsarCLS.CaixaNumero & ".xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            ' A failed export only resets the cursor and shows no message.
            Me.Cursor = Cursors.Default
            Exit Sub

        End Try

    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click

        ' The empty check sits outside the Try, unlike the Excel handler, but it has the same
        ' effect.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try

            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "Erros " & UsarCLS.ConfigNomeFantasia & UsarCLS.ConfigLicenca & UsarCLS.CaixaNumero & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub

        End Try

    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click

        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
            Exit Sub
        End If

        Try

            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "Erros " & UsarCLS.ConfigNomeFantasia & UsarCLS.ConfigLicenca & UsarCLS.CaixaNumero & ".html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
            ' As in the other exports, a failure only restores the cursor.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
