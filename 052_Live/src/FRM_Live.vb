' Runs as a background form that keeps draining a queue of pending receipts (the Live table) and
' hands each receipt's data to a coupon generator. The constructor only lets startup go on after a
' license check, a single-instance file lock and configuration loading. It then shows the form
' maximized or hides it to the tray, depending on an INI setting. Timer1 drives frmLive, which
' stops both timers, marks the queue busy and reads the pending list. For each receipt it builds a
' seven-result-set query, passes the result on, and updates and deletes the queue row. It then
' clears the busy mark and restarts the timers. Timer2 only counts down the seconds shown in the
' status box, and NumeroCount carries the idle-cycle count between ticks.
#Region " Imports "
Imports System.Data
Imports System.ComponentModel
Imports System.Resources
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Live.Modulo
Imports System.Security

#End Region

Public Class FRM_Live

    ''' <summary>
    ''' Entry assembly of the process; used only to load the tray icon from its embedded resources.
    ''' </summary>
    Dim executing_assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
    ''' <summary>
    ''' Read once from the entry assembly's manifest resources when the form is created, then reused
    ''' as the tray icon.
    ''' </summary>
    Dim mSmileIcon As System.Drawing.Icon = New System.Drawing.Icon(executing_assembly.GetManifestResourceStream("Live.Live.ico"))
    ''' <summary>
    ''' Created only by Initializenotifyicon, that is, only in minimized mode; it stays Nothing when
    ''' the form starts maximized, which is why the closing code checks or branches before touching
    ''' it.
    ''' </summary>
    Private WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' A VB array declared with upper bound 0 holds exactly one element: the tray menu's single
    ''' entry.
    ''' </summary>
    Private mMenuItems(0) As MenuItem
    ''' <summary>
    ''' Idle-cycle counter shared across ticks: ValidaCupom increments it while it is below the INI
    ''' "Tempo Ocioso" threshold, and every processed queue row resets it to 1.
    ''' </summary>
    Dim NumeroCount As Integer = 1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        Dim objSeg As New ClasseSegurancaInterna
        ' The returned string carries three outcomes: blank means no license file, text starting
        ' with "Erro" is an error message to show, and anything else goes to ValidaLicense.
        Dim strCNPJ As String = objSeg.VerificaSeguranca()

        If Trim(strCNPJ) = "" Then
            MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "Licença")
            ' End right after this terminates the process immediately, so nothing later in the
            ' constructor runs.
            System.Windows.Forms.Application.Exit()
            End
        ElseIf Mid(strCNPJ, 1, 4) = "Erro" Then
            MsgBox(strCNPJ, MsgBoxStyle.Critical, "Licença")
            System.Windows.Forms.Application.Exit()
            End
        Else
            ' A False result from ValidaLicense ends the process without any message from this
            ' constructor.
            If Not ValidaLicense(strCNPJ) Then End
        End If

        ' Single-instance guard: tranca must succeed on the lock file, otherwise this instance
        ' warns and ends.
        If Not Util.File.tranca("c:\ms\misterchefnet\Live.txt") Then
            MsgBox("Outra instância do aplicativo [Live] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End If

        ' Only a warning; a reseller license does not stop startup.
        If Licenca_Revenda Then
            MsgBox("Este aplicativo é de uso EXCLUSIVO para revendedores. Esta versão não pode ser comercializada. O uso em clientes para demo por mais de 3 dias uteis caracteriza PIRATARIA. Em caso de dúvidas denuncie: " & Config.TelefoneMisterchefDivulgacao, MsgBoxStyle.Exclamation, Config.paf_nome)
        End If

        ' Failure here ends the process before the form is ever shown.
        If Not Modulo.ComCLS.ConfiguracaoMrCHEF(True, False) Then
            End
        End If

        ' INI "Minimizado" defaults to "1", so only an explicit "0" shows the form maximized;
        ' every other value starts it hidden with a tray icon.
        If ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("Live", "Minimizado", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Minimized
            Initializenotifyicon()
            Me.Hide()
        End If

    End Sub

#Region " Codigo Developer "

#Region " FORM FirstTime Interface Live "

    ''' <summary>
    ''' Starting the timers here also stamps the countdown caption with the interval in seconds.
    ''' </summary>
    Private Sub FRM_Live_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'INICIALIZA O TIMER
            Call TempoOFF()
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the tray icon with its one-item context menu; it is called only from the
    ''' constructor's minimized branch.
    ''' </summary>
    Private Sub Initializenotifyicon()
        Try
            ' Create new instances of the NotifyIcon and MenuItem.
            NotifyIcon = New System.Windows.Forms.NotifyIcon
            ' Set NotifyIcon properties.
            NotifyIcon.Icon = mSmileIcon
            NotifyIcon.Text = "Live (Pririro Misterchef)"
            NotifyIcon.Visible = True

            ' Add menu items.
            mMenuItems(0) = New MenuItem("&Reenviar", AddressOf Me.CupomReenvio)
            Dim menuContexto As System.Windows.Forms.ContextMenu = New System.Windows.Forms.ContextMenu(mMenuItems)

            NotifyIcon.ContextMenu = menuContexto
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Brings the hidden form back on screen, maximized.
    ''' </summary>
    Private Sub ShowFormSelect(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Timers are stopped before the modal question so that no tick starts a capture pass while the
    ''' dialog is open; answering No restarts them, which also resets the countdown and the progress
    ''' bar.
    ''' </summary>
    Private Sub ExitSelect(ByVal sender As Object, ByVal e As EventArgs)
        'DESLIGA O TIMER
        Call TempoOFF(True)
        Try
            If MsgBox("Deseja encerrar o Live ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Live") = MsgBoxResult.Yes Then
                Call FrmClose()
            Else
                'LIGA NOVAMENTE O TIMER
                Call TempoOFF()
            End If
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' The tray entry "Reenviar" lands here and only tells the user the function is unavailable.
    ''' </summary>
    Private Sub CupomReenvio(ByVal sender As Object, ByVal e As EventArgs)
        Try
            MsgBox("Função não disponível !", MsgBoxStyle.Exclamation, "Live")
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches close the form; the minimized branch first hides the tray icon, which exists
    ''' only in that mode, so no icon is left in the notification area.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("Live", "Minimizado", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                Me.Close()
            Else
                NotifyIcon.Visible = False
                Me.Close()
            End If
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

#End Region

#Region " FORM MEMBER CONTROL: GENERATE CUPOM MISTERCHEFNET "

    ''' <summary>
    ''' With OFF True both timers are disabled; otherwise the progress bar is reset, the interval is
    ''' shown in seconds and both timers are enabled. Example: Tempo_Live 30000 shows " Tempo: 30",
    ''' which Timer2 then counts down.
    ''' </summary>
    Private Sub TempoOFF(Optional ByVal OFF As Boolean = False)
        Try
            If OFF Then
                Timer1.Enabled = False
                Timer2.Enabled = False
            Else
                Me.pbStatus.Value = 0
                Me.gbStatus.Text = " Tempo: " & C_dblCampo(Tempo_Live) / 1000
                Timer1.Enabled = True
                Timer2.Enabled = True
            End If
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Both branches run a capture pass; the else branch first sets Timer1's interval to
    ''' Tempo_Live, so from then on ticks follow the configured interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If C_dblCampo(Me.Timer1.Interval) = C_dblCampo(Tempo_Live) Then
                Call frmLive()
            Else
                Me.Timer1.Interval = Tempo_Live

                Call frmLive()
            End If
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' A blank computer name or TableComp True yields the main connection string. Otherwise it
    ''' builds a SQL Server string aimed at that computer, with the same database and credentials
    ''' and pooling off. Bare calls such as StringConexao in frmLive take the defaults and so use
    ''' the main connection.
    ''' </summary>
    Private Function StringConexao(Optional ByVal NomeComputador As String = "", Optional ByVal TableComp As Boolean = False) As String
        Try
            If Trim(NomeComputador) = "" Or TableComp Then
                StringConexao = Config.ConexaoDados
            Else
                StringConexao = "data source=" & NomeComputador & _
                         ";database=" & Config.BancoDados & "; UID=" & Config.UsuarioDados & _
                        "; pwd=" & Config.SenhaDados & ";Pooling = false;"
            End If

        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function
    ''' <summary>
    ''' Replaces the caller's DataSet through ByRef with the query result. It returns True only when
    ''' no exception occurs, since errors are logged rather than thrown. Inside this method the
    ''' parameter StringConexao hides the function of the same name.
    ''' </summary>
    Private Function RetornaConsulta(ByRef dsC As DataSet, _
        ByVal StringConexao As String, _
        ByVal QueryCmd As String) As Boolean
        RetornaConsulta = False
        Try
            dsC = New DataSet
            dsC = ComCLS.RetornaDataSet(StringConexao, QueryCmd, False, False)
            RetornaConsulta = True
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function
    ''' <summary>
    ''' Disposes the DataSet when one is present, and tolerates Nothing; returns True unless Dispose
    ''' throws.
    ''' </summary>
    Private Function ZeraConsulta(ByRef dsC As DataSet) As Boolean
        ZeraConsulta = False
        Try
            If Not dsC Is Nothing Then dsC.Dispose()
            ZeraConsulta = True
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function
    ''' <summary>
    ''' Sets TableComp, which picks between the main tables and the originating computer's local
    ''' tables for the rest of the row. Resends always use the main tables. Coupon 0, as in the row
    ''' ValidaCupom inserts, uses the local ones. Any other coupon is looked up in that computer's
    ''' [Caixa Local].
    ''' </summary>
    Private Function ValidaComputador(ByVal StringConexao As String, _
            ByVal NumeroCupom As String, ByRef TableComp As Boolean, _
            ByVal CupomReenvio As Boolean) As Boolean
        ValidaComputador = True
        Try
            If CupomReenvio Then
                TableComp = True
            ElseIf C_dblCampo(NumeroCupom) = 0 Then
                TableComp = False
            Else
                If Not ComCLS.CampoOptional(StringConexao, "SELECT [Nº Cupom] FROM [Caixa Local] WHERE [Nº Cupom] = " & C_numCampo(NumeroCupom), False, True, "Nº Cupom", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "", "", _
                        "", "", "", "", "", "", "", "", "") Then
                    ' A failed lookup returns False, and frmLive then stops the whole pass.
                    ValidaComputador = False
                ElseIf Trim(ComCLS.Retorno1) <> "" Then
                    TableComp = False
                Else
                    TableComp = True
                End If
            End If

        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function

    Private Function logLive(ByVal msg As String) As Boolean
        logLive = False
        Try
            If ComCLS.ReadConfig("Live", "Log", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                Dim nome_log As String
                nome_log = "C:\Ms\MisterChefNet\logLive.txt"

                Dim strGB As String = Util.FileIO.ReaderFileIO(nome_log, True)
                If Not ComCLS.WriteFileIO(nome_log, strGB & Now() & ": " & Space(1) & msg, True) Then
                    logLive = False : Exit Function
                End If
            End If
            logLive = True
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function
    ''' <summary>
    ''' One capture pass, in which any failing step exits at once. Each processed row is deleted
    ''' from the queue before the next starts, so rows after a failure stay queued for the next
    ''' tick. The Finally block runs on every exit, including early ones taken before the busy mark
    ''' was set.
    ''' </summary>
    Private Function frmLive() As Boolean
        Dim intCupons As Integer
        frmLive = False
        'DESLIGA O TurnOFF
        Call TempoOFF(True)
        Dim DsSCC As DataSet
        Dim DsCC As DataSet
        Dim TableComp As Boolean = False
        Try
            DsSCC = New DataSet
            DsCC = New DataSet
            TableComp = False

            'INICIALIZAÇÃO DA BARRA DE ESTATISTICA
            logLive("0.0")
            ' On this first call intCupons is still 0 and is ignored, because First only resets
            ' the bar.
            If Not FrmBAR(True, DsSCC, intCupons) Then frmLive = False : Exit Function

            'AGUARDANDO O CAIXA ENCERRAR A CAPTURA
            logLive("1.0")
            ' While the register capture reports as running, the pass ends here and is retried on
            ' the next tick.
            If ComCLS.CampoCaixaRuning(StringConexao, False, False) Then frmLive = False : Exit Function

            'SE EXISTIR ALGUM LIVE EM PROCESSO, NÃO EXECUTA NOVA AÇÃO
            logLive("1.1")
            ' Sets the busy mark with the current time; AppOFF in Finally clears it later by
            ' calling the same status routine with False.
            If Not ComCLS.TableLiveStatus(StringConexao, True, False, Now, False) Then frmLive = False : Exit Function

            'RETORNA A LISTA DE CUPONS
            logLive("1.2")
            ' Result set 0 is the pending list, and every column read in the loop below comes from
            ' it: Nº Cupom, Nome Computador, Reenvio, Data Caixa, Cancelado, Nº Caixa and Nº Loja.
            If Not RetornaConsulta(DsSCC, StringConexao, "Execute Table_Live_Select") Then Exit Function

            'VALIDANDO O TICKET
            logLive("1.3")
            ' May insert a row into an empty queue and reload DsSCC, so the loop can see a row
            ' that was not there on the first read.
            If Not ValidaCupom(DsSCC, NumeroCount) Then Exit Function

            logLive("1.4")
            For intCupons = 0 To DsSCC.Tables(0).Rows.Count - 1
                'LOOP MELHORADO CUPOM + COMPUTADOR
                logLive("1.4.1")
                ' Rows missing the coupon number or the computer name are skipped, and they stay
                ' queued because the delete below never runs for them.
                If Not IsDBNull(DsSCC.Tables(0).Rows(intCupons).Item("Nº Cupom")) And Not IsDBNull(DsSCC.Tables(0).Rows(intCupons).Item("Nome Computador")) Then

                    'LIMPANDO CONTADOR DE CUPONS OCIOSOS
                    logLive("1.4.1.1")
                    ' Any row with data resets the idle counter to 1; ZeraCount returns True on
                    ' every path.
                    If Not ZeraCount(NumeroCount, True) Then Exit Function

                    'INCLUIDO BARRA INDICATIVA
                    logLive("1.4.1.2")
                    If Not FrmBAR(False, DsSCC, intCupons) Then frmLive = False : Exit Function

                    'CONEXÃO POR STATUS+(NOME DO COMPUTADOR)
                    logLive("1.4.1.3")
                    ' A False result stops the pass before anything is read from that computer.
                    If Not ValidaConexao(StringConexao(DsSCC.Tables(0).Rows(intCupons).Item("Nome Computador"))) Then frmLive = False : Exit Function

                    'VERIFICA EXISTENCIA DO CUPOM NO COMPUTADOR LOCAL
                    logLive("1.4.1.4")
                    ' Reenvio arrives as an Object and is converted to Boolean by late binding.
                    If Not ValidaComputador(StringConexao(DsSCC.Tables(0).Rows(intCupons).Item("Nome Computador")), _
                    DsSCC.Tables(0).Rows(intCupons).Item("Nº Cupom"), TableComp, DsSCC.Tables(0).Rows(intCupons).Item("Reenvio")) Then frmLive = False : Exit Function

                    'CARREGA TABELAS DO CUPOM GERADO
                    logLive("1.4.1.5")
                    ' Runs this row's seven-result-set query on the connection TableComp selects:
                    ' the computer's own database for the local tables, the main one otherwise.
                    If Not RetornaConsulta(DsCC, StringConexao(DsSCC.Tables(0).Rows(intCupons).Item("Nome Computador"), TableComp), _
                    FrmQuery(DsSCC.Tables(0).Rows(intCupons).Item("Nº Cupom"), DsSCC.Tables(0).Rows(intCupons).Item("Data Caixa"), DsSCC.Tables(0).Rows(intCupons).Item("Cancelado"), DsSCC.Tables(0).Rows(intCupons).Item("Nº Caixa"), DsSCC.Tables(0).Rows(intCupons).Item("Nº Loja"), TableComp)) Then
                        frmLive = False : Exit Function
                    End If

                    'VERIFICANDO SE O RETORNO ESTA VAZIO (SUSPEÇÃO DE CLASSE DERRUBADA)
                    logLive("1.4.1.6")
                    ' Index 6 is the movement summary that FrmQuery appends last; an empty one
                    ' stops the pass before anything is generated or deleted.
                    If DsCC.Tables(6).Rows.Count = 0 Then frmLive = False : Exit Function

                    'COLETANDO TODA INFORMAÇÃO DO GERADOR DE CUPOM
                    logLive("1.4.1.7")
                    ' Receives the whole DsCC together with the cancel flag and the license,
                    ' credential, version and store settings.
                    If Not ComLive.TablesCupomGeral(DsCC, Config.ConfigLicenca, DsSCC.Tables(0).Rows(intCupons).Item("Cancelado"), User_Live, Pass_Live, Config.ConfigVersao, Config.ConfigRelease, ComCLS.ConfigLoja) Then
                        frmLive = False : Exit Function
                    End If

                    'LIBERA TABELAS UTILIZADAS NO GERADOR DE CUPOM
                    logLive("1.4.1.8")
                    If Not ZeraConsulta(DsCC) Then
                        frmLive = False : Exit Function
                    End If

                    'ATUALIZA TABELA DE LIVE
                    logLive("1.4.1.9")
                    ' Updates the queue entry on the same connection the data was read from, keyed
                    ' by coupon, register, date and store.
                    If Not ComCLS.TableLiveUpdate(StringConexao(DsSCC.Tables(0).Rows(intCupons).Item("Nome Computador"), TableComp), DsSCC.Tables(0).Rows(intCupons).Item("Nº Cupom"), True, TableComp, _
                        False, DsSCC.Tables(0).Rows(intCupons).Item("Nº Caixa"), DsSCC.Tables(0).Rows(intCupons).Item("Data Caixa"), DsSCC.Tables(0).Rows(intCupons).Item("Nº Loja"), False) Then
                        frmLive = False : Exit Function
                    End If

                    'APAGA CUPOM NA TABELA DE LIVE
                    logLive("1.4.1.10")
                    ' Removes the row from the queue on the main connection so that no later pass
                    ' picks it up again; Reenvio is passed along with the key fields.
                    If Not ComCLS.TableLiveDelete(StringConexao, DsSCC.Tables(0).Rows(intCupons).Item("Nº Cupom"), _
                        False, DsSCC.Tables(0).Rows(intCupons).Item("Nº Caixa"), DsSCC.Tables(0).Rows(intCupons).Item("Data Caixa"), DsSCC.Tables(0).Rows(intCupons).Item("Nº Loja"), DsSCC.Tables(0).Rows(intCupons).Item("Reenvio"), False) Then
                        frmLive = False : Exit Function
                    End If
                End If
            Next

            logLive("1.5")
            ' The pass reports success only after the list itself has been disposed.
            If ZeraConsulta(DsSCC) Then
                frmLive = True
            Else
                frmLive = False
            End If

        Catch ex As Exception
            ' The exception goes to the Live log, when enabled, and to the error log, and the
            ' function returns False.
            logLive("Exception: " & ex.Message)
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        Finally
            'FINALIZA GERAÇÃO DO CUPOM MISTERCHEFNET
            logLive("1.6")
            ' Clearing the busy mark and restarting the timers happen whatever the outcome, so one
            ' failed pass does not stop later ones.
            Call AppOFF()
            'LIGA NOVAMENTE O TIMER
            Call TempoOFF()
        End Try

    End Function
    ''' <summary>
    ''' Clears the busy mark set at the start of frmLive and returns the result of the status call.
    ''' </summary>
    Private Function AppOFF() As Boolean
        AppOFF = False
        Try
            If ComCLS.TableLiveStatus(StringConexao, False, False, "", False) Then AppOFF = True Else AppOFF = False
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' yesCount True resets the counter to 1, otherwise it is incremented; because the parameter is
    ''' ByRef, the caller's NumeroCount itself changes.
    ''' </summary>
    Private Function ZeraCount(ByRef itemCount As Integer, Optional ByVal yesCount As Boolean = False) As Boolean
        ZeraCount = True
        Try
            If yesCount Then
                itemCount = 1
            Else
                itemCount = itemCount + 1
            End If

        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function
    ''' <summary>
    ''' Handles the idle case and returns True even on the early exit, so frmLive continues either
    ''' way. Example with the default threshold 3 and NumeroCount 1: the ticks at counts 1 and 2
    ''' only increment it. Once it reaches 3 with an empty queue, a row is inserted with coupon "0",
    ''' Config.ServidorDados and today's date, and the list is reloaded. Processing that row resets
    ''' the count to 1.
    ''' </summary>
    Private Function ValidaCupom(ByRef dsC As DataSet, ByRef itemCount As Integer) As Boolean
        ValidaCupom = True
        Try
            If C_dblCampo(itemCount) < C_dblCampo(ComCLS.ReadConfig("Live", "Tempo Ocioso", "3", "C:\ms\misterchefnet\misterchefnet.ini")) Then
                Call ZeraCount(itemCount)
                Exit Function
            End If

            ' When rows exist and the count has reached the threshold, nothing happens here, and
            ' the counter keeps its value until a row is processed.
            If dsC.Tables(0).Rows.Count = 0 Then
                If Not ComCLS.TableLiveInsert(StringConexao, "0", Config.ServidorDados, False, False, Now.Date, 0, 0, False, 0, False, Nothing) Then ValidaCupom = False : Exit Function
                If Not ZeraConsulta(dsC) Then ValidaCupom = False : Exit Function
                If Not RetornaConsulta(dsC, StringConexao, "Execute Table_Live_Select") Then ValidaCupom = False : Exit Function
            End If

        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' First True resets the bar and shows the capture caption. Otherwise it shows "Cupom N | i de
    ''' total" and sets the bar to the share done. Example: x = 1 with 4 rows gives (2 / 4) * 100 =
    ''' 50. DoEvents makes each change visible during the blocking pass.
    ''' </summary>
    Private Function FrmBAR(ByVal First As Boolean, Optional ByVal dsC As DataSet = Nothing, Optional ByVal x As Integer = Nothing) As Boolean
        FrmBAR = False
        Try
            If First Then
                pbStatus.Value = 0
                gbStatus.Text = " Capturando cupons"
                Call FrmEvento()
                FrmBAR = True
            Else
                gbStatus.Text = " Cupom " & dsC.Tables(0).Rows(x).Item("Nº Cupom") & " | " & x + 1 & " de " & dsC.Tables(0).Rows.Count
                pbStatus.Value = ((x + 1) / dsC.Tables(0).Rows.Count) * 100
                Call FrmEvento()
                FrmBAR = True
            End If
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Function
    ''' <summary>
    ''' Pumps pending window messages so the captions repaint mid-pass; any exception here is
    ''' discarded without logging.
    ''' </summary>
    Private Sub FrmEvento()
        Try
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Decrements the number after " Tempo: " on each tick and stops at 0; while the caption shows
    ''' progress text it is not numeric, so the tick does nothing. Example: " Tempo: 30" becomes "
    ''' Tempo: 29".
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            If IsNumeric(Replace(Me.gbStatus.Text, " Tempo: ", "")) Then
                If C_dblCampo(Replace(Me.gbStatus.Text, " Tempo: ", "")) = 0 Then Exit Sub
                Me.gbStatus.Text = " Tempo: " & C_dblCampo(Replace(Me.gbStatus.Text, " Tempo: ", "")) - 1
            End If
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the tray icon when there is one, so it does not linger after the form closes.
    ''' </summary>
    Private Sub FRM_Live_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If Not NotifyIcon Is Nothing Then NotifyIcon.Visible = False
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns seven SELECT statements in one batch, and their order fixes DsCC's table indices.
    ''' The order is register, products, commissions, discounts, cash movements, issued vouchers and
    ''' a movement summary. For a cancelled coupon, the first six are constant rows holding only
    ''' coupon, register, date and store, which keeps the same count and positions.
    ''' </summary>
    Private Function FrmQuery(ByVal NumeroCupom As String, ByVal DayCaixa As String, ByVal CupomDel As Boolean, _
        ByVal NumeroCaixa As String, ByVal NumeroLoja As String, ByVal TableComp As Boolean) As String
        Dim Query As String
        ComCLS.EmBranco(Query)
        Try
            If CupomDel Then
                Query = Query & _
                    " SELECT " & C_numCampo(NumeroCupom) & " as [Nº Cupom], " & C_numCampo(NumeroCaixa) & " as [Nº Caixa], " & _
                        C_dateCampo(DayCaixa) & " as [Data Caixa], " & C_numCampo(NumeroLoja) & " as [Loja]"

                Query = Query & _
                    " SELECT " & C_numCampo(NumeroCupom) & " as [Nº Cupom], " & C_numCampo(NumeroCaixa) & " as [Nº Caixa], " & _
                    C_dateCampo(DayCaixa) & " as [Data Caixa], " & C_numCampo(NumeroLoja) & " as [Loja]"

                Query = Query & _
                    " SELECT " & C_numCampo(NumeroCupom) & " as [Nº Cupom], " & C_numCampo(NumeroCaixa) & " as [Nº Caixa], " & _
                    C_dateCampo(DayCaixa) & " as [Data Caixa], " & C_numCampo(NumeroLoja) & " as [Loja]"

                Query = Query & _
                    " SELECT " & C_numCampo(NumeroCupom) & " as [Nº Cupom], " & C_numCampo(NumeroCaixa) & " as [Nº Caixa], " & _
                    C_dateCampo(DayCaixa) & " as [Data Caixa], " & C_numCampo(NumeroLoja) & " as [Loja]"

                Query = Query & _
                    " SELECT " & C_numCampo(NumeroCupom) & " as [Nº Cupom], " & C_numCampo(NumeroCaixa) & " as [Nº Caixa], " & _
                        C_dateCampo(DayCaixa) & " as [Data Caixa], " & C_numCampo(NumeroLoja) & " as [Loja]"

                Query = Query & _
                    " SELECT " & C_numCampo(NumeroCupom) & " as [Nº Cupom], " & C_numCampo(NumeroCaixa) & " as [Nº Caixa], " & _
                    C_dateCampo(DayCaixa) & " as [Data Caixa], " & C_numCampo(NumeroLoja) & " as [Loja]"
            Else
                'TABELA DE CAIXA
                Query = Query & " SELECT "
                Query = Query & "	 C.[Data Operação],"
                Query = Query & "	 C.[Valor Líquido],"
                Query = Query & "	 C.[Tipo Pagamento],"
                Query = Query & "	 C.[Nº Cupom],"
                Query = Query & "	 C.[Operador],"
                Query = Query & "	 C.[Valor Total],"
                Query = Query & "	 C.[Número Pessoas],"
                Query = Query & "	 C.[Período],"
                Query = Query & "	 C.[Mesa],"
                Query = Query & "	 C.[Sangria],"
                Query = Query & "	 C.[Loja],"
                Query = Query & "	 C.[Ticket],"
                Query = Query & "	 C.[Cartão],"
                Query = Query & "	 C.[Nº Caixa],"
                Query = Query & "	 C.[Data Caixa],"
                Query = Query & "	 C.[Repique],"
                Query = Query & "	 C.[Crédito Pendura],"
                Query = Query & "	 C.[Setor],"
                Query = Query & "	 C.[Valor Maior]"
                Query = Query & " FROM "
                ' TableComp True reads the main tables and adds register, date and store filters;
                ' False reads the " Local" tables, filtered by coupon only. The same pattern
                ' repeats for each table below.
                If TableComp Then
                    Query = Query & " [Caixa] C"
                Else
                    Query = Query & " [Caixa Local] C"
                End If
                Query = Query & " WHERE "
                Query = Query & "	 C.[Nº Cupom] = " & C_numCampo(NumeroCupom)
                If TableComp Then
                    Query = Query & " AND C.[Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND C.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND C.[Loja] = " & C_numCampo(NumeroLoja)
                End If

                'TABELA DE PRODUTOS
                Query = Query & " SELECT "
                Query = Query & "	 P.[Código Produto],"
                Query = Query & "	 P.[Nome Produto],"
                Query = Query & "	 P.[Data Operação],"
                Query = Query & "	 P.[Operador],"
                Query = Query & "	 P.[Quantidade],"
                Query = Query & "	 P.[Unidade],"
                Query = Query & "	 P.[Grupo],"
                Query = Query & "	 P.[Subgrupo],"
                Query = Query & "	 P.[Preço],"
                Query = Query & "	 P.[Nº Cupom],"
                Query = Query & "	 P.[Período],"
                Query = Query & "	 P.[Loja],"
                ' The single-quoted text after the expression names the column Garçom, and null
                ' waiters become 0.
                Query = Query & "	 Isnull(P.[Garçom], 0) 'Garçom',"
                Query = Query & "	 P.[Nº Caixa],"
                Query = Query & "	 ISNULL(P.[Contador Inteiros], 0) AS [Contador Inteiros],"
                Query = Query & "	 P.[Hora],"
                Query = Query & "	 P.[Data Caixa],"
                Query = Query & "	 P.[Nº Terminal],"
                Query = Query & "	 P.[Setor],"
                Query = Query & "	 P.[Preço Compra],"
                Query = Query & "	 P.[Dividido por],"
                Query = Query & "	 P.[Data/Hora Venda],"
                Query = Query & "	 P.[Operador Venda],"
                Query = Query & "	 P.[Data Venda],"
                Query = Query & "	 P.[1/3]"
                Query = Query & " FROM "
                If TableComp Then
                    Query = Query & " [Produto] P"
                Else
                    Query = Query & " [Produto Local] P"
                End If
                Query = Query & " WHERE "
                Query = Query & "	 P.[Nº Cupom] = " & C_numCampo(NumeroCupom)
                If TableComp Then
                    Query = Query & " AND P.[Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND P.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND P.[Loja] = " & C_numCampo(NumeroLoja)
                End If

                'TABELA DE COMISSÕES
                Query = Query & " SELECT "
                Query = Query & "	 C.[Código Vendedor],"
                Query = Query & "	 C.[Data/Hora Vencimento],"
                Query = Query & "	 C.[Nº Cupom],"
                Query = Query & "	 C.[Valor],"
                Query = Query & "	 C.[Operador],"
                Query = Query & "	 C.[Período],"
                Query = Query & "	 C.[Repique],"
                Query = Query & "	 C.[Entrega],"
                Query = Query & "	 C.[Balcão],"
                Query = Query & "	 C.[Loja],"
                Query = Query & "	 C.[Nº Caixa],"
                Query = Query & "	 C.[Data Caixa]"
                Query = Query & " FROM "
                If TableComp Then
                    Query = Query & " [Comissões] C"
                Else
                    Query = Query & " [Comissões Local] C"
                End If
                Query = Query & " WHERE "
                Query = Query & "	 C.[Nº Cupom] = " & C_numCampo(NumeroCupom)
                If TableComp Then
                    Query = Query & " AND C.[Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND C.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND C.[Loja] = " & C_numCampo(NumeroLoja)
                End If

                'TABELA DE DESCONTOS
                Query = Query & " SELECT "
                Query = Query & "	 D.[Data Operação],"
                Query = Query & "	 D.[Valor Desconto],"
                Query = Query & "	 D.[Nº Cupom], "
                Query = Query & "	 D.[Operador], "
                Query = Query & "	 D.[Valor Total], "
                Query = Query & "	 D.[Número Pessoas], "
                Query = Query & "	 D.[Período], "
                Query = Query & "	 D.[Mesa], "
                Query = Query & "	 D.[Loja], "
                Query = Query & "	 D.[Data Caixa], "
                Query = Query & "	 D.[Nº Caixa], "
                Query = Query & "	 D.[Motivo], "
                Query = Query & "	 D.[Setor]"
                Query = Query & " FROM "
                If TableComp Then
                    Query = Query & " [Descontos] D"
                Else
                    Query = Query & " [Descontos Local] D"
                End If
                Query = Query & " WHERE "
                Query = Query & "	 D.[Nº Cupom] = " & C_numCampo(NumeroCupom)
                If TableComp Then
                    Query = Query & " AND D.[Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND D.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND D.[Loja] = " & C_numCampo(NumeroLoja)
                End If

                'TABELA DE SANGRIA-SUPRIMENTO
                Query = Query & " SELECT "
                Query = Query & "	C.[Data Operação], "
                Query = Query & "	C.[Data Caixa], "
                Query = Query & "	C.[Entrada], "
                Query = Query & "	C.[Saida], "
                Query = Query & "	C.[Saldo], "
                Query = Query & "	C.[Nº Cupom], "
                Query = Query & "	C.[Nº Caixa], "
                Query = Query & "	C.[Loja], "
                Query = Query & "	C.[Período], "
                Query = Query & "	C.[Nº Caixa Unificado], "
                Query = Query & "	C.[Data Movimento] "
                Query = Query & " FROM "
                ' This table has no local variant and always uses the full four-field filter,
                ' whatever TableComp is.
                Query = Query & "	[Conta Corrente Assinada] C "
                Query = Query & " WHERE "
                Query = Query & "	 C.[Nº Cupom] = " & C_numCampo(NumeroCupom) & " AND C.[Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND C.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND C.[Loja] = " & C_numCampo(NumeroLoja)

                'TABELA DE CONTRA VALES EMITIDOS
                Query = Query & " SELECT "
                Query = Query & "	 C.[Data/Hora],"
                Query = Query & "	 C.[Operador],"
                Query = Query & "	 C.[Valor],"
                Query = Query & "	 C.[Período],"
                Query = Query & "	 C.[Data Caixa],"
                Query = Query & "	 C.[Loja],"
                Query = Query & "	 C.[Nº Cupom],"
                Query = Query & "	 C.[Nº Caixa] "
                Query = Query & " FROM "
                If TableComp Then
                    Query = Query & " [Contra Vales Emitidos] C"
                Else
                    Query = Query & " [Contra Vales Emitidos Local] C"
                End If
                Query = Query & " WHERE "
                Query = Query & "	 C.[Nº Cupom] = " & C_numCampo(NumeroCupom)
                If TableComp Then
                    Query = Query & " AND C.[Nº Caixa] = " & C_numCampo(NumeroCaixa) & " AND C.[Data Caixa] = " & C_dateCampo(DayCaixa) & " AND C.[Loja] = " & C_numCampo(NumeroLoja)
                End If
            End If

            ' Both branches leave Query non-blank, so the summary is appended unless an exception
            ' happened earlier.
            If Trim(Query) <> "" Then
                'TABELA DE MESAS-BALCAO-ENTREGA
                Query = Query & " SELECT"
                ' The summary is a single row: the current server time, plus totals and counts
                ' over closed rows ([Encerrado] = 1) of [Movimentação] on the configured server
                ' and database. It splits them into table, counter and delivery by which number
                ' column is positive.
                Query = Query & " DISTINCT(GETDATE()) as [Data/Hora],"
                Query = Query & " ISNULL((SELECT SUM([Quantidade] * [Preço]) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] WHERE [Encerrado] = 1 AND [Mesa] > 0), 0) as [Valor Mesas],"
                Query = Query & " ISNULL((SELECT COUNT(DISTINCT([mEsa])) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] WHERE [Encerrado] = 1 AND [Mesa] > 0), 0) as [Numero Mesas],"
                Query = Query & " ISNULL((SELECT SUM([Quantidade] * [Preço]) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] WHERE [Encerrado] = 1 AND [Nº Cupom Balcão] > 0), 0) as [Valor Balcao],"
                Query = Query & " ISNULL((SELECT COUNT(DISTINCT([Nº Cupom Balcão])) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] WHERE [Encerrado] = 1 AND [Nº Cupom Balcão] > 0), 0) as [Numero Balcao],"
                Query = Query & " ISNULL((SELECT SUM([Quantidade] * [Preço]) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] WHERE [Encerrado] = 1 AND [Nº Cupom Entrega] > 0), 0) as [Valor Entregas],"
                Query = Query & " ISNULL((SELECT COUNT(DISTINCT([Nº Cupom Entrega])) FROM [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Movimentação] WHERE [Encerrado] = 1 AND [Nº Cupom Entrega] > 0), 0) as [Numero Entregas]"
            End If

        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
        ' After an exception, whatever part of the query was built so far is returned.
        Return Query
    End Function
    ''' <summary>
    ''' Only minimizes the window; unlike starting in minimized mode, it neither hides the form nor
    ''' creates a tray icon.
    ''' </summary>
    Private Sub btnMinimizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimizar.Click
        Try
            WindowState = FormWindowState.Minimized
        Catch ex As Exception
            Call ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub
#End Region

#End Region

End Class
