' Shows products sold, gathered from each terminal the data server lists and, optionally, from the
' server's own movement table, and prints them grouped by group and subgroup. Loading is deferred:
' the Load handler only enables Timer1, whose first tick calls LoadFrm, which sets the combo and
' runs ExibeProduto. ExibeProduto fills the local table [Visualiza Produtos Vendidos] through
' linked-server INSERT...SELECT statements, reads the result back through a stored procedure and
' binds it to GridControl2. Each change of cboTodos reruns that whole fill. PrintProdutoVendido
' walks GridView1 in display order and builds a text report with subgroup and group totals, sent
' either to a spool file or to the fiscal printer.
Imports ClassesMisterChefNet, ClassesMisterChefNet.Funcoes, FuncoesDados, ClassesMisterChefNet.Configuracoes, ClassesMisterChefNet.AutomacaoComercial.Impressao.PontoProducao
Imports ClassesMisterChefNet.BancoDados.Util
Imports Util.Conversoes, Util.Conversoes.Converters, Util.Numero, Util.HoraData, Util.FileIO

Public Class FRM_Visualiza_Produtos_Vendidos

    Private PodeFechar As Boolean

#Region "Carrega tela"
    ''' <summary>
    ''' The slow load is handed to Timer1 so the form can appear with lblAguarde visible first;
    ''' DoEvents pumps pending messages so the label is drawn before the timer fires. Any exception
    ''' here is swallowed.
    ''' </summary>
    Private Sub FRM_Visualiza_Produtos_Vendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'Deixa a tela com Skin Definido
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            'Chama rotina LoadFrm() através de Timer
            Timer1.Enabled = True
            lblAguarde.Visible = True
            Application.DoEvents()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when ExibeProduto succeeds; a False result makes Timer1_Tick close the
    ''' form. The two error-context names are set first so the shared error routines report this
    ''' screen.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Visualiza Produtos"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            ' Assigning SelectedIndex raises cboTodos_SelectedIndexChanged when the index actually
            ' changes, and that handler also calls ExibeProduto, so the fill can already have run
            ' once before the explicit call below.
            cboTodos.SelectedIndex = 1
            If ExibeProduto() Then
                LoadFrm = True
            Else
                LoadFrm = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Funções"

#Region "Exibe produto"
    ''' <summary>
    ''' Rebuilds the local table of sold products and rebinds the grid. Returns False without
    ''' touching the grid when the local procedure or the data-server linked check fails. Failures
    ''' for a single terminal are skipped silently, so True can come back with some terminals
    ''' missing. The Finally block always restores the combo, cursor and label.
    ''' </summary>
    Private Function ExibeProduto() As Boolean
        ExibeProduto = False
        Dim cn_dar As SqlClient.SqlConnection = Nothing

        Try
            cboTodos.Enabled = False
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' The reader over this terminal list stays open on cn_dar for the whole loop below;
            ' the first column of each row is the terminal name, used both to build the remote
            ' instance and as the linked server to validate.
            Dim sql As String = "Execute CaixasemUso_Select"
            cn_dar = New SqlClient.SqlConnection(Config.ConexaoDados)
            Dim cmds As New SqlClient.SqlCommand(sql, cn_dar)
            cn_dar.Open()
            Dim rd_caixa As SqlClient.SqlDataReader = cmds.ExecuteReader

            ' This procedure runs on the local database before any INSERT; if it reports failure
            ' the method returns False and nothing is loaded.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "Execute VisualizaProdutosLimpa", False, True, False) Then
                Return False
            Else

                ' The data server has to pass the linked-server check from the local database,
                ' because the combo-index-0 query below reads it through four-part names; failing
                ' here aborts the whole fill.
                If Not LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoDadosLocal) Then
                    Return False
                End If

                While rd_caixa.Read
                    Dim ConexaoRemota As String

                    ' The value returned here becomes the server part of the four-part name in the
                    ' INSERT below.
                    ConexaoRemota = Config.TestarInstancia(Config.InstanciaDadosLocal, rd_caixa.Item(0).ToString)

                    If FuncoesDados.ComCLS.ConexaoRemotaPC(ConexaoRemota) Then
                        ' Se tem conexao Remota

                        If LinkedServer.linkedValida(rd_caixa.Item(0), Config.ConexaoDadosLocal) Then
                            ' Se linkedValida Remota
                            Dim cn_caixa As New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
                            ' Copies the terminal's [Produto Local] rows with [Composição] = 0
                            ' into the local table, summing Quantidade per product, waiter, group,
                            ' subgroup, promoter and credits. Example: two rows of product 10 with
                            ' quantities 2 and 3 and equal other columns become one row with 5.
                            ' Server and database names are concatenated into the SQL text.
                            Dim cmdsql_caixa As New SqlClient.SqlCommand("INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos],[Quantidade]) " & _
                                                                         "SELECT [Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos],Sum([Quantidade]) as [Quantidade] " & _
                                                                         "FROM [" & ConexaoRemota & "].[" & Config.BancoDadosLocal & _
                                                                         "].dbo.[Produto Local] WHERE [Composição] = 0 " & _
                                                                         "GROUP BY [Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos]", cn_caixa)
                            ' ExecuteReader only serves to run the INSERT; the reader is never
                            ' read. Any failure for one terminal is ignored and the loop moves on
                            ' to the next.
                            Try
                                cn_caixa.Open()
                                Dim rd_insere As SqlClient.SqlDataReader = cmdsql_caixa.ExecuteReader

                                cn_caixa.Close()
                            Catch ex As Exception

                            Finally
                                cn_caixa.Close()
                            End Try
                        End If

                    End If
                End While

                Dim cn_caixa_total As SqlClient.SqlConnection = Nothing
                Try

                    ' Combo index 0 also appends totals from the data server's [Movimentação],
                    ' joined to [Estoque] for the configured store to supply Grupo and Subgrupo;
                    ' the inner join drops products that have no Estoque row for that store.
                    If cboTodos.SelectedIndex = 0 Then
                        cn_caixa_total = New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
                        Dim cmdsql_caixa_total As New SqlClient.SqlCommand("INSERT INTO [Visualiza Produtos Vendidos] ([Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo],[Promotor],[Créditos],[Quantidade]) " & _
                                                                 "SELECT M.[Código Produto],M.[Nome Produto],M.[Garçom],E.[Grupo],E.[Subgrupo],M.[Promotor],M.[Créditos],Sum(M.[Quantidade]) as [Quantidade] " & _
                                                                 "FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & _
                                                                 "].dbo.[Movimentação] M INNER JOIN [" & Config.ServidorDados & "].[" & Config.BancoDados & _
                                                                 "].dbo.[Estoque] E ON M.[Código Produto] = E.[Código Produto] AND E.[Loja] = " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja) & _
                                                                 " GROUP BY M.[Código Produto], M.[Nome Produto], M.[Garçom], E.[Grupo], E.[Subgrupo], M.[Promotor], M.[Créditos]", cn_caixa_total)
                        cn_caixa_total.Open()
                        Dim rd_caixa_total As SqlClient.SqlDataReader = cmdsql_caixa_total.ExecuteReader

                        cn_caixa_total.Close()
                    End If

                Catch ex As Exception
                    ' A failure here is shown but does not stop the grid from loading the terminal
                    ' rows already inserted.
                    MsgBox(ex.Message)
                Finally
                    If cn_caixa_total IsNot Nothing Then cn_caixa_total.Close()
                End Try

                Dim ds_visualiza As New DataSet

                ' The grid shows what this procedure returns for the configured store;
                ' PrintProdutoVendido reads the Grupo, Subgrupo, Código Produto, Nome Produto,
                ' Quantidade and Estoque columns of this result by name.
                ds_visualiza = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, "Execute Visualiza_Produtos_Select 0," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), False, True)
                ' The old table is detached before the new one is bound.
                GridControl2.DataSource = Nothing
                GridControl2.DataSource = ds_visualiza.Tables(0)

                If GridView1.DataRowCount > 0 Then
                    GridControl2.Focus()
                End If

                ExibeProduto = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            cboTodos.Enabled = True
            ' Only cn_dar is released here; the per-terminal and total connections are closed in
            ' their own Finally blocks.
            If cn_dar IsNot Nothing Then cn_dar.Dispose()
        End Try

    End Function
#End Region

#End Region

#Region "Teclas de atalho"

    ''' <summary>
    ''' Escape closes the form through FechaTela.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Whenever the user regroups the grid, all groups are expanded so every product row stays
    ''' visible.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The timer is disabled first so LoadFrm runs only once; if loading fails the form closes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            If Not LoadFrm() Then
                Me.Close()
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub

#Region "Print comanda"
    ''' <summary>
    ''' Builds the report text and sends it, returning True only after a successful send. Rows are
    ''' read in the grid's current display order through row handles 0 to DataRowCount-1, and breaks
    ''' are found by comparing neighbouring rows, so totals group correctly only when rows with
    ''' equal Grupo and Subgrupo are adjacent.
    ''' </summary>
    Private Function PrintProdutoVendido(ByVal PontoProducao As String, ByVal ArquivoIni As String, ByVal Terminal As String) As Boolean
        PrintProdutoVendido = False

        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            '************************ Configurando a inpressão
            ComCLS.CarregaFonteImpressao(Config.ConexaoDadosLocal, PontoProducao, ArquivoIni, Config.TerminalNumero)

            '************************ Inicia a leitura do Ini
            Dim ImpressaoArquivo As String
            Dim ImpressaoCabecalho As String

            '************************ Monta o Cabeçalho
            ImpressaoCabecalho = ComCLS.MontaCabecalhoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

            '************************ Monta o Titulo
            ImpressaoArquivo = ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            ImpressaoArquivo = ImpressaoArquivo & ComCLS.Expandido & " PRODUTOS VENDIDOS  " & ComCLS.PulaLinhaImpressao
            ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao

            '************************ Data
            ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & ComCLS.PulaLinhaImpressao

            ' sGrupo and sSubGrupo start as Nothing, which VB string comparison treats as equal to
            ' an empty string, so a first row with an empty Grupo prints no group header.
            Dim sGrupo As String '... variavel de grudo
            Dim sSubGrupo As String '... varivel de subgrudo

            Dim dTotalSubGrupoVendido As Decimal '... contem o total vendido por SubGrupo
            Dim dTotalGrupoVendido As Decimal    '... contem o total vendido por Grupo

            Dim bMudaSubgrupo As Boolean '... bMudaSubgrupo = true gera uma nova pastra de subgrupo mesmo sendo do grupo igaul ao grupo anterior

            Dim Quantidade As String '... Retorna a quantidade do produto
            Dim Anterior As String   '... Retorna o anterior do produto
            Dim Estoque As String       '... Retorna o estoque produto
            Dim i As Integer            '... Variavel de controle

            dTotalGrupoVendido = 0.0
            dTotalSubGrupoVendido = 0.0

            bMudaSubgrupo = False

            For i = 0 To GridView1.DataRowCount - 1

                If sGrupo <> GridView1.GetRowCellDisplayText(i, "Grupo") Then
                    '... No primeiro grupo (Laço) ele abre o grupo na impressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Expandido & Formata_Texto_Fixo("G:" & GridView1.GetRowCellDisplayText(i, "Grupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    sGrupo = GridView1.GetRowCellDisplayText(i, "Grupo")

                    dTotalGrupoVendido = 0.0

                    bMudaSubgrupo = True
                End If

                ' The Or bMudaSubgrupo makes every group change restart the subgroup block and its
                ' total, even when the subgroup text repeats.
                If sSubGrupo <> GridView1.GetRowCellDisplayText(i, "Subgrupo") Or bMudaSubgrupo Then
                    '... No primeiro Subgrupo (Laço) ele abre o subgrupo na impressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Expandido & Formata_Texto_Fixo("  S:" & GridView1.GetRowCellDisplayText(i, "Subgrupo"), 20, 1) & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "Cod. Produto           Ant.  Vend.  Qtde" & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
                    sSubGrupo = GridView1.GetRowCellDisplayText(i, "Subgrupo")

                    dTotalSubGrupoVendido = 0.0
                End If

                bMudaSubgrupo = False
                ' Anterior holds the row's Quantidade column and Estoque its Estoque column; each
                ' is formatted with no decimals when whole and with three otherwise, e.g. 4 gets
                ' none while 1.25 gets three.
                If CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade")) = Int(CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))) Then
                    Anterior = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Quantidade"), 0)
                Else
                    Anterior = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Quantidade"), 3)
                End If

                If CDblMister(GridView1.GetRowCellDisplayText(i, "Estoque")) = Int(CDblMister(GridView1.GetRowCellDisplayText(i, "Estoque"))) Then
                    Estoque = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Estoque"), 0)
                Else
                    Estoque = FormataDecimal(GridView1.GetRowCellDisplayText(i, "Estoque"), 3)
                End If

                ' The printed Quantidade is the sum of those two formatted values, e.g. 2 and 1.5
                ' give 3.5, shown with three decimals. It is rebuilt from the formatted strings,
                ' so any rounding done by FormataDecimal carries into the sum.
                If CDblMister(CDblMister(Anterior) + CDblMister(Estoque)) = Int(CDblMister(CDblMister(Anterior) + CDblMister(Estoque))) Then
                    Quantidade = FormataDecimal(CDblMister(Anterior) + CDblMister(Estoque), 0)
                Else
                    Quantidade = FormataDecimal(CDblMister(Anterior) + CDblMister(Estoque), 3)
                End If

                ' Widths 4, 14, 5, 5 and 5 plus the separating spaces 1, 2, 2 and 2 add up to 40
                ' characters, matching the separator lines.
                ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Código Produto"), 4, 1) & " "

                ImpressaoArquivo = ImpressaoArquivo & Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(i, "Nome Produto"), 14, 1) & "  "

                ' Columns print in this order: the sum, then the Quantidade column value, then the
                ' Estoque column value.
                ImpressaoArquivo = ImpressaoArquivo & Formata_Texto_Fixo(Quantidade, 5, 3) & "  "

                ImpressaoArquivo = ImpressaoArquivo & Formata_Texto_Fixo(Anterior, 5, 3) & "  "

                ImpressaoArquivo = ImpressaoArquivo & Formata_Texto_Fixo(Estoque, 5, 3) & ComCLS.PulaLinhaImpressao

                ' Both totals accumulate only the Quantidade column, not the Estoque column nor
                ' the printed sum.
                dTotalSubGrupoVendido = dTotalSubGrupoVendido + CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))
                dTotalGrupoVendido = dTotalGrupoVendido + CDblMister(GridView1.GetRowCellDisplayText(i, "Quantidade"))

                ' Looks one row ahead: a subgroup total prints when the next row changes subgroup
                ' or group, and a group total also when the group changes. Example: rows A/x, A/y,
                ' B/y print the x total after row 1, then the y total and A's total after row 2;
                ' row 3 takes the Else branch.
                If i + 1 < GridView1.DataRowCount Then
                    If (sSubGrupo <> GridView1.GetRowCellDisplayText(i + 1, "Subgrupo")) Or (sGrupo <> GridView1.GetRowCellDisplayText(i + 1, "Grupo")) Then

                        ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                        If dTotalSubGrupoVendido = Int(dTotalSubGrupoVendido) Then
                            ' Rounding the accumulator in place does not affect later rows because
                            ' it is reset at the next subgroup header.
                            dTotalSubGrupoVendido = FormataDecimal(dTotalSubGrupoVendido, 0)
                        Else
                            dTotalSubGrupoVendido = FormataDecimal(dTotalSubGrupoVendido, 3)
                        End If
                        ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "    TOTAL SUBGRUPO:    " & Formata_Texto_Fixo(dTotalSubGrupoVendido, 10, 3) & ComCLS.PulaLinhaImpressao
                        ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If

                    If sGrupo <> GridView1.GetRowCellDisplayText(i + 1, "Grupo") Then
                        ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                        If dTotalGrupoVendido = Int(dTotalGrupoVendido) Then
                            dTotalGrupoVendido = FormataDecimal(dTotalGrupoVendido, 0)
                        Else
                            dTotalGrupoVendido = FormataDecimal(dTotalGrupoVendido, 3)
                        End If

                        ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "TOTAL GRUPO:           " & Formata_Texto_Fixo(dTotalGrupoVendido, 10, 3) & ComCLS.PulaLinhaImpressao
                        ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    End If

                Else
                    ' Posição de Ultimo grupo
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                    ' On the last row both the open subgroup and group are closed unconditionally.
                    If dTotalSubGrupoVendido = Int(dTotalSubGrupoVendido) Then
                        dTotalSubGrupoVendido = FormataDecimal(dTotalSubGrupoVendido, 0)
                    Else
                        dTotalSubGrupoVendido = FormataDecimal(dTotalSubGrupoVendido, 3)
                    End If
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "    TOTAL SUBGRUPO:    " & Formata_Texto_Fixo(dTotalSubGrupoVendido, 10, 3) & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "----------------------------------------" & ComCLS.PulaLinhaImpressao
                    If dTotalGrupoVendido = Int(dTotalGrupoVendido) Then
                        dTotalGrupoVendido = FormataDecimal(dTotalGrupoVendido, 0)
                    Else
                        dTotalGrupoVendido = FormataDecimal(dTotalGrupoVendido, 3)
                    End If
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "TOTAL GRUPO:           " & Formata_Texto_Fixo(dTotalGrupoVendido, 10, 3) & ComCLS.PulaLinhaImpressao
                    ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & " " & ComCLS.PulaLinhaImpressao

                End If
            Next

            Dim TextoVersao As String
            TextoVersao = "V." & Config.ConfigTextoVersao
            ' The footer line carries the configured version text.
            ImpressaoArquivo = ImpressaoArquivo & ComCLS.Normal & "==BEMATECH MISTERCHEF=" & TextoVersao & "=" & ComCLS.PulaLinhaImpressao

            '*************** Se acabar a impressão dão um avanço na fita ... Parametro no Ini
            Dim ImpressaoAvancoFita As String
            ' The tail is built from marker lines in order: 997 with the feed value from the ini,
            ' an optional 998 with the cut character, and finally 999. It goes only into the
            ' spool-file output, not to the fiscal printer.
            ImpressaoAvancoFita = "997" & ComCLS.MontaAvancoArquivoImpressao(ArquivoIni, PontoProducao, Terminal) & ComCLS.PulaLinhaImpressao

            Dim sCorteImpressao As String
            sCorteImpressao = ComCLS.MontaCorteArquivoImpressao(ArquivoIni, PontoProducao, Terminal)
            ' The cut line is added only when the ini setting is exactly "1"; the character comes
            ' from the ImpressoraCaracteres lookup for the printer model in the ini. If that
            ' lookup fails the method exits without printing anything.
            If sCorteImpressao = "1" Then

                Dim sCaractereCorte As String
                If Not ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & FuncoesDados.Formata_Texto_Dados(ComCLS.MontaModeloArquivoImpressao(ArquivoIni, PontoProducao, Terminal)), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, Config.paf_nome)
                    Exit Function
                End If
                sCaractereCorte = ComCLS.Retorno1

                ImpressaoAvancoFita = ImpressaoAvancoFita & "998" & sCaractereCorte & ComCLS.PulaLinhaImpressao
            End If

            '*************** Fim da impressão, parte que diz que acabou .. ;-)
            ImpressaoAvancoFita = ImpressaoAvancoFita & "999"


            '*************** Agora verifica imprimir no ECF
            If Not ComCLS.VerificaImprimirECF(False) Then
                'Aqui vamos imprimir numa impressora normal
                Dim sPCNome As String
                Dim crs1 As String

                ' crs1, this PC's name, starts the spool file name, followed by the number
                ' ControleImpressaoRetornaNumero returns for it.
                crs1 = Config.ConsultaNomePC()

                '***********************
                Dim sDestino As String
                sDestino = ComCLS.MontaDestinoArquivoImpressao(ArquivoIni, PontoProducao, Terminal)

                sPCNome = ComCLS.ControleImpressaoRetornaNumero(crs1)

                ' When the trimmed, upper-cased destination equals this PC's name the file goes to
                ' the local spool folder; otherwise it goes to the Spool share on the destination
                ' machine.
                Dim sArquivoImprimir As String
                '***********************
                '*** Impressao Direta
                If Trim(UCase(sDestino)) = Config.ConsultaNomePC Then
                    sArquivoImprimir = "C:\Ms\Spool\" & crs1 & sPCNome & ".txt"
                Else
                    sArquivoImprimir = "\\" & sDestino & "\Spool\" & crs1 & sPCNome & ".txt"
                End If

                '***********************
                If Not Grava_Arquivo_Texto(sArquivoImprimir, ImpressaoCabecalho & ImpressaoArquivo & ImpressaoAvancoFita) Then
                    ' The file holds header, body and marker tail together; a write failure
                    ' reports the destination and the error text.
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & sDestino & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                    Exit Function
                End If

            Else
                'Aqui vamos imprimir numa impressora Fiscal
                ImpressaoArquivo = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, ImpressaoArquivo, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                ' The fiscal printer gets only the body, first converted by ExpandidoECF for the
                ' configured ECF model, as a managerial report; the header and marker tail are not
                ' sent.
                If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, " " & ComCLS.PulaLinhaImpressao & ImpressaoArquivo, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                    MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                    Exit Function
                End If
            End If

            ' The two-second pause runs on the UI thread, so the form does not respond until the
            ' confirmation appears.
            Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, Config.paf_nome)
            PrintProdutoVendido = True
        Catch ex As Exception
            ' Errors are shown and also recorded through MontaInsertErro; the function then
            ' returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

    Private Sub FRM_Visualiza_Produtos_Vendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            ' Prints with the CAIXA production point and the fixed ini path; the Boolean result is
            ' ignored because the function shows its own messages.
            PrintProdutoVendido("CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", Config.TerminalNumero)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every selection change reruns the full fill from all terminals; ExibeProduto disables the
    ''' combo while it runs.
    ''' </summary>
    Private Sub cboTodos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTodos.SelectedIndexChanged
        Try
            ExibeProduto()
        Catch ex As Exception

        End Try

    End Sub

End Class
