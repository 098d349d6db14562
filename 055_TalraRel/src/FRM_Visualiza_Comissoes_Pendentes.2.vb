' Loads and shows pending seller commissions gathered from every cash terminal reachable over SQL
' Server linked servers, and prints them as a report. Form load only starts a timer, and the
' timer's first tick does the heavy work through LoadFrm and ComissaoExibe. ComissaoExibe empties
' two local staging tables, fills them from each terminal's local tables joined to the central
' employee table, then binds the staged result to the grid. The grid's navigation events call
' SelecionaProdutos for the current row. PrintComissoes turns the grid rows into a spool file or a
' fiscal-printer report.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Partial Public Class FRM_Visualiza_Comissoes_Pendentes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Visualiza_Comissoes_Pendentes_Load _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' The load itself is deferred to Timer1 so the form and wait image can paint first;
        ' DoEvents pushes that paint through before the handler returns.
        Try
            Timer1.Enabled = True
            PbAguarde.Visible = True
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when ComissaoExibe succeeds; on False the timer tick closes the form, so
    ''' any failure while loading ends the screen.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ' Error-context values are set before loading so any error logged by UsarCLS during
            ' the load is attributed to this screen and program.
            UsarCLS.FormularioProgramaErro = "Visualiza Comissoes"
            UsarCLS.ExeProgramaErro = "TalraRel"
            'Grid limpa
            CancelaTxt()
            'Carga de Vendas
            If ComissaoExibe() Then
                LoadFrm = True
            Else
                LoadFrm = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Unbinds both grids so no stale rows remain while data is reloaded or the form closes.
    ''' </summary>
    Private Sub CancelaTxt()
        Try
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True after the staging tables are rebuilt and bound; returns False on any early exit
    ''' or exception, and the Finally block still resets the cursor, hides the wait image and
    ''' disposes the terminal-list connection.
    ''' </summary>
    Private Function ComissaoExibe() As Boolean

        ComissaoExibe = False
        Dim cnDadosCaixa As SqlConnection = Nothing
        Try

            PbAguarde.Visible = True

            Cursor = Cursors.WaitCursor

            ' This connection holds the terminal-list reader open for the whole loop, so each
            ' insert below must use its own connection; one connection cannot run a second command
            ' while a reader is open on it.
            cnDadosCaixa = New SqlConnection(UsarCLS.ConexaoDados)
            Dim cmDadosCaixa As New SqlCommand("Execute CaixasemUso_Select", cnDadosCaixa)
            Dim drDadosCaixa As SqlDataReader

            Dim cmDados As SqlCommand
            Dim sSQLCmd As String
            Dim dr As SqlDataReader
            Dim ds As DataSet

            cnDadosCaixa.Open()
            ' Each row read here names one terminal; column 0 is used both to test reachability
            ' and as the linked-server name in the four-part table names below.
            drDadosCaixa = cmDadosCaixa.ExecuteReader()


            'limpa a tabela de comissões
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, "Execute VisualizaComissoesLimpa", False) Then
                ComissaoExibe = False
                Exit Function
            End If

            'Limpa a tabela de produtos vendidos
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, "Execute VisualizaProdutosLimpa", False) Then
                ComissaoExibe = False
                Exit Function
            End If

            'Cria link com o servidor de dados
            If Not UsarCLS.linkedValida(UsarCLS.ServidorDados, UsarCLS.ConexaoDadosLocal) Then
                ComissaoExibe = False
                Exit Function
            End If

            ' A terminal that is not reachable or cannot be linked is skipped silently, so the
            ' totals cover only the terminals that answered.
            While drDadosCaixa.Read

                'Rotina que preenche o grid com os vendedores
                If UsarCLS.ConexaoRemotaPC(drDadosCaixa(0)) Then
                    'Cria link com o caixa
                    If UsarCLS.linkedValida(drDadosCaixa(0), UsarCLS.ConexaoDadosLocal) Then

                        Dim cnDados As New SqlConnection(UsarCLS.ConexaoDadosLocal)

                        ' One row per seller with Comissões Local entries on this terminal and an
                        ' employee record for this store. Receber applies the employee's rates to
                        ' the non-repique and repique sums, each treated as 0 when NULL. Example:
                        ' Realizado 200 at Comissão 10 plus Repique 50 at F.Repique 20 gives
                        ' 200*0.10 + 50*0.20 = 30. Esperado multiplies the service-chargeable
                        ' product total by the configured service value; for instance 300 * 0.1 =
                        ' 30.
                        sSQLCmd = "INSERT INTO [Visualiza Comissões Pendentes]" _
                        & "([Código Vendedor], [Nome Vendedor], [Total Produtos]," _
                        & "[Esperado], [Realizado], [Repique], [Total], [Receber])" _
                        & " SELECT C.[Código Vendedor], [Nome Funcionário] as [Nome Vendedor]," _
                        & " (SELECT SUM([Quantidade] * [Preço]) FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Produto Local]" _
                        & " WHERE [Garçom] = C.[Código Vendedor]" _
                        & " AND [Composição] = 0) as [Valor Produtos]," _
                        & " (SELECT SUM([Quantidade] * [Preço]) * " & crtNumero(UsarCLS.Config_Vendas_Valor_Servico) & " FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Produto Local]" _
                        & " WHERE [Garçom] = C.[Código Vendedor]" _
                        & " AND [Composição] = 0 AND [Cobrar Serviço] = 1) as [Esperado]," _
                        & " (SELECT SUM([Valor]) FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Comissões Local] L" _
                        & " WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0) as [Realizado]," _
                        & " (SELECT SUM([Valor]) FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Comissões Local] L" _
                        & " WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1) as [Repique]," _
                        & " (SELECT SUM([Valor]) FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Comissões Local] L" _
                        & " WHERE [Código Vendedor] = C.[Código Vendedor]) as [Total]," _
                        & " ISNULL((SELECT SUM([Valor]) FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Comissões Local] L" _
                        & " WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0) * (F.[Comissão]/100), 0) +" _
                        & " ISNULL((SELECT SUM([Valor]) FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Comissões Local] L" _
                        & " WHERE [Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1) * (F.[Repique]/100), 0) as [Receber]" _
                        & " FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Comissões Local] C" _
                        & " INNER JOIN [" & UsarCLS.ServidorDados & "].[" & UsarCLS.BancoDados & "].dbo.[Funcionários] F" _
                        & " ON C.[Código Vendedor] = F.[Código Funcionário]" _
                        & " WHERE F.[Loja] = " & crtNumero(UsarCLS.ConfigLoja) _
                        & " GROUP BY C.[Código Vendedor], [Nome Funcionário], F.[Comissão], F.[Repique]"


                        cmDados = New SqlCommand(sSQLCmd, cnDados)

                        'Abre a conexão com o Banco de Dados e executa a instrução
                        Try
                            cnDados.Open()
                            dr = cmDados.ExecuteReader()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        Finally
                            cnDados.Close()
                        End Try

                        'Preenche a tabela de produtos vendidos pela consulta SQL.
                        Dim cmDados2 As SqlCommand
                        Dim sSQLCmd2 As String
                        Dim dr2 As SqlDataReader
                        Dim cnDados2 As New SqlConnection(UsarCLS.ConexaoDadosLocal)

                        ' Stages product quantities per product and waiter from this terminal's
                        ' local items, leaving out rows with Composição set, as the commission
                        ' query does.
                        sSQLCmd2 = ("INSERT INTO [Visualiza Produtos Vendidos] " _
                                & "([Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo]," _
                                & "[Quantidade],[Cobrar Serviço]) " _
                                & "SELECT [Código Produto],[Nome Produto],[Garçom],[Grupo],[Subgrupo]," _
                                & "SUM([Quantidade]) as [Quantidade],[Cobrar Serviço] " _
                                & "FROM [" & drDadosCaixa(0) & "].[" & UsarCLS.BancoDadosLocal & "].dbo.[Produto Local] " _
                                & "WHERE [Composição] = 0 GROUP BY [Código Produto],[Nome Produto]," _
                                & "[Garçom],[Grupo],[Subgrupo],[Cobrar Serviço]")

                        cmDados2 = New SqlCommand(sSQLCmd2, cnDados2)

                        'Abre a conexão com o Banco de Dados e executa a instrução
                        Try
                            cnDados2.Open()
                            dr2 = cmDados2.ExecuteReader()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        Finally
                            cnDados2.Close()
                        End Try

                    End If
                End If
            End While

            ds = New DataSet

            ' The grid shows what the stored procedure returns from the staging tables, not the
            ' rows inserted above directly.
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, "Execute Visualiza_Comissoes_Select", False)

            GridControl2.DataSource = Nothing
            GridControl2.DataSource = ds.Tables(0)

            ' SelecionaProdutos runs only when there is at least one row to select from.
            If GridView1.DataRowCount <> 0 Then
                GridControl2.Focus()
                SelecionaProdutos()
            End If

            ComissaoExibe = True

        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
            If cnDadosCaixa IsNot Nothing Then cnDadosCaixa.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Closes through FechaTela so the grids are unbound before the form goes away.
    ''' </summary>
    Private Sub PbMenuFim_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PbMenuFim.Click
        Try

            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form; Handled stays False so the key is not marked as consumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown _
    (ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown

        Try


            Select Case e.KeyCode
                Case Keys.Escape
                    FechaTela()
                    e.Handled = False

            End Select

        Catch ex As Exception

        End Try
    End Sub
    Private Sub FechaTela()
        Try
            CancelaTxt()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Grouping a column would otherwise leave groups collapsed and hide the rows, so every group
    ''' is expanded as soon as grouping ends.
    ''' </summary>
    Private Sub GridView1_EndGrouping _
    (ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The timer is disabled first so the load runs once, even though LoadFrm can take long enough
    ''' for further ticks to fire.
    ''' </summary>
    Private Sub Timer1_Tick _
    (ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            'Carrega formulario
            If Not LoadFrm() Then
                Me.Close()
                Exit Sub
            Else
                GridControl2.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the report is written or printed; an empty grid, a missing cut
    ''' sequence or a write or print failure shows a message and returns False, and exceptions are
    ''' shown and logged.
    ''' </summary>
    Private Function PrintComissoes() As Boolean
        PrintComissoes = False
        UsarCLS.RotinaErro = "PrintComissoes"
        Try
            Dim sArquivo, sCorte, sDadosCorte, sPC, sDestino, sTexto, sTabela, sLoja, sTerminal, sCabecalho, sRodaPe, sVersao, avanco, sArquivoDestino As String
            Dim I As Integer

            ' Reading the grid later assumes at least one data row, so an empty list stops here
            ' with a message.
            If GridView1.DataRowCount = 0 Then MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome) : Exit Function

            Cursor = Cursors.WaitCursor

            'Dados do arquivo
            sTabela = "CAIXA"
            sTerminal = UsarCLS.TerminalNumero
            sArquivo = "C:\MS\SELLERIONET\sellerionet.ini"

            'Carrega propriedades de impressão
            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, sTabela, sArquivo, UsarCLS.TerminalNumero)

            'Monta o Cabeçalho do arquivo
            sCabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(sArquivo, sTabela, sTerminal)

            'Monta o Texto
            sTexto = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            sTexto &= UsarCLS.Expandido & "      COMISSOES     " & UsarCLS.PulaLinhaImpressao
            sTexto &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            sTexto &= UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao

            'Imprime dados
            For I = 0 To GridView1.DataRowCount - 1

                'Nome do vendedor
                sTexto &= UsarCLS.Expandido & Mid(GridView1.GetRowCellDisplayText(I, "Nome Vendedor"), 1, 20) & UsarCLS.PulaLinhaImpressao

                sTexto &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                ' Each figure is printed as two fixed 20-wide fields, a label and a value. It is
                ' skipped when its display text is empty or its column is hidden, so the printout
                ' follows the grid layout. Receber has no visibility check and prints whenever it
                ' has a value.
                If GridView1.GetRowCellDisplayText(I, "Total Produtos") <> "" And ColTotalProdutos.Visible Then sTexto &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Total Produtos", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Total Produtos"), 20, 3) & UsarCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(I, "Esperado") <> "" And ColEsperado.Visible Then sTexto &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Esperado", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Esperado"), 20, 3) & UsarCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(I, "Realizado") <> "" And ColRealizado.Visible Then sTexto &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Realizado", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Realizado"), 20, 3) & UsarCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(I, "Repique") <> "" And ColRepique.Visible Then sTexto &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Repique", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Repique"), 20, 3) & UsarCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(I, "Total") <> "" And ColTotal.Visible Then sTexto &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Total", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Total"), 20, 3) & UsarCLS.PulaLinhaImpressao
                If GridView1.GetRowCellDisplayText(I, "Receber") <> "" Then sTexto &= UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Receber", 20, 1) & UsarCLS.Formata_Texto_Fixo(GridView1.GetRowCellDisplayText(I, "Receber"), 20, 3) & UsarCLS.PulaLinhaImpressao

                sTexto &= UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                sTexto &= UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

            Next I

            sVersao = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease
            sTexto &= UsarCLS.Normal & "===SELLERIO.net===========" & sVersao & "====" & UsarCLS.PulaLinhaImpressao
            'Monta o Rodapé do arquivo
            sRodaPe = "997" & UsarCLS.MontaAvancoArquivoImpressao(sArquivo, sTabela, sTerminal) & UsarCLS.PulaLinhaImpressao

            'Monta o Corte do arquivo
            sCorte = UsarCLS.MontaCorteArquivoImpressao(sArquivo, sTabela, sTerminal)

            If sCorte = "1" Then

                'busca caracteres do corte
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(sArquivo, sTabela, sTerminal)), False) Then MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome) : Exit Function
                sDadosCorte = UsarCLS.Retorno1

                'Concatena ao rodapé
                sRodaPe &= "998" & sDadosCorte & UsarCLS.PulaLinhaImpressao

            End If

            sRodaPe &= "999"

            If UsarCLS.VerificaImprimirECF = False Then
                sPC = UsarCLS.ConsultaNomePC()
                sDestino = UsarCLS.MontaDestinoArquivoImpressao(sArquivo, sTabela, sTerminal)

                'Monta o nome do arquivo de destino
                Dim numeroarquivo As String = UsarCLS.ControleImpressaoRetornaNumero(sPC)

                ' When the destination is this PC, the spool file is written to the local folder;
                ' otherwise it goes to the destination's shared Spool folder. Example: PC CX01
                ' with number 5 writes C:\Ms\Spool\CX015.txt locally.
                If Trim(UCase(sDestino)) = UsarCLS.ConsultaNomePC Then
                    sArquivoDestino = "C:\Ms\Spool\" & sPC & numeroarquivo & ".txt"
                Else
                    sArquivoDestino = "\\" & sDestino & "\Spool\" & sPC & numeroarquivo & ".txt"
                End If

                If UsarCLS.Grava_Arquivo_Texto(sArquivoDestino, sCabecalho & sTexto & sRodaPe) = False Then
                    MontaMsgBox("Erro ao tentar imprimir no computador: " & sDestino & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                    Exit Function
                End If

            Else
                'imprime no ECF
                sTexto = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, sTexto, UsarCLS.Expandido, UsarCLS.Normal)
                If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & sTexto, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF") : Exit Function
            End If

            ' The pause comes before the success message, after the file write or the
            ' fiscal-printer call has returned.
            System.Threading.Thread.Sleep(2000)

            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Keeps the wait image centred on every repaint; for example a 600-high form and 100-high
    ''' image give Top = 250.
    ''' </summary>
    Private Sub FRM_Visualiza_Comissoes_Pendentes_Paint _
    (ByVal sender As Object, _
     ByVal e As System.Windows.Forms.PaintEventArgs) _
    Handles Me.Paint
        Try
            PbAguarde.Top = (Me.Height - PbAguarde.Height) / 2
            PbAguarde.Left = (Me.Width - PbAguarde.Width) / 2
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter reruns SelecionaProdutos for the focused row without consuming the key.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    SelecionaProdutos()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has already moved focus, so SelecionaProdutos runs on the
    ''' newly focused row.
    ''' </summary>
    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            Select Case e.KeyCode
                Case Keys.Down, Keys.Up, Keys.PageDown, Keys.PageUp
                    SelecionaProdutos()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A mouse click also calls SelecionaProdutos, so mouse and keyboard navigation take the same
    ''' path.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            SelecionaProdutos()
        Catch ex As Exception
        End Try
    End Sub

End Class
