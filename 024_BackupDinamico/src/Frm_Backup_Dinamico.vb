' Copies a fixed list of fifteen tables to another server at intervals and logs each copy's result
' as a row in a grid on this form. The constructor takes a lock file so that only one instance
' runs. Load calls PageLoad, which checks the configuration, refuses to run on the data server,
' builds the log table, starts Timer1 and runs a first backup at once. After that, Timer1 counts
' ticks in ContadorVezes and calls FazerBackup only once the count has reached 5; FazerBackup then
' sets it back to 0. PreparaDataset must run before any AdicionaValorColuna call, because rows go
' into DataSET_Backup.Tables(0).
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports FuncoesDadosBackup
Imports Util.File

Public Class Frm_Backup_Dinamico

    ''' <summary>
    ''' Replaced by PreparaDataset each time the log is reset; its first table is the grid's data
    ''' source.
    ''' </summary>
    Private DataSET_Backup As DataSet
    Private DataTABLE_Backup As DataTable
    Private ItemDataRow As DataRow
    ''' <summary>
    ''' Number of ticks skipped since the last backup. Timer1_Tick increments it and FazerBackup
    ''' sets it back to 0.
    ''' </summary>
    Dim ContadorVezes As Integer = 0
    ''' <summary>
    ''' Running number written to the Contador column. PreparaDataset does not reset it, so
    ''' numbering continues after the grid is cleared.
    ''' </summary>
    Dim ContadorBackups As Integer = 0

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' If tranca returns False, another instance is taken to hold this lock file, and End
        ' terminates the process before the form is shown.
        Dim ArquivoTrava As String = "c:\ms\sellerionet\BackupDinamico.txt"
        Dim NumeroArquivo As Integer = 0
        If Not tranca(ArquivoTrava, NumeroArquivo) Then
            MsgBox("Outra instância do aplicativo [BackupDinamico] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End If

    End Sub

#Region "Public Function PreparaDataset"

    ''' <summary>
    ''' Disposes the previous DataSet, then builds a "Pedido" table with Contador (Decimal), Horario
    ''' (DateTime) and Ocorrencia (String) and binds it to the grid. Only the Dispose call is
    ''' guarded, so an error in the rest propagates to the caller instead of returning False.
    ''' </summary>
    Public Function PreparaDataset() As Boolean
        Try
            ' On the first call DataSET_Backup is still Nothing; the empty Catch swallows that
            ' exception so the first build can go ahead.
            DataSET_Backup.Dispose()
        Catch Exc As Exception
        End Try
        PreparaDataset = False
        DataSET_Backup = New DataSet
        DataTABLE_Backup = New DataTable
        DataSET_Backup.Tables.Clear()
        DataTABLE_Backup.TableName = "Pedido"
        AdicionaColuna(DataTABLE_Backup, "Contador", 1)
        AdicionaColuna(DataTABLE_Backup, "Horario", 3)
        AdicionaColuna(DataTABLE_Backup, "Ocorrencia", 2)
        DataSET_Backup.Tables.Add(DataTABLE_Backup)
        ' The grid must be rebound because the previous table object has just been discarded.
        GridControl1.DataSource = DataSET_Backup.Tables(0)
        PreparaDataset = True

    End Function

#End Region

#Region "Public Sub AdicionaValorColuna"

    ''' <summary>
    ''' Callers pass Now, so the date becomes text for the String parameter and is converted back
    ''' when stored in the DateTime Horario column.
    ''' </summary>
    Public Sub AdicionaValorColuna(ByVal Horario As String, ByVal Ocorrencia As String)

        ' The counter is incremented before the row is built, so the first row gets 1.
        ContadorBackups += 1

        ItemDataRow = DataSET_Backup.Tables(0).NewRow()
        ItemDataRow.Item("Horario") = Horario
        ItemDataRow.Item("Ocorrencia") = Ocorrencia
        ItemDataRow.Item("Contador") = ContadorBackups
        DataSET_Backup.Tables(0).Rows.Add(ItemDataRow)

    End Sub

#End Region

#Region "Public Function AdicionaColuna"

    ''' <summary>
    ''' Tipo 1 gives Decimal, 2 gives String and 3 gives DateTime. Any other value leaves the
    ''' DataColumn's default type, which is String. Returns False if Columns.Add throws, for example
    ''' on a duplicate column name; the exception is swallowed.
    ''' </summary>
    Public Function AdicionaColuna(Datatable1 As DataTable, Coluna As String, Tipo As Integer) As Boolean
        Try
            AdicionaColuna = False
            Dim ColunaDataTable As New DataColumn
            ColunaDataTable.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    ColunaDataTable.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    ColunaDataTable.DataType = System.Type.GetType("System.String")
                Case 3
                    ColunaDataTable.DataType = System.Type.GetType("System.DateTime")
            End Select
            Datatable1.Columns.Add(ColunaDataTable)
            AdicionaColuna = True
        Catch Exc As Exception
        End Try
    End Function

#End Region

#Region "Private Function PageLoad()"

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' These two strings set the context that ClasseFuncoesGerais uses when it reports
            ' errors.
            ClasseFuncoesGerais.FormularioProgramaErro = "Abertura de Backup Dinâmico" ' variavel publica do form, sera usada para gerar erros no sistemas-da string de erros.
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Backup Dinâmico" ' variavel publica do form, sera usada para gerar erros no sistemas-da string de erros.
            ' A failed configuration load returns False, and the Load handler then ends the
            ' application.
            If Not ComCLS.ConfiguracaoMrCHEF(False, False) Then Exit Function
            ' This is a case-insensitive name comparison. A match means this PC is the data server
            ' itself, so the program stops.
            If UCase(Config.ServidorDados) = UCase(Config.ConsultaNomePC()) Then
                MsgBox("Este soft nao pode rodar em servidor.", MsgBoxStyle.Exclamation, Config.paf_nome)
                End
            End If
            PreparaDataset()
            ' The interval comes from the INI section "Backup Dinamico", key "Tempo", with a
            ' default of 60000 ms. Because of the skip counter, a backup runs on every sixth tick:
            ' with the default, about every six minutes plus the time the backup itself takes.
            Timer1.Interval = Config.LeDadoArquivoIni("Backup Dinamico", "Tempo", "60000", "C:\Ms\Sellerionet\Sellerionet.ini")
            Timer1.Enabled = True
            ' The first backup runs during Load, before the timer's first tick.
            FazerBackup()
            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Private Sub Frm_Backup_Dinamico_Load"

    Private Sub Frm_Backup_Dinamico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not PageLoad() Then
            End
        End If
    End Sub

#End Region

#Region "Fazer Backup"

    ''' <summary>
    ''' The configuration and server checks are repeated on every run. Each table is copied under
    ''' the same source and destination name, and its success or error is logged together with
    ''' ComCLS.MENSAGEM_ERRO. An error on one table does not stop the copies that follow.
    ''' </summary>
    Public Sub FazerBackup()

        If Not ComCLS.ConfiguracaoMrCHEF(False, False) Then Exit Sub
        If UCase(Config.ServidorDados) = UCase(Config.ConsultaNomePC()) Then
            MsgBox("Este soft nao pode rodar em servidor.", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End If

        progressBarControl3.Visible = True
        Dim Tabela As String
        Dim TotalTabelas As Integer = 10
        Dim Contador As Integer = 1

        ' The log is cleared only at the start of a run. Each run adds fifteen rows: the first run
        ' leaves 15 (below 18), the second brings the total to 30, and the third clears the grid
        ' before adding, so at most 30 rows are shown.
        If DataSET_Backup.Tables(0).Rows.Count >= 18 Then PreparaDataset()

        ' The progress value is Contador / TotalTabelas * 100. For example, Contador 3 gives 30.
        progressBarControl3.Value = (Contador / TotalTabelas) * 100

        Text = ":...Inciando Backup...:"

        ' tabela

        Tabela = "Movimentação"

        Text = ":...Tabela: " & Tabela & "...:"
        ' The copies run on the UI thread, so DoEvents is what lets the title and grid repaint. It
        ' also lets other events, such as the close button, be handled in the middle of a backup.
        Application.DoEvents()

        ' This test-and-log step is repeated unchanged for every table below; only the table name
        ' assigned before it changes.
        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If


        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela

        Tabela = "Cartões Pagos Local"

        Text = ":...Tabela: " & Tabela & "...:"
        Application.DoEvents()

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1

        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Contas Fechadas"

        Text = ":...Tabela: " & Tabela & "...:"
        Application.DoEvents()

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Cartoes Gerados"

        Text = ":...Tabela: " & Tabela & "...:"
        Application.DoEvents()

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Cartões Bloqueados"

        Text = ":...Tabela: " & Tabela & "...:"
        Application.DoEvents()

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Cartões Ocorrencias Local"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Estoque"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Combo"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "ComboSubgrupo"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "ComboEstoque"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "EstoqueFornecedores"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Composições"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If


        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Clientes"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Funcionários"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If

        Contador += 1
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()

        '' tabela/

        Tabela = "Funcionários Acesso"

        Text = ":...Tabela: " & Tabela & "...:"

        If Not ComCLS.InsereTabelaEmOutroServidor(Tabela, Tabela, "") Then
            Me.AdicionaValorColuna(Now, "Erro na cópia " & Tabela & ComCLS.MENSAGEM_ERRO)
        Else
            Me.AdicionaValorColuna(Now, "Cópia " & Tabela & " OK")
        End If
        progressBarControl3.Value = (Contador / TotalTabelas) * 100
        Application.DoEvents()


        ' Resetting the counter makes the timer skip five more ticks before the next backup.
        ContadorVezes = 0
        progressBarControl3.Visible = False


        Application.DoEvents()


        ' The title stays on this text until the next run starts.
        Text = ":...Aguardando próximo horário...:"

        Application.DoEvents()

    End Sub

#End Region

#Region "Private Sub Timer1_Tick"

    ''' <summary>
    ''' The debugger steps over this handler. The timer is disabled while the handler works, so
    ''' ticks cannot pile up during a backup that pumps events with DoEvents.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            ' Ticks with ContadorVezes at 0 through 4 only increment it; when it has reached 5,
            ' this tick runs the backup.
            If ContadorVezes = 5 Then
                FazerBackup()
            Else
                ContadorVezes += 1
            End If
            Timer1.Enabled = True
        Catch ex As Exception
            ' If an exception occurs, the timer is re-enabled so the cycle continues; the
            ' exception itself is swallowed.
            Timer1.Enabled = True
        End Try
    End Sub

#End Region

#Region "Private Sub BotaoFechar_Click"

    Private Sub BotaoFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoFechar.Click
        Finaliza()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, with No as the default button. On No, the timer is set back to the
    ''' state it had when the method was entered. On Yes, Application.Exit is called and End then
    ''' terminates the process.
    ''' </summary>
    Public Sub Finaliza()
        Dim Resp As String
        Dim TimerAtivo As Boolean = Timer1.Enabled

        Resp = MsgBox("Deseja encerrar o backup ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Backup Dinâmico")
        If Resp = vbNo Then
            Timer1.Enabled = TimerAtivo
            Exit Sub
        End If

        Try
            Application.Exit()
            End
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Private Sub BotaoMinizar_Click"

    ''' <summary>
    ''' This only minimizes the form; the timer and the backups keep running.
    ''' </summary>
    Private Sub BotaoMinizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoMinizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

#End Region

End Class
