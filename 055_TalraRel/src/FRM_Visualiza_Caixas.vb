' Shows the open cash registers in a grid and prints them as a text report, either to a spool file
' or to the fiscal printer through UsarECF. Loading is deferred: Load only starts Timer1, and its
' first tick calls LoadFrm, which runs CaixaExibe. CaixaExibe rebuilds the shared dtC/dsC fields
' from each reachable register's database and binds them to GridControl2. The print buttons never
' read dtC directly; PrintVisualizaCaixas works only from GridView1's display text and column
' summaries, so it depends on the grid having been filled first.
Imports DevExpress.XtraGrid.Views

Public Class FRM_Visualiza_Caixas

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shows the wait image and starts Timer1 instead of querying here, so the form can appear
    ''' before the slow remote queries run; DoEvents lets the wait image paint first.
    ''' </summary>
    Private Sub FRM_Visualiza_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Me.Timer1.Enabled = True
            Me.PbAguarde.Visible = True
            Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Form-level state shared by PreparaDataset and CaixaExibe: dtC holds one row per record
    ''' returned by each register, drC is the row being filled, and dsC only receives dtC when at
    ''' least one row was found.
    ''' </summary>
    Dim dsC As DataSet
    Dim drC As DataRow
    Dim dtC As DataTable

    ''' <summary>
    ''' Returns the result of CaixaExibe; a False result makes Timer1_Tick close the form. It first
    ''' stores the form and program names in UsarCLS fields, before any query runs.
    ''' </summary>
    Private Function LoadFrm() As Boolean

        LoadFrm = False

        Try

            UsarCLS.FormularioProgramaErro = "Visualiza Caixas"
            UsarCLS.ExeProgramaErro = "TalraRel"

            CancelaTxt()

            If CaixaExibe() = True Then
                LoadFrm = True
            Else
                LoadFrm = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub CancelaTxt()

        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each call builds a brand-new table, so a reload never adds rows to an old one. The seven
    ''' columns are added without a DataType, so they default to String; the amounts are therefore
    ''' stored as formatted text, not as numbers.
    ''' </summary>
    Private Sub PreparaDataset()

        UsarCLS.RotinaErro = "PreparaDataset"

        Try

            dtC = New DataTable
            dsC = New DataSet
            Dim Col1 As New DataColumn
            Dim Col2 As New DataColumn
            Dim col3 As New DataColumn
            Dim col4 As New DataColumn
            Dim col5 As New DataColumn
            Dim col6 As New DataColumn
            Dim col7 As New DataColumn
            Dim col8 As New DataColumn
            Dim col9 As New DataColumn
            Dim col10 As New DataColumn

            dsC.Tables.Clear()
            dtC.TableName = "Tabela"
            Col1.ColumnName = "Caixa"
            dtC.Columns.Add(Col1)

            col2.ColumnName = "Operador"
            dtC.Columns.Add(col2)

            col3.ColumnName = "Dinheiro"
            dtC.Columns.Add(col3)

            col4.ColumnName = "Cheque"
            dtC.Columns.Add(col4)

            col5.ColumnName = "Cartão"
            dtC.Columns.Add(col5)

            col6.ColumnName = "Ticket"
            dtC.Columns.Add(col6)

            col7.ColumnName = "Total"
            dtC.Columns.Add(col7)

        Catch ex As Exception
            ' Errors here are reported and logged but not rethrown, so CaixaExibe goes on with
            ' whatever dtC holds at that point.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True after the register loop finishes, even when no register gave any data. It
    ''' returns False on an exception, or when the linked-server check on the main data server
    ''' fails. In both False cases LoadFrm passes False on and the form closes. The Finally block
    ''' hides the wait image and resets the cursor on every path.
    ''' </summary>
    Private Function CaixaExibe() As Boolean

        CaixaExibe = False

        Try

            Me.PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            PreparaDataset()
            Dim EncontrouCaixas As Boolean = False


            ' The outer query returns one row per register, and column 0 holds that register's
            ' server name; it is used both to connect and as the Caixa value.
            Using cnExplorerX As New SqlClient.SqlConnection(UsarCLS.ConexaoDados)

            Dim cmExplorerX As New SqlClient.SqlCommand("Execute CaixasemUso_Select ", cnExplorerX)
            cnExplorerX.Open()
            Dim drExplorerX As SqlClient.SqlDataReader = cmExplorerX.ExecuteReader()

            ' busco server para o caixa master
            If Not FuncoesDados.UsarCLS.linkedValida(FuncoesDados.UsarCLS.ServidorDados, UsarCLS.ConexaoDadosLocal) = True Then
                ' The reader is already open when this check runs; leaving via Return still
                ' disposes cnExplorerX through the Using block.
                Return False
            End If

            While drExplorerX.Read

                ' A register is skipped silently unless both checks pass: ConexaoRemotaPC on its
                ' name, then linkedValida against the local connection.
                If UsarCLS.ConexaoRemotaPC(CStr(drExplorerX(0))) = True Then

                    If UsarCLS.linkedValida(CStr(drExplorerX(0)), UsarCLS.ConexaoDadosLocal) = True Then

                        ' The connection string is built from the register's name as data source,
                        ' plus the database, user and password held in FuncoesDados.UsarCLS.
                        ' Pooling is turned off, so each register gets a fresh connection.
                        Using cnCrystal As New SqlClient.SqlConnection("data source=" & CStr(drExplorerX(0)) & ";DataBase=" & FuncoesDados.UsarCLS.BancoDados & ";UID=" & FuncoesDados.UsarCLS.UsuarioDadosLocal & "; pwd=" & FuncoesDados.UsarCLS.SenhaDadosLocal & ";Pooling = false;")
                        Dim cmCrystal As New SqlClient.SqlCommand("Execute VisualizaCaixas", cnCrystal)
                        cnCrystal.Open()
                        Dim drCrystal As SqlClient.SqlDataReader = cmCrystal.ExecuteReader()

                        ' Every record returned by a register becomes its own grid row, so one
                        ' register can show more than once; Operador is always left blank.
                        Do While drCrystal.Read


                            drC = dtC.NewRow()
                            drC("Caixa") = drExplorerX(0)
                            drC("Operador") = ""

                            ' The four amounts start at zero and a DBNull column leaves its zero
                            ' in place, so a missing value adds nothing to the total.
                            Dim Dinheiro, Cheque, Total, Cartao, Ticket As Decimal

                            Total = 0
                            Cheque = 0
                            Dinheiro = 0
                            Cartao = 0
                            Ticket = 0

                            If Not IsDBNull(drCrystal("DINHEIRO")) Then
                                Dinheiro = drCrystal("DINHEIRO")
                            End If
                            If Not IsDBNull(drCrystal("CHEQUE")) Then
                                Cheque = drCrystal("CHEQUE")
                            End If
                            If Not IsDBNull(drCrystal("CARTAO")) Then
                                Cartao = drCrystal("CARTAO")
                            End If
                            If Not IsDBNull(drCrystal("TICKET")) Then
                                Ticket = drCrystal("TICKET")
                            End If

                            drC("Dinheiro") = FuncoesDados.FormataPreco(CStr(Dinheiro))
                            drC("Cheque") = FuncoesDados.FormataPreco(CStr(Cheque))
                            drC("Cartão") = FuncoesDados.FormataPreco(CStr(Cartao))
                            drC("Ticket") = FuncoesDados.FormataPreco(CStr(Ticket))
                            ' The total is summed from the raw decimals before formatting. For
                            ' example, DINHEIRO 10.50, CHEQUE null, CARTAO 20 and TICKET null give
                            ' 10.50 + 0 + 20 + 0 = 30.50.
                            Total = Dinheiro + Cheque + Cartao + Ticket
                            drC("Total") = FuncoesDados.FormataPreco(CStr(Total))

                            dtC.Rows.Add(drC)

                            EncontrouCaixas = True

                        Loop

                        cnCrystal.Close()
                        End Using


                    End If

                End If

            End While
            End Using

            ' When no register gave rows, the grid's DataSource is left as it was, so a first load
            ' shows an empty grid and printing then stops at the DataRowCount check.
            If EncontrouCaixas = True Then
                dsC.Tables.Add(dtC)
                Me.GridControl2.DataSource = dsC.Tables(0)
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form the same way as the exit button.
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

    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each time the user finishes grouping, every group is expanded so no rows stay hidden under
    ''' collapsed groups.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            Me.GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The timer is switched off before loading so the tick runs only once, even though LoadFrm can
    ''' take longer than the interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            Me.Timer1.Enabled = False
            If Me.LoadFrm = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' False, False prints both the block for each register and the grand total.
    ''' </summary>
    Private Sub PbMenuImprimeCompleto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeCompleto.Click
        Try
            Me.PrintVisualizaCaixas(False, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' True, False prints the block for each register and leaves out the grand total.
    ''' </summary>
    Private Sub PbMenuImprimeCaixa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeCaixa.Click
        Try
            Me.PrintVisualizaCaixas(True, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' False, True prints only the grand total.
    ''' </summary>
    Private Sub PbMenuImprimeTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeTotal.Click
        Try
            Me.PrintVisualizaCaixas(False, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PrintCaixa = True leaves out the grand-total section, and PrintTotal = True leaves out the
    ''' block for each register. If both were True, only the title, date and footer would print.
    ''' Returns True only after the output is written or the ECF accepts it.
    ''' </summary>
    Private Function PrintVisualizaCaixas(ByVal PrintCaixa As Boolean, ByVal PrintTotal As Boolean) As Boolean

        PrintVisualizaCaixas = False
        UsarCLS.RotinaErro = "PrintVisualizaCaixas"

        Try

            ' An empty grid stops here with a message and False, before any printer setup runs.
            If Me.GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados para ser impresso!", 2, UsarCLS.paf_nome)
                Exit Function

            Else

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                Dim NomeEstado As String = "CAIXA"
                Dim NumeroCaixa As String = UsarCLS.TerminalNumero

                Dim NomeFonte As String = "C:\Ms\MisterChefNet\MisterChefNet.ini"
                UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, NomeEstado, NomeFonte, UsarCLS.TerminalNumero)
                ' NomeFonte, NomeEstado ("CAIXA") and the terminal number select the printer
                ' settings. The header, feed, cut, model and destination are all looked up from
                ' them.
                Dim arquivoCabecalho As String = UsarCLS.MontaCabecalhoArquivoImpressao(NomeFonte, NomeEstado, NumeroCaixa)

                Dim arquivo As String = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                arquivo = arquivo & UsarCLS.Expandido & "   CAIXAS ABERTOS   " & UsarCLS.PulaLinhaImpressao
                arquivo = arquivo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                Dim numColuna As Integer

                arquivo = arquivo & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao

                ' Each register block uses the grid's display text, so it prints the values
                ' exactly as shown. An amount whose display text is empty gets no line.
                If PrintTotal = False Then
                    For numColuna = 0 To Me.GridView1.DataRowCount - 1
                        arquivo = arquivo & UsarCLS.Expandido & "Caixa: " & Me.GridView1.GetRowCellDisplayText(numColuna, "Caixa") & UsarCLS.PulaLinhaImpressao
                        arquivo = arquivo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                        If Not Me.GridView1.GetRowCellDisplayText(numColuna, "Dinheiro") = "" Then
                            arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Dinheiro", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.GetRowCellDisplayText(numColuna, "Dinheiro"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        If Not Me.GridView1.GetRowCellDisplayText(numColuna, "Cheque") = "" Then
                            arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cheque", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.GetRowCellDisplayText(numColuna, "Cheque"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        If Not Me.GridView1.GetRowCellDisplayText(numColuna, "Cartão") = "" Then
                            arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cartao", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.GetRowCellDisplayText(numColuna, "Cartão"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        If Not Me.GridView1.GetRowCellDisplayText(numColuna, "Ticket") = "" Then
                            arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Ticket", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.GetRowCellDisplayText(numColuna, "Ticket"), 20, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        arquivo = arquivo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
                        If Not Me.GridView1.GetRowCellDisplayText(numColuna, "Total") = "" Then
                            arquivo = arquivo & UsarCLS.Expandido & "Total " & UsarCLS.Formata_Texto_Fixo(Me.GridView1.GetRowCellDisplayText(numColuna, "Total"), 14, 3) & UsarCLS.PulaLinhaImpressao
                        End If
                        arquivo = arquivo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao
                    Next numColuna
                End If


                ' The grand totals come from each grid column's SummaryText, not from dtC, so they
                ' print whatever summaries GridView1 shows.
                If PrintCaixa = False Then
                    arquivo = arquivo & UsarCLS.Expandido & "Total Geral" & UsarCLS.PulaLinhaImpressao
                    arquivo = arquivo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Dinheiro", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.Columns("Dinheiro").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cheque", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.Columns("Cheque").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Cartao", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.Columns("Cartão").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao
                    arquivo = arquivo & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("Ticket", 20, 1) & UsarCLS.Formata_Texto_Fixo(Me.GridView1.Columns("Ticket").SummaryText, 20, 3) & UsarCLS.PulaLinhaImpressao

                    arquivo = arquivo & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

                    arquivo = arquivo & UsarCLS.Expandido & "Total " & UsarCLS.Formata_Texto_Fixo(Me.GridView1.Columns("Total").SummaryText, 14, 3) & UsarCLS.PulaLinhaImpressao


                    arquivo = arquivo & UsarCLS.Normal & " " & UsarCLS.PulaLinhaImpressao

                End If


                ' The footer line ends with the version and release numbers taken from UsarCLS
                ' config fields.
                Dim versaoLocal As String = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease

                arquivo = arquivo & UsarCLS.Normal & "===MISTER CHEF.net===========" & versaoLocal & "====" & UsarCLS.PulaLinhaImpressao

                ' The feed, cut and end are appended after the fixed markers "997", "998" and
                ' "999". The "998" part is added only when a cut is configured.
                Dim varAgueCortAv As String = "997" & UsarCLS.MontaAvancoArquivoImpressao(NomeFonte, NomeEstado, NumeroCaixa) & UsarCLS.PulaLinhaImpressao

                Dim ComandoCorte As String
                Dim varCorte As String = UsarCLS.MontaCorteArquivoImpressao(NomeFonte, NomeEstado, NumeroCaixa)
                ' When the cut setting is "1", the "Corte Parcial" field is looked up in
                ' ImpressoraCaracteres for the configured printer model, and the value found in
                ' Retorno1 becomes the cut command. If the lookup fails, printing stops with a
                ' message.
                If varCorte = "1" Then
                    If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & Formata_Texto_Dados(UsarCLS.MontaModeloArquivoImpressao(NomeFonte, NomeEstado, NumeroCaixa)), False) = True Then
                        MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                    ComandoCorte = UsarCLS.Retorno1
                    varAgueCortAv = varAgueCortAv & "998" & ComandoCorte & UsarCLS.PulaLinhaImpressao
                End If

                varAgueCortAv = varAgueCortAv & "999"

                ' Without the ECF, the header, body and trailer are written as a single text file
                ' to a spool folder. With the ECF, only the body is sent as a management report,
                ' so the header and the feed/cut trailer are not used.
                If Not UsarCLS.VerificaImprimirECF() = True Then


                    Dim NomeComputador As String
                    Dim DestinoImpressao As String
                    NomeComputador = UsarCLS.ConsultaNomePC
                    DestinoImpressao = UsarCLS.MontaDestinoArquivoImpressao(NomeFonte, NomeEstado, NumeroCaixa)
                    Dim varNumero As String = UsarCLS.ControleImpressaoRetornaNumero(NomeComputador)
                    Dim DestinoArquivoSpool As String
                    ' If the destination name, trimmed and upper-cased, equals this PC's name, the
                    ' file goes to the local spool folder; otherwise it goes to the Spool share on
                    ' the destination machine. The file name is the PC name followed by the number
                    ' from ControleImpressaoRetornaNumero, so PC "CX01" with number "5" gives
                    ' "CX015.txt".
                    If Trim(UCase(DestinoImpressao)) = UsarCLS.ConsultaNomePC() Then
                        DestinoArquivoSpool = "C:\Ms\Spool\" & NomeComputador & varNumero & ".txt"
                    Else
                        DestinoArquivoSpool = "\\" & DestinoImpressao & "\Spool\" & NomeComputador & varNumero & ".txt"
                    End If

                    If UsarCLS.Grava_Arquivo_Texto(DestinoArquivoSpool, arquivoCabecalho & arquivo & varAgueCortAv) Then


                    Else
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & DestinoImpressao & vbCr & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                        Exit Function
                    End If

                Else

                    ' The Expandido and Normal markers in the body are first passed through
                    ' ExpandidoECF for the configured ECF model, and a blank line is put in front
                    ' before the report is sent.
                    arquivo = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, arquivo, UsarCLS.Expandido, UsarCLS.Normal)

                    If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, " " & UsarCLS.PulaLinhaImpressao & arquivo, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = True Then
                        MontaMsgBox("Erro ao imprimir no ECF!", 3, "ECF")
                        Exit Function
                    End If

                End If
                System.Threading.Thread.Sleep(1000)
                MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
                PrintVisualizaCaixas = True


            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    Private Sub TESTEAGRUPAMENTO()

        Try

        Catch ex As Exception
        End Try

    End Sub

End Class
