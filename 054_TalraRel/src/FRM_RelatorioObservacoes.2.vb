' Drives an observations report screen. On load it fills a store grid when multi-store licensing
' is on, and the filter button runs a stored procedure into GridControl2. Clicking a GridView1
' row, or pressing Enter, Up or Down on it, reloads GridControl1 with that observation's
' subgroups. MarcaDesmarca applies the MarcarTodos flag to every store row and then flips it, so
' successive calls alternate. Output is either a DevExpress print preview of a grid, or, in
' ImprimeObsSubgrupo40, a text file of printer control codes written to a spool folder.
Imports ClassesMisterChefNet
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports Util
Imports DevExpress.Utils
Imports System.Reflection
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Drawing
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks


Partial Public Class FRM_RelatorioObservacoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Faz as configurações da Tela
    ''' </summary>
    ''' <remarks></remarks>
    Private Function PageLoad() As Boolean
        ' Starts as False and becomes True only after every step completes. The Load handler
        ' closes the form on False, which also happens after an exception is shown and logged.
        PageLoad = False
        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"


            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor


            'Carregar Lojas Licença
            If Licenca_Multilojas Then
                ' The store grid is loaded only under a multi-store licence; otherwise the panel
                ' is hidden and the store rows are never loaded by this method.
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            ' Sets every store row to the current MarcarTodos value and flips the flag, so the
            ' button caption names what the next click will do.
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Faz o filtro das observações
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Filtrar() As Boolean
        ' Returns True once the grid load succeeds, even when it returns no rows. It returns False
        ' when no store is marked or the load fails.
        Filtrar = False

        Try


            Me.Cursor = Cursors.WaitCursor
            ' At least one store must be marked in GridView5; otherwise nothing is queried.
            If VerificaUmaLojaSelecionada(GridView5) = False Then
                ' Forcing MarcarTodos to False makes MarcaDesmarca clear every store and reset the
                ' button caption. The store list stays, so one store can be chosen again.
                MarcarTodos = False
                MarcaDesmarca()
                Me.Cursor = Cursors.Default
                Exit Function
            End If

            ' DoEvents lets the waiting label and cursor repaint before the blocking query starts.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Clears the subgroup grid so subgroups from an earlier filter are not left showing
            ' beside the new list.
            LimpaProdutos()

            ' Resets the shared selection and date strings at the start of each filter.
            ' CarregaProdutos later rewrites SelecaoLojas.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""

            Dim Sql As String = ""

            Sql = Sql & " Select  [Código Observação],[Observação] From  Observações "

            Sql = Sql & SelecaoLojas

            ' The observation list comes from this stored procedure, called with no arguments.
            Sql = "EXEC [Proc_Rel_26_Observacao]"


            ' The command text goes to a local file before it runs; CarregaProdutos writes its
            ' query to the same path.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Sql)

            ' On a failed load the label and cursor are restored and Filtrar returns False.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Sql, Config.TemWEB) = False Then
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                Exit Function
            End If
            Me.Cursor = Cursors.Default

            ' An empty result only shows a notice; Filtrar still returns True.
            If Me.GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
            End If
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Filtrar = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Fecha a a Tela
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape closes the form through FechaTela. Any exception here is ignored, so a key
            ' press never shows an error.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fecha a Tela
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FechaTela()

        Try

            ' Exceptions while clearing or closing are ignored, so closing never shows an error
            ' message.
            LimpaCampos()

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        ' Re-expands every group after the user changes grouping, so rows are never left hidden
        ' under collapsed headers.
        GridView1.ExpandAllGroups()
    End Sub


    ''' <summary>
    ''' Chamada do Menu Operações
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Configura a tela assim que ela é carregada.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FRM_RelatorioObservacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        ' If PageLoad fails, the form closes immediately after the skin registration.
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If

        Application.DoEvents()
    End Sub


    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        ' Any key on an empty grid shows this message, not only the navigation keys.
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        ' Enter reloads for the current row. Down and Up move the focus first, so the subgroups
        ' follow the new row. Setting e.Handled stops the grid from moving the focus a second
        ' time.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then

            If e.KeyCode = Keys.Down Then GridView1.MoveNext() : e.Handled = True
            If e.KeyCode = Keys.Up Then GridView1.MovePrev() : e.Handled = True
            CarregaProdutos(True)
        End If
    End Sub

    ''' <summary>
    ''' Limpa o grid dos produtos
    ''' </summary>
    ''' <remarks></remarks>
    Sub LimpaProdutos()
        ' Detaches the data source so the subgroup grid shows nothing until CarregaProdutos loads
        ' it again.
        Me.GridControl1.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Carrega o grid com os produtos
    ''' </summary>
    ''' <remarks></remarks>
    Sub CarregaProdutos(ByVal Individual As Boolean)

        ' Sql starts as Nothing; VB string concatenation treats Nothing as an empty string, so the
        ' appends below need no initial value.
        Dim Sql As String


        Try

            ' Prefixes Loja with Produto. only once. The InStr check stops repeated calls from
            ' producing Produto.Produto.Loja; for example " AND Loja = 1" becomes " AND
            ' Produto.Loja = 1".
            If InStr(SelecaoLojas, "Produto.Loja") = 0 Then
                SelecaoLojas = Replace(SelecaoLojas, "Loja", "Produto.Loja")
            End If

            ' True limits the query to the focused GridView1 row's observation code; False loads
            ' every observation with its subgroups. Both callers in this class pass True.
            If Individual Then

                Sql = Sql & " SELECT     Observação,Subgrupo from Observações "
                Sql = Sql & " LEFT OUTER JOIN"
                Sql = Sql & " [Observações Subgrupos] ON Observações.[Código Observação] = [Observações Subgrupos].[Código Observação]"

                ' The code is taken from the focused row's display text and passed through
                ' Formata_Numerico_Dados before it is concatenated. The LEFT OUTER JOIN keeps an
                ' observation that has no subgroups as one row with an empty Subgrupo.
                Sql = Sql & " WHERE     (Observações.[Código Observação] = " & Conversoes.Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Observação")) & ")"

            Else

                Sql = Sql & " SELECT     Observação,Subgrupo from Observações "
                Sql = Sql & " LEFT OUTER JOIN"
                Sql = Sql & " [Observações Subgrupos] ON Observações.[Código Observação] = [Observações Subgrupos].[Código Observação]"


            End If

            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Sql)


            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Sql, Config.TemWEB) = False Then
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated

    End Sub

    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click

        ' A click on an empty grid only shows the notice; otherwise the focused row's subgroups
        ' are loaded.
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        CarregaProdutos(True)

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    Sub ImprimeProdutos()
        ' Checks GridView2 for rows, then previews GridControl1. TituloRelatorio and Figura are
        ' shared fields, set before CreateDocument raises the header event.
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try
            Dim link1 As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())

            link1.Component = GridControl1
            TituloRelatorio = "Produtos por atendente"

            AddHandler link1.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerAreaLink1 As PageFooterArea = New PageFooterArea

            ' [Page #] and [Pages #] are DevExpress placeholders, replaced with the current page
            ' number and the page count.
            footerAreaLink1.Content.Add("Página [Page #] of [Pages #]")
            footerAreaLink1.LineAlignment = BrickAlignment.Near
            ' Nothing as the first argument gives the pages no header section, only this footer.
            Dim footerHeaderFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footerAreaLink1)
            Figura = PictureBox1.Image
            link1.PageHeaderFooter = footerHeaderFooter

            ' The 110 top margin leaves room for the inner page header drawn by the handler
            ' attached above.
            link1.Margins.Bottom = 70
            link1.Margins.Top = 110

            link1.CreateDocument()


            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the user closes the preview.
            link1.ShowPreviewDialog()
            link1.PrintingSystem.Dispose()
            link1.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    Sub ImprimeComissoes()
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, Config.paf_nome)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Try
            Dim link1 As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())

            link1.Component = GridControl2
            TituloRelatorio = "Comissões por período"

            ' Unlike ImprimeProdutos, the header handler is attached to the marginal header area,
            ' with all four margins set to 5.
            AddHandler link1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim footerAreaLink1 As PageFooterArea = New PageFooterArea

            footerAreaLink1.Content.Add("Página [Page #] of [Pages #]")
            footerAreaLink1.LineAlignment = BrickAlignment.Near
            Dim footerHeaderFooter As PageHeaderFooter = New PageHeaderFooter(Nothing, footerAreaLink1)
            Figura = PictureBox1.Image
            link1.PageHeaderFooter = footerHeaderFooter

            link1.Margins.Bottom = 5
            link1.Margins.Top = 5
            link1.Margins.Right = 5
            link1.Margins.Left = 5

            link1.CreateDocument()

            link1.ShowPreviewDialog()
            link1.PrintingSystem.Dispose()
            link1.Dispose()
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Sub MarcaDesmarca()
        For Linha As Integer = 0 To GridView5.DataRowCount - 1
            GridView5.SetRowCellValue(Linha, "Marcar", MarcarTodos)
        Next

        If MarcarTodos Then
            btMarcarTodos.Text = "Desmarcar todos"
            MarcarTodos = False
        Else
            btMarcarTodos.Text = "Marcar todos"
            MarcarTodos = True
        End If
    End Sub
    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)



    End Sub

    Private Sub PbMenuExportarPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right click toggles between collapsing and expanding all store groups.
            ' ExpandirLojas holds the state set by the last toggle.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function ImprimeObsSubgrupo40() As Boolean
        ' Returns True only after the spool file has been written. An empty grid, a missing cut
        ' character or a failed write each leave it False.
        ImprimeObsSubgrupo40 = False

        Try

            If Me.GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem produtos para serem impressos!", 1, Config.paf_nome)
                Exit Function
            End If


            Dim local_arquivo As String = ""
            Dim destino As String = ""
            Dim seq As String = ""
            Dim seq2 As String = ""
            Dim modelo_impressora As String = ""
            Dim porta As String = ""
            Dim versao As String = ""
            Dim corte As String = ""


            Dim nome_impressora As String = ""

            Dim leitura As String = ""

            modelo_impressora = "CAIXA"
            local_arquivo = "C:\MS\MISTERCHEFNET\misterchefnet.ini"

            ' Loads the printer font settings for the CAIXA model before the header and the Normal
            ' and Expandido codes below are used.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, modelo_impressora, local_arquivo, Config.TerminalNumero)

            leitura = ""

            leitura = leitura & ComCLS.MontaCabecalhoArquivoImpressao("C:\MS\MISTERCHEFNET\misterchefnet.ini", "CAIXA", Config.TerminalNumero)

            leitura += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            leitura += ComCLS.Expandido & "LISTA DE OBSERVACOES" & ComCLS.PulaLinhaImpressao
            leitura += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            leitura += ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            leitura += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao


            Dim RxIni As String
            Dim Rx As String = ""
            Dim nome_comissario_ant As String = ""

            ' Prints an observation heading each time the Observação value changes, so rows need
            ' to arrive grouped by observation. For example, rows (A,x),(A,y),(B,z) print: heading
            ' A, x, y, separator, blank line, heading B, z, separator, blank line.
            For Produto As Integer = 0 To Me.GridView2.DataRowCount - 1

                ' The empty-string test makes the first row always get a heading, and also forces
                ' a heading after any row whose observation text is empty.
                If Not nome_comissario_ant = Me.GridView2.GetRowCellDisplayText(Produto, "Observação") Or nome_comissario_ant = "" Then
                    leitura = leitura & ComCLS.Expandido & Me.GridView2.GetRowCellDisplayText(Produto, "Observação") & ComCLS.PulaLinhaImpressao
                    leitura += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    nome_comissario_ant = Me.GridView2.GetRowCellDisplayText(Produto, "Observação")
                End If

                ' Each subgroup is fixed to 40 characters by Formata_Texto_Fixo, matching the
                ' width of the separator lines.
                leitura = leitura & ComCLS.Normal & Conversoes.Formata_Texto_Fixo(Me.GridView2.GetRowCellDisplayText(Produto, "Subgrupo"), 40, 1) & ComCLS.PulaLinhaImpressao

                ' Closes a group with a separator and a blank line when the next row belongs to a
                ' different observation, or when this is the last row.
                If Produto + 1 < Me.GridView2.DataRowCount Then
                    If Not nome_comissario_ant = Me.GridView2.GetRowCellDisplayText(Produto + 1, "Observação") Then
                        leitura += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                        leitura += ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If
                Else
                    leitura += ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    leitura += ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                End If

            Next

            versao = "V." & Config.ConfigTextoVersao

            leitura = leitura & ComCLS.Normal & "==BEMATECH MISTERCHEF=" & versao & "=" & ComCLS.PulaLinhaImpressao


            ' Aqui é feito a identificação se irá ter avanço apos a impressao ou não. Ela só é feita no terminal que 
            ' imprime fiscal. Se o terminal na emite cupom nao é feito a identificação
            'OBS: Somente bematech tem este código 997
            seq2 = "997" & ComCLS.MontaAvancoArquivoImpressao(local_arquivo, modelo_impressora, Config.TerminalNumero) & ComCLS.PulaLinhaImpressao


            ' Tipo de Corte
            corte = ComCLS.MontaCorteArquivoImpressao(local_arquivo, modelo_impressora, Config.TerminalNumero)

            ' Only cut type "1" looks up the "Corte Parcial" character for this printer model. If
            ' the lookup fails, the method returns before any file is written.
            If corte = "1" Then

                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(local_arquivo, modelo_impressora, Config.TerminalNumero)), False) = False Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If

                RxIni = ComCLS.Retorno1
                seq2 = seq2 & "998" & RxIni & ComCLS.PulaLinhaImpressao


            End If

            ' 999 always ends the trailer, which is appended after the printed text when the file
            ' is written.
            seq2 = seq2 & "999"


            ' Destination computer and port come from the ini section IMPRESSORA CAIXA, looked up
            ' under this PC's name.
            nome_impressora = Config.LeDadoArquivoIni("IMPRESSORA " & modelo_impressora, "Destino", Config.ConsultaNomePC, local_arquivo)
            porta = Config.LeDadoArquivoIni("IMPRESSORA " & modelo_impressora, "Origem", Config.ConsultaNomePC, local_arquivo)

            ' If Destino, trimmed and upper-cased, differs from this PC's name, the file goes to
            ' that computer's Spool share; otherwise it goes to the local C:\Ms\Spool folder. The
            ' file name is the port followed by this number, so port P1 with number 12 gives
            ' P112.txt.
            seq = ComCLS.ControleImpressaoRetornaNumero(porta)


            ' Impressão por USB
            If Trim(UCase(nome_impressora)) <> Config.ConsultaNomePC Then
                ' Host Computer / share printer name 
                destino = "\\" & nome_impressora & "\Spool\" & porta & seq & ".txt"
            Else
                ' ver destino local
                destino = "C:\Ms\Spool\" & porta & seq & ".txt"
            End If

            ' Transfere os dados do arquivo Txt para o destino
            'lendo o arquivo ini dai caixa e existindo uma impressora centralizada CELAP ela ignora este ponto e le o arquivo ini 
            'de qualquer terminal e vai imprimir no caixa
            'esta impressão no momento é feita de qualquer terminal
            If Not Grava_Arquivo_Texto(destino, leitura & seq2) Then

                ' A failed write shows the target computer and MENSAGEM_ERRO, and the method
                ' returns False.
                MsgBox("Erro ao tentar imprimir no computador: " & nome_impressora & Chr(13) & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)

                Exit Function

            End If

            ' Success here means the file was written to the spool path.
            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)

            ImprimeObsSubgrupo40 = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

End Class
