' Lists clients whose order returns are late and lets the user print or export that list. Filtrar
' builds an EXEC of the procedure Proc_Rel_79_ClientesComDevolucaoAtrasada from the user code, the
' not-returned check box and the two date fields, then loads the result straight into
' GridControl2. The print and export handlers read whatever the grid currently holds, and each
' refuses to run when GridView1 has no rows. PreparaDataset is a separate loading path that copies
' the procedure's rows into a locally built three-column table before binding it.
' ArmazenaLojaExporta is the state shared by the print title and every export file name.
Imports Microsoft.VisualBasic.Strings
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Relatorio_ComodatoConsignacao_EmAtraso
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Rebuilt from scratch on each PreparaDataset call; its first table is what GridControl2 is
    ''' bound to on that path.
    ''' </summary>
    Dim DataSET_Terminais As DataSet
    Dim DataTABLE_Terminais As DataTable
    ''' <summary>
    ''' Reused by AdicionaValorColuna to hold the row being filled before it is added.
    ''' </summary>
    Dim ItemDataRow As DataRow
    Dim TotalColunas As Integer
    Dim Comprimento As Decimal
    Dim strTituloFormulario As String
    ''' <summary>
    ''' Appended to each export file name, and with "LJ" replaced by " Loja:" to the print title
    ''' when the multi-store licence is on.
    ''' </summary>
    Dim ArmazenaLojaExporta As String

    Public Function PreparaDataset() As Boolean
        'Limpa a tabela existente
        lblAguarde.Visible = True
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the label and wait cursor repaint before the blocking query runs.
        Application.DoEvents()

        DataSET_Terminais = New DataSet
        DataTABLE_Terminais = New DataTable
        'Limpa totalmente o dataset
        DataSET_Terminais.Tables.Clear()

        DataTABLE_Terminais.TableName = "ProdutoIdentificacao"

        ' Tipo 2 makes all three columns String, and rows are later copied by position, so the
        ' query's column order must match Nome, Pedido, Dias.
        AdicionaColuna(DataTABLE_Terminais, "Nome", 2)
        AdicionaColuna(DataTABLE_Terminais, "Pedido", 2)
        AdicionaColuna(DataTABLE_Terminais, "Dias", 2)

        DataSET_Terminais.Tables.Add(DataTABLE_Terminais)
        Dim ClientesDatasetLocal As New DataSet
        Dim ClientesComandoLocal As String = ""

        ClientesComandoLocal = " SELECT	C.[NOME CLIENTE] AS NOME"
        ClientesComandoLocal += ",P.[ID_PEDIDO] AS PEDIDO"
        ClientesComandoLocal += ",(SELECT DATEDIFF(day,P.DT_RETORNO_PREVISTO,P.DT_RETORNO)) AS DIAS"
        ClientesComandoLocal += " FROM PEDIDO P"
        ClientesComandoLocal += " INNER JOIN CLIENTES C ON C.[Código Cliente] = P.[Código Cliente]"
        ClientesComandoLocal += "			AND C.[LOJA] = P.[Código Loja]"
        ClientesComandoLocal += " INNER JOIN PEDIDO_ITEM I ON P.[ID_PEDIDO] = I.[ID_PEDIDO]"
        ClientesComandoLocal += "			AND P.[Código Loja] = I.LOJA"
        ClientesComandoLocal += " WHERE I.ID_TIPO_NOTA IN (2, 3)"
        ClientesComandoLocal += "	AND P.DT_RETORNO IS NOT NULL"
        ClientesComandoLocal += " AND P.[STATUS] <> 9"
        ClientesComandoLocal += " and P.loja in(select loja from loja_usuario where usuario=" & Config.ConfigUsuarioCodigo & ")"

        ClientesComandoLocal = "EXEC [Proc_Rel_79_ClientesComDevolucaoAtrasada] "

        ' The procedure is called here with no arguments, unlike in Filtrar, which passes user,
        ' flag and dates.
        ClientesDatasetLocal = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, ClientesComandoLocal, Config.TemWEB, True)
        Try
            Dim ContaLinhas As Integer
            ' Each source row is added through its ItemArray, so values map by position; a result
            ' with more than three columns throws, and the Catch then unbinds the grid. An empty
            ' result binds an empty table.
            For ContaLinhas = 0 To ClientesDatasetLocal.Tables(0).Rows.Count - 1
                DataSET_Terminais.Tables(0).Rows.Add(ClientesDatasetLocal.Tables(0).Rows(ContaLinhas).ItemArray)
            Next
            Me.GridControl2.DataSource = DataSET_Terminais.Tables(0)

            If Not ClientesDatasetLocal Is Nothing Then
                ClientesDatasetLocal.Dispose()
            End If
            ' Stays at the Boolean default False when the Catch runs.
            PreparaDataset = True ' função retornou verdadeiro
        Catch ex As Exception
            Me.GridControl2.DataSource = Nothing
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try

        ' Runs after the Try, so the label and cursor are reset on success and on failure alike.
        lblAguarde.Visible = False
        Me.Cursor = Cursors.Default
        Application.DoEvents()
    End Function
    ''' <summary>
    ''' ''Montagem dos Elementos do grid
    ''' </summary>
    ''' <param name="DataSet1"></param>
    ''' <param name="Marcar"></param>
    ''' <param name="Terminal"></param>
    ''' <remarks></remarks>
    Sub AdicionaValorColuna(ByVal DataSet1 As DataSet, ByVal Marcar As Boolean, ByVal Terminal As Integer)
        ' Expects the first table to have Marcar, Terminal and Nome Terminal columns, or the Item
        ' assignments throw.
        ItemDataRow = DataSet1.Tables(0).NewRow

        ItemDataRow.Item("Marcar") = Marcar
        ItemDataRow.Item("Terminal") = Terminal
        ' Numbers above 31 are shown as cashiers, counted from 1: Terminal 33 gives "Caixa 2",
        ' while Terminal 31 gives "Terminal 31".
        If Terminal > 31 Then
            ItemDataRow.Item("Nome Terminal") = "Caixa " & (Terminal - 31)
        Else
            ItemDataRow.Item("Nome Terminal") = "Terminal " & (Terminal)
        End If

        ' adiciona o conteúdo das linhas baseado no loop
        'Liga ao data Seta necessária
        DataSet1.Tables(0).Rows.Add(ItemDataRow)
    End Sub
    ''' <summary>
    ''' ''Montagem dos Elementos do grid
    ''' </summary>
    ''' <param name="Datatable1"></param>
    ''' <param name="Coluna"></param>
    ''' <param name="Tipo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        ' Returns True only once the column is added; a duplicate column name throws, is logged,
        ' and the function returns False.
        Try
            'Adiciona colunas para montar a tabela
            AdicionaColuna = False
            Dim DataColumn1 As DataColumn
            DataColumn1 = New DataColumn()
            DataColumn1.ColumnName = Coluna
            ' A Tipo outside 1 to 4 leaves DataType at the DataColumn default, String.
            Select Case Tipo
                Case 1 ' sempre é controle na aplicação
                    DataColumn1.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    DataColumn1.DataType = System.Type.GetType("System.String")
                Case 3
                    DataColumn1.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    DataColumn1.DataType = System.Type.GetType("System.Boolean")
            End Select
            Datatable1.Columns.Add(DataColumn1)
            AdicionaColuna = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try

    End Function


    Private Function PageLoad() As Boolean
        Dim RetornoBool As Boolean = False
        strTituloFormulario = "Listagem de Itens com Número de Identificação"
        Try
            ' Set first, so any error logged afterwards carries this form's title and program
            ' name.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = strTituloFormulario
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Only the multi-store licence keeps the store filter panel visible.
            If FuncoesDados.Licenca_Multilojas = True Then
            Else
                'se não é multilojas, não tem filtro
                OutlookPanelFiltro.Visible = False
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            RetornoBool = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
        Return RetornoBool
    End Function

    Private Function Filtrar() As Boolean
        Filtrar = False

        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Both store selections are cleared on every filter run.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            'REALIZA O FILTRO
            Dim Comando As String = ""

            ' Arguments go in the order user code, not-returned flag, start date, end date; each
            ' value is formatted by a FuncoesDados helper and concatenated into the command text.
            Comando = "EXEC [Proc_Rel_79_ClientesComDevolucaoAtrasada] "
            Comando += Config.ConfigUsuarioCodigo
            Comando += "," & FuncoesDados.crtBooleano(chkNaoDevolvidos.Checked)
            Comando += "," & FuncoesDados.crtData(txtDataInicio.Text)
            Comando += "," & FuncoesDados.crtData(txtDataFim.Text)

            lblAguarde.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Application.DoEvents()
            ' The full command text is written to a fixed file on every run, before the query.
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Comando)

            ' On a load failure the UI is reset and False is returned without a message from this
            ' form.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, Me.GridControl2, Comando, Config.TemWEB) = False Then
                lblAguarde.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Application.DoEvents()
                Return False
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' An empty result still counts as success: the user is told, and the function returns
            ' True.
            If (GridView1.DataRowCount = 0) Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, Config.paf_nome)
            End If

            lblAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Application.DoEvents()

            Filtrar = True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form; Handled stays False, so the key is not marked as consumed.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        'REALIZA O FILTRO
        Filtrar()
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False

        Try
            ' An empty grid exits early, returning False, and the Finally still restores the
            ' cursor.
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            'Incializacao de variaveis 
            Dim PrintingSystem1 As New DevExpress.XtraPrinting.PrintingSystem
            Dim PrintableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(PrintingSystem1)
            PrintableComponentLink1.Component = Me.GridControl2

            If FuncoesDados.Licenca_Multilojas = False Then

                FuncoesDados.TituloRelatorio = "Listagem de Clientes com Devolução Atrasada"
            Else
                ' For example, ArmazenaLojaExporta "LJ3" gives the title "Listagem de Clientes com
                ' Devolução Atrasada Loja:3".
                FuncoesDados.TituloRelatorio = "Listagem de Clientes com Devolução Atrasada" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If


            ' The page header is drawn by the shared FuncoesDados handler, which is why Figura is
            ' set before CreateDocument builds the pages.
            AddHandler PrintableComponentLink1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
            Dim pageFooterArea2 As New DevExpress.XtraPrinting.PageFooterArea
            pageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' No page header area is passed; only the footer with page numbers is used.
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea2)
            FuncoesDados.Figura = PictureBox1.Image
            PrintableComponentLink1.PageHeaderFooter = phf

            PrintableComponentLink1.Margins.Bottom = 5
            PrintableComponentLink1.Margins.Top = 5
            PrintableComponentLink1.Margins.Right = 5
            PrintableComponentLink1.Margins.Left = 5
            ' The document must be created before the preview; the link and printing system are
            ' disposed only after the modal preview closes.
            PrintableComponentLink1.CreateDocument()
            PrintableComponentLink1.ShowPreviewDialog()
            PrintableComponentLink1.Dispose()
            PrintingSystem1.Dispose()

            PrintRelatorioFRM = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Relatorio_ComodatoConsignacao_EmAtraso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registers the skin assembly before the form is shown, so the skin can be resolved.
        DevExpress.Skins.SkinManager.[Default].RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        ' The short date string converts back to a date, so both fields start at today with no
        ' time part.
        txtDataInicio.DateTime = Now.ToShortDateString
        txtDataFim.DateTime = Now.ToShortDateString

    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FechaTela()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        'Imprime Relatorio Completo
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' File names join a fixed base, ArmazenaLojaExporta and the extension in a default
                ' folder; Excel exports from GridControl2, while HTML and TXT export from
                ' GridView1.
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemDeClientesComDevoluçãoAtrasada" & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try
    End Sub

    Private Sub btnMenuExportaHTML_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTML.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemDeClientesComDevoluçãoAtrasada" & ArmazenaLojaExporta & ".html", "Arquivos html (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' The empty string and True are passed through to ExportaRelatoriosTXT; only this
                ' export takes these extra arguments.
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RTLListagemDeClientesComDevoluçãoAtrasada" & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False) ' grava no banco a mensagem de erro
        End Try
    End Sub


End Class
