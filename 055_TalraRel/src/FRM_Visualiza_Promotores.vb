''' <summary>
''' Shows each promoter's sales credits for the configured store and prints them as receipts.
''' Loading is deferred: Load enables Timer1, and its first tick runs PageLoad, which calls
''' ExibePromoter. ExibePromoter copies aggregated product sales from each reachable register's
''' database into the local [Visualiza Produtos Vendidos] table. It then joins that table with the
''' employee table to fill GridControl1, whose rows are read back through GridView2. Focusing a
''' promoter row loads that promoter's products into GridControl2, read through GridView1. The two
''' print routines turn those grids into text with formatting codes held on FuncoesDados.UsarCLS,
''' then either write a spool file or send a management report to the ECF.
''' </summary>
Public Class FRM_Visualiza_Promotores
    Private PodeFechar As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Carrega tabela produtos"
    ''' <summary>
    ''' Procedimetnos logo apos a tela carregar
    ''' </summary>
    Private Function PageLoad() As Boolean
        ' Starts False, so an exception caught below also yields False, and Timer1_Tick then
        ' closes the form.
        Dim Retorno As Boolean = False
        Try
            ' Records the form and program names on the shared UsarCLS object before any data work
            ' is attempted.
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Controle de Promoters"
            FuncoesDados.UsarCLS.ExeProgramaErro = "TalraRel"
            'Inicialização de parametros
            CancelaTxt()
            ' The form's result rests entirely on ExibePromoter; there is no partial success.
            If ExibePromoter() Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
#End Region

    ''' <summary>
    ''' Procedimento para cancelar os textbox
    ''' </summary>
    Private Sub CancelaTxt()
        Try

        Catch ex As Exception
        End Try
    End Sub

#Region "Consulta o Produto em mais de um DB"
    ''' <summary>
    ''' Função que busca Nome Produto se não existir, dar Insert no baco local Limpado.
    ''' </summary>
    Private Function ExibePromoter() As Boolean
        Dim Query As String
        Dim ConLimpaCaixasdeLoja As SqlClient.SqlConnection = Nothing
        ' Defaults to failure, so every early Exit Function and every caught exception reports
        ' False to PageLoad.
        ExibePromoter = False
        Try
            ' The wait picture and cursor are shown here and reset in the Finally block, which
            ' also runs on the early exits below.
            Me.PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' Connects to the main data source to list the registers through CaixasemUso_Select;
            ' the reader stays open on this connection for the whole loop below.
            ConLimpaCaixasdeLoja = New SqlClient.SqlConnection(FuncoesDados.UsarCLS.ConexaoDados)
            Dim cmLimpaCaixasdeLoja As New SqlClient.SqlCommand("Execute CaixasemUso_Select ", ConLimpaCaixasdeLoja)
            Dim drLimpaCaixasdeLoja As SqlClient.SqlDataReader
            ConLimpaCaixasdeLoja.Open()
            drLimpaCaixasdeLoja = cmLimpaCaixasdeLoja.ExecuteReader()

            'Se Query.Execute Executar True segue
            If Not FuncoesDados.UsarCLS.QueryExecuteBD(FuncoesDados.UsarCLS.ConexaoDadosLocal, "Execute VisualizaProdutosLimpa", False) Then
                ExibePromoter = False
                Exit Function
            End If

            ' The final query reaches the employee table through ServidorDados as a four-part
            ' name, so that link is checked before any register is processed.
            If Not FuncoesDados.UsarCLS.linkedValida(FuncoesDados.UsarCLS.ServidorDados, FuncoesDados.UsarCLS.ConexaoDadosLocal) Then
                ExibePromoter = False
                Exit Function
            End If

            'While do Select Limpa o Caixa
            While drLimpaCaixasdeLoja.Read()
                'Se for PC remoto, o Caixa dever estar declarado no arquivo Ini e Caixas.
                If FuncoesDados.UsarCLS.ConexaoRemotaPC(drLimpaCaixasdeLoja.Item(0)) Then

                    'Se Conexão remota for True Executa
                    If FuncoesDados.UsarCLS.linkedValida(drLimpaCaixasdeLoja.Item(0), FuncoesDados.UsarCLS.ConexaoDadosLocal) Then
                        ' Each register gets its own local connection, opened and disposed inside
                        ' this iteration, while the main connection stays busy with the reader.
                        Dim ConInsertVisualizaProdutosVendidos As New SqlClient.SqlConnection(FuncoesDados.UsarCLS.ConexaoDadosLocal)
                        ' Column 0 of the reader is used as a linked-server name. The query sums
                        ' Créditos and Quantidade from that server's [Produto Local] rows with
                        ' Composição = 0, giving one row per product, waiter, group, subgroup and
                        ' promoter. For example, two rows for product 10 with the same promoter,
                        ' credits 4 and 6, arrive as a single row with 10.
                        Dim cmInsertVisualizaProdutosVendidos As New SqlClient.SqlCommand("INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto], [Nome Produto], Garçom, Grupo, Subgrupo, Promotor, Créditos, Quantidade) SELECT [Código Produto], [Nome Produto], Garçom, Grupo, Subgrupo, Promotor, SUM(Créditos) 'Créditos', SUM(Quantidade) 'Quantidade' FROM [" & drLimpaCaixasdeLoja.Item(0) & "].[" & FuncoesDados.UsarCLS.BancoDadosLocal & "].dbo.[Produto Local] WHERE [Composição] = 0 GROUP BY [Código Produto], [Nome Produto], Garçom, Grupo, Subgrupo, Promotor", ConInsertVisualizaProdutosVendidos)
                        Dim drInsertVisualizaProdutosVendidos As SqlClient.SqlDataReader
                        ' An error on one register is swallowed here, so the loop still copies
                        ' data from the remaining registers.
                        Try
                            ConInsertVisualizaProdutosVendidos.Open()
                            drInsertVisualizaProdutosVendidos = cmInsertVisualizaProdutosVendidos.ExecuteReader()
                        Catch ex As Exception
                        Finally
                            ConInsertVisualizaProdutosVendidos.Dispose()
                        End Try
                    End If
                End If
            End While

            ' Builds the promoter summary: one row per promoter code and name, with credits summed
            ' over every product copied from every register. For example, credits of 10 from one
            ' register and 5 from another give a single row of 15.
            Query = Query & "SELECT "
            Query = Query & "	V.[Promotor], "
            Query = Query & "	F.[Nome Funcionário], "
            Query = Query & "	SUM(V.[Créditos]) as [Créditos] "
            Query = Query & "FROM "
            Query = Query & "	[Visualiza Produtos Vendidos] V INNER JOIN "
            ' The employee table is read from the main server via the linked name, joined on
            ' promoter code = employee code, so promoters without an employee record are left out.
            Query = Query & "	[" & FuncoesDados.UsarCLS.ServidorDados & "].[" & FuncoesDados.UsarCLS.BancoDados & "].dbo.[Funcionários] F ON V.[Promotor] = F.[Código Funcionário] "
            Query = Query & "WHERE "
            ' Limits the result to employees of the configured store; crtNumero turns ConfigLoja
            ' into a number for the SQL text.
            Query = Query & "	F.[Loja] =  " & FuncoesDados.crtNumero(FuncoesDados.UsarCLS.ConfigLoja)
            Query = Query & "GROUP BY "
            Query = Query & "	V.[Promotor], "
            Query = Query & "	F.[Nome Funcionário]"

            Dim dsObjetos As New DataSet


            ' The query runs on the local connection, where [Visualiza Produtos Vendidos] lives
            ' and where the linked main server was validated.
            dsObjetos = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDadosLocal, Query, False)
            ' Clearing DataSource first makes the grid drop its old binding and columns before
            ' taking the new table.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dsObjetos.Tables(0)

            ' The product grid is filled only when at least one promoter row exists, for whichever
            ' row is focused after binding.
            If GridView2.DataRowCount > 0 Then
                GridControl1.Focus()
                SelecionaProdutos()
            End If

            ' Success is set only after the grid is bound; an exception before this point leaves
            ' the result False.
            ExibePromoter = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Disposing the main connection here covers the early exits as well as normal
            ' completion.
            If ConLimpaCaixasdeLoja IsNot Nothing Then ConLimpaCaixasdeLoja.Dispose()
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Exit Function


    End Function
#End Region
#Region "Configura Controles"

    ''' <summary>
    ''' Closes the form through the same path as the Escape key.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape anywhere on the form closes it; this relies on the form receiving key events before
    ''' its child controls.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs CancelaTxt before closing, the same step PageLoad runs at start.
    ''' </summary>
    Private Sub FechaTela()
        Try
            CancelaTxt()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After any grouping change, every group in the product grid is expanded so all rows stay
    ''' visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The timer is switched off first, so the load runs once; a failed load closes the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            If Not PageLoad() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Data loading is moved to the timer tick, and DoEvents lets the form and the wait picture
    ''' paint before the slow database work blocks the UI thread.
    ''' </summary>
    Private Sub FRM_Visualiza_Promotores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Timer1.Enabled = True
            Me.PbAguarde.Visible = True
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintCreditosPromoter()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the promoter list from GridView2. It builds a header, one line per promoter, a
    ''' version footer and a command block. The result goes to a spool file or to the ECF, and the
    ''' function returns True only after the output has been sent.
    ''' </summary>
    Private Function PrintCreditosPromoter() As Boolean

        Dim ConImpressora As String
        Dim ComandoImpressao As String
        Dim FonteNome As String
        Dim Comando As String
        Dim Corte As String
        Dim CorteModelo As String
        Dim ConImpressorDestino As String
        Dim ConImpressorNome As String
        Dim ConImpressoraNome As String
        Dim ConImpressoraNumero As String
        Dim ConImpressorNumero As String
        Dim Versao As String
        Dim ImpressaoBuffer As String

        ' RotinaErro names this routine for the error handling in FuncoesDados.
        FuncoesDados.UsarCLS.RotinaErro = "PrintCreditosPromoter"
        PrintCreditosPromoter = False
        Try
            ' An empty grid shows a warning and prints nothing; the result stays False.
            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados para ser impresso!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Printer settings are read for the printer name CAIXA and this terminal's number from
            ' a fixed INI path.
            ConImpressoraNome = "CAIXA"
            ConImpressoraNumero = FuncoesDados.UsarCLS.TerminalNumero
            ConImpressora = "C:\Ms\SelleRioNet\SelleRioNet.ini"

            'Carrega Fonte Impressao
            FuncoesDados.UsarCLS.CarregaFonteImpressao(FuncoesDados.ConexaoFuncoesDadosLocal, ConImpressoraNome, ConImpressora, FuncoesDados.UsarCLS.TerminalNumero)

            'Recupera do arquivo INI
            FonteNome = FuncoesDados.UsarCLS.MontaCabecalhoArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)
            'Cabecalho
            ImpressaoBuffer = FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ' The title uses the Expandido code, and every other line resets to Normal first, so
            ' each line sets its own mode.
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & "      PROMOTERS     " & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & FuncoesDados.UsarCLS.PulaLinhaImpressao


            Dim I As Integer
            ' Each promoter line is the name padded to 28 characters, two spaces and the credits
            ' padded to 10 characters, 40 columns in all. The text is taken as displayed in the
            ' grid, so it carries the grid's formatting.
            For I = 0 To GridView2.DataRowCount - 1
                ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & FuncoesDados.UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Nome Funcionário"), 28, 1) & "  " & FuncoesDados.UsarCLS.Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(I, "Créditos"), 10, 3) & FuncoesDados.UsarCLS.PulaLinhaImpressao
            Next

            ' The footer version is ConfigVersao and ConfigRelease joined after "V."; for example,
            ' 3 and 12 give "V.3.12".
            Versao = "V." & FuncoesDados.UsarCLS.ConfigVersao & "." & FuncoesDados.UsarCLS.ConfigRelease
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "===SELLERIO.net===========" & Versao & "====" & FuncoesDados.UsarCLS.PulaLinhaImpressao

            ' The command block begins with the marker 997, followed by the advance value read
            ' from the INI and a line break.
            Comando = "997" & FuncoesDados.UsarCLS.MontaAvancoArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero) & FuncoesDados.UsarCLS.PulaLinhaImpressao

            ' Corte is the INI cut setting; only the exact value "1" adds a cut command.
            Corte = FuncoesDados.UsarCLS.MontaCorteArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)

            'Carrega o comando de corte caso exista no arquivo INI, onde o primeiro caracter se refere 
            'a existencia do caracter, o segundo que ira cortar, caso for diferente de 0 “Corta” papel.
            If Corte = "1" Then
                ' Looks up the "Corte Parcial" characters for this printer model through
                ' ImpressoraCaracteres; ProcuraCampos1 leaves the found value in Retorno1. If the
                ' lookup fails, nothing is printed.
                If FuncoesDados.UsarCLS.ProcuraCampos1("Corte Parcial", FuncoesDados.UsarCLS.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(FuncoesDados.UsarCLS.MontaModeloArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)), False) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar o caracter de corte!", 3, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                Else
                    CorteModelo = FuncoesDados.UsarCLS.Retorno1
                    ' Adds the 998 marker with the model's cut characters on its own line.
                    Comando = Comando & "998" & CorteModelo & FuncoesDados.UsarCLS.PulaLinhaImpressao
                End If
            End If

            ' The block always ends with 999, with or without a cut.
            Comando = Comando & "999"
            'Recupera qual comando de impressão

            If FuncoesDados.UsarCLS.VerificaImprimirECF() = False Then
                ' Without an ECF, the report is written as a text file named after this PC plus a
                ' number from ControleImpressaoRetornaNumero.
                ConImpressorNome = FuncoesDados.UsarCLS.ConsultaNomePC()
                ConImpressorDestino = FuncoesDados.UsarCLS.MontaDestinoArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)
                ConImpressorNumero = FuncoesDados.UsarCLS.ControleImpressaoRetornaNumero(ConImpressorNome)

                ' Only the destination is trimmed and upper-cased before the comparison. When it
                ' equals this PC's name the file goes to the local spool folder, otherwise to the
                ' destination's Spool share; for example, destination CX02 from PC CX01 with
                ' number 5 gives \\CX02\Spool\CX015.txt.
                If Trim(UCase(ConImpressorDestino)) = FuncoesDados.UsarCLS.ConsultaNomePC() Then
                    ComandoImpressao = "C:\Ms\Spool\" & ConImpressorNome & ConImpressorNumero & ".txt"
                Else
                    ComandoImpressao = "\\" & ConImpressorDestino & "\Spool\" & ConImpressorNome & ConImpressorNumero & ".txt"
                End If
                ' File content is the font header, then the report, then the command block, in
                ' that order.
                If Not FuncoesDados.UsarCLS.Grava_Arquivo_Texto(ComandoImpressao, FonteNome & ImpressaoBuffer & Comando) Then
                    FuncoesDados.MontaMsgBox("Erro ao tentar imprimir no computador: " & ConImpressorDestino & vbCr & FuncoesDados.MENSAGEM_ERRO, 3, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                End If
            Else

                ' On the ECF path the Expandido codes are converted for the ECF model, and the
                ' command block and spool file are not used.
                ImpressaoBuffer = FuncoesDados.UsarCLS.ExpandidoECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, ImpressaoBuffer, FuncoesDados.UsarCLS.Expandido, FuncoesDados.UsarCLS.Normal)
                ' A leading space and line break go before the report, which is printed as a
                ' "GERAL" management report.
                If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, " " & FuncoesDados.UsarCLS.PulaLinhaImpressao & ImpressaoBuffer, "GERAL", FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.ComPAF, FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF, FuncoesDados.UsarCLS.ConexaoDadosLocal, FuncoesDados.UsarCLS.Config_Data_Movimento_ECF, FuncoesDados.UsarCLS.CaixaNumero, FuncoesDados.UsarCLS.ConfigLoja, FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            ' A one-second pause comes before the success message.
            System.Threading.Thread.Sleep(1000)
            FuncoesDados.MontaMsgBox("Impresso OK!", 1, FuncoesDados.UsarCLS.paf_nome)
            PrintCreditosPromoter = True
        Catch ex As Exception
            ' Any exception is shown and logged through UsarCLS, and the function returns False.
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Visualiza_Promotores_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Keeps the wait picture centred on every repaint, so it stays centred after resizing.
            Me.PbAguarde.Top = (Me.Height - Me.PbAguarde.Height) / 2
            Me.PbAguarde.Left = (Me.Width - Me.PbAguarde.Width) / 2
        Catch ex As Exception
        End Try
    End Sub

#Region "Id produto com troca de linha no grid"
    ''' <summary>
    ''' Enter on the promoter grid reloads the product grid for the focused row.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaProdutos()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has moved focus, so the product grid follows the newly
    ''' focused promoter.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                SelecionaProdutos()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click also reloads the products; focus has already moved to the clicked row.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            SelecionaProdutos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills GridControl2 with the products of the promoter focused in GridView2. It returns False
    ''' without touching the product grid when there are no rows or no data row is focused.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean
        SelecionaProdutos = False
        Try


            If GridView2.DataRowCount = 0 Then
                SelecionaProdutos = False
                Exit Function
            End If

            ' A negative row handle means no data row is focused, for example a group row, so
            ' there is no promoter code to query.
            If GridView2.FocusedRowHandle < 0 Then
                SelecionaProdutos = False
                Exit Function
            End If

            Dim dsObjetos As New DataSet
            ' The focused row's displayed promoter code, made numeric by crtNumero, is the only
            ' argument to Visualiza_Produtos_Promotor_Select on the local database.
            dsObjetos = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.UsarCLS.ConexaoDadosLocal, "Execute Visualiza_Produtos_Promotor_Select " & FuncoesDados.crtNumero(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Promotor")), False)
            GridControl2.DataSource = Nothing
            GridControl2.DataSource = dsObjetos.Tables(0)

            SelecionaProdutos = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Exit Function
    End Function
#End Region

    ''' <summary>
    ''' Prints the product list of the promoter currently focused in GridView2.
    ''' </summary>
    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        Try
            PrintProdutosAtendente()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints GridView1's products in grid order with group and subgroup headers, a subgroup total
    ''' and a group total of quantities. Breaks are found by comparing each row with the previous
    ''' and the next row, so rows must already be ordered by group and subgroup. The output path
    ''' matches PrintCreditosPromoter.
    ''' </summary>
    Private Function PrintProdutosAtendente() As Boolean

        Dim ConImpressora As String
        Dim ComandoImpressao As String
        Dim FonteNome As String
        Dim Comando As String
        Dim Corte As String
        Dim CorteModelo As String
        Dim ConImpressorDestino As String
        Dim ConImpressorNome As String
        Dim ConImpressoraNome As String
        Dim ConImpressoraNumero As String
        Dim ConImpressorNumero As String
        Dim Versao As String
        Dim ImpressaoBuffer As String
        Dim Grupo As String
        Dim Subgrupo As String
        Dim QuantidadeTotalG As Decimal
        Dim QuantidadeTotalS As Decimal
        Dim Quantidade As String
        Dim QuebraSubgrupo As Boolean

        FuncoesDados.UsarCLS.RotinaErro = "Imprime"
        PrintProdutosAtendente = False

        Try

            ' Checks the product grid, not the promoter grid; an empty product list prints
            ' nothing.
            If Me.GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados para ser impresso!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ConImpressoraNome = "CAIXA"
            ConImpressoraNumero = FuncoesDados.UsarCLS.TerminalNumero
            ConImpressora = "C:\MS\SELLERIONET\sellerionet.ini"

            'Carrega Fonte Impressao
            FuncoesDados.UsarCLS.CarregaFonteImpressao(FuncoesDados.ConexaoFuncoesDadosLocal, ConImpressoraNome, ConImpressora, FuncoesDados.UsarCLS.TerminalNumero)

            'Recupera do arquivo INI
            FonteNome = FuncoesDados.UsarCLS.MontaCabecalhoArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)

            'Cabecalho
            ImpressaoBuffer = FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & " PRODUTOS VENDIDOS  " & FuncoesDados.UsarCLS.PulaLinhaImpressao

            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ' The promoter name comes from the focused GridView2 row, cut to 30 characters by Mid.
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "Promoter: " & Mid(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nome Funcionário"), 1, 30) & FuncoesDados.UsarCLS.PulaLinhaImpressao
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao


            ' Grupo and Subgrupo hold the last printed header values; starting empty forces
            ' headers on the first row.
            Grupo = ""
            Subgrupo = ""
            QuantidadeTotalG = 0
            QuantidadeTotalS = 0
            QuebraSubgrupo = False

            Dim I As Integer

            For I = 0 To GridView1.DataRowCount - 1
                ' A new group prints its header, resets the group total and sets QuebraSubgrupo.
                ' That flag forces a subgroup header even when the subgroup name repeats across
                ' groups; for example, A/X followed by B/X still prints an S: header under B.
                If Grupo <> GridView1.GetRowCellDisplayText(I, "Grupo") Then
                    'G: 
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & FuncoesDados.UsarCLS.Formata_Texto_Fixo("G:" & GridView1.GetRowCellDisplayText(I, "Grupo"), 20, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao

                    Grupo = GridView1.GetRowCellDisplayText(I, "Grupo")
                    QuantidadeTotalG = 0
                    QuebraSubgrupo = True
                End If

                ' A subgroup header is printed on a subgroup change or after a group break, and
                ' the subgroup total restarts.
                If Subgrupo <> GridView1.GetRowCellDisplayText(I, "Subgrupo") Or QuebraSubgrupo = True Then
                    'S:
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & FuncoesDados.UsarCLS.Formata_Texto_Fixo("  S:" & GridView1.GetRowCellDisplayText(I, "Subgrupo"), 20, 1) & FuncoesDados.UsarCLS.PulaLinhaImpressao
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao

                    Subgrupo = GridView1.GetRowCellDisplayText(I, "Subgrupo")
                    QuantidadeTotalS = 0
                End If
                ' The flag only affects the row that started the group.
                QuebraSubgrupo = False

                ' Whole quantities print with no decimals and fractional ones with three; for
                ' example, 2 prints as 2 and 1.5 as 1.500 in the current number format.
                If FuncoesDados.CDblMister(GridView1.GetRowCellDisplayText(I, "Quantidade")) = Int(FuncoesDados.CDblMister(GridView1.GetRowCellDisplayText(I, "Quantidade"))) Then
                    Quantidade = FormatNumber(GridView1.GetRowCellDisplayText(I, "Quantidade"), 0, , , )
                Else
                    Quantidade = FormatNumber(GridView1.GetRowCellDisplayText(I, "Quantidade"), 3, , , )
                End If


                'Itens
                ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & FuncoesDados.UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Nome Produto"), 29, 1) & FuncoesDados.UsarCLS.Formata_Texto_Fixo(Quantidade, 11, 3) & FuncoesDados.UsarCLS.PulaLinhaImpressao


                'Total do Grupo

                QuantidadeTotalS = QuantidadeTotalS + FuncoesDados.UsarCLS.CDblMister(GridView1.GetRowCellDisplayText(I, "Quantidade"))
                ' Both totals take the row's quantity; the subgroup total was reset at the last
                ' subgroup header and the group total at the last group header.
                QuantidadeTotalG = QuantidadeTotalG + FuncoesDados.UsarCLS.CDblMister(GridView1.GetRowCellDisplayText(I, "Quantidade"))


                ' Looks at the next row to decide which totals to close after this row. Rows A/X,
                ' A/X, A/Y, B/Y close the subgroup after row 2, the subgroup and group after row
                ' 3, and both after row 4, which takes the last-row branch.
                If I + 1 < GridView1.DataRowCount Then
                    ' A group change also closes the subgroup, even when the next subgroup has the
                    ' same name.
                    If Subgrupo <> GridView1.GetRowCellDisplayText(I + 1, "Subgrupo") Or Grupo <> GridView1.GetRowCellDisplayText(I + 1, "Grupo") Then
                        ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao

                        ' The subgroup total uses the same rule as item quantities: no decimals
                        ' when whole, otherwise three.
                        If QuantidadeTotalS = Int(QuantidadeTotalS) Then
                            QuantidadeTotalS = FormatNumber(QuantidadeTotalS, 0, , , )
                        Else
                            QuantidadeTotalS = FormatNumber(QuantidadeTotalS, 3, , , )
                        End If

                        ' The total label and value are each padded to 10 characters and printed
                        ' in expanded mode.
                        ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & FuncoesDados.UsarCLS.Formata_Texto_Fixo("  TOTAL S:", 10, 1) & FuncoesDados.UsarCLS.Formata_Texto_Fixo(QuantidadeTotalS, 10, 3) & FuncoesDados.UsarCLS.PulaLinhaImpressao
                        ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & " " & FuncoesDados.UsarCLS.PulaLinhaImpressao
                    End If

                    ' The group total is printed after the subgroup total, so a group ending shows
                    ' both in that order.
                    If Grupo <> GridView1.GetRowCellDisplayText(I + 1, "Grupo") Then
                        ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao

                        If QuantidadeTotalG = Int(QuantidadeTotalG) Then
                            QuantidadeTotalG = FormatNumber(QuantidadeTotalG, 0, , , )
                        Else
                            QuantidadeTotalG = FormatNumber(QuantidadeTotalG, 3, , , )
                        End If

                        ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & FuncoesDados.UsarCLS.Formata_Texto_Fixo("TOTAL G:", 10, 1) & FuncoesDados.UsarCLS.Formata_Texto_Fixo(QuantidadeTotalG, 10, 3) & FuncoesDados.UsarCLS.PulaLinhaImpressao
                        ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & " " & FuncoesDados.UsarCLS.PulaLinhaImpressao

                    End If
                Else
                    ' The last row always closes both the subgroup and the group.
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao

                    If QuantidadeTotalS = Int(QuantidadeTotalS) Then
                        QuantidadeTotalS = FormatNumber(QuantidadeTotalS, 0, , , )
                    Else
                        QuantidadeTotalS = FormatNumber(QuantidadeTotalS, 3, , , )
                    End If

                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & FuncoesDados.UsarCLS.Formata_Texto_Fixo("  TOTAL S:", 10, 1) & FuncoesDados.UsarCLS.Formata_Texto_Fixo(QuantidadeTotalS, 10, 3) & FuncoesDados.UsarCLS.PulaLinhaImpressao
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & " " & FuncoesDados.UsarCLS.PulaLinhaImpressao

                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "========================================" & FuncoesDados.UsarCLS.PulaLinhaImpressao

                    If QuantidadeTotalG = Int(QuantidadeTotalG) Then
                        QuantidadeTotalG = FormatNumber(QuantidadeTotalG, 0, , , )
                    Else
                        QuantidadeTotalG = FormatNumber(QuantidadeTotalG, 3, , , )
                    End If

                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Expandido & FuncoesDados.UsarCLS.Formata_Texto_Fixo("TOTAL G:", 10, 1) & FuncoesDados.UsarCLS.Formata_Texto_Fixo(QuantidadeTotalG, 10, 3) & FuncoesDados.UsarCLS.PulaLinhaImpressao
                    ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & " " & FuncoesDados.UsarCLS.PulaLinhaImpressao
                End If

            Next

            Versao = "V." & FuncoesDados.UsarCLS.ConfigVersao & "." & FuncoesDados.UsarCLS.ConfigRelease
            ImpressaoBuffer = ImpressaoBuffer & FuncoesDados.UsarCLS.Normal & "===SELLERIO.net===========" & Versao & "====" & FuncoesDados.UsarCLS.PulaLinhaImpressao

            ' Same command block as the promoter report: 997 with the INI advance, an optional 998
            ' cut line, then 999.
            Comando = "997" & FuncoesDados.UsarCLS.MontaAvancoArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero) & FuncoesDados.UsarCLS.PulaLinhaImpressao

            Corte = FuncoesDados.UsarCLS.MontaCorteArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)

            'Carrega o comando de corte caso exista no arquivo INI, onde o primeiro caracter se refere 
            'a existencia do caracter, o segundo que ira cortar, caso for diferente de 0 “Corta” papel.
            If Corte = "1" Then
                ' A failed lookup of the model's cut characters stops the print before anything is
                ' sent.
                If FuncoesDados.UsarCLS.ProcuraCampos1("Corte Parcial", FuncoesDados.UsarCLS.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(FuncoesDados.UsarCLS.MontaModeloArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)), False) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar o caracter de corte!", 3, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                Else
                    CorteModelo = FuncoesDados.UsarCLS.Retorno1
                    Comando = Comando & "998" & CorteModelo & FuncoesDados.UsarCLS.PulaLinhaImpressao
                End If
            End If

            Comando = Comando & "999"
            'Recupera qual comando de impressão

            If FuncoesDados.UsarCLS.VerificaImprimirECF() = False Then
                ' Same destination rule as the promoter report: the local spool folder when the
                ' destination is this PC, otherwise the destination's Spool share.
                ConImpressorNome = FuncoesDados.UsarCLS.ConsultaNomePC()
                ConImpressorDestino = FuncoesDados.UsarCLS.MontaDestinoArquivoImpressao(ConImpressora, ConImpressoraNome, ConImpressoraNumero)
                ConImpressorNumero = FuncoesDados.UsarCLS.ControleImpressaoRetornaNumero(ConImpressorNome)

                If Trim(UCase(ConImpressorDestino)) = FuncoesDados.UsarCLS.ConsultaNomePC() Then
                    ComandoImpressao = "C:\Ms\Spool\" & ConImpressorNome & ConImpressorNumero & ".txt"
                Else
                    ComandoImpressao = "\\" & ConImpressorDestino & "\Spool\" & ConImpressorNome & ConImpressorNumero & ".txt"
                End If
                ' The spool file holds the font header, the report and the command block; a write
                ' failure reports the destination and returns False.
                If Not FuncoesDados.UsarCLS.Grava_Arquivo_Texto(ComandoImpressao, FonteNome & ImpressaoBuffer & Comando) Then
                    FuncoesDados.MontaMsgBox("Erro ao tentar imprimir no computador: " & ConImpressorDestino & vbCr & FuncoesDados.MENSAGEM_ERRO, 3, FuncoesDados.UsarCLS.paf_nome)
                    Exit Function
                End If
            Else

                ' The ECF path converts the Expandido codes for the ECF model and prints a "GERAL"
                ' management report.
                ImpressaoBuffer = FuncoesDados.UsarCLS.ExpandidoECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, ImpressaoBuffer, FuncoesDados.UsarCLS.Expandido, FuncoesDados.UsarCLS.Normal)
                If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(FuncoesDados.UsarCLS.Config_Perifericos_Modelo_ECF, " " & FuncoesDados.UsarCLS.PulaLinhaImpressao & ImpressaoBuffer, "GERAL", FuncoesDados.UsarCLS.ConfigEstado, FuncoesDados.UsarCLS.ComPAF, FuncoesDados.UsarCLS.Config_Perifericos_Serie_ECF, FuncoesDados.UsarCLS.ConexaoDadosLocal, FuncoesDados.UsarCLS.Config_Data_Movimento_ECF, FuncoesDados.UsarCLS.CaixaNumero, FuncoesDados.UsarCLS.ConfigLoja, FuncoesDados.UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            System.Threading.Thread.Sleep(1000)
            FuncoesDados.MontaMsgBox("Impresso OK!", 1, FuncoesDados.UsarCLS.paf_nome)
            PrintProdutosAtendente = True
        Catch ex As Exception
            ' Exceptions are shown and logged the same way as in the promoter report, and the
            ' function returns False.
            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

End Class
