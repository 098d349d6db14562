' Builds a pending-commission report and lets the user print it. Loading waits for Timer1's first
' tick, which calls LoadFrm and then ComissaoExibe. ComissaoExibe walks the instances listed by
' CaixasemUso_Select and, for each one reachable through a linked server, appends commission and
' sold-product rows into two tables of the local database. It then binds the combined commission
' result to GridControl2. Moving through the commission rows in GridView1 calls SelecionaProdutos,
' which fills GridControl1 with the focused seller's products. The two print routines turn
' GridView1 or GridView2 into a 40-column text layout and send it to a spool file or to the ECF.
Imports ClassesDraveDex.Configuracoes.Config
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports Util.FileIO
Imports Util
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports Util.Conversoes.Converters
Imports ClassesDraveDex.BancoDados.Util.LinkedServer

Public Class FRM_Visualiza_Comissoes_Pendentes
    Dim PodeFechar As Boolean
    Private Sub FRM_Visualiza_Comissoes_Pendentes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The skin assembly is registered before anything else runs, so the form's DevExpress
            ' controls can use that skin.
            SkinManager.Default.RegisterAssembly(GetType(TaldaviaSelleRioSkindefault).Assembly)
            ' The slow data work is not done here: enabling Timer1 moves it to the first tick,
            ' after the form has finished loading.
            Timer1.Enabled = True
            lblAguarde.Visible = True
            ' DoEvents lets the wait label paint before control returns and the timer fires.
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ' Stores this form's and program's names in shared ClasseFuncoesGerais fields before
            ' any database work starts.
            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Visualiza Comissoes"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            ' The agent-only checkbox appears only when the Config_Balcao_PedirAtendenteAgente
            ' setting is on; its CheckedChanged handler reruns the whole collection with the
            ' filter.
            If Config_Balcao_PedirAtendenteAgente Then chkApenasAtendenteAgente.Visible = True

            ' Both grids are unbound before the first collection, so nothing is shown until fresh
            ' data arrives.
            CancelaTxt()
            ' The result of the first collection, unfiltered, decides the return value; on False,
            ' Timer1_Tick closes the form.
            If ComissaoExibe(False) Then
                LoadFrm = True
                Exit Function
            Else
                LoadFrm = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub CancelaTxt()
        Try
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes a name fit inside square-bracket delimiters by doubling each closing bracket, for
    ''' example "a]b" becomes "a]]b". Nothing becomes an empty string, and an opening bracket is
    ''' left as it is.
    ''' </summary>
    Private Function NomeSql(ByVal nome As String) As String
        If nome Is Nothing Then Return ""
        Return nome.Replace("]", "]]")
    End Function

    ''' <summary>
    ''' Rebuilds the local report tables from every reachable instance and then binds the result to
    ''' GridControl2. exibeApenasAgentes adds a filter to the commission INSERT only, not to the
    ''' product INSERT. Returns True only when the final select and binding succeed. Errors inside
    ''' one instance's INSERT are shown and skipped, so True can still come back with partial data.
    ''' </summary>
    Private Function ComissaoExibe(ByVal exibeApenasAgentes As Boolean) As Boolean
        ComissaoExibe = False
        Dim Con As SqlClient.SqlConnection = Nothing
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Dim cmd As SqlClient.SqlCommand
            Dim ds As DataSet
            Dim Instancia As String
            Con = New SqlClient.SqlConnection(ConexaoDados)
            ' This reader lists the instances to visit, one per row, with the name in column 0. It
            ' stays open on Con for the whole loop.
            cmd = New SqlClient.SqlCommand("Execute CaixasemUso_Select", Con)
            Con.Open()
            dr = cmd.ExecuteReader

            ' Both local procedures run, in this order, before the loop. If either reports
            ' failure, nothing is gathered and the function returns False. The Finally block still
            ' closes the reader and connection.
            If Not InserirAtualizaRegistro(ConexaoDadosLocal, "Execute VisualizaComissoesLimpa", False) Then
                ComissaoExibe = False
                Exit Function
            End If

            If Not InserirAtualizaRegistro(ConexaoDadosLocal, "Execute VisualizaProdutosLimpa", False) Then
                ComissaoExibe = False
                Exit Function
            End If

            ' The commission INSERT joins Funcionários through [ServidorDados].[BancoDados].
            ' Because of that, the linked server for ServidorDados must be valid before any
            ' instance is processed.
            If Not linkedValida(ServidorDados, ConexaoDadosLocal) Then
                ComissaoExibe = False
                Exit Function
            End If

            Do While dr.Read
                ' The value TestarInstancia returns is used twice: in the reachability check and
                ' as the server part of every four-part name below. The linked-server check on the
                ' next lines gets the raw column value instead.
                Instancia = TestarInstancia(InstanciaDadosLocal, dr(0).ToString)
                If ComCLS.ConexaoRemotaPC(Instancia) Then
                    ' An instance is skipped silently when the remote PC is unreachable or its
                    ' linked server fails validation. It then contributes no rows to either table.
                    If linkedValida(dr(0), ConexaoDadosLocal) = True Then
                        Dim Con2 As SqlClient.SqlConnection
                        Dim Comando As SqlClient.SqlCommand
                        Dim Instrucao As String
                        Con2 = New SqlClient.SqlConnection With {.ConnectionString = ConexaoDadosLocal}
                        ' One row is inserted per seller. Esperado is the sum of Quantidade*Preço
                        ' over service-charged, non-composition items, times
                        ' Config_Vendas_Valor_Servico. Realizado sums non-Repique commission
                        ' values, Repique sums Repique ones, and Total sums both. Receber is
                        ' Realizado*Comissão/100 plus Repique*F.Repique/100, with each part turned
                        ' to 0 when null. For example, Realizado 200, Comissão 10, Repique 50 and
                        ' F.Repique 5 give 20 + 2.5 = 22.5.
                        Instrucao = "INSERT INTO [Visualiza Comissões Pendentes]([Código Vendedor], [Nome Vendedor], [Total Produtos]," & _
                        "[Esperado], [Realizado], [Repique], [Total], [Receber]) " & _
                        "SELECT C.[Código Vendedor], [Nome Funcionário] as [Nome Vendedor], " & _
                        "(SELECT SUM([Quantidade] * [Preço]) FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Produto Local] " & _
                        "WHERE ([Garçom] = C.[Código Vendedor] OR [CodigoAgenteTuristico] = C.[Código Vendedor]) AND [Composição] = 0) as [Valor Produtos], " & _
                        "(SELECT SUM([Quantidade] * [Preço]) * " & crtNumero(Config_Vendas_Valor_Servico) & " FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Produto Local] " & _
                        "WHERE ([Garçom] = C.[Código Vendedor] OR [CodigoAgenteTuristico] = C.[Código Vendedor]) AND [Composição] = 0 " & _
                        "AND [Cobrar Serviço] = 1) as [Esperado], " & _
                        "(SELECT SUM([Valor]) FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Comissões Local] L " & _
                        "WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0) as [Realizado], " & _
                        "(SELECT SUM([Valor]) FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Comissões Local] L " & _
                        "WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1) as [Repique], " & _
                        "(SELECT SUM([Valor]) FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Comissões Local] L " & _
                        "WHERE [Código Vendedor] = C.[Código Vendedor]) as [Total], " & _
                        "ISNULL((SELECT SUM([Valor]) FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Comissões Local] L " & _
                        "WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0) * (F.[Comissão]/100), 0) + " & _
                        "ISNULL((SELECT SUM([Valor]) FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Comissões Local] L " & _
                        "WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1) * (F.[Repique]/100), 0) as [Receber] " & _
                        "FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Comissões Local] C " & _
                        "INNER JOIN [" & NomeSql(ServidorDados) & "].[" & NomeSql(BancoDados) & "].dbo.[Funcionários] F ON C.[Código Vendedor] = F.[Código Funcionário] "
                        ' The store filter is applied on the employee side, through F.[Loja], so
                        ' only employees of ConfigLoja appear.
                        Instrucao &= " WHERE F.[Loja] = " & crtNumero(ConfigLoja)
                        If exibeApenasAgentes Then Instrucao &= " AND C.[ComissaoAgenteTuristico] = 1"
                        ' Nome Funcionário, Comissão and Repique appear outside aggregates in the
                        ' select list, so they must also be listed in the GROUP BY. Grouping on
                        ' the seller code gives one row per seller.
                        Instrucao &= " GROUP BY C.[Código Vendedor], [Nome Funcionário], F.[Comissão], F.[Repique]"
                        ' Each statement gets its own connection to the local database, while dr
                        ' still holds Con open.
                        Comando = New SqlClient.SqlCommand(Instrucao, Con2)
                        ' An error on one register is shown here, and the loop goes on with the
                        ' next register.
                        Try
                            ' ExecuteReader is what runs the INSERT here; no rows are read back
                            ' from it.
                            Con2.Open()
                            Dim dtr As SqlClient.SqlDataReader = Comando.ExecuteReader
                            Con2.Close()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        Finally
                            Con2.Close()
                        End Try

                        'Instrução para produto vendido
                        Dim Con3 As SqlClient.SqlConnection
                        Dim Comando2 As SqlClient.SqlCommand
                        Dim Instrucao2 As String
                        Con3 = New SqlClient.SqlConnection With {.ConnectionString = ConexaoDadosLocal}
                        ' The product row is credited to the agent code when it is non-null and
                        ' non-zero, and to Garçom otherwise. Grouping still includes both Garçom
                        ' and CodigoAgenteTuristico, so one product can yield several rows for the
                        ' same credited person. No store or agent filter applies here.
                        Instrucao2 = "INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Quantidade],[Cobrar Serviço]) " & _
                                     "SELECT [Código Produto],[Nome Produto],CASE WHEN (CodigoAgenteTuristico IS NULL OR CodigoAgenteTuristico = 0) THEN " & _
                                     "[Garçom] ELSE CodigoAgenteTuristico END [Garçom],[Grupo],[Subgrupo],SUM([Quantidade]) as [Quantidade],[Cobrar Serviço] " & _
                                     "FROM [" & NomeSql(Instancia) & "].[" & NomeSql(BancoDadosLocal) & "].dbo.[Produto Local] WHERE [Composição] = 0 " & _
                                     "GROUP BY [Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Cobrar Serviço], [CodigoAgenteTuristico]"

                        Comando2 = New SqlClient.SqlCommand(Instrucao2, Con3)
                        Try
                            Con3.Open()
                            Dim dtr As SqlClient.SqlDataReader = Comando2.ExecuteReader
                            Con3.Close()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        Finally
                            Con3.Close()
                        End Try

                    End If
                End If
            Loop

            ds = New DataSet
            ' Reads back the combined commission rows for all processed instances, only after the
            ' loop has finished.
            ds = ComCLS.RetornaDataSet(ConexaoDadosLocal, "Execute Visualiza_Comissoes_Select", False, True)
            GridControl2.DataSource = Nothing
            GridControl2.DataSource = ds.Tables(0)
            ' GridView1 reads the commission rows just bound. The product grid is filled for the
            ' focused seller only when there is at least one commission row; otherwise
            ' GridControl1 keeps whatever it had.
            If GridView1.DataRowCount <> 0 Then
                GridControl2.Focus()
                SelecionaProdutos()
            End If
            ComissaoExibe = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This runs on every exit, including the early Exit Function paths. It closes the
            ' instance reader before its connection and restores the wait label and cursor.
            If dr IsNot Nothing Then dr.Close()
            If Con IsNot Nothing Then Con.Close()
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes through FechaTela, so both grids are unbound first. The key is left
            ' unhandled.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            CancelaTxt()
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' After any regrouping, every group is expanded, so no commission rows stay hidden
            ' under collapsed groups.
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this handler.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer is switched off first, so the load runs only once even if LoadFrm takes
            ' longer than the interval.
            Timer1.Enabled = False
            ' A failed initial collection closes the form instead of leaving it open and empty.
            If Not LoadFrm() Then
                Close()
                Exit Sub
            End If
            GridControl2.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints one block per commission row in GridView1. The block starts with the seller name,
    ''' expanded and cut to 20 characters, followed by label/value lines made of two 20-wide fields,
    ''' matching the 40-character separators. Returns True only after the text has been written to
    ''' the spool or printed on the ECF. A failed write returns False after a message.
    ''' </summary>
    Private Function PrintComissoes() As Boolean
        PrintComissoes = False
        Try
            Dim strs As String
            Dim strs1 As String
            Dim strs2 As String
            Dim strs3 As String
            Dim i As Integer
            Dim retorno As String
            Dim iNumero As String
            Dim l As String
            Dim Host As String


            ' An empty list stops here with a message, before the cursor changes or any printer
            ' setting is read.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor

            ' The "CAIXA" section, the fixed ini path and the terminal number are passed to every
            ' ComCLS layout call below. Together they pick the font, header, feed, cut, model and
            ' destination.
            iNumero = TerminalNumero
            strs2 = "CAIXA"
            strs3 = "C:\MS\DRAVEDEX\dravedex.ini"

            'Carrega Fonte Impressão (Destaque no recibo se foi emitido / ou não )
            ComCLS.CarregaFonteImpressao(ConexaoDadosLocal, strs2, strs3, TerminalNumero)

            'Montagem cabeçalho
            Dim cabecalho As String = ComCLS.MontaCabecalhoArquivoImpressao(strs3, strs2, iNumero)

            Dim Vai As String

            strs = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Expandido & "      COMISSOES     " & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao

            For i = 0 To GridView1.DataRowCount - 1
                strs &= ComCLS.Expandido & Mid(GridView1.GetRowCellDisplayText(i, "Nome Vendedor"), 1, 20) & ComCLS.PulaLinhaImpressao
                strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                ' A value line is printed only when its display text is non-empty and its column
                ' is visible. This is how the Entrega and "Impresso Comissoes Simples" settings
                ' from New also shorten the receipt.
                If GridView1.GetRowCellDisplayText(i, "Total Produtos") <> "" And ColTotalProdutos.Visible Then strs &= ComCLS.Normal & Formata_Texto_Fixo("Total Produtos", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Total Produtos"), 20, 3) & ComCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(i, "Esperado") <> "" And ColEsperado.Visible Then strs &= ComCLS.Normal & Formata_Texto_Fixo("Esperado", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Esperado"), 20, 3) & ComCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(i, "Realizado") <> "" And ColRealizado.Visible Then strs &= ComCLS.Normal & Formata_Texto_Fixo("Realizado", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Realizado"), 20, 3) & ComCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(i, "Repique") <> "" And ColRepique.Visible Then strs &= ComCLS.Normal & Formata_Texto_Fixo("Repique", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Repique"), 20, 3) & ComCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(i, "Total") <> "" And ColTotal.Visible Then strs &= ComCLS.Normal & Formata_Texto_Fixo("Total", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Total"), 20, 3) & ComCLS.PulaLinhaImpressao
                ' Receber has no visibility check; it prints whenever its display text is
                ' non-empty.
                If GridView1.GetRowCellDisplayText(i, "Receber") <> "" Then strs &= ComCLS.Normal & Formata_Texto_Fixo("Receber", 20, 1) & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Receber"), 20, 3) & ComCLS.PulaLinhaImpressao
                strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                strs &= ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
            Next

            ' The footer line carries ConfigTextoVersao after a "V." prefix.
            Vai = "V." & ConfigTextoVersao
            strs &= ComCLS.Normal & "==BEMATECH SELLERIO=" & Vai & "=" & ComCLS.PulaLinhaImpressao

            ' strs1 is the control trailer: "997" with the feed value, then optionally "998" with
            ' the cut character, and always "999" last.
            strs1 = "997" & ComCLS.MontaAvancoArquivoImpressao(strs3, strs2, iNumero) & ComCLS.PulaLinhaImpressao

            l = ComCLS.MontaCorteArquivoImpressao(strs3, strs2, iNumero)
            ' The cut step is added only when the layout returns "1". The cut character is then
            ' looked up for the printer model. If the lookup fails, printing is abandoned with a
            ' message and nothing is written.
            If l = "1" Then
                If Not ComCLS.ProcuraCampos1("Corte Parcial", ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(strs3, strs2, iNumero)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, paf_nome)
                    Exit Function
                Else
                    retorno = ComCLS.Retorno1
                End If
                strs1 = strs1 & "998" & retorno & ComCLS.PulaLinhaImpressao
            End If

            strs1 = strs1 & "999"

            ' When ECF printing is off, the text goes to a spool file. When it is on, it goes out
            ' as a management report on the ECF.
            If ComCLS.VerificaImprimirECF(False) = False Then
                Dim Resto As String = ConsultaNomePC()
                Dim ImpPC As String = ComCLS.MontaDestinoArquivoImpressao(strs3, strs2, iNumero)
                Dim Controle As String = ComCLS.ControleImpressaoRetornaNumero(Resto)
                ' The destination is trimmed and upper-cased before being compared with this PC's
                ' name. On a match, the local C:\Ms\Spool folder is used; otherwise, the Spool
                ' share on the destination PC. The file name is this PC's name plus the control
                ' number, for example a PC named CX1 with control 15 gives CX115.txt.
                If (Trim(UCase(ImpPC)) = ConsultaNomePC()) Then
                    Host = "C:\Ms\Spool\" & Resto & Controle & ".txt"
                Else
                    Host = "\\" & ImpPC & "\Spool\" & Resto & Controle & ".txt"
                End If

                If Grava_Arquivo_Texto(Host, cabecalho & strs & strs1) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & ImpPC & vbCr & MENSAGEM_ERRO, 3, paf_nome)
                    Exit Function
                End If
            Else
                ' For the ECF, the Expandido and Normal markers in the body are converted for the
                ' configured model. The spool header and the 997/998/999 trailer are not sent.
                strs = ComCLS.ExpandidoECF(Config_Perifericos_Modelo_ECF, strs, ComCLS.Expandido, ComCLS.Normal, "C:\ms\dravedex\dravedex.ini", "")
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & strs, "Gerenciais", ConfigEstado, ComCLS.comTempECF, Config_Perifericos_Serie_ECF, ConexaoDadosLocal, Config_Data_Movimento_ECF, CaixaNumero, ConfigLoja, Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            ' The two-second pause comes before the success message on both paths.
            System.Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, paf_nome)
            PrintComissoes = True
        Catch ex As Exception
            ' Exceptions are both shown and recorded through MontaInsertErro, and the function
            ' returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Visualiza_Comissoes_Pendentes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The wait label is re-centred on every paint, using the form's outer Height and
            ' Width.
            lblAguarde.Top = (Height - lblAguarde.Height) / 2
            lblAguarde.Left = (Width - lblAguarde.Width) / 2
        Catch ex As Exception
        End Try
    End Sub

    Public Sub New()
        MyBase.New()
        'Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

        ' The two blocks run in order. The ini switch "Impresso Comissoes Simples" = "1" leaves
        ' only Código, Atendente and Receber visible. Otherwise the second block shows the columns
        ' again but keeps Esperado and Total Produtos hidden for "Entrega". Printing reads these
        ' Visible flags, so they also decide the receipt lines.
        If ComCLS.FrmVenda = "Entrega" Then
            ColEsperado.Visible = False
            ColTotalProdutos.Visible = False
            Me.Text = "Controle de Entregadores"
        Else
            ColEsperado.Visible = True
            ColTotalProdutos.Visible = True
            Me.Text = "Controle de Comissões"
        End If
        ' A missing "Impresso Comissoes Simples" key reads as "0", which gives the full column
        ' layout.
        If ComCLS.CampoRetornoINI("Caixa", "Impresso Comissoes Simples", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then
            ColTotalProdutos.Visible = False
            ColRealizado.Visible = False
            ColRepique.Visible = False
            ColTotal.Visible = False
            ColEsperado.Visible = False
        Else
            If ComCLS.FrmVenda <> "Entrega" Then ColTotalProdutos.Visible = True
            ColRealizado.Visible = True
            ColRepique.Visible = True
            ColTotal.Visible = True
            If ComCLS.FrmVenda <> "Entrega" Then ColEsperado.Visible = True
        End If
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            ' Enter reloads the product grid for the focused commission row. The key is left
            ' unhandled, so the grid still processes it.
            If e.KeyCode = Keys.Return Then
                SelecionaProdutos()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            ' Navigation keys are handled on KeyUp, so SelecionaProdutos reads the row the key has
            ' already moved focus to.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                SelecionaProdutos()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click also reloads products. SelecionaProdutos ignores the click when the focused handle
    ''' is negative, for example on a group row.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            SelecionaProdutos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills GridControl1 with the products of the seller focused in GridView1, passing that
    ''' seller's code and ConfigLoja through crtNumero. It returns False without touching
    ''' GridControl1 when there are no rows or no focused data row. It returns True once the new
    ''' table is bound.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean
        SelecionaProdutos = False
        Try
            If GridView1.DataRowCount = 0 Then Exit Function
            If GridView1.FocusedRowHandle < 0 Then Exit Function
            Dim ds As New DataSet
            ds = ComCLS.RetornaDataSet(ConexaoDadosLocal, "Execute Visualiza_Produtos_Select " & crtNumero(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Vendedor")) & "," & crtNumero(ConfigLoja), False, True)
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = ds.Tables(0)
            SelecionaProdutos = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' As with the commission view, product groups are expanded after each regrouping.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the products in GridView2 under the name of the seller focused in GridView1. Group
    ''' and subgroup breaks compare each row only with its neighbours, so rows must arrive sorted by
    ''' Grupo then Subgrupo; otherwise the same group is printed more than once. Output, trailer and
    ''' ECF handling follow the same steps as PrintComissoes.
    ''' </summary>
    Private Function PrintProdutosAtendente() As Boolean
        PrintProdutosAtendente = False
        Try
            Dim strs As String
            Dim strs1 As String
            Dim strs2 As String
            Dim strs3 As String
            Dim i As Integer
            Dim retorno As String
            Dim iNumero As String
            Dim l As String
            Dim Host As String
            Dim Grupo As String
            Dim Subgrupo As String
            Dim QtdeTotalG As Decimal
            Dim QtdeTotalS As Decimal
            Dim TextoQtde As String
            Dim TextoTotal As String
            Dim TGrupo As Boolean

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor

            iNumero = TerminalNumero
            strs2 = "CAIXA"
            strs3 = "C:\MS\DRAVEDEX\dravedex.ini"

            'Carrega Fonte Impressão (Destaque no recibo se foi emitido / ou não )
            ComCLS.CarregaFonteImpressao(ConexaoDadosLocal, strs2, strs3, TerminalNumero)

            'Montagem cabeçalho
            Dim cabecalho As String = ComCLS.MontaCabecalhoArquivoImpressao(strs3, strs2, iNumero)

            Dim Vai As String

            strs = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Expandido & " PRODUTOS VENDIDOS  " & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao
            ' The seller name comes from GridView1's focused row and is cut to 28 characters.
            ' GridView2 only holds that seller's products after SelecionaProdutos has run.
            strs &= ComCLS.Normal & "Atentende: " & Mid(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nome Vendedor"), 1, 28) & ComCLS.PulaLinhaImpressao
            strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            Grupo = ""
            Subgrupo = ""
            QtdeTotalG = 0
            QtdeTotalS = 0
            TGrupo = False
            For i = 0 To GridView2.DataRowCount - 1

                ' A new Grupo prints its header and resets the group total. TGrupo then forces a
                ' subgroup header even when the subgroup name is unchanged.
                If Grupo <> GridView2.GetRowCellDisplayText(i, "Grupo") Then
                    strs &= ComCLS.Expandido & Formata_Texto_Fixo("G:" & GridView2.GetRowCellDisplayText(i, "Grupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    Grupo = GridView2.GetRowCellDisplayText(i, "Grupo")
                    QtdeTotalG = 0
                    TGrupo = True
                End If

                ' For example, rows (A,X,2), (A,X,1), (A,Y,3), (B,Y,1) print S:X with total 3,
                ' then S:Y with total 3, then group A total 6. Group B prints G:B and S:Y again,
                ' because TGrupo forces it, and totals of 1 and 1.
                If Subgrupo <> GridView2.GetRowCellDisplayText(i, "Subgrupo") Or TGrupo Then
                    strs &= ComCLS.Expandido & Formata_Texto_Fixo("  S:" & GridView2.GetRowCellDisplayText(i, "Subgrupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    Subgrupo = GridView2.GetRowCellDisplayText(i, "Subgrupo")
                    QtdeTotalS = 0
                End If

                ' TGrupo lasts for one row only, so later rows of the same group print a subgroup
                ' header only on a real name change.
                TGrupo = False

                ' Whole quantities print with no decimals, for example 4 prints as 4. Others print
                ' with three decimals, for example 2.5 prints as 2.500, with separators set by the
                ' current culture.
                If CDblMister(GridView2.GetRowCellDisplayText(i, "Quantidade")) = Int(CDblMister(GridView2.GetRowCellDisplayText(i, "Quantidade"))) Then
                    TextoQtde = FormatNumber(GridView2.GetRowCellDisplayText(i, "Quantidade"), 0)
                Else
                    TextoQtde = FormatNumber(GridView2.GetRowCellDisplayText(i, "Quantidade"), 3)
                End If
                ' Product lines are a 29-wide name plus an 11-wide quantity, together matching the
                ' 40-character separators.
                strs &= ComCLS.Normal & Formata_Texto_Fixo(GridView2.GetRowCellDisplayText(i, "Nome Produto"), 29, 1) & Formata_Texto_Fixo(TextoQtde, 11, 3) & ComCLS.PulaLinhaImpressao
                QtdeTotalS += Util.Conversoes.Converters.CDblMister(GridView2.GetRowCellDisplayText(i, "Quantidade"))
                QtdeTotalG += Util.Conversoes.Converters.CDblMister(GridView2.GetRowCellDisplayText(i, "Quantidade"))

                ' Looking ahead at the next row decides the totals. A subgroup total prints when
                ' the next subgroup or group differs. A group total prints only when the next
                ' group differs.
                If i + 1 < GridView2.DataRowCount Then
                    If Subgrupo <> GridView2.GetRowCellDisplayText(i + 1, "Subgrupo") Or Grupo <> GridView2.GetRowCellDisplayText(i + 1, "Grupo") Then
                        strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                        If QtdeTotalS = Int(QtdeTotalS) Then
                            TextoTotal = FormatNumber(QtdeTotalS, 0)
                        Else
                            TextoTotal = FormatNumber(QtdeTotalS, 3)
                        End If
                        strs &= ComCLS.Expandido & Formata_Texto_Fixo("  TOTAL S:", 10, 1) & Formata_Texto_Fixo(TextoTotal, 10, 3) & ComCLS.PulaLinhaImpressao
                        strs &= ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If

                    If Grupo <> GridView2.GetRowCellDisplayText(i + 1, "Grupo") Then
                        strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                        If QtdeTotalG = Int(QtdeTotalG) Then
                            TextoTotal = FormatNumber(QtdeTotalG, 0)
                        Else
                            TextoTotal = FormatNumber(QtdeTotalG, 3)
                        End If
                        strs &= ComCLS.Expandido & Formata_Texto_Fixo("TOTAL G:", 10, 1) & Formata_Texto_Fixo(TextoTotal, 10, 3) & ComCLS.PulaLinhaImpressao
                        strs &= ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If
                Else
                    ' The last row always closes both the current subgroup and the current group
                    ' with their totals.
                    strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    If QtdeTotalS = Int(QtdeTotalS) Then
                        TextoTotal = FormatNumber(QtdeTotalS, 0)
                    Else
                        TextoTotal = FormatNumber(QtdeTotalS, 3)
                    End If
                    strs &= ComCLS.Expandido & Formata_Texto_Fixo("  TOTAL S:", 10, 1) & Formata_Texto_Fixo(TextoTotal, 10, 3) & ComCLS.PulaLinhaImpressao
                    strs &= ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    strs &= ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    If QtdeTotalG = Int(QtdeTotalG) Then
                        TextoTotal = FormatNumber(QtdeTotalG, 0)
                    Else
                        TextoTotal = FormatNumber(QtdeTotalG, 3)
                    End If
                    strs &= ComCLS.Expandido & Formata_Texto_Fixo("TOTAL G:", 10, 1) & Formata_Texto_Fixo(TextoTotal, 10, 3) & ComCLS.PulaLinhaImpressao
                    strs &= ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                End If

            Next

            Vai = "V." & ConfigTextoVersao
            strs &= ComCLS.Normal & "==BEMATECH SELLERIO=" & Vai & "=" & ComCLS.PulaLinhaImpressao

            strs1 = "997" & ComCLS.MontaAvancoArquivoImpressao(strs3, strs2, iNumero) & ComCLS.PulaLinhaImpressao

            l = ComCLS.MontaCorteArquivoImpressao(strs3, strs2, iNumero)
            ' The cut step is added only when the layout returns "1". If the cut character cannot
            ' be found for the model, the print is abandoned before any file is written.
            If l = "1" Then
                If Not ComCLS.ProcuraCampos1("Corte Parcial", ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(strs3, strs2, iNumero)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, paf_nome)
                    Exit Function
                Else
                    retorno = ComCLS.Retorno1
                End If
                strs1 = strs1 & "998" & retorno & ComCLS.PulaLinhaImpressao
            End If

            strs1 = strs1 & "999"

            If ComCLS.VerificaImprimirECF(False) = False Then
                Dim Resto As String = ConsultaNomePC()
                Dim ImpPC As String = ComCLS.MontaDestinoArquivoImpressao(strs3, strs2, iNumero)
                Dim Controle As String = ComCLS.ControleImpressaoRetornaNumero(Resto)
                ' The same destination rule as the commission print applies: the local spool
                ' folder when the destination matches this PC's name, otherwise the Spool share on
                ' the destination PC.
                If (Trim(UCase(ImpPC)) = ConsultaNomePC()) Then
                    Host = "C:\Ms\Spool\" & Resto & Controle & ".txt"
                Else
                    Host = "\\" & ImpPC & "\Spool\" & Resto & Controle & ".txt"
                End If

                If Grava_Arquivo_Texto(Host, cabecalho & strs & strs1) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & ImpPC & vbCr & MENSAGEM_ERRO, 3, paf_nome)
                    Exit Function
                End If
            Else
                strs = ComCLS.ExpandidoECF(Config_Perifericos_Modelo_ECF, strs, ComCLS.Expandido, ComCLS.Normal, "C:\ms\dravedex\dravedex.ini", "")
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & strs, "Gerenciais", ConfigEstado, ComCLS.comTempECF, Config_Perifericos_Serie_ECF, ConexaoDadosLocal, Config_Data_Movimento_ECF, CaixaNumero, ConfigLoja, Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            System.Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, paf_nome)
            PrintProdutosAtendente = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeComissao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeComissao.ItemClick
        Try
            ' PrintComissoes reports its own errors, so its return value is not used here.
            PrintComissoes()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProduto.ItemClick
        Try
            ' The products printed are those currently bound to GridControl1, which follow the
            ' last SelecionaProdutos call.
            PrintProdutosAtendente()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkApenasAtendenteAgente_CheckedChanged(sender As Object, e As EventArgs) Handles chkApenasAtendenteAgente.CheckedChanged
        ' Toggling the checkbox repeats the full collection across all instances, filtered or not.
        If chkApenasAtendenteAgente.Checked Then
            ComissaoExibe(True)
        Else
            ComissaoExibe(False)
        End If
    End Sub
End Class
