' Runs the terminal manager as a single window that starts up, keeps watch and shuts down in a
' fixed order. The constructor checks security and takes a lock file so only one instance runs.
' The Load event then reads settings from the INI file and starts the terminals. After that, two
' timers drive the work: Timer1 polls the terminals and appends each reported event to an
' in-memory log bound to GridControl1, and Timer2 refreshes the connected-collector grid from the
' database. A tray icon restores or closes the hidden window, and every close path ends in the
' Closing handler, which stops the timers and terminals before ending the process.
#Region " Imports "

Imports System.IO
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet

#End Region

Friend Class FrmPrincipal
    Inherits System.Windows.Forms.Form
#Region "Contador Minizar"
    ''' <summary>
    ''' Created only by Initializenotifyicon at the end of PageLoad. Once BotaoMinizar hides the
    ''' window, this icon's menu is the way back.
    ''' </summary>
    Private WithEvents NotifyIcon As NotifyIcon
    Private mSmileDisplayed As Boolean = False
    Dim executing_assembly As System.Reflection.Assembly
    ''' <summary>
    ''' Loaded once in the constructor from the embedded resource and reused as the tray icon image.
    ''' </summary>
    Dim mSmileIcon As System.Drawing.Icon
    ''' <summary>
    ''' Bounds of 2 give three slots (0 to 2): restore, separator and close, in that order, as
    ''' passed to the ContextMenu.
    ''' </summary>
    Dim mMenuItems(2) As MenuItem

    Dim DataTABLE_Comandas As DataTable
    ''' <summary>
    ''' Shared scratch row overwritten by each AdicionaItemLista and AdicionaValorColuna call; it
    ''' holds nothing between calls that matters.
    ''' </summary>
    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' Set by Finaliza just before Me.Close, so the Closing handler does not ask the user a second
    ''' time.
    ''' </summary>
    Dim mEncerrando As Boolean = False

#End Region

#Region "Funções do Sistema"
    <STAThread()> _
    Public Shared Sub Main()
        ' Running My.Forms.FrmPrincipal runs the constructor first, so the security, lock and
        ' licence checks finish before any window appears.
        System.Windows.Forms.Application.Run(My.Forms.FrmPrincipal)
    End Sub

    Private Shared m_vb6FormDefInstance As FrmPrincipal
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Lazily builds a new form when none exists or the previous one was disposed. The
    ''' m_InitializingDefInstance flag tells the constructor that this call is the one creating the
    ''' default instance.
    ''' </summary>
    Public Shared Property DefInstance() As FrmPrincipal
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New FrmPrincipal()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As FrmPrincipal)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        executing_assembly = System.Reflection.Assembly.GetEntryAssembly()
        ' The resource name must match the embedded icon's manifest name exactly, including its
        ' namespace prefix, or no stream is found for the icon.
        mSmileIcon = New System.Drawing.Icon(executing_assembly.GetManifestResourceStream("X64.x64.ico")) 'Faz a leitura de nosso ícone dentro da Resources   

        ' The form registers itself as the default instance only when DefInstance is creating it,
        ' or when it is the declaring type of the entry point; later instances never replace an
        ' existing default.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()

        Config.msMODO_SISTEMA = ModoSistema.MisterchefWIFI

        ' End stops the process at once, without raising FormClosing or Closing, so none of the
        ' shutdown steps in the Closing handler run here.
        If Verifica_Seguranca_Local() = False Then End
        Dim msPathArquivoTranca As String = "c:\ms\misterchefnet\X64.txt"
        Dim mnAtra As Integer

        ' The lock on the X64.txt file is what keeps a second copy out; if tranca fails, the user
        ' is told and the process ends before the window opens.
        If Util.File.tranca(msPathArquivoTranca, mnAtra) = False Then
            MsgBox("Outra instância do aplicativo [X64] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End If

        ' A resale licence does not stop startup: it overwrites the display name and phrase in
        ' Config and shows the warning on every start.
        If Licenca_Revenda = True Then
            Config.ConfigNomeFantasia = " LICENCA DE REVENDA "
            Config.ConfigFraseRevenda = "ESTA LICENCA NAO PODE SER COMERCIALIZADA"
            MsgBox("Este aplicativo é de uso EXCLUSIVO para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias úteis caracteriza PIRATARIA.", vbExclamation, Config.paf_nome)
        End If

    End Sub
#End Region


#Region "Executáveis"

#Region "Contador Minimizado"
    ''' <summary>
    ''' Each call creates a fresh NotifyIcon and menu; PageLoad calls it once, after the terminals
    ''' and grids are ready.
    ''' </summary>
    Public Sub Initializenotifyicon()
        NotifyIcon = New NotifyIcon
        NotifyIcon.Icon = mSmileIcon
        NotifyIcon.Text = "Gerenciador de Comandas X64 - Pririro Misterchef 1.0"
        NotifyIcon.Visible = True


        'Definimos nosso primeiro item do menu sendo 'Exibir' que restaurará a janela.
        mMenuItems(0) = New MenuItem("&Exibir", New System.EventHandler(AddressOf ShowFormSelect))
        'Isso aqui só para definirmos que este item ficará em negrito
        mMenuItems(0).DefaultItem = True

        '-> separador
        mMenuItems(1) = New MenuItem("-")

        'Item com a função de fechar de fato a aplicação
        mMenuItems(2) = New MenuItem("&Fechar", New System.EventHandler(AddressOf ExitSelect))

        'O ContextMenu irá apresentar os itens acima ao triggar
        Dim notifyMenu As New ContextMenu(mMenuItems)

        'Setamos qual menu será apresentado
        NotifyIcon.ContextMenu = notifyMenu

    End Sub

    ''' <summary>
    ''' Restores the hidden window, and the tray menu's bold default item routes here; any error
    ''' while restoring is ignored.
    ''' </summary>
    Private Sub ShowFormSelect(ByVal sender As Object, ByVal e As EventArgs)
        Try
            'Restaura a janela bem como demonstra na barra de tarefas
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception

        End Try
    End Sub

    'Este procedimento roda após selecionarmos a opção 'Fechar' do ContextMenu
    Private Sub ExitSelect(ByVal sender As Object, ByVal e As EventArgs)
        ' Closing from the tray goes through Finaliza, so it gets the same confirmation and
        ' terminal shutdown as any other close.
        Try
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns True only if every step succeeds. An exception, or a False from ConfiguracaoMrCHEF
    ''' (Exit Function leaves the default False), returns False, and the Load handler then closes
    ''' the form. A failed IniciaTerminais ends the process outright instead.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Retorna As Boolean = False
        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Abertura de Terminais X64"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef X64"

            Config.TemWEB = False

            IncrementaExecucoesSeguranca()
            ComCLS.GerarRFINI()

            Try

                Dim AguardarInicializar As Integer
                ' The value is a number of seconds; 5 gives Sleep(5000), which blocks the UI
                ' thread during load. A value that cannot convert throws, and the inner Catch
                ' skips the delay entirely.
                AguardarInicializar = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "AguardarInicializar", "0", "c:\ms\misterchefnet\RF.ini")

                If AguardarInicializar > 0 Then Threading.Thread.Sleep((1000 * AguardarInicializar))
            Catch ex As System.Exception

            End Try

            ComCLS.rodandoGereciador()

            If ComCLS.ConfiguracaoMrCHEF(False, False) = False Then Exit Function

            Funcoesx64.Config_Codigo_Dois_Mil = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "2500", "1", "c:\ms\misterchefnet\RF.ini")
            Funcoesx64.Config_Conferencia = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "CONFERENCIA", "0", "c:\ms\misterchefnet\RF.ini")
            ' Defaults to 30000 when the key is absent and is only passed on to IniciaTerminais.
            Dim Licenca As Long = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "Licenca", "30000", "c:\ms\misterchefnet\RF.ini")
            ConfigModeloTerminal = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "Modelo", "X64", "c:\ms\misterchefnet\RF.ini")

            ConfigPortaHub = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "Serial", "1", "c:\ms\misterchefnet\RF.ini")

            ComCLS.FrmVenda = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "Venda", "Mesa", "c:\ms\misterchefnet\RF.ini")

            ' Anything other than "mesa" in any letter case becomes card mode. For example, "Mesa"
            ' ends as FrmVenda "MESA" with ConfigTipo "Mesa", while "balcao" ends as "CARTAO" with
            ' "Cartão".
            If UCase(ComCLS.FrmVenda) <> "MESA" Then ComCLS.FrmVenda = "Cartão"

            If ComCLS.FrmVenda = "Cartão" Then
                ComCLS.FrmVenda = "CARTAO"
                ComCLS.ConfigTipo = "Cartão"
            Else
                ComCLS.FrmVenda = "MESA"
                ComCLS.ConfigTipo = "Mesa"
            End If

            ConfigCanaisInicial = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "RF Inicial", "1", "c:\ms\misterchefnet\RF.ini")
            ' The final channel defaults to Licenca_RF, so an INI without the key uses the
            ' licence's terminal count as the upper bound.
            ConfigCanaisFinal = ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("CONFIGURACOES GERAIS", "RF Final", Licenca_RF, "c:\ms\misterchefnet\RF.ini")

            ' Polling must not start without open terminals, so a failed start ends the process
            ' here.
            If IniciaTerminais(ConfigPortaHub, Licenca) = False Then End

            Timer1.Enabled = True
            Timer2.Enabled = True

            AtualizaGradeColetores()
            ' The log table must exist before Timer1 appends to it. It is built here and bound to
            ' GridControl1; the tray icon comes last so it only appears once loading has
            ' succeeded.
            PreparaDataset()

            Initializenotifyicon()
            Retorna = True


        Catch Ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
        Return Retorna
    End Function

#End Region

#Region "Evento Load"

    Private Sub FrmPrincipal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Closing from Load when PageLoad fails raises the Closing handler, which still asks
            ' for confirmation unless mEncerrando is set.
            If PageLoad() = False Then Me.Close()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Adiciona Itens Datatable"

    ''' <summary>
    ''' Appends one event to the log table with the current time and MsgAntena. Coletor, Mesa, Itens
    ''' and Msg are Decimal columns, so text such as "12" converts, but non-numeric or empty text
    ''' throws. The error is then reported and logged, and the method returns False without adding
    ''' the row.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal ColetorAdiciona As String, ByVal SetorAdiciona As String, ByVal MesaCartaoAdiciona As String, ByVal OperacaoAdiciona As String, ByVal AtendenteAdiciona As String, ByVal ItensAdiciona As String) As Boolean
        Dim Retorna As Boolean = False
        Try
            ItemDataRow = DataSET_Comandas.Tables(0).NewRow
            ItemDataRow("Coletor") = ColetorAdiciona
            ItemDataRow("Setor") = SetorAdiciona
            ItemDataRow("Horario") = Now
            ItemDataRow("Mesa") = MesaCartaoAdiciona
            ItemDataRow("Operação") = OperacaoAdiciona
            ItemDataRow("Atendente") = AtendenteAdiciona
            ItemDataRow("Itens") = ItensAdiciona
            ItemDataRow("Msg") = MsgAntena
            DataSET_Comandas.Tables(0).Rows.Add(ItemDataRow)
            Retorna = True
        Catch Ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
        Return Retorna
    End Function

#End Region

#Region "Time1_Tick"

    ''' <summary>
    ''' Disabled during the tick so a slow terminal read cannot overlap the next tick. Finally
    ''' re-enables it even after an exception, but not after End.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            'Número de Comandas no Limite
            If GridView2.DataRowCount > Licenca_RF Then
                MsgBox("Número de comandas excedeu limite da licença!", 16, "Miste Chef.net")

                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoMDB, "Exec [Coletores_Delete] 0", False) = False Then
                    MsgBox("Erro ao limpar lista de comandas!", 16, Config.paf_nome)
                    End
                End If
            End If

            ' This tick only reads and then resets AdicionarLista and the pending event fields
            ' below, after the terminals have been read.
            LeituraTerminais()

            If AdicionarLista = True Then
                ' Caps the visible log. For example, with 41 rows the next event rebuilds an empty
                ' table and becomes its first row.
                If GridView1.DataRowCount > 40 Then
                    PreparaDataset()
                End If

                AdicionaItemLista(ColetorAdiciona, SetorAdiciona, MesaCartaoAdiciona, OperacaoAdiciona, AtendenteAdiciona, ItensAdiciona)
                ' Clearing the flag and fields stops the next tick from logging the same event
                ' again; the collector grid is refreshed at once rather than waiting for Timer2.
                AdicionarLista = False
                ColetorAdiciona = ""
                SetorAdiciona = ""
                MesaCartaoAdiciona = ""
                OperacaoAdiciona = ""
                AtendenteAdiciona = ""
                AtualizaGradeColetores()
            End If

            ' The security check runs again on every tick; if it fails, the process ends
            ' immediately.
            If Verifica_Seguranca_Local() = False Then End

        Catch Ex As Exception

        Finally
            Timer1.Enabled = True
        End Try

    End Sub

#End Region

#Region "Botão Minimizar Formulário"

    ''' <summary>
    ''' Hides the window to the tray; the tray icon's restore item brings it back.
    ''' </summary>
    Private Sub PowerButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Atualiza Grade de Coletores"

    ''' <summary>
    ''' Lists the collectors marked X64=1 with their attendant's name, joined to the employee table
    ''' on the server and database named in Config. Failing to load the grid ends the process, while
    ''' other exceptions are ignored.
    ''' </summary>
    Private Sub AtualizaGradeColetores()
        Dim StrSqlTotal As String
        Dim Err As Exception
        Try

            StrSqlTotal = " SELECT"
            StrSqlTotal = StrSqlTotal & " C.Coletor AS Terminal,"
            StrSqlTotal = StrSqlTotal & " C.[Código Garçom] AS [Código Atendente],"
            StrSqlTotal = StrSqlTotal & " C.Data,"
            StrSqlTotal = StrSqlTotal & " F.[Nome Funcionário] AS [Nome Atendente],"
            StrSqlTotal = StrSqlTotal & " C.Setor"
            StrSqlTotal = StrSqlTotal & " FROM Coletores C"
            StrSqlTotal = StrSqlTotal & " INNER JOIN"
            ' Each "]" in the names is doubled so it stays inside the bracketed identifier; a
            ' database named Loja]A becomes [Loja]]A].
            StrSqlTotal = StrSqlTotal & " [" & Replace(Config.ServidorDados, "]", "]]") & "].[" & Replace(Config.BancoDados, "]", "]]") & "].dbo.Funcionários F"
            StrSqlTotal = StrSqlTotal & " ON C.[Código Garçom] = F.[Código Funcionário]"
            StrSqlTotal = StrSqlTotal & " Where X64=1"

            If CarregaGridTotalLocal(Config.ConexaoMDB, GridControl2, StrSqlTotal) = False Then
                MsgBox("Erro ao acessar lista de comandas. O sistema será encerrado.", 16, Config.paf_nome)
                End
            End If

        Catch Err
        End Try
    End Sub

#End Region

#Region "Timer2_Tick"

    ''' <summary>
    ''' Same pattern as Timer1: the timer stays off while the query runs and is always turned back
    ''' on in Finally.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            AtualizaGradeColetores()

        Catch Ex As Exception

        Finally
            Timer2.Enabled = True
        End Try
    End Sub

#End Region

#Region "PreparaDataset"

    ''' <summary>
    ''' Each call creates a new DataSet and table, dropping every earlier log row, and rebinds
    ''' GridControl1 to the new table. Timer1 relies on this to reset the log.
    ''' </summary>
    Private Function PreparaDataset() As Boolean
        Dim Retorna As Boolean = False
        Try
            DataSET_Comandas = New System.Data.DataSet
            DataTABLE_Comandas = New DataTable
            DataSET_Comandas.Tables.Clear()

            DataTABLE_Comandas.TableName = "Pedido"

            ' Type codes passed to AdicionaColuna: 1 is Decimal, 2 is String and 3 is DateTime.
            AdicionaColuna(DataTABLE_Comandas, "Coletor", 1)
            AdicionaColuna(DataTABLE_Comandas, "Setor", 2)
            AdicionaColuna(DataTABLE_Comandas, "Horario", 3)

            AdicionaColuna(DataTABLE_Comandas, "Mesa", 1)
            AdicionaColuna(DataTABLE_Comandas, "Operação", 2)
            AdicionaColuna(DataTABLE_Comandas, "Atendente", 2)
            AdicionaColuna(DataTABLE_Comandas, "Itens", 1)
            AdicionaColuna(DataTABLE_Comandas, "Msg", 1)

            'TABELA 1
            DataSET_Comandas.Tables.Add(DataTABLE_Comandas)

            GridControl1.DataSource = DataSET_Comandas.Tables(0)
            Retorna = True
        Catch Ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
        Return Retorna
    End Function

#End Region

#Region "Adiciona Valor Coluna"

    ''' <summary>
    ''' Adds a row with only the one named field set, leaving the other columns null; a Valor that
    ''' cannot convert to that column's type makes it report the error and return False.
    ''' </summary>
    Private Function AdicionaValorColuna(ByVal DataSet1 As System.Data.DataSet, ByVal Campo As String, ByVal Valor As String) As Boolean
        Dim Retorna As Boolean = False
        Try
            ItemDataRow = DataSet1.Tables(0).NewRow
            ItemDataRow(Campo) = Valor
            DataSet1.Tables(0).Rows.Add(ItemDataRow)
            Retorna = True
        Catch Ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
        Return Retorna
    End Function

#End Region

#Region "Adiciona Colunas"

    Private Function AdicionaColuna(ByVal Datatable1 As System.Data.DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim Retorna As Boolean = False
        Try
            Dim intColumnDecimal As System.Data.DataColumn = New System.Data.DataColumn
            intColumnDecimal.ColumnName = Coluna

            ' A Tipo outside 1 to 3 leaves the DataColumn at its default type, String.
            Select Case Tipo
                Case 1
                    intColumnDecimal.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    intColumnDecimal.DataType = System.Type.GetType("System.String")
                Case 3
                    intColumnDecimal.DataType = System.Type.GetType("System.DateTime")
            End Select
            Datatable1.Columns.Add(intColumnDecimal)
            Retorna = True

        Catch Ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
        Return Retorna
    End Function

#End Region

#Region "Botão Minizar"

    ''' <summary>
    ''' Me.Close raises the Closing handler, which asks for confirmation because mEncerrando is
    ''' still False.
    ''' </summary>
    Private Sub BotaoFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoFechar.Click
        Try
            Me.Close()

        Catch Ex As Exception

        End Try
    End Sub

#End Region

#Region "Minizar"

    ''' <summary>
    ''' Hides the window; only the tray icon's menu can show it again.
    ''' </summary>
    Private Sub BotaoMinizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoMinizar.Click
        Try
            Me.Hide()
            Me.WindowState = FormWindowState.Minimized
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub BtCardapio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtCardapio.Click
        Try
            Funcoesx64.EnviaCardapiox64(GridControl3)
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub BtAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAtendentes.Click
        Try
            ' DefaultButton2 makes No the default, so pressing Enter does not disconnect anyone. A
            ' Yes removes every collector with the same procedure call used for the licence limit.
            If MsgBox("Tem absoluta certeza que deseja DESCONECTAR TODOS OS ATENDENTES ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoMDB, "Exec [Coletores_Delete] 0", False) = False Then
                    MsgBox("Erro ao limpar lista de comandas.", MsgBoxStyle.Critical, Config.paf_nome)
                    End
                End If
                AtualizaGradeColetores()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtMenus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtMenus.Click
        Try
            Funcoesx64.EnviaMenusx64(GridControl3)
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both answers lead somewhere: No turns both timers back on, and Yes shuts down the terminals
    ''' through Funcoesx64, sets mEncerrando and then closes the form.
    ''' </summary>
    Private Sub Finaliza()
        Try
            Dim resposta As String
            resposta = MsgBox("Deseja encerrar o gerenciador de comandas X64 ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gerenciador de Comandas X64")

            If resposta = vbNo Then
                Timer1.Enabled = True
                Timer2.Enabled = True
            Else
                Funcoesx64.EncerraTerminalx64()
                mEncerrando = True
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs for every close path. Unless Finaliza has already confirmed, No cancels the close.
    ''' Otherwise the timers stop before the terminals shut down, so no tick touches them
    ''' mid-shutdown, and End makes sure the process terminates.
    ''' </summary>
    Private Sub FrmPrincipal_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If Not mEncerrando AndAlso MsgBox("Deseja encerrar o gerenciador de comandas X64 ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gerenciador de Comandas X64") = vbNo Then
                e.Cancel = True
            Else
                Timer1.Enabled = False
                Timer2.Enabled = False
                EncerraTerminais()
                Application.Exit()
                End
            End If


        Catch ex As Exception

        End Try
    End Sub
End Class
