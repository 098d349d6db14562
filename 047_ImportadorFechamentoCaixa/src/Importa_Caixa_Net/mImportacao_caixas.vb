' Downloads cash-register closing batches (zipped Access databases) over FTP, checks and unzips
' them, lists each one as a grid row, and then copies every database's tables into SQL Server
' before running the per-closing post-processing steps. Main runs the startup checks and then
' opens the form modally, with its timer interval taken from the configured minutes.
' DownloadFechamentoCaixa fills the module-level DataTable from the .mdb file names and calls
' filesImport, which walks the grid rows in order. When closing numbers are missing, filesImport
' skips rows and SolicitaArqPendente writes request files and uploads them over FTP. The methods
' share the form instance, the ds/dt/dr table state and the Retorno values that ComCls leaves
' behind after its calls.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Util.Conversoes, System.Threading, System.Text
Imports Util.Conversoes.Converters

Namespace Importa_Caixa_Net
Module mImportacao_caixas

    ''' <summary>
    ''' Interval between timer ticks, in minutes. Main reads it and frmOpen multiplies it by 60000,
    ''' so "5" becomes 300000 ms.
    ''' </summary>
    Public tempoConfig As Long
    ''' <summary>
    ''' Read from the Password key, where "1" converts to True. When True, ValidaEntrada asks for
    ''' the password before the form opens.
    ''' </summary>
    Public senhaConfig As Boolean
    Public blnAutoStart As Boolean

    ''' <summary>
    ''' Built only in frmOpen. Every other method reads or writes its controls, so none of them can
    ''' run before frmOpen has created it.
    ''' </summary>
    Dim frmImportacaoCaixas As FRM_Importacao_Caixas
    ''' <summary>
    ''' Shared helper instance. Several of its calls store their results in Retorno1, Retorno2 and
    ''' so on, and callers read those right after the call. Any other ComCls call made in between
    ''' can replace the values.
    ''' </summary>
    Private ComCls As New ClasseFuncoesGerais
    Private ComNet As New ClassesInternet
    Private tentaCount As Integer = 0

    Private ComCLSInternet As New ClassesMisterChefNet.ClassesInternet
    ''' <summary>
    ''' Table state shared by the whole module. frmDataset recreates ds and dt on each download,
    ''' DownloadFechamentoCaixa adds the rows through dr and binds ds.Tables(0) to the grid, and
    ''' filesImport disposes ds at its end.
    ''' </summary>
    Private dr As DataRow
    Private ds As DataSet
    Private dt As DataTable

    'Criando nosso Gerenciador de tasks assincronas.
    Private m_AsyncManager As New Util.AsyncManager

    ''' <summary>
    ''' The configuration is read first because ValidaEntrada depends on senhaConfig and frmOpen
    ''' depends on tempoConfig. The gates in ValidaEntrada run before any folder is created or the
    ''' form is shown. frmOpen blocks in ShowDialog, so Main returns only after the form closes.
    ''' </summary>
    Sub Main()

        ' "5" is passed as the third argument of ReadConfig. With that value the timer gets 5 ×
        ' 60000 = 300000 ms.
        tempoConfig = CInt(ComCls.ReadConfig("Tempo", "Minutos", "5", arqConfig))
        senhaConfig = ComCls.ReadConfig("Geral", "Password", "1", arqConfig)
        blnAutoStart = ComCls.ReadConfig("Geral", "AutoStart", "1", arqConfig)

        ValidaEntrada()

        fileIniConfig()

        ComNet.CriarCaminhoImportacao("C:\Ms\MisterChefNet\")
        frmOpen()

    End Sub

    ''' <summary>
    ''' Creates the form, sets its timer and shows it modally. If construction or display throws,
    ''' the error is logged and shown in a message box.
    ''' </summary>
    Private Function frmOpen() As Boolean

        Try
            frmImportacaoCaixas = New FRM_Importacao_Caixas

            With frmImportacaoCaixas
                ' Must be set before ShowDialog, because ShowDialog does not return until the form
                ' closes. Timer intervals are in milliseconds: minutes × 60000, so 2 minutes gives
                ' 120000.
                .Timer1.Interval = tempoConfig * 60000
                .ShowDialog()
            End With

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex)
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Runs a chain of gates in this order: license, running process, lock file, configuration,
    ''' password. Each failure calls End, which stops the process at once without any cleanup. An
    ''' exception thrown by a gate is only logged, so startup goes on to the form.
    ''' </summary>
    Private Sub ValidaEntrada()

        Dim VerSeg As New ClasseSegurancaInterna
        Dim chaveLicenca As String = VerSeg.VerificaSeguranca

        Try

            '//valida licença
            If Trim(chaveLicenca) = "" Then
                MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Exclamation, "Licença")
                Application.Exit()
                End
            End If

            ' A key beginning with "Erro" is treated as error text and is shown exactly as
            ' returned before the process exits.
            If Mid(chaveLicenca, 1, 4) = "Erro" Then
                MsgBox(chaveLicenca, MsgBoxStyle.Exclamation, "Licença")
                Application.Exit()
                End
            End If

            ' No message is shown here. The process simply ends when leSeg returns False.
            If leSeg(chaveLicenca) = False Then
                End
            End If

            '//valida se já tem outra instância em execução
            Dim procs() As Process = Process.GetProcessesByName("Importacao")

            ' GetProcessesByName also counts the current process, so a Length of 1 means only this
            ' copy is running. A Length of 2 or more means another process with the same name
            ' exists.
            If procs.Length > 1 Then
                MsgBox("Outra instância do aplicativo [Importacao] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
            End If

            Dim arquivo As String = "c:\ms\misterchefnet\Importacao.txt"
            Dim hArquivo As Integer = 0

            ' Second single-instance guard, based on a lock on a fixed file, with hArquivo
            ' receiving the handle. This method does not release the handle.
            If Not Util.File.tranca(arquivo, hArquivo) Then
                MsgBox("Outra instância do aplicativo [Importacao] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
            End If

            ' A False result from the configuration load ends the process without a message.
            If ComCls.ConfiguracaoMrCHEF(True) = False Then
                End
            End If

            ' The password prompt appears only when senhaConfig came out True.
            If senhaConfig = True Then
                If frmSenha(True, "RECEBER FECHAMENTOS DE CAIXA", "Visualizar") = False Then
                    End
                End If
            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Imports the grid rows from top to bottom. For each row it checks the stop flag, reads the
    ''' row's cells, checks for gaps in the closing sequence, copies the .mdb file into SQL Server,
    ''' and then runs the post-processing steps. Any step returning False skips the rest for that
    ''' row through Continue For, and the Finally block still clears the local register tables.
    ''' Nothing is imported when abertoCaixa refuses.
    ''' </summary>
    Sub filesImport()

        Try

            ' abertoCaixa returns True only when no open register is found. Otherwise the import
            ' is skipped, but ds is still disposed at the end.
            If abertoCaixa() Then

                Dim query As String
                Dim strPastaArquivos As String = "C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\"
                Dim blnERRO As Boolean = False

                With frmImportacaoCaixas

' Restart target used after rows are removed for sequencing. It resets the progress bar and starts
' again from row 0 of the reduced grid.
paraCaixa:
                    .lblAguarde.Text = "Importando arquivos..."

                    .pbar.Position = 0
                    frmEvent()

                    ' A VB For loop evaluates its upper bound once, when the loop starts. That is
                    ' why deleting rows requires the GoTo paraCaixa restart instead of simply
                    ' continuing.
                    For iCont = 0 To .GridView1.DataRowCount - 1

                        Dim Inicio As Date = Now()

                        ' Moves the grid focus to the row being processed, so the highlighted row
                        ' follows the progress.
                        .GridView1.FocusedRowHandle = iCont
                        frmEvent()

                        ' Checked before each row, so writing "1" to the Stop key ends the run
                        ' after the current row. The key is set back to "0" right away, so the
                        ' next run is not stopped by the same flag.
                        If ComCls.ReadConfig("Geral", "Stop", "1", arqConfig) = "1" Then
                            ComCls.WriteFileINI("Geral", "Stop", "0", arqConfig)
                            Exit For
                        End If

                        Dim strDataCaixa As String = ""
                        Dim strArquivo As String = ""
                        Dim strLoja As String = ""
                        Dim strFechamento As String = ""
                        Dim strPeriodo As String = ""
                        Dim strCaixa As String = ""
                        Dim strProdutosVendidos As String = 0

                        With frmImportacaoCaixas

                            'Data do caixa.
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Data Caixa")) Then _
                              strDataCaixa = .GridView1.GetRowCellDisplayText(iCont, "Data Caixa")

                            'Importando arquivo 
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Arquivo")) Then _
                              strArquivo = .GridView1.GetRowCellDisplayText(iCont, "Arquivo")

                            'Loja atual. 
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Loja")) Then _
                              strLoja = .GridView1.GetRowCellDisplayText(iCont, "Loja")

                            'Número do Fechamento. 
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Nº Fechamento")) Then _
                              strFechamento = C_dblCampo(.GridView1.GetRowCellDisplayText(iCont, "Nº Fechamento"))

                            'Período. 
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Período")) Then _
                              strPeriodo = .GridView1.GetRowCellDisplayText(iCont, "Período")

                            'Número do Caixa. 
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Nº Caixa")) Then _
                              strCaixa = C_dblCampo(.GridView1.GetRowCellDisplayText(iCont, "Nº Caixa"))

                            'Produtos vendidos.
                            If Not IsDBNull(.GridView1.GetRowCellDisplayText(iCont, "Produtos Vendidos")) Then _
                              strProdutosVendidos = C_dblCampo(.GridView1.GetRowCellDisplayText(iCont, "Produtos Vendidos"))

                        End With

                        'Se configurar para somente importar sequencialmente, e solicitar arquivo.
                        If SolicitaArqPendente(strArquivo) AndAlso ComCls.ReadConfig("Geral", "Sequencial", "1", arqConfig) = "1" Then
                            ' SolicitaArqPendente is the left operand of AndAlso, so it runs, and
                            ' may write and upload requests, even when Sequencial is not "1". Only
                            ' the row removal depends on that setting. This loop deletes row 0
                            ' iCont+1 times, which removes the current row and every row above it:
                            ' for iCont = 2, rows 0, 1 and 2 are removed.
                            For i As Integer = 0 To iCont
                                .GridView1.DeleteRow(0)
                            Next
20:
                            ' Next, every remaining row with the same store and register is
                            ' removed, so no later closing of that register is imported before the
                            ' missing ones arrive. Each DeleteRow shifts the indexes, so GoTo 20
                            ' rescans from the top. The scan ends when a full pass finds no match.
                            For i As Integer = 0 To .GridView1.DataRowCount - 1
                                If (C_dblCampo(.GridView1.GetRowCellDisplayText(i, "Loja")) = C_dblCampo(strLoja)) And (C_dblCampo(.GridView1.GetRowCellDisplayText(i, "Nº Caixa")) = C_dblCampo(strCaixa)) Then
                                    .GridView1.DeleteRow(i)
                                    GoTo 20
                                End If
                            Next
                            ' Restarts the outer loop so that its upper bound and indexes match
                            ' the reduced grid.
                            GoTo paraCaixa
                        End If

                        Try

                            ' A False result leaves the .mdb file in the folder, so the next
                            ' download will list it again. Exceptions from this call go to the
                            ' Catch below.
                            If gravarDadosImportacao(strPastaArquivos, strArquivo, ConexaoDadosLocal) = False Then
                                Continue For
                            Else
                                ' A copy is made only when Backup\ has no file of that name yet.
                                ' The original is deleted only once a backup exists, so the
                                ' received file is never removed without a copy. If an older
                                ' backup with the same name is already there, that copy is kept
                                ' and the new original is still deleted.
                                If Not File.Exists(strPastaArquivos & "Backup\" & strArquivo) Then
                                    'Fazer um backup no servidor.
                                    File.Copy(strPastaArquivos & strArquivo, strPastaArquivos & "Backup\" & strArquivo)
                                End If

                                If File.Exists(strPastaArquivos & "Backup\" & strArquivo) Then
                                    If File.Exists(strPastaArquivos & strArquivo) Then
                                        File.Delete(strPastaArquivos & strArquivo)
                                    End If
                                End If
                            End If

                            ' Turns negative cash-withdrawal amounts positive, for example -50
                            ' becomes 50. Only rows whose Valor Total is below zero are changed.
                            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDadosLocal, "UPDATE [Caixa Local] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0", False) = False Then
                                Continue For
                            End If

                            ' The same sign correction for the reconciliation table, with the row
                            ' selection based on Valor Banco Dados. All three stored amounts are
                            ' made positive.
                            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDadosLocal, "UPDATE [Conciliação de Caixa Local] SET [Valor Apurado] = ABS([Valor Apurado]), [Valor Banco Dados] = ABS([Valor Banco Dados]), [Valor Apurado Original] = ABS([Valor Apurado Original]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Banco Dados] < 0", False) = False Then
                                Continue For
                            End If

                            'Regra Pendura em Assinada.
                            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoDadosLocal, "UPDATE [Conciliação de Caixa Local] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'", False) = False Then
                                Continue For
                            End If

                            'Clientes 
                            If ComCls.importaClientes("Clientes", strArquivo, ConexaoDadosLocal, ConexaoDados, "Clientes Local") = False Then
                                Continue For
                            End If

                            'Imprime caixa - reduzido 
                            If Config_Caixa_Imprimir_Reduzido = True Then
                                ' The date passed here is today's date, not strDataCaixa. The
                                ' closing number, register and store come from the grid row.
                                If ComCls.imprimeCaixa(ConexaoMDB, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", strFechamento, Now.ToShortDateString, strCaixa, strLoja, False) = False Then
                                    Continue For
                                End If
                            End If

                            'Atualiza o preço de compra dos produtos, sempre há um fechamento de caixa 
                            If Config_Caixa_Atualizar_Preco_Compra = True Then
                                If ComCls.atualizaCustoCompraProduto(ConexaoMDB, strLoja) = False Then
                                    Continue For
                                End If
                            End If

                            'Só baixa estoque se configuração mandar 
                            If Config_Caixa_Baixar_Estoque_Local = True Then
                                'Baixa estoque 
                                If ComCls.SelectProdutosParaBaixarEstoque(ConexaoDadosLocal, ConexaoDados, strLoja, False) = False Then
                                    Continue For
                                End If

                                'Baixa estoque compo
                                If ComCls.SelectProdutosParaBaixarEstoqueCompo(ConexaoDadosLocal, ConexaoDados, strLoja, False) = False Then
                                    Continue For
                                End If

                                'Baixa estoque Peltebex 
                                If ComCls.importaPeltebexInventario(ConexaoDadosLocal, ConexaoDados, False) = False Then
                                    Continue For
                                End If
                            End If


                            ''//Atualizar dados da visita.
                            'Se tiver uma VISITA aberta, atualiza dados... 
                            If ComCls.abertoCaixa(ConexaoDadosLocal) Then
                                ' ComCls.Retorno2 is read immediately after ComCls.abertoCaixa, so
                                ' it carries whatever that call left there. Putting another ComCls
                                ' call between the two would change what is passed.
                                If ComCls.atualizaVisita(ConexaoDadosLocal, ConexaoDados, ComCls.Retorno2, Config.TemWEB) = False Then
                                    Continue For
                                End If
                            End If


                            'Recebimentos de ponto cliente. 
                            If Config_MultiLojas_Importar_Ponto_Cliente = True AndAlso ComCls.recebidoCaixa(ConexaoDados, strArquivo, "PONTOS CLIENTES") = False Then
                                ' Runs only when customer-points import is enabled and no "PONTOS
                                ' CLIENTES" marker is stored for this file yet. The marker written
                                ' at the next step stops a rerun of the same file from crediting
                                ' the points twice.
                                If ComCls.PontoColocaCliente(ConexaoDadosLocal, ConexaoDados, , , , , True, True, ServidorDados) = False Then
                                    Continue For
                                End If

                                If ComCls.CaixaRecebidoInsert(ConexaoDados, strArquivo, "PONTOS CLIENTES") = False Then
                                    Continue For
                                End If
                            End If


                            'Arquivo para o Microsiga 
                            If ComCls.ReadConfig("Microsiga", "Ativado", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                                ' Enabled when the Ativado key in that ini section is "1". The
                                ' register date is passed as both the first and the second date
                                ' argument.
                                If ComCls.fileMicrosiga(ConexaoDadosLocal, strDataCaixa, strDataCaixa, strPeriodo, strFechamento, strCaixa, True, strLoja, False) = False Then
                                    Continue For
                                End If
                            End If

                            'Grava dados em todas as tabelas... 
                            If Not ComCls.TabelasMovimentoInsertALL(strFechamento, True, strCaixa, ConexaoDadosLocal, ConexaoDados, strCaixa, True) Then
                                Continue For
                            End If

                            'Só contabiliza se estiver no automático. 
                            'Recebimentos 
                            If ComCls.ReadConfig("Conciliacao", "Automatica", "0", arqConfig) = "1" Then


                                'Só importa se não estiver recebido para evitar duplicidade de dados. 
                                If ComCls.recebidoCaixa(ConexaoDados, strArquivo, "Recebimentos") = False Then
                                    'Atualização RECEBIMENTOS para o caixa lançado e consolidado, conforme os cheques pendurados anteriormente 
                                    query = "INSERT INTO "
                                    ' Four-part names built from Config point the INSERT at the
                                    ' central server and the SELECT at the local one, so one
                                    ' statement moves the data across servers. The target server
                                    ' and database names are concatenated directly into the
                                    ' statement.
                                    query += "   [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Recebimentos] "
                                    query += "   ([Loja], "
                                    query += " [Data Caixa], "
                                    query += "	[Nº Caixa], "
                                    query += "	[Nº Fechamento], "
                                    query += "	[Data Operacao], "
                                    query += "	[Operador], "
                                    query += "	[Tipo Pagamento], "
                                    query += "	[Valor Total], "
                                    query += "	[Data Vencimento], "
                                    query += "	[Valor Líquido], "
                                    query += "	[Taxa], "
                                    query += "	[Compensado], "
                                    query += "	[Cartão], "
                                    query += "	[Ticket], "
                                    query += "	[Data/Hora Abertura], "
                                    query += "	[Período], "
                                    query += "	[Lote]) "

                                    ' Produces one Recebimentos row per group, with the amounts
                                    ' summed. For example, two cash rows of 10 and 15 in the same
                                    ' group give a single row of 25. Taxa is always 0, Compensado
                                    ' 1 and the operator 'IMPORTADOR'.
                                    query += "SELECT "
                                    query += "	[Loja], "
                                    query += "	C.[Data Caixa], "
                                    query += "	[Nº Caixa], "
                                    query += "	[Nº Fechamento], "
                                    ' GETDATE() records the server time at which the import ran,
                                    ' not the time of the sale.
                                    query += "	GETDATE(), "
                                    query += "	'IMPORTADOR', "
                                    query += "	[Tipo Pagamento], "
                                    query += "	SUM([Valor Total]), "
                                    query += "	[Data Vencimento], "
                                    query += "	SUM([Valor Líquido]), "
                                    query += "	0, " '[Taxa]
                                    query += "	1, " '[Compensado]
                                    query += "	[Cartão], "
                                    query += "	[Ticket], "
                                    ' Data Caixa fills the Data/Hora Abertura column in the
                                    ' target.
                                    query += "	[Data Caixa], "
                                    query += "	[Período], "
                                    query += "	'' " '[Lote]

                                    query += "FROM "
                                    query += "    [" & Config.ServidorDadosLocal & "].[" & Config.BancoDadosLocal & "].dbo.[Caixa Local] C "

                                    ' Every column in the SELECT that is not aggregated must
                                    ' appear in this GROUP BY, or SQL Server rejects the
                                    ' statement.
                                    query += "GROUP BY "
                                    query += "	[Loja], "
                                    query += "	[Data Caixa], "
                                    query += "	[Nº Caixa], "
                                    query += "	[Nº Fechamento], "
                                    query += "	[Tipo Pagamento],"
                                    query += "	[Data Vencimento], "
                                    query += "    [Cartão], "
                                    query += "	[Ticket], "
                                    query += "	[Período]"

                                    ' Executed on ConexaoMDB, even though the tables are reached
                                    ' through the server names embedded in the query.
                                    If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConexaoMDB, query, False) = False Then
                                        Continue For
                                    End If


                                    ' Written only after the INSERT succeeds. The recebidoCaixa
                                    ' check above then stops a rerun from duplicating the
                                    ' receipts.
                                    If ComCls.CaixaRecebidoInsert(ConexaoDados, strArquivo, "Recebimentos") = False Then
                                        Continue For
                                    End If

                                End If
                            End If

                            ''//////////////////////////////\\\\\\\\\\\\\\\\
                            'Abertura e fechamento de caixa
                            If ComCls.CampoOptional(ConexaoDadosLocal, "Select [Data/Hora Abertura],[Troco], [Operador Abertura],[Período Abertura], [Nº Caixa], [Data/Hora Fechamento], [Operador Fechamento], [Nº Fechamento], Loja From [Abertura Caixa]", , True, "Data/Hora Abertura", "Troco", "Operador Abertura", "Período Abertura", "Nº Caixa", "Data/Hora Fechamento", "Operador Fechamento", "Nº Fechamento", "Loja") = False Then
                                Continue For
                            End If

                            ' The fechamento record is inserted only when Retorno8 is not blank.
                            ' Retorno5 is not passed, and the zero arguments fill the remaining
                            ' positions.
                            If Not String.IsNullOrWhiteSpace(ComCls.Retorno8) Then
                                If ComCls.CaixaFechamentoInsert(ConexaoDados, ComCls.Retorno1, ComCls.Retorno3, 0, ComCls.Retorno2, ComCls.Retorno4, ComCls.Retorno6, ComCls.Retorno7, 0, ComCls.Retorno8, strProdutosVendidos, 0, 0, ComCls.Retorno9, Now.Date, True, True) = False Then
                                    Continue For
                                End If
                            End If

                        Catch ex As Exception
                            ' Error path for the row: an e-mail is queued asynchronously, a line
                            ' is added to the import log, the error is logged, and the loop moves
                            ' to the next row. The Finally block below still runs.
                            EnviarEmailNotificacao(strLoja, strCaixa, strFechamento, "ERRO IMPORTAÇÃO DE FECHAMENTO", ex)

                            ' Placeholders {1} and {5} are line breaks, so the message spans three
                            ' lines: time and title, then store, register and closing, then the
                            ' full exception text.
                            Dim msgStr = String.Format("{0} **************** ERRO IMPORTAÇÃO DE FECHAMENTO ************** {1}Loja: {2} - Caixa: {3} - Fechamento: {4}{5}Descrição do Erro: {6}", DateTime.Now, vbNewLine, strLoja, strCaixa, strFechamento, vbNewLine, ex.ToString)
                            GravaLogImporta("C:\Ms\Misterchefnet\Uteis\Logs\LogImportacao.log", msgStr)

                            ComCls.cErro.GravaLogErro(ex, , "ERRO IMPORTAÇÃO DE FECHAMENTO")
                            Continue For
                        Finally
                            'Apaga tabelas de caixa
                            If Not ComCls.TabelasCaixaDelete(strCaixa, ConexaoDadosLocal, ConexaoDadosLocal, True, strCaixa, strFechamento, strLoja) Then
                                ' blnERRO is declared before the loop and is never set back to
                                ' False.
                                blnERRO = True
                            End If
                        End Try

                        ' Once True, it stays True for the rest of this call, including after a
                        ' GoTo paraCaixa restart. Every later row then skips its progress and
                        ' Tempo update, even when that row succeeds.
                        If blnERRO Then
                            Continue For
                        End If

                        ' DataRowCount is read again here, so removed rows change the base. With 4
                        ' rows, finishing iCont = 1 gives 2 / 4 × 100 = 50.
                        .pbar.Position = (iCont + 1) / .GridView1.DataRowCount * 100
                        ' Seconds taken by this row, measured from Inicio, which is set at the top
                        ' of the iteration.
                        .GridView1.SetRowCellValue(iCont, "Tempo", DateDiff(DateInterval.Second, Inicio, Now()))
                        frmEvent()
                    Next

                End With

            End If

            ' Runs whether or not the import happened, so the DataSet bound to the grid is
            ' disposed at the end of every call.
            If Not ds Is Nothing Then
                ds.Dispose()
            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Compares the row's closing number with the highest one known for that file, as reported by
    ''' maximoCaixa through Retorno1. For each missing number it writes a request file and uploads
    ''' it over FTP. It returns True when a gap exists and False otherwise, which tells filesImport
    ''' whether the row must wait. For example, with Retorno1 = 40 and Fechamento = 43, numbers 41
    ''' and 42 are requested.
    ''' </summary>
    Private Function SolicitaArqPendente(Arquivo As String) As Boolean

        Dim strPastaArquivos As String = "C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\"
        Dim ftpConfigurado As New FTP

        ftpConfigurado.ParametroFTP()

        Try

            Dim Loja As String
            Dim Caixa As String
            Dim DataCaixa As String
            Dim Fechamento As String
            Dim Periodo As String
            Dim strDiretorioSolicitacao As String

            ' If the lookup fails, the function returns False, which lets filesImport import the
            ' row.
            If ComCls.maximoCaixa(ConexaoDados, Arquivo) = False Then
                Return False
            End If

            ' With no previous closing recorded, nothing is requested. Exit Function leaves the
            ' result False.
            If C_dblCampo(ComCls.Retorno1) = 0 Then
                Exit Function
            End If

            ' The fields are cut from fixed positions in the file name. A 36-character name holds
            ' a 4-digit store at positions 3 to 6. Any other length is read one position to the
            ' right, with a 5-digit store at positions 3 to 7. Val drops leading zeros, so "0012"
            ' gives 12.
            If Len(Arquivo) = 36 Then
                Loja = Val(Mid(Arquivo, 3, 4))
                Caixa = Mid(Arquivo, 9, 3)
                DataCaixa = Mid(Arquivo, 14, 2) & "/" & Mid(Arquivo, 16, 2) & "/" & Mid(Arquivo, 18, 4)
                Fechamento = Mid(Arquivo, 24, 4)
                Periodo = Mid(Arquivo, 31, 2)
            Else
                Loja = Val(Mid(Arquivo, 3, 5))
                Caixa = Mid(Arquivo, 10, 3)
                DataCaixa = Mid(Arquivo, 15, 2) & "/" & Mid(Arquivo, 17, 2) & "/" & Mid(Arquivo, 19, 4)
                Fechamento = Mid(Arquivo, 25, 4)
                Periodo = Mid(Arquivo, 32, 2)
            End If


            ' Detects a gap. With Retorno1 = 40 and Fechamento = 43, 41 < 43 holds and the loop
            ' runs for 41 and 42. With Retorno1 = 42, 43 < 43 fails and the function returns
            ' False.
            If C_dblCampo(C_dblCampo(ComCls.Retorno1) + 1) < C_dblCampo(Fechamento) Then
                ' Solicitando caixa retornado pelo lote "CAIXAS.BAT" 
                'Enviando o último lote de fechamento 
                Dim pos As Integer
                Dim arqMdb As String

                ' The result is set to True before the loop. An early exit on a write or upload
                ' failure below therefore still reports the row as pending.
                SolicitaArqPendente = True

                For pos = CInt(ComCls.Retorno1) + 1 To CInt(Fechamento) - 1

                    'diretório solicitação 
                    strDiretorioSolicitacao = strPastaArquivos & "Solicitacao\"
                    ' criar o arquivo de solicitação no diretório 
                    strDiretorioSolicitacao = strDiretorioSolicitacao & "LJ" & C_fixoCampo(Loja, 5, 0)
                    ' The request file name joins "LJ", "CX" and "No" with the store, register and
                    ' requested number, formatted by C_fixoCampo to widths 5, 3 and 4.
                    strDiretorioSolicitacao = strDiretorioSolicitacao & "CX" & C_fixoCampo(CStr(CInt(Caixa)), 3, 0)
                    strDiretorioSolicitacao = strDiretorioSolicitacao & "No" & C_fixoCampo(CStr(pos), 4, 0)
                    strDiretorioSolicitacao = strDiretorioSolicitacao & ".txt"

                    'Verifica se existe algum arquivo do pos na pasta 
                    arqMdb = Arquivo
                    If Len(Arquivo) = 36 Then
                        ' The Mid statement overwrites the four closing digits in place with the
                        ' requested number, for example 41 written as "0041".
                        Mid(arqMdb, 24, 4) = Format(pos, "0000")
                        ' Builds a wildcard pattern from the first 15 characters and characters 22
                        ' to 30, which now hold the requested number, with "*" before and after
                        ' them and ".mdb" at the end. For the other name length, the pattern uses
                        ' the first 14 characters and characters 23 to 31 instead.
                        arqMdb = Mid(arqMdb, 1, 15) & "*" & Mid(arqMdb, 22, 9) & "*.mdb"
                    Else
                        Mid(arqMdb, 25, 4) = Format(pos, "0000")
                        arqMdb = Mid(arqMdb, 1, 14) & "*" & Mid(arqMdb, 23, 9) & "*.mdb"
                    End If
                    arqMdb = strPastaArquivos & arqMdb

                    ' Dir returns an empty string when nothing matches. A request is therefore
                    ' sent only when neither the request file nor a matching .mdb is in the
                    ' folder, so the same number is not requested again while its request file
                    ' remains.
                    If Trim(Dir(strDiretorioSolicitacao)) = "" AndAlso Trim(Dir(arqMdb)) = "" Then

                        frmImportacaoCaixas.lblAguarde.Text = "Enviando solicitações..."
                        frmEvent()

                        ' Se arquivo não existir no processamento
                        ' Criar arquivo de solicitação de fechamento de caixa
                        If ComCls.WriteFileIO(strDiretorioSolicitacao, CStr(pos)) Then


                            'inclusão da solicicitação do fechamento para a loja  
                            EnviarEmailNotificacao(C_fixoCampo(Loja, 5, 0), C_fixoCampo(CStr(CInt(Caixa)), 3, 0), C_fixoCampo(CStr(pos), 4, 0), "SOLICITAÇÃO DE FECHAMENTO DE CAIXA")

                            ' Adds one line to the same log file that filesImport uses for import
                            ' errors.
                            Dim msgStr = String.Format("{0} - SOLICITAÇÃO DE FECHAMENTO DE CAIXA  {1}Loja: {2} - Caixa: {3} - Fechamento: {4}", DateTime.Now, vbNewLine, C_fixoCampo(Loja, 5, 0), C_fixoCampo(CStr(CInt(Caixa)), 3, 0), C_fixoCampo(CStr(pos), 4, 0))
                            GravaLogImporta("C:\Ms\Misterchefnet\Uteis\Logs\LogImportacao.log", msgStr)

                            ' Uploads the request to the store's and register's Solicitacao folder
                            ' under ftpConfig. On failure the function logs and exits, the numbers
                            ' after this one are not requested in this pass, and the result stays
                            ' True.
                            If Not ComNet.UploadArquivoFTP(ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, ftpConfig & "/" & C_dblCampo(Loja) & "/Solicitacao/" & C_dblCampo(Caixa), strDiretorioSolicitacao, False, ftpConfigurado.Porta) Then
                                ComCls.cErro.GravaLogErro(New Exception("Erro ao enviar a solicitação"), , "Erro ao enviar a solicitação !")
                                Exit Function
                            End If
                        Else
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao criar o arquivo de solicitação !"), , "Erro ao criar o arquivo de solicitação !")
                            Exit Function
                        End If

                    End If

                    'threading
                    frmEvent()

                Next

            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex)
        End Try
    End Function


    ''' <summary>
    ''' Sends an HTML notice with the store, register and closing number, and with the exception's
    ''' message and stack trace when ex is given. Sending is handed to m_AsyncManager, so the import
    ''' loop does not wait for the mail server.
    ''' </summary>
    Private Sub EnviarEmailNotificacao(loja As String, caixa As String, fechamento As String, assunto As String, Optional ex As Exception = Nothing)

        ' A blank recipient turns notifications off. Nothing is built or queued.
        If String.IsNullOrWhiteSpace(Config.Config_MultiLojas_Notificao_Email_Destinatario) Then
            Exit Sub
        End If

        ' The lambda captures the parameters, so the queued send uses the values passed in this
        ' call.
        m_AsyncManager.InvokeAsync(Sub()
                                       Dim msgBuilder As New StringBuilder

                                       msgBuilder.Append("<html><body> ")
                                       msgBuilder.Append("<p><strong>Dados do Fechamento</strong></p>")
                                       msgBuilder.Append("<div style=""margin-left: 40px;""><strong>Loja:</strong> ").Append(loja).Append("</div>")
                                       msgBuilder.Append("<div style=""margin-left: 40px;""><strong>Caixa:</strong> ").Append(caixa).Append("</div>")
                                       msgBuilder.Append("<div style=""margin-left: 40px;""><strong>Fechamento:</strong> ").Append(fechamento).Append("</div>")

                                       ' Calls about requested closings pass no exception, so
                                       ' their body contains only the three fields.
                                       If ex IsNot Nothing Then
                                           msgBuilder.Append("<p><strong>Mensagem de erro</strong></p>")
                                           msgBuilder.Append("<div style=""margin-left: 40px;"">").Append(ex.Message).Append("</div>")
                                           msgBuilder.Append("<p><strong>Trace</strong></p>")
                                           msgBuilder.Append("<div style=""margin-left: 40px;"">").Append(ex.StackTrace).Append("</div>")
                                       End If

                                       msgBuilder.Append("</body></html>")

                                       ComCLSInternet.EnviarEmail(Config.Config_MultiLojas_Notificao_Email_Destinatario,
                                                                  Config.Config_MultiLojas_Notificao_Email_Remetente,
                                                                  Config.Config_MultiLojas_Notificao_Servidor_SMTP,
                                                                  assunto,
                                                                  "",
                                                                  msgBuilder.ToString,
                                                                  Config.Config_MultiLojas_Notificao_Email_Remetente,
                                                                  Config.Config_MultiLojas_Notificao_Senha,
                                                                  Config.Config_MultiLojas_Notificao_Porta,
                                                                  Config.Config_MultiLojas_Notificao_SSL)

                                   End Sub, False)
    End Sub

    ''' <summary>
    ''' Extracts each LJ*.zip into the same folder, replacing ".zip" with ".mdb": a name of length n
    ''' keeps its first n−4 characters, so "LJ1.zip" becomes "LJ1.mdb". The zip is deleted whether
    ''' extraction succeeds or fails, so each zip is processed only once. path must end with a
    ''' backslash because file names are appended to it directly.
    ''' </summary>
    Private Sub DescompactaArquivosFechamento(dir As DirectoryInfo, path As String)
        Try

            For Each s In dir.GetFiles("LJ*.zip")

                ' When extraction fails, the zip is removed with Kill, and no .mdb is left for
                ' that batch.
                If (Not ClassesMisterChefNet.ZipHelper.ZipExtrairArquivo(path, s.Name, path, Mid(s.Name, 1, Len(s.Name) - 4) & ".mdb", zipConfig, True)) Then
                    Kill(path & s.Name)
                Else
                    If File.Exists(path & s.Name) Then
                        File.Delete(path & s.Name)
                    End If
                End If

                frmEvent()

            Next

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex)
        End Try
    End Sub


    'Estranha esta funcao!
    Private Function frmDataset() As Boolean
        ' Rebuilds the module's ds and dt as an empty table whose column names must match the
        ' names filesImport reads through GetRowCellDisplayText and the "Tempo" cell it writes.
        ' Only Data Caixa is typed DateTime. The other columns keep the default string type. The
        ' table is added to ds later, in DownloadFechamentoCaixa.
        frmDataset = False
        Try


            ds = New DataSet
            dt = New DataTable

            ds.Dispose()
            ds.Tables.Clear()

            ' The table name has no effect on the grid, which is bound to ds.Tables(0) by index.
            dt.TableName = "Tabela"

            Dim dcArquivo As New DataColumn
            dcArquivo.ColumnName = "Arquivo"
            dt.Columns.Add(dcArquivo)

            Dim dcDataCaixa As New DataColumn
            dcDataCaixa.ColumnName = "Data Caixa"
            dcDataCaixa.DataType = System.Type.GetType("System.DateTime")
            dt.Columns.Add(dcDataCaixa)

            Dim dcFechamento As New DataColumn
            dcFechamento.ColumnName = "Nº Fechamento"
            dt.Columns.Add(dcFechamento)

            Dim dcCaixa As New DataColumn
            dcCaixa.ColumnName = "Nº Caixa"
            dt.Columns.Add(dcCaixa)

            Dim dcLoja As New DataColumn
            dcLoja.ColumnName = "Loja"
            dt.Columns.Add(dcLoja)

            Dim dcProdutosVend As New DataColumn
            dcProdutosVend.ColumnName = "Produtos Vendidos"
            dt.Columns.Add(dcProdutosVend)

            Dim dcPeriodo As New DataColumn
            dcPeriodo.ColumnName = "Período"
            dt.Columns.Add(dcPeriodo)

            Dim dcTempo As New DataColumn
            dcTempo.ColumnName = "Tempo"
            dt.Columns.Add(dcTempo)

            frmDataset = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Returns True only when the opening query succeeds and its Data/Hora Abertura field is blank,
    ''' meaning no register is open. When a register is open, it shows a message and returns False.
    ''' If the query fails, it returns False without a message.
    ''' </summary>
    Private Function abertoCaixa() As Boolean

        Try
            abertoCaixa = False

            ' Runs a stored procedure on the central connection. Its first requested field ends up
            ' in ComCls.Retorno1.
            If ComCls.CampoOptional(ConexaoDados, "Execute Fita_Caixa_Seleciona_Dados_Abertura", , True, "Data/Hora Abertura") = False Then
                abertoCaixa = False
                Exit Function
            End If

            ' A non-blank opening time means a register is still open, and importing is refused
            ' while that is so.
            If Trim(ComCls.Retorno1) <> "" Then
                MsgBox("Nao é permitido fazer importação com o caixa aberto !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            abertoCaixa = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Runs one full cycle: download the zips over FTP, optionally test them, unzip them, list each
    ''' .mdb as a row with its totals, wait for the inventory update when required, and then call
    ''' filesImport. It returns False only on a failed download or a failed frmDataset. When there
    ''' is no connection, it still processes the files already in the folder. BotaoStatus is
    ''' late-bound and only its Text property is used.
    ''' </summary>
    Public Function DownloadFechamentoCaixa(BotaoStatus) As Boolean
        Dim ftpConfigurado As New FTP
        Dim dirInfo As DirectoryInfo
        Dim blnInsereDataset As Boolean = False
        Dim tempoImportacao As String
        Dim strPastaArquivos As String
        Dim strPath As String
        Dim blnCheckIntegridadeArquivos As Boolean

        ftpConfigurado.ParametroFTP()

        Try

            'Demora o processo
            If ComCls.ReadConfig("Geral", "Tempo", "0", arqConfig) = "1" Then
                ' The start time is recorded only when the Tempo key is "1". The same key controls
                ' the message at the end that shows the start and finish times.
                tempoImportacao = C_Date(Now, False) & Space(1) & C_Hora(Now)
            End If

            'DOWNLOAD DOS ARQUIVOS DE MOVIMENTO 

            strPastaArquivos = "C:\Ms\MisterChefNet\Dados\Fechamentos\Recebidos\"

            '//Busca fechamento de caixa recebido via FTP!

            frmImportacaoCaixas.lblAguarde.Text = "Checando a conexão com internet..."
            frmEvent()

            ' The same setting controls the check flag passed to DownloadFileFTP and the local zip
            ' test further down.
            blnCheckIntegridadeArquivos = ComCls.ReadConfig("Geral", "Integridade Arquivo Fechamento", "1", arqConfig)

            ' When the connection check fails, nothing is downloaded, but the cycle still unzips
            ' and imports whatever is already in the folder.
            If ComNet.ValidaConexao("www.servidor-fechamentos.example", "usuario_ftp", "SENHA_FTP_AQUI") = True Then

                frmImportacaoCaixas.lblInternet.Visible = False
                ' The background color shows the state: light blue (166, 198, 239) when connected,
                ' and red together with a visible warning label when not.
                frmImportacaoCaixas.BackColor = Color.FromArgb(CType(166, Byte), CType(198, Byte), CType(239, Byte))
                frmImportacaoCaixas.lblAguarde.Text = "Download dos arquivos..."
                frmEvent()

                ' The remote folder is chosen in this order: 3FTP, then 2FTP, then the base
                ' ftpConfig folder. A configured subdirectory is appended in each case. For
                ' example, with 2 copies and subdirectory "A", the path is ftpConfig & "/2FTP/A".
                If Config.Config_Caixa_Copia_3_FTP = True Then
                    If Config_Caixa_Subdiretorio_FTP = "" Then
                        If ComNet.DownloadFileFTP(strPastaArquivos, ftpConfig & "/" & "3FTP", ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, "*.zip", blnCheckIntegridadeArquivos, , , ftpConfigurado.Porta) = False Then
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao baixar arquivos."), , "Erro ao baixar arquivos")
                            ' A failed download logs the error and leaves the function, whose
                            ' result stays False, so nothing is imported in this cycle.
                            Exit Function
                        End If
                    Else
                        If ComNet.DownloadFileFTP(strPastaArquivos, ftpConfig & "/" & "3FTP/" & Config_Caixa_Subdiretorio_FTP, ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, "*.zip", blnCheckIntegridadeArquivos, , , ftpConfigurado.Porta) = False Then
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao baixar arquivos."), , "Erro ao baixar arquivos")
                            Exit Function
                        End If
                    End If
                ElseIf Config.Config_Caixa_Copia_2_FTP = True Then
                    If Config_Caixa_Subdiretorio_FTP = "" Then
                        If ComNet.DownloadFileFTP(strPastaArquivos, ftpConfig & "/" & "2FTP", ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, "*.zip", blnCheckIntegridadeArquivos, , , ftpConfigurado.Porta) = False Then
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao baixar arquivos."), , "Erro ao baixar arquivos")
                            Exit Function
                        End If
                    Else
                        If ComNet.DownloadFileFTP(strPastaArquivos, ftpConfig & "/" & "2FTP/" & Config_Caixa_Subdiretorio_FTP, ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, "*.zip", blnCheckIntegridadeArquivos, , , ftpConfigurado.Porta) = False Then
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao baixar arquivos."), , "Erro ao baixar arquivos")
                            Exit Function
                        End If
                    End If
                Else
                    If Config_Caixa_Subdiretorio_FTP = "" Then
                        If ComNet.DownloadFileFTP(strPastaArquivos, ftpConfig, ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, "*.zip", blnCheckIntegridadeArquivos, , , ftpConfigurado.Porta) = False Then
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao baixar arquivos."), , "Erro ao baixar arquivos")
                            Exit Function
                        End If
                    Else
                        If ComNet.DownloadFileFTP(strPastaArquivos, ftpConfig & "/" & Config_Caixa_Subdiretorio_FTP, ftpConfigurado.Dominio, ftpConfigurado.Usuario, ftpConfigurado.Senha, "*.zip", blnCheckIntegridadeArquivos, , , ftpConfigurado.Porta) = False Then
                            ComCls.cErro.GravaLogErro(New Exception("Erro ao baixar arquivos."), , "Erro ao baixar arquivos")
                            Exit Function
                        End If
                    End If
                End If
            Else
                frmImportacaoCaixas.lblInternet.Text = "Problema de conexão com a internet..."
                frmImportacaoCaixas.lblInternet.Visible = True
                frmImportacaoCaixas.BackColor = Color.Red

            End If


            'Cria o DataSet vazio.
            If frmDataset() = False Then
                ' Without a fresh table there is nowhere to list the files, so the cycle stops
                ' here.
                Return False
            End If


            ' Zips and their extracted .mdb files share this folder, which is why the later file
            ' filters matter.
            dirInfo = New DirectoryInfo(strPastaArquivos)

            'Diretório dos arquivos ZIPADOS.
            strPath = strPastaArquivos

            'Antes de TESTAR se existe algum arquivo corrompido a partir do NOT BAIXOU...

            'Validação se o arquivo está OK...
            If blnCheckIntegridadeArquivos = True Then

                Try

                    frmImportacaoCaixas.lblAguarde.Text = "Validando Integridade dos Lotes..."
                    frmEvent()

                    Dim erroIntegridadeLote = String.Empty

                    ' Each zip is test-extracted by verificarIntegridadeLote. A zip that fails is
                    ' logged through GravaLogFTP and deleted before any unpacking. An exception
                    ' ends the check for the remaining zips, but the import continues.
                    For Each arquivo In dirInfo.GetFiles("LJ*.zip")
                        If (Not verificarIntegridadeLote(arquivo.FullName, erroIntegridadeLote)) Then
                            ComCLSInternet.GravaLogFTP(0, arquivo.FullName, erroIntegridadeLote, DateTime.Now)
                            File.Delete(arquivo.FullName)
                        End If
                    Next

                Catch ex As Exception
                    ComCls.cErro.GravaLogErro(ex, , "Não foi possível validar a integridade dos lotes recebidos.")
                End Try

            End If

            'Descompacta os arquivos.
            frmImportacaoCaixas.lblAguarde.Text = "Descompactando..."
            frmEvent()
            ' After this call the extracted .mdb files are in the folder, and every zip has been
            ' removed.
            DescompactaArquivosFechamento(dirInfo, strPath)

            frmImportacaoCaixas.lblAguarde.Text = "Somando valores..."
            frmEvent()

            'Iterar por todos os arquivos MDB(fechamento) e inserir os dados no DataTable(Grid) 
            blnInsereDataset = False
            Dim contadorArquivoValido As Integer = 0

            ' Lists every LJ*.mdb in the folder, including files left over from earlier cycles
            ' whose import returned False.
            For Each arquivo In dirInfo.GetFiles("LJ*.mdb")

                ' Uses the same name positions as SolicitaArqPendente, so both places must change
                ' together if the naming changes.
                If Len(arquivo.Name) = 36 Then

                    dr = dt.NewRow
                    dr("Arquivo") = arquivo.Name
                    dr("Loja") = Val(Mid(arquivo.Name, 3, 4))
                    dr("Nº Caixa") = Mid(arquivo.Name, 9, 3)
                    dr("Data Caixa") = Mid(arquivo.Name, 14, 2) & "/" & Mid(arquivo.Name, 16, 2) & "/" & Mid(arquivo.Name, 18, 4)
                    dr("Nº Fechamento") = Mid(arquivo.Name, 24, 4)
                    dr("Período") = Mid(arquivo.Name, 31, 2)

                    ' This branch uses the configured ProviderMDB. The other branch uses the
                    ' literal Jet 4.0 provider.
                    Dim vMdbPathVendas As String = "Provider=" & ProviderMDB & ";Data Source=" & strPath & arquivo.Name & ";Persist Security Info=False"

                    ' Opens the .mdb and sums Quantidade × Preço over Produto Local. For example,
                    ' 2 × 3.50 plus 1 × 10 gives 17.
                    dr("Produtos Vendidos") = ComCls.C_moneyCampo(ComCls.CalculaSomaAccess("SELECT SUM([Quantidade] * [Preço]) as [Produtos Vendidos] FROM [Produto Local]", vMdbPathVendas))

                    dt.Rows.Add(dr)
                    blnInsereDataset = True

                Else
                    dr = dt.NewRow
                    dr("Arquivo") = arquivo.Name
                    dr("Loja") = Val(Mid(arquivo.Name, 3, 5))
                    dr("Nº Caixa") = Mid(arquivo.Name, 10, 3)
                    dr("Data Caixa") = Mid(arquivo.Name, 15, 2) & "/" & Mid(arquivo.Name, 17, 2) & "/" & Mid(arquivo.Name, 19, 4)
                    dr("Nº Fechamento") = Mid(arquivo.Name, 25, 4)
                    dr("Período") = Mid(arquivo.Name, 32, 2)

                    Dim vMdbPathVendas As String = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & strPath & arquivo.Name & ";Persist Security Info=False"

                    dr("Produtos Vendidos") = ComCls.C_moneyCampo(ComCls.CalculaSomaAccess("SELECT SUM([Quantidade] * [Preço]) as [Produtos Vendidos] FROM [Produto Local]", vMdbPathVendas))

                    dt.Rows.Add(dr)
                    blnInsereDataset = True

                End If

                ' The base is the count of all files in the folder, not only the .mdb files. With
                ' 2 .mdb files among 4 files, the bar stops at 25 and then 50.
                contadorArquivoValido += 1
                frmImportacaoCaixas.pbar.Position = (contadorArquivoValido / dirInfo.GetFiles.Length) * 100
                frmEvent()
            Next

            ' When no .mdb was found, nothing is bound or imported, and the function still returns
            ' True.
            If blnInsereDataset Then

                ds.Tables.Add(dt)
                ' Binding here is what filesImport depends on, since it reads the rows back
                ' through GridView1.
                frmImportacaoCaixas.GridControl2.DataSource = ds.Tables(0)
                Dim hArquivoImportando As Integer = 0

                ' The button's caption is saved so it can be restored after the wait message.
                Dim strMsgStatus As String = BotaoStatus.Text

                'Se estiver atualizando Folha Inventario aguarda
                If ComCls.ReadConfig("Inventario", "Folha Inventario", "0", "C:\ms\misterchefnet\misterchefnet.ini") = 1 And Util.File.trancado("c:\ms\misterchefnet\Uteis\UpdateFLI.txt") Then
                    ' Wait protocol with the inventory update: when the UpdateFLI.txt lock is
                    ' held, this process takes the CaixaImportando.txt lock and waits. The wait
                    ' ends when UpdateFLI_Parado.txt becomes locked or UpdateFLI.txt is released.
                    If Util.File.tranca("c:\ms\misterchefnet\Uteis\CaixaImportando.txt", hArquivoImportando) Then
                        Do While Not Util.File.trancado("c:\ms\misterchefnet\Uteis\UpdateFLI_Parado.txt")
                            BotaoStatus.Text = "Aguardando atualização da folha inventário..."

                            If Not Util.File.trancado("c:\ms\misterchefnet\Uteis\UpdateFLI.txt") Then
                                Exit Do
                            End If

                            ' Each pass waits 120000 ms, which is 2 minutes, on the calling thread
                            ' before checking the locks again.
                            ClasseFuncoesGerais.Sleep(120000)

                        Loop
                    End If

                    BotaoStatus.Text = strMsgStatus
                End If

                ' Runs whether or not the wait branch was taken. The lock release below follows it
                ' either way.
                filesImport()

                If Not Util.File.destranca(hArquivoImportando) Then
                    MsgBox("Erro ao retirar o processo de importação", MsgBoxStyle.Information, paf_aplicativo)

                End If

                If ComCls.ReadConfig("Geral", "Tempo", "0", arqConfig) = "1" Then
                    MsgBox("Começou: " & tempoImportacao & vbCrLf & "Finalizou:  " & C_Date(Now, False) & Space(1) & C_Hora(Now), MsgBoxStyle.Information, "Importação")
                End If
            End If

            ' Reached both with and without a connection, so True only means the cycle ran to the
            ' end.
            Return True

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex)
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Copies every user table of one .mdb into the SQL Server table of the same name. Each table
    ''' is loaded into a DataTable, has its columns matched case-insensitively, and is bulk-copied
    ''' with triggers in its own transaction. A marker per table and file is then recorded. It
    ''' returns False when a mapping or a marker fails, and rethrows after a rollback.
    ''' </summary>
    Private Function gravarDadosImportacao(caminho As String, arquivo As String, conexaoSQL As String) As Boolean

        Dim arquivoMDB As String = String.Concat(caminho, arquivo)
        Dim conexaoAccess As New OleDbConnection
        Dim dadosTabela As New DataTable
        Dim mapeamentoNomeCampos As New Hashtable
        Dim tabelas As New ArrayList

        ' The Jet connection is opened outside any Try, so a file that cannot be opened throws
        ' straight to filesImport's Catch.
        conexaoAccess.ConnectionString = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & arquivoMDB & ";Persist Security Info=False"
        conexaoAccess.Open()

        'Carregar todas as tabelas do banco de dados.
        tabelas = carregarTabelas(conexaoAccess)

        ' carregarTabelas returns Nothing on error, in which case the loop is skipped and the
        ' function still returns True.
        If Not tabelas Is Nothing AndAlso tabelas.Count > 0 Then

            'Iterar por todos os nomes das tabelas.
            For Each item As String In tabelas

                ' The marker is the upper-case table name. Tables already copied for this file are
                ' skipped, so a rerun after a partial failure copies only the remaining ones.
                If Not ComCls.recebidoCaixa(ConexaoDados, arquivo, item.ToUpper) Then
                    'Fazendo o carregamento dos dados na tabela local.
                    dadosTabela = carregarDadosTabela(conexaoAccess, item)

                    'Executando o Bulk Copy para tabela de caixa.
                    Dim conexaoSQLAtiva As New SqlClient.SqlConnection(conexaoSQL)
                    Dim transacao As SqlClient.SqlTransaction = Nothing

                    Try
                        conexaoSQLAtiva.Open()

                        'Iniciando a transação.
                        transacao = conexaoSQLAtiva.BeginTransaction()

                        If dadosTabela IsNot Nothing Then

                            ' Opens a separate connection to read the destination columns. A
                            ' result of Nothing stops this file at the check below.
                            mapeamentoNomeCampos = prepararMapeamentoCampos(dadosTabela, conexaoSQL, item)
                            ' The comparison is case-sensitive, so only an Access table named
                            ' exactly Clientes goes through AtualizaClientes. Its deletes run inside
                            ' transacao, so a rollback of the bulk copy below restores them.
                            If (item = "Clientes") Then
                                'Trecho de codigo para tratar duplicidade de cliente no banco de dado
                                AtualizaClientes(dadosTabela, transacao, item)
                            End If

                            If mapeamentoNomeCampos IsNot Nothing Then

                                'Nesta parte do processo, foi identificado que haveria problemas ao utilizar o BULK COPY, 
                                'pois nos disparadores existe um procedimento ultilizando tabelas temporárias.
                                'o problema é que as tabelas temporárias ficam ATIVAS apenas no escopo da conexão, sendo que 
                                'o BULK utiliza uma conexão interna para concretização dos dados... 
                                'Para resolver esta situação foi criado e validado a existência da tabela temporária, de forma que 
                                'não ocorra mais erros na inserção dos dados neste trecho.
                                Dim cmd As New SqlClient.SqlCommand("IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1))", conexaoSQLAtiva)
                                ' SqlCommand requires Transaction to be set while its connection
                                ' has an open transaction, and the temp table must exist in this
                                ' same session for the triggers to see it.
                                cmd.Transaction = transacao
                                Dim qtdeLine = cmd.ExecuteNonQuery()

                                'Criando o BulkCopy.
                                Dim bulkCopyInserirCaixa As New SqlClient.SqlBulkCopy(conexaoSQLAtiva, SqlClient.SqlBulkCopyOptions.FireTriggers, transacao)

                                'Realiza o mapeamento dos nomes das colunas.
                                For Each nomeColuna In mapeamentoNomeCampos.Values
                                    ' The keys are upper-case copies of the names, so this lookup
                                    ' returns the SQL spelling for both sides of the mapping. For
                                    ' example, Access "valor total" and SQL "Valor Total" give key
                                    ' "VALOR TOTAL", which maps "Valor Total" to "Valor Total".
                                    bulkCopyInserirCaixa.ColumnMappings.Add(mapeamentoNomeCampos(CType(nomeColuna, String).ToUpper), nomeColuna)
                                Next

                                'Para utilizar o Bulk é necessário defirnir as colunas já dentro do Hash Table,
                                'só assim, o bulk conseguirá identificar as colunas a serem utilizadas.
                                'O Hashtable BTW, não aceita chave duplicadas...

                                'Criando a tabela de destino.
                                bulkCopyInserirCaixa.DestinationTableName = "[" & item.Replace("]", "]]") & "]"

                                'Tempo da operação.
                                bulkCopyInserirCaixa.BulkCopyTimeout = 600

                                'Tamanho do lote.
                                'BULK 10
                                'Uma tentativa de resolver o erro relatado, por causa do problema de PERFORMANCE, o tamanho do lote foi alterado de 10000 para 10.
                                'O problema relatado, foi de "CurruptionException"
                                'Mais precisamente, erro de paginação.
                                ' The value of linking pointer does not match the offset of the next page.', Image.
                                bulkCopyInserirCaixa.BatchSize = 10

                                'Gravando todos os dados.
                                bulkCopyInserirCaixa.WriteToServer(dadosTabela)

                                'Fechamento da instância.
                                bulkCopyInserirCaixa.Close()

                                'Comitando as modificações feitas...
                                transacao.Commit()

                            End If

                            ' The marker is written through another connection, after the commit.
                            ' When the mapping is Nothing, the transaction was never committed and
                            ' goes away with the connection, and the file stays in place for a
                            ' later cycle.
                            If mapeamentoNomeCampos Is Nothing OrElse Not ComCls.CaixaRecebidoInsert(ConexaoDados, arquivo, item.ToUpper) Then
                                conexaoAccess.Dispose()
                                Return False
                            End If

                        End If

                    Catch ex As Exception
                        'Revertendo o processo de gravação dos dados.
                        If transacao IsNot Nothing Then
                            ' Undoes this table's rows and any client deletions before the
                            ' exception is passed on to filesImport.
                            transacao.Rollback()
                        End If

                        conexaoAccess.Dispose()
                        Throw ex
                    Finally
                        ' The SQL connection is closed on every path, including after the
                        ' exception is rethrown.
                        If conexaoSQLAtiva.State = ConnectionState.Closed Then
                        Else
                            conexaoSQLAtiva.Close()
                        End If
                    End Try
                End If
            Next

        End If

        conexaoAccess.Close()
        conexaoAccess.Dispose()

        Return True

    End Function

    ''' <summary>
    ''' Lists the user tables of the Access file, without duplicates. It returns Nothing on error,
    ''' which gravarDadosImportacao treats as a file with no tables.
    ''' </summary>
    Private Function carregarTabelas(conexaoOleDb As OleDbConnection) As ArrayList

        Try

            Dim dadosTabela As DataTable
            'RestrictionValues Array
            Dim arrSchemaCollectionInfo(3) As String
            Dim nomeTabelas As New ArrayList()
            ' The fourth restriction of the OleDb "Tables" collection is TABLE_TYPE. Setting it to
            ' "Table" leaves out views and system tables. Column 2 of the result is TABLE_NAME.
            arrSchemaCollectionInfo(3) = "Table"
            dadosTabela = conexaoOleDb.GetSchema("Tables", arrSchemaCollectionInfo)

            If dadosTabela IsNot Nothing Then
                Dim indice As Integer
                For indice = 0 To dadosTabela.Rows.Count - 1
                    Dim _dados As String = dadosTabela.Rows(indice).Item(2).ToString
                    If Not nomeTabelas.Contains(_dados) Then
                        nomeTabelas.Add(_dados)
                    End If
                Next
            End If

            Return nomeTabelas
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, , "carregarTabelas")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies all rows of one Access table into a new DataTable whose column names and types come
    ''' from the reader. A null in an Int32 column becomes 0, while nulls of other types stay
    ''' DBNull. It returns Nothing on error.
    ''' </summary>
    Private Function carregarDadosTabela(conexaoOleDb As OleDbConnection, nomeTabela As String) As DataTable

        Try

            ' The table name is placed inside brackets so names containing spaces work.
            Dim comando As New OleDbCommand("SELECT * FROM [" & nomeTabela & "]", conexaoOleDb)
            Dim dadosOleDb As OleDbDataReader = comando.ExecuteReader
            Dim tabelaClone As New DataTable(nomeTabela)
            Dim colunas As DataColumn
            Dim indiceLinha As Integer

            If dadosOleDb IsNot Nothing And dadosOleDb.FieldCount > 0 Then

                'Clonando a estrutura da tabela.
                For indiceLinha = 0 To dadosOleDb.FieldCount - 1
                    tabelaClone.Columns.Add(dadosOleDb.GetName(indiceLinha), dadosOleDb.GetFieldType(indiceLinha))
                Next

                Dim linha As DataRow

                While dadosOleDb.Read()
                    linha = tabelaClone.NewRow

                    For Each colunas In tabelaClone.Columns

                        linha(colunas) = dadosOleDb(colunas.ColumnName)

                        'Tratamento de dado nulo, num campo inteiro.
                        If colunas.DataType Is Type.GetType("System.Int32") AndAlso linha(colunas) Is DBNull.Value Then
                            ' For example, a null quantity stored as an integer arrives as 0, so
                            ' SQL columns that reject nulls still accept the row.
                            linha(colunas) = 0
                        End If

                    Next

                    tabelaClone.Rows.Add(linha)

                End While

            End If

            dadosOleDb.Close()
            comando.Dispose()
            Return tabelaClone
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, , "carregarDadosTabela")
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Builds a Hashtable from each upper-cased Access column name to the matching destination
    ''' column name, compared without regard to case. One unmatched Access column makes the whole
    ''' result Nothing. When the destination table has no columns, it returns an empty table.
    ''' </summary>
    Private Function prepararMapeamentoCampos(dadosTabela As DataTable, configConexaoSQL As String, tabelaDestino As String) As Hashtable

        Dim sqlConn As SqlClient.SqlConnection = Nothing
        Try
            Dim resultadoHash As New Hashtable
            Dim comandoConsulta As SqlClient.SqlCommand
            Dim indice As Integer
            Dim nomeCampoSql, nomeCampoAccess As String

            sqlConn = New SqlClient.SqlConnection(configConexaoSQL)
            comandoConsulta = New SqlClient.SqlCommand(String.Empty, sqlConn)

            Dim read As SqlClient.SqlDataReader
            Dim nomeCampos As New ArrayList

            sqlConn.Open()

            'Buscando o nome dos campos na tabela de destino.
            comandoConsulta.CommandText = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = @tabelaDestino ORDER BY ORDINAL_POSITION"
            ' The table name is passed as a parameter and matched on TABLE_NAME alone. Columns
            ' come back in their declared order.
            comandoConsulta.Parameters.AddWithValue("@tabelaDestino", tabelaDestino)

            read = comandoConsulta.ExecuteReader
            Dim indicadorEncontrado As Boolean
            If read.HasRows Then

                'Carregando o nome de todos os campos, para a variável nomeCampos. 
                While read.Read
                    nomeCampos.Add(read.Item("COLUMN_NAME"))
                End While

                'Correlacionar os campos de tabela com a temporária.
                For Each colunasDatatable As DataColumn In dadosTabela.Columns
                    indicadorEncontrado = False
                    nomeCampoAccess = colunasDatatable.ColumnName
                    For indice = 0 To nomeCampos.Count - 1
                        nomeCampoSql = nomeCampos(indice)

                        ' The first case-insensitive match is used. For example, "VALOR" matches
                        ' "Valor".
                        If nomeCampoAccess.ToUpper = nomeCampoSql.ToUpper Then
                            resultadoHash.Add(nomeCampoAccess.ToUpper, nomeCampoSql)
                            indicadorEncontrado = True
                            Exit For
                        End If
                    Next

                    If Not indicadorEncontrado Then
                        ' Thrown inside the Try, so it is caught below, logged, and turned into a
                        ' Nothing result.
                        Throw New Exception("Não foi identificado mapeamento para coluna.")
                    End If

                Next
            End If

            sqlConn.Close()
            sqlConn.Dispose()
            comandoConsulta.Dispose()
            read.Close()


            Return resultadoHash
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, , "prepararMapeamentoCampos")
            Return Nothing
        Finally
            ' Disposes the connection on the exception path too. Disposing it a second time after
            ' the normal close does no harm.
            If sqlConn IsNot Nothing Then sqlConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Treats a zip as sound when it extracts and the extracted .mdb opens and returns its table
    ''' schema. The extracted .mdb is always deleted afterwards, leaving only the zip for
    ''' DescompactaArquivosFechamento. The reason for a failure is returned in erroIntegridadeLote.
    ''' </summary>
    Private Function verificarIntegridadeLote(arqZIP As String, ByRef erroIntegridadeLote As String) As Boolean

        Dim arquivoZIP As New System.IO.FileInfo(arqZIP)

        Try

            If (ClassesMisterChefNet.ZipHelper.ZipExtrairArquivo(arquivoZIP.Directory.FullName & "\", arquivoZIP.Name, arquivoZIP.Directory.FullName & "\", Mid(arquivoZIP.Name, 1, Len(arquivoZIP.Name) - 4) & ".mdb", zipConfig, True)) Then

                'Função para validação do mdb 
                'objeto de conexão OleDb. 
                Dim conexaoOleDb As New OleDbConnection
                'RestrictionValues Array 
                Dim arrSchemaCollectionInfo(3) As String

                conexaoOleDb.ConnectionString = "Provider=Microsoft.jet.oledb.4.0;Data Source=" & Path.Combine(arquivoZIP.Directory.FullName, Mid(arquivoZIP.Name, 1, Len(arquivoZIP.Name) - 4) & ".mdb") & ";Persist Security Info=False"
                conexaoOleDb.Open()

                Try
                    'TABLE is the only restriction by which we filter in this example. 
                    arrSchemaCollectionInfo(3) = "Table"

                    ' The schema result is not used. Opening the file and running the query
                    ' without an error is the whole check.
                    Dim dadosSchema As DataTable = conexaoOleDb.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, arrSchemaCollectionInfo)
                Finally
                    conexaoOleDb.Close()
                    conexaoOleDb.Dispose()
                End Try

                Return True
            Else
                erroIntegridadeLote = "Não foi possível extrair lote para verificação de integridade."
                Return False
            End If

        Catch ex As Exception
            erroIntegridadeLote = "Ocorreu um erro ao verificar a integridade do lote. Erro: " & ex.Message
            Return False
        Finally
            ' The Finally block removes the trial .mdb on every path, whether the check passed,
            ' failed or threw.
            If (System.IO.File.Exists(System.IO.Path.Combine(arquivoZIP.Directory.FullName, Mid(arquivoZIP.Name, 1, Len(arquivoZIP.Name) - 4) & ".mdb"))) Then
                System.IO.File.Delete(System.IO.Path.Combine(arquivoZIP.Directory.FullName, Mid(arquivoZIP.Name, 1, Len(arquivoZIP.Name) - 4) & ".mdb"))
            End If
        End Try

    End Function


    ''' <summary>
    ''' Adds one line to the log file, creating the file on first use. Errors are logged through
    ''' cErro instead of being thrown, and the stream is closed in Finally.
    ''' </summary>
    Public Sub GravaLogImporta(ByVal NomeArq As String, ByVal Mensagem As String)

        Dim myStream As System.IO.StreamWriter = Nothing

        Try

            If System.IO.File.Exists(NomeArq) = False Then
                myStream = System.IO.File.CreateText(NomeArq)
            Else
                myStream = System.IO.File.AppendText(NomeArq)
            End If

            myStream.WriteLine(Mensagem)

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, , "GravacaoDeLog")
        Finally
            If Not (myStream Is Nothing) Then
                myStream.Close()
                myStream = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' For each incoming client row with both the code and LOJA present, deletes every existing
    ''' CLIENTES row with that code and store, so the bulk copy that follows inserts the client
    ''' without a duplicate. The deletes run on the transaction's own connection.
    ''' </summary>
    Private Sub AtualizaClientes(dadosTabela As DataTable, transacao As SqlClient.SqlTransaction, nomeTabela As String)
        Try
            For Each r As DataRow In dadosTabela.Rows
                ' Uses And rather than AndAlso, so both cells are read on every row. Rows missing
                ' either value are not deleted beforehand.
                If (Not IsDBNull(r.Item("Código Cliente")) And Not IsDBNull(r.Item("LOJA"))) Then
                    Using comando As New SqlClient.SqlCommand("DELETE CLIENTES WHERE [CÓDIGO CLIENTE] = @codigoCliente AND LOJA = @loja", transacao.Connection, transacao)
                        comando.Parameters.AddWithValue("@codigoCliente", r.Item("Código Cliente"))
                        comando.Parameters.AddWithValue("@loja", r.Item("LOJA"))
                        comando.ExecuteNonQuery()
                    End Using
                End If
            Next
        Catch ex As Exception
            ' Errors are logged and not rethrown, so gravarDadosImportacao goes on to the bulk
            ' copy.
            ComCls.cErro.GravaLogErro(ex, , "AtualizaClientes")
        End Try
    End Sub

End Module
End Namespace
