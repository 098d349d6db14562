' Downloads zipped cash-closing files from an FTP folder, extracts each one into an Access
' database, lists them in a grid, and on request imports each one into the local and main
' databases. Load only shows the wait indicator and starts Timer1. The first tick runs PageLoad,
' which calls CarregaFechamentosGrade to download, unzip and fill the grid from DtCaixas. The
' import button runs ImportaFechamentosGrade, which walks the grid rows in order, links each
' database, pushes its data through a fixed series of UsarCLS steps, then backs up and deletes the
' file. The form can only close after AllowCloseFRM is set, which CloseFRM and the end of the
' import both do.
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports ClassesSelleRioNet

Public Class FRM_Importacao_Caixas

    Public Sub New()
        MyBase.New()

        'Chamada necessária ao Windows Form Designer.
        InitializeComponent()

        'Adicione qualquer inicialização após a chamada InitializeComponent()

    End Sub

    ''' <summary>
    ''' Gate read by the Closing handler. While it is False, every close attempt is cancelled, so
    ''' closing must go through CloseFRM or the end of ImportaFechamentosGrade, which both set it
    ''' first.
    ''' </summary>
    Private AllowCloseFRM As Boolean
    ''' <summary>
    ''' Rebuilt by PreparaDataset on each load. DtCaixas is added to DsCaixas and bound to the grid
    ''' only when at least one database file was found.
    ''' </summary>
    Dim DsCaixas As DataSet
    Dim DtCaixas As DataTable
    ''' <summary>
    ''' Shared scratch row, reassigned for each database file in CarregaFechamentosGrade before it
    ''' is added to DtCaixas.
    ''' </summary>
    Dim DataRow As DataRow

    ''' <summary>
    ''' Does no loading itself. Enabling Timer1 defers the download and grid fill to the first tick,
    ''' after Load has returned and the wait indicator is shown.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PbAguarde.Visible = True
            Timer1.Enabled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The result starts as False, so it stays False when the grid load fails or throws, and
    ''' Timer1_Tick then closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        ' Labels the current routine in UsarCLS before any step can fail, and names the form and
        ' program as the error context.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Importacao de Caixas Pendentes"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            If Not CarregaFechamentosGrade() Then
                Return False
            Else

            End If
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a fresh DataSet and table. The column names here are the keys used when rows are
    ''' filled and when ImportaFechamentosGrade reads grid cells. Only the date column gets an
    ''' explicit type, so the others keep the default string type.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        PreparaDataset = False

        UsarCLS.RotinaErro = "PreparaDataset"
        Try
            'PREPARA DATASET DO GRID
            DsCaixas = New DataSet
            DtCaixas = New DataTable
            Dim dcArquivo As New DataColumn
            Dim dcDataCaixa As DataColumn
            Dim dcNumFechamento As New DataColumn
            Dim dcCaixa As New DataColumn
            Dim dcLoja As New DataColumn
            Dim dcProdutosVendidos As New DataColumn
            Dim dcPeriodo As New DataColumn
            Dim dcLinkArquivo As New DataColumn
            Dim dcPosition As New DataColumn

            dcDataCaixa = New DataColumn
            'LIMPA
            DsCaixas.Tables.Clear()

            'PREPARA A TABELA
            DtCaixas.TableName = "Tabela"
            'DEFINE COLUNA
            dcArquivo.ColumnName() = "Arquivo"
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcArquivo)
            'CRIA COLUNA
            dcDataCaixa.ColumnName() = "Data Caixa"
            ' Because the column is typed as DateTime, the slash-joined string built from the file
            ' name is converted on assignment. If those characters of the name are not a date, the
            ' assignment throws and the load ends through the catch.
            dcDataCaixa.DataType = Type.GetType("System.DateTime")
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcDataCaixa)
            'CRIA COLUNA
            dcNumFechamento.ColumnName() = "Nº Fechamento"
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcNumFechamento)
            'CRIA COLUNA
            dcCaixa.ColumnName() = "Nº Caixa"
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcCaixa)
            'CRIA COLUNA
            dcLoja.ColumnName() = "Loja"
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcLoja)
            'CRIA COLUNA
            dcProdutosVendidos.ColumnName() = "Produtos Vendidos"
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcProdutosVendidos)
            'CRIA COLUNA
            dcPeriodo.ColumnName() = "Período"
            'INCLUI COLUNA
            DtCaixas.Columns.Add(dcPeriodo)

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the pending zip files, extracts each into an Access database in the receive
    ''' folder, and fills the grid with one row per database found there. Returns False when a
    ''' download fails or any step throws. The Finally block restores the wait indicator and cursor
    ''' on every path, including the early exits.
    ''' </summary>
    Private Function CarregaFechamentosGrade() As Boolean
        CarregaFechamentosGrade = False

        UsarCLS.RotinaErro = "CarregaFechamentosGrade"
        Try
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            'DOWNLOAD ARQUIVOS DO FTP
            Dim CarregaFTP As New ClassesInternet

            CarregaFTP.CaminhoImportacao()

            ''BAIXA FECHAMENTOS DOS CLIENTES
            If UsarCLS.Config_Caixa_Copia_3_FTP Then
                ' The remote folder is chosen by flags. Copia_3 wins over Copia_2 and selects the
                ' site folder plus /3FTP, Copia_2 selects /2FTP, and with neither flag the site
                ' folder itself is used. A non-empty subdirectory setting is appended to whichever
                ' folder was chosen; for example, with both flags on and subdirectory X, files
                ' come from Licenca_DiretorioSite/3FTP/X.
                If UsarCLS.Config_Caixa_Subdiretorio_FTP = "" Then
                    If CarregaFTP.DownloadFileFTP("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\", Licenca_DiretorioSite & "/3FTP", UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) Then

                    Else
                        ' A failed download shows a message and exits with the result still False,
                        ' so Timer1_Tick closes the form. The same holds in every branch below.
                        MontaMsgBox("Erro ao baixar arquivos !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    If CarregaFTP.DownloadFileFTP("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\", Licenca_DiretorioSite & "/3FTP/" & UsarCLS.Config_Caixa_Subdiretorio_FTP, UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) Then

                    Else
                        MontaMsgBox("Erro ao baixar arquivos !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

                ''BAIXA FECHAMENTOS DOS CLIENTES
            ElseIf UsarCLS.Config_Caixa_Copia_2_FTP Then
                If UsarCLS.Config_Caixa_Subdiretorio_FTP = "" Then
                    If CarregaFTP.DownloadFileFTP("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\", Licenca_DiretorioSite & "/2FTP", UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) Then

                    Else
                        MontaMsgBox("Erro ao baixar arquivos !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    If CarregaFTP.DownloadFileFTP("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\", Licenca_DiretorioSite & "/2FTP/" & UsarCLS.Config_Caixa_Subdiretorio_FTP, UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) Then

                    Else
                        MontaMsgBox("Erro ao baixar arquivos !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

                ''BAIXA FECHAMENTOS ORIGINAIS
            Else
                If UsarCLS.Config_Caixa_Subdiretorio_FTP = "" Then
                    ' Same *.zip download as the branches above, taken straight from the site
                    ' folder when neither copy flag is set.
                    If CarregaFTP.DownloadFileFTP("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\", Licenca_DiretorioSite, UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) Then

                    Else
                        MontaMsgBox("Erro ao baixar arquivos !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    If CarregaFTP.DownloadFileFTP("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\", Licenca_DiretorioSite & "/" & UsarCLS.Config_Caixa_Subdiretorio_FTP, UsarCLS.ConfigEnderecoFTP, UsarCLS.ConfigUsuarioFTP, UsarCLS.ConfigPaswordFTP, "*.zip", False, True, True) Then

                    Else
                        MontaMsgBox("Erro ao baixar arquivos !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
            End If

            ' The same receive folder is used for download, extraction, listing and the later
            ' import. CaminhoAquivo keeps its trailing backslash so file names can be appended
            ' directly.
            Dim di As New IO.DirectoryInfo("C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\")
            Dim CaminhoAquivo As String = "C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\"

            PreparaDataset()

            Dim TemGrid As Boolean
            TemGrid = False

            ' Only names starting with LJ are handled. Each zip is extracted to an .mdb with the
            ' same base name: Len - 4 drops the four-character .zip, so LJ0001.zip becomes
            ' LJ0001.mdb. The zip is deleted only after a successful extraction. On failure a
            ' message is shown and the loop moves on to the next file.
            For Each fi As IO.FileInfo In di.GetFiles("LJ*.zip")

                If Not ZipExtrairArquivo(AxActiveZip1, CaminhoAquivo, fi.Name, CaminhoAquivo, Mid(fi.Name, 1, Len(fi.Name) - 4) & ".mdb", ConfigSenhaZip) Then
                    MontaMsgBox("Erro ao extrair arquivo " & fi.Name, 3, UsarCLS.paf_nome)
                Else
                    If IO.File.Exists(CaminhoAquivo & fi.Name) Then
                        IO.File.Delete(CaminhoAquivo & fi.Name)
                    End If
                End If

            Next

            ' Lists every LJ*.mdb in the folder, including any left from earlier loads that were
            ' never imported, because import deletes each file only after processing it. Fields
            ' come from fixed 1-based character positions of the name: store 3 to 6, register 9 to
            ' 11, day 14 to 15, month 16 to 17, year 18 to 21, closing 24 to 27 and period 31 to
            ' 32. A shorter name gives empty fields from Mid.
            For Each fi As IO.FileInfo In di.GetFiles("LJ*.mdb")
                DataRow = DtCaixas.NewRow()
                DataRow("Arquivo") = fi.Name
                DataRow("Loja") = Mid(fi.Name, 3, 4)
                DataRow("Nº Caixa") = Mid(fi.Name, 9, 3)
                DataRow("Data Caixa") = Mid(fi.Name, 14, 2) & "/" & Mid(fi.Name, 16, 2) & "/" & Mid(fi.Name, 18, 4)
                DataRow("Nº Fechamento") = Mid(fi.Name, 24, 4)
                DataRow("Período") = Mid(fi.Name, 31, 2)
                ' Each listed database is opened through the Jet OLE DB provider, with the file's
                ' full path as the data source.
                Dim ConnectionStringAccess As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CaminhoAquivo & fi.Name & ";Persist Security Info=False"
                ' Produtos Vendidos is the sum of quantity times price over the file's [Produto
                ' Local] table, formatted by FormataPreco.
                DataRow("Produtos Vendidos") = FormataPreco(UsarCLS.CalculaSomaAccess("SELECT SUM(Quantidade * Preço) AS 'Produtos Vendidos' FROM [Produto Local]", ConnectionStringAccess, False))
                DtCaixas.Rows.Add(DataRow)
                TemGrid = True
            Next

            ' When no database is found, the table is not bound and the grid keeps its earlier
            ' data source.
            If TemGrid Then
                'CARREGA GRID
                DsCaixas.Tables.Add(DtCaixas)
                GridControl2.DataSource = DsCaixas.Tables(0)
            End If

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form through CloseFRM, so the Closing gate lets it through.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the gate before Close so FRM_Importacao_Caixas_Closing does not cancel.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            AllowCloseFRM = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after the user regroups the grid, so all data rows stay visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Disabled first so the long PageLoad runs only once. A failed load closes the form.
            Timer1.Enabled = False
            If Not PageLoad() Then
                CloseFRM()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImportar.Click
        Try
            ImportaFechamentosGrade()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Imports every grid row in order, one database file at a time, through a fixed chain of
    ''' UsarCLS steps, and refuses to start while a cash session is open. The first failing step
    ''' shows a message and exits with False, leaving later rows unimported. Because of the Finally
    ''' block, the form closes after success, failure or exception alike.
    ''' </summary>
    Private Function ImportaFechamentosGrade() As Boolean
        ImportaFechamentosGrade = False

        UsarCLS.RotinaErro = "ImportaFechamentosGrade"
        Try
            If Not VerificaCaixaAberto() Then
                Return False
            End If

            Dim CaminhoAquivo As String
            Dim Caixa As String
            Dim nRow As Integer
            Dim nCaixa As String
            Dim nFechamento As String
            Dim loja As String

            ' The buttons are disabled, and DoEvents lets the indicator repaint before the loop
            ' occupies the UI thread.
            PbAguarde.Text = "Importando dados..."
            PbAguarde.Visible = True
            PbMenuImportar.Enabled = False
            PbMenuFim.Enabled = False
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor


            progressBarControl3.Visible = True

            CaminhoAquivo = "C:\Ms\SelleRioNet\Dados\Fechamentos\Recebidos\"

            ' Rows are read by data row index, using their displayed text under the column names
            ' set by PreparaDataset.
            For nRow = 0 To GridView1.DataRowCount - 1

                Caixa = GridView1.GetRowCellDisplayText(nRow, "Arquivo")
                ' Any existing link under the file name is dropped first, so the insert below
                ' starts from none. The same call removes the link again once the clients are
                ' imported.
                UsarCLS.linkedDelete(Caixa, UsarCLS.ConexaoMDB, False)

                If Not UsarCLS.linkedMdbInsert(UsarCLS.ConexaoDadosLocal, Caixa, CaminhoAquivo & Caixa) Then
                    MontaMsgBox("Erro ao tentar fazer link com servidor!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' The register and closing numbers go through CDblMister before being kept as
                ' strings. The store code is kept as displayed.
                nCaixa = CDblMister(GridView1.GetRowCellDisplayText(nRow, "Nº Caixa"))
                nFechamento = CDblMister(GridView1.GetRowCellDisplayText(nRow, "Nº Fechamento"))
                loja = GridView1.GetRowCellDisplayText(nRow, "Loja")

                'FAZ IMPORTACAO CAIXA
                If Not UsarCLS.TabelasCaixaInsertALL(nFechamento, Caixa, False, nCaixa, UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, nCaixa) Then
                    MontaMsgBox("Erro ao tentar inserir movimento !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                '# CONVERTE SANGRIAS NEGATIVAS PARA POSITIVO
                '################################################
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, "UPDATE [Caixa Local] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0", False) Then
                    MontaMsgBox("Erro ao converter Sangria para positivo !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Negative cash withdrawals are made positive with ABS, first in the cash table
                ' and then in the reconciliation table. Next, PENDURA payments in the
                ' reconciliation table are renamed ASSINADA. These updates run on local data after
                ' the movement insert and before that data is sent to the main server.
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, "UPDATE [Conciliação de Caixa Local] SET [Valor Apurado] = ABS([Valor Apurado]), [Valor Banco Dados] = ABS([Valor Banco Dados]), [Valor Apurado Original] = ABS([Valor Apurado Original]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Banco Dados] < 0", False) Then
                    MontaMsgBox("Erro ao converter Sangria para positivo !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, "UPDATE [Conciliação de Caixa Local] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'", False) Then
                    MontaMsgBox("Erro ao converter Sangria para positivo !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                '################################################
                '# FIM CONVERTE SANGRIAS NEGATIVAS PARA POSITIVO
                '################################################

                'IMPORTA CLIENTES
                If Not UsarCLS.importaClientes("Clientes", Caixa, UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, "Clientes Local") Then
                    MontaMsgBox("Erro ao importar clientes !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' The link is no longer needed once the cash tables and clients are in the local
                ' data.
                UsarCLS.linkedDelete(Caixa, UsarCLS.ConexaoMDB, False)

                'IMPRIME FECHAMENTO NO CAIXA LOCAL
                If UsarCLS.Config_Caixa_Imprimir_Reduzido Then
                    ' Printed with today's short date and the row's closing, register and store
                    ' values.
                    If Not UsarCLS.imprimeCaixa(UsarCLS.ConexaoDadosLocal, "CAIXA", "C:\Ms\Sellerionet\Sellerionet.ini", nFechamento, Now.ToShortDateString, nCaixa, loja, False) Then
                        MontaMsgBox("Erro ao tentar imprimir fechamento de caixa !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

                'ATUALIZA CUSTO COMPRA DOS PRODUTOS
                If UsarCLS.Config_Caixa_Atualizar_Preco_Compra Then
                    If Not UsarCLS.atualizaCustoCompraProduto(UsarCLS.ConexaoDadosLocal, loja) Then
                        MontaMsgBox("Erro ao tentar atualizar preço de compra !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

                '# BAIXA ESTOQUE DOS PRODUTOS VENDIDOS
                '#########################################
                If UsarCLS.Config_Caixa_Baixar_Estoque_Local Then
                    ' Stock is lowered for the sold products and then for their compositions, only
                    ' when the local stock setting is on.
                    If Not UsarCLS.SelectProdutosParaBaixarEstoque(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, loja, False) Then
                        MontaMsgBox("Erro ao tentar baixar estoque !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                    If Not UsarCLS.SelectProdutosParaBaixarEstoqueCompo(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, loja, False) Then
                        MontaMsgBox("Erro ao tentar lançar composições !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If
                '#########################################
                '# FIM BAIXA ESTOQUE DOS PRODUTOS VENDIDOS
                '#########################################

                If UsarCLS.abertoCaixa(UsarCLS.ConexaoDadosLocal) Then
                    'ULTIMA VISITA DO CLIENTE
                    '##########################################################

                    If Not UsarCLS.atualizaVisita(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.Retorno2, UsarCLS.TemWEB) Then
                        MontaMsgBox("Erro ao atualiza ultima visita do cliente !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    '##########################################################

                End If

                'FAZ LINK COM SERVIDOR DE DADOS NA MATRIZ
                If Not UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoMDB) Then
                    ' Sending to the main server needs this link. The local movement is deleted
                    ' only after the send, so a failure here leaves the local tables in place.
                    MontaMsgBox("Erro ao tentar fazer link com servidor principal !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If
                'ENVIA TABELAS AUXLIARES PARA SERVIDOR PRINCIPAL
                If Not UsarCLS.TabelasMovimentoInsertALL(nFechamento, True, nCaixa, UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDadosLocal, nCaixa) Then
                    MontaMsgBox("Erro ao tentar inserir dados no servidor principal !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                'EXCLUI OS MOVIMENTOS NO CAIXA LOCAL
                If Not UsarCLS.TabelasCaixaDelete(nCaixa, UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDadosLocal, True, nCaixa, nFechamento, loja) Then
                    MontaMsgBox("Erro ao limpar tabelas locais !", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                'COPIA E DELETA
                If Not IO.File.Exists(CaminhoAquivo & "Backup\" & Caixa) Then
                    ' The backup copy is made only when none exists, so an earlier backup with the
                    ' same name is kept, not overwritten. The received file is then deleted so it
                    ' is not listed again.
                    IO.File.Copy(CaminhoAquivo & Caixa, CaminhoAquivo & "Backup\" & Caixa)
                End If

                If IO.File.Exists(CaminhoAquivo & Caixa) Then
                    IO.File.Delete(CaminhoAquivo & Caixa)
                End If

                Try
                    ' Percent of rows done, rounded by CInt. With 3 rows, the second row gives 2 /
                    ' 3 * 100 = 66.67, which rounds to 67, and the last row gives 100. Errors here
                    ' are ignored so the progress display never stops the import.
                    progressBarControl3.Position = CInt((nRow + 1) / GridView1.DataRowCount * 100)
                    Application.DoEvents()
                Catch ex As Exception

                End Try
            Next

            ' Reached only when every row was imported. The Finally block then closes the form
            ' anyway.
            progressBarControl3.Visible = False

            PbAguarde.Visible = False
            PbMenuImportar.Enabled = True
            PbMenuFim.Enabled = True

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            ' Set before Close so the Closing gate lets the form close after the import, whatever
            ' its outcome.
            AllowCloseFRM = True
            Me.Close()
        End Try
    End Function

    ''' <summary>
    ''' Allows import only when no open cash session is found locally. The lookup leaves its value
    ''' in UsarCLS.Retorno1, and an empty value means no opening time, so the result is True. A
    ''' failed lookup or an exception returns False without this form's open-cash message.
    ''' </summary>
    Private Function VerificaCaixaAberto() As Boolean
        VerificaCaixaAberto = False

        Try
            If Not UsarCLS.ProcuraCampoBD1("Data/Hora Abertura", UsarCLS.ConexaoDadosLocal, "Execute Fita_Caixa_Seleciona_Dados_Abertura", False) Then
                Return False
            End If

            If UsarCLS.Retorno1 = "" Then
                Return True
            End If

            MontaMsgBox("Nao e permitido fazer importacao com o caixa aberto !", 2, UsarCLS.paf_nome)
            Return False
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Cancels every close, including the window's close button, unless AllowCloseFRM has been set.
    ''' </summary>
    Private Sub FRM_Importacao_Caixas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If AllowCloseFRM Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
