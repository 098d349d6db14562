' Runs a tray-resident print spooler that watches C:\Ms\Spool for *.txt job files, sends each one
' to a printer port, and reroutes or parks the jobs that fail. The constructor takes a
' single-instance lock and builds the tray icon. Load creates the Spool, Erros and Pendencias
' folders, publishes C:\Ms\Spool through WMI as the share named Spool, and starts Timer2, whose
' single tick hands polling over to Timer1. Each Timer1 tick runs one pass of
' Verifica_Tem_Impressao, which reads routing fields by line number from the job text held in
' TextBox2 and moves files between this machine's share and the shares of the machines those
' fields name. PararImpressao and ParouImpressao carry a stop handshake between the exit paths
' (FrmFinaliza, PwBtFim_Click, Timer3_Tick) and the polling pass, and several buttons write sample
' jobs into a spool share for testing.
Imports System.Threading
Imports System.IO
Imports System.Media
Imports System.Management
Imports ClassesMisterChefNet.Configuracoes

Public Class Frm_Principal_Impressao
    ''' <summary>
    ''' The entry assembly supplies the embedded tray icons below, so the resource names must match
    ''' the embedded names exactly. These field initializers run before the constructor body, so
    ''' they are evaluated when My.Forms first creates the form.
    ''' </summary>
    Dim executing_assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
    ''' <summary>
    ''' Three tray icons are swapped during polling: mSmileIcon while idle, mSmileIcon2 while a job
    ''' is being printed, and mSmileIcon3 after a print attempt has returned False. Every job
    ''' iteration ends at the Proximo label, which restores mSmileIcon.
    ''' </summary>
    Private mSmileIcon As Icon = New Icon(executing_assembly.GetManifestResourceStream("Gerenciador_de_Impressao.Impressora.ico"))
    Private mSmileIcon2 As Icon = New Icon(executing_assembly.GetManifestResourceStream("Gerenciador_de_Impressao.Impressora2.ico"))
    Private mSmileIcon3 As Icon = New Icon(executing_assembly.GetManifestResourceStream("Gerenciador_de_Impressao.Impressora3.ico"))
    ''' <summary>
    ''' Created in Initializenotifyicon rather than by the designer. The Closing handler and the
    ''' exit paths set Visible to False so the icon is removed along with the form.
    ''' </summary>
    Private WithEvents NotifyIcon As NotifyIcon
    Private mSmileDisplayed As Boolean
    ''' <summary>
    ''' Three slots, indexes 0 to 2: the default Exibir item, a separator, and the item that leads
    ''' to the exit confirmation.
    ''' </summary>
    Private mMenuItems(2) As MenuItem
    Private Cancelar_Thread As Boolean = False
    ''' <summary>
    ''' Stop handshake. PwBtFim_Click, Timer3_Tick and cmdSupport_Click set PararImpressao.
    ''' Verifica_Tem_Impressao answers by setting ParouImpressao and returning before it touches any
    ''' more jobs. Load and every "No" answer to the exit question reset both flags to False before
    ''' polling resumes.
    ''' </summary>
    Dim PararImpressao As Boolean
    Dim ParouImpressao As Boolean

    ''' <summary>
    ''' STAThread is required for Windows Forms and the COM-based IO1 control. Running the My.Forms
    ''' default instance means the constructor, Load and timers all belong to that one instance.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        Application.Run(My.Forms.Frm_Principal_Impressao)
    End Sub

    ''' <summary>
    ''' Startup order: designer controls first, then the single-instance lock, then the tray icon.
    ''' The tray icon is built only when the lock succeeds, so a second copy never shows one.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Verifica se existe outra instância rodando
        Dim mensagem, arquivo As String
        Dim erro, janela As Integer
        Dim Result As Boolean
        ' Every instance on the machine must use this same path for Util.File.tranca to detect a
        ' second copy.
        arquivo = "c:\ms\sellerionet\Uteis\Gerenciador de Impressao.txt"
        Result = Util.File.tranca(arquivo, janela)
        If Not Result Then
            ' End stops the process at once, before Load and before the form is shown, so no
            ' folders, share or timers are set up by the rejected instance.
            MsgBox("Outra instância do aplicativo [Gerenciador de Impressao] está em execução !", vbExclamation, Config.paf_nome)
            End
        Else
            ' Inicializa Netifiycon
            Initializenotifyicon()
        End If

    End Sub

    ''' <summary>
    ''' Builds the tray icon and its context menu. An exception here is only logged, so the form
    ''' still starts, but without a usable tray icon.
    ''' </summary>
    Private Sub Initializenotifyicon()
        Try
            ' Inizializes NotifyIcon object
            NotifyIcon = New NotifyIcon()
            NotifyIcon.Icon = mSmileIcon
            NotifyIcon.Text = "Gerenciador de Impressão - Mister Chef " & Config.ConfigTextoVersao
            NotifyIcon.Visible = True
            ' defines the context menus that applare on NotifyIcon
            mMenuItems(0) = New MenuItem("&Exibir", New EventHandler(AddressOf ShowFormSelect))
            ' DefaultItem marks Exibir as the menu's default entry, which is shown in bold.
            mMenuItems(0).DefaultItem = True
            ' A caption of "-" makes this entry a separator line rather than a clickable item.
            mMenuItems(1) = New MenuItem("-")
            ' The third entry routes to ExitSelect, which goes through the same confirmation as
            ' BotaoFechar.
            mMenuItems(2) = New MenuItem("", New EventHandler(AddressOf ExitSelect))
            Dim MyMenu As New ContextMenu(mMenuItems)
            NotifyIcon.ContextMenu = MyMenu
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Show comes before restoring WindowState because the Paint handler and the minimize buttons
    ''' both hide the form as well as minimizing it.
    ''' </summary>
    Private Sub ShowFormSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    Private Sub ExitSelect(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            FrmFinaliza()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shared exit confirmation for the tray menu, BotaoFechar and Timer3_Tick, with No as the
    ''' default button. Resp is a String, so the MsgBoxResult arrives as its numeric text: "7" is
    ''' No. A No answer clears the stop flags and re-enables both timers, undoing a stop that
    ''' Timer3_Tick or PwBtFim_Click may have made. Yes hides the tray icon and closes the form.
    ''' </summary>
    Private Sub FrmFinaliza()
        Try
            Dim Resp As String
            Resp = MsgBox("Deseja encerrar o gerenciador de impressão ?" & Chr(13) & "Se este aplicativo for finalizado as impressões do Mister Chef.net neste computador serão paralizadas !", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gerenciador de Impressão")
            If Resp = "7" Then
                PararImpressao = False   'Seta para continuar imprimindo
                ParouImpressao = False
                Timer1.Enabled = True
                Timer2.Enabled = True
                Exit Sub
            Else
                NotifyIcon.Visible = False
                Me.Close()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try

    End Sub

    ''' <summary>
    ''' Folder creation comes before Compartilha so the share has a path to publish. Timer2 is
    ''' enabled last, so an exception in any earlier step leaves polling unstarted and shows the
    ''' message to the user.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PararImpressao = False   'Seta para continuar imprimindo
            ParouImpressao = False
            Me.Text = "Gerenciador de Impressão - Versão " & Config.ConfigTextoVersao

            ' The Erros and Pendencias subfolders sit beside the job files. The polling pass reads
            ' only the top level of C:\Ms\Spool, so files in these subfolders are not treated as
            ' new jobs.
            If Directory.Exists("C:\Ms\Spool") = False Then
                Directory.CreateDirectory("C:\Ms\Spool")
            End If
            If Directory.Exists("C:\Ms\Spool\Erros") = False Then
                Directory.CreateDirectory("C:\Ms\Spool\Erros")
            End If
            If Directory.Exists("C:\Ms\Spool\Pendencias") = False Then
                Directory.CreateDirectory("C:\Ms\Spool\Pendencias")
            End If
            ' Compartilha logs its own failures, so a machine where the share cannot be created
            ' still starts polling locally.
            Compartilha()
            ' txtOrigem is the origin name used by the test buttons when they build sample jobs
            ' and their file names.
            txtOrigem.Text = Environment.MachineName

            Timer2.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Scans C:\Ms\Spool\Erros for error reports and resends the matching jobs. It repeats its scan
    ''' until Cancelar_Thread becomes True, so it must run off the UI thread if the form is to stay
    ''' responsive.
    ''' </summary>
    Public Sub Verifica_Erro_Impressao()
        Dim objArquivo As IO.FileInfo
        Dim PDirectory As DirectoryInfo
        Dim Target As String

        PDirectory = New DirectoryInfo("C:\Ms\Spool\Erros\")

        Cancelar_Thread = False
        While True
            If Cancelar_Thread = True Then
                Exit Sub
            End If
            For Each objArquivo In PDirectory.GetFiles("*.txt")
                TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\Erros\" & objArquivo.Name)
                If Target = "7" Then
                    Try
                        objArquivo.Delete()
                        Kill("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\spool\Pendencias\" & objArquivo.Name)
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                    End Try
                Else
                    Try
                        ' The error report begins with the file name, so its line numbers do not
                        ' match a job's layout. The routing fields are therefore read from the
                        ' job's copy in the local Pendencias folder, which has the same name.
                        TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\pendencias\" & objArquivo.Name)
                        FileCopy("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\spool\Pendencias\" & objArquivo.Name, "\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\spool\" & objArquivo.Name)
                        objArquivo.Delete()
                        Kill("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\spool\Pendencias\" & objArquivo.Name)
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                    End Try
                    ' The report is deleted even if the resend above threw, so each error report
                    ' is consumed once.
                    Try
                        objArquivo.Delete()
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                    End Try
                End If
            Next
        End While

    End Sub

    ''' <summary>
    ''' One polling pass, run on the UI thread from Timer1_Tick or StiButton1. Steps in order:
    ''' honour the shutdown file and the stop flag, snapshot the spool folder into ListView1, print
    ''' or reroute each job, then resend this machine's parked jobs from Pendencias. Thread.Sleep
    ''' and IO1.Sleep calls inside the pass block the form while they run.
    ''' </summary>
    Private Sub Verifica_Tem_Impressao()
        ' Esta sub rotina verifica se tem impressão, se encontrar imprime
        Dim arquivo, Target As String

        Cancelar_Thread = False
        ' Runs before any per-job work, ahead of the Procura_Campo lookups that
        ' SubstituiCaracteres makes against the same Config.ConexaoMDB connection.
        ComCLS.ConfiguracaoIniBD(Config.ConexaoMDB)
        ' The presence of this file is a shutdown request. It is deleted before exiting so the
        ' next launch does not find it and quit again.
        If File.Exists("C:\Ms\Misterchefnet\GI_Finaliza.txt") Then
            File.Delete("C:\Ms\Misterchefnet\GI_Finaliza.txt")
            Me.Close()
            Application.Exit()
            End
        End If

        Dim objArquivo As IO.FileInfo
        Dim PDirectory As DirectoryInfo
        Dim obj As DirectoryInfo

        PDirectory = New DirectoryInfo("C:\Ms\Spool\")

        'Para! Pare de imprimir!
        If PararImpressao = True Then
            ParouImpressao = True
            Exit Sub
        End If

        ' Monta a Listview de Pendentes
        If Cancelar_Thread Then
            Exit Sub
        End If

        For Each obj In PDirectory.GetDirectories
        Next

        ' ListView1 is rebuilt from the top-level *.txt files on every pass. The loop below works
        ' from this snapshot by index, so files that arrive during the pass wait for the next one.
        ' Each item's text is the bare file name.
        ListView1.Items.Clear()
        For Each objArquivo In PDirectory.GetFiles("*.txt")
            Dim obj1 As ListViewItem
            obj1 = New ListViewItem(objArquivo.Name, 0)
            ListView1.Items.Add(obj1)
        Next
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            ' TextBox2 is the working buffer for the current job. Every Le_Linha and Altera_Linha
            ' call below reads from it, so it has to be reloaded from disk after each edit.
            TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
            ' A file that reads back empty is skipped without being deleted, so it is looked at
            ' again on every pass.
            If TextBox2.Text <> "" Then
                NotifyIcon.Icon = mSmileIcon2
                Try
                    ' Imprime_Arquivo receives the form, the IO1 port control, the status labels
                    ' and the buffer. A False result sends the job into the failure handling
                    ' below, and True leads to the Else branch further down that deletes the
                    ' printed file.
                    If Imprime_Arquivo(Me, IO1, Nothing, _
                    lbl_Porta, lbl_Origem, lbl_ModeloImpressora, _
                    lblRetorno, lblTipoRetorno, _
                    lblDestinoAuxiliar, lblPortaAuxiliar, lblModeloAuxiliar, _
                    TextBox2) = False Then
                        'Para! Pare de imprimir!
                        If PararImpressao = True Then
                            ParouImpressao = True
                            Exit Sub
                        End If
                        NotifyIcon.Icon = mSmileIcon3
                        Dim Contador, Limite, Destino As String
                        Contador = Le_Linha(TextBox2.Text, 11)
                        Limite = Le_Linha(TextBox2.Text, 12)
                        If Val(Contador) + 1 >= Val(Limite) Then
                            ' Verifica Se há um Destino Secundário para ser utilizado
                            '  Entra neste if se Destino Auxiliar está liberado, não houver erro de impressão e NÃo ter um Destino Secundário
                            If Le_Linha(TextBox2.Text, 5) = "1" Then
                                If Le_Linha(TextBox2.Text, 8) <> "-" Then
                                    ' Destino is the machine that failed. Each Altera_Linha writes
                                    ' through \\Destino\Spool and the buffer is then reread from
                                    ' the local C:\Ms\Spool. This keeps them in step only because
                                    ' that share is this machine's published spool folder.
                                    Destino = NomeMaquina(Le_Linha(TextBox2.Text, 2))
                                    ' The counter goes back to 0 so the secondary destination gets
                                    ' a full set of attempts.
                                    Altera_Linha(TextBox2.Text, "0", 11, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    ' Troca os Modelos com se bobo ?
                                    If Le_Linha(TextBox2.Text, 4) <> Le_Linha(TextBox2.Text, 10) Then
                                        TextBox2.Text = SubstituiCaracteres(TextBox2.Text, Le_Linha(TextBox2.Text, 4), Le_Linha(TextBox2.Text, 10))
                                    End If
                                    Altera_Linha(TextBox2.Text, Le_Linha(TextBox2.Text, 8), 2, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, Le_Linha(TextBox2.Text, 9), 3, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, Le_Linha(TextBox2.Text, 10), 4, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, Le_Linha(TextBox2.Text, 15), 14, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, "-", 8, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, "-", 9, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, "-", 10, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, "0", 6, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Altera_Linha(TextBox2.Text, "0", 15, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                    Try
                                        ' If the promoted destination is this same machine
                                        ' (compared case-insensitively), nothing is copied. The
                                        ' rewritten file stays in the local spool with a reset
                                        ' counter and is retried on the next pass.
                                        If UCase(Le_Linha(TextBox2.Text, 2)) <> UCase(Destino) Then
                                            ' Implementacao para NF-e
                                            Dim NF As String
                                            NF = Le_Linha(TextBox2.Text, 16)
                                            If NF.StartsWith("***EXTRATO_VENDA") Or NF.StartsWith("***EXTRATO_CANCELAMENTO") Then
                                                Dim objCF As ClassesMisterChefNet.CupomFiscalSAT
                                                Dim extratovenda() As String = NF.Split("|"c)
                                                Dim extratovendaRede As String
                                                objCF = New ClassesMisterChefNet.CupomFiscalSAT(ComCLS)

                                                extratovendaRede = extratovenda(0) & "|\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\Spool\Temp\" & System.IO.Path.GetFileName(extratovenda(1))
                                                If (NF.StartsWith("***EXTRATO_VENDA")) Then
                                                    extratovendaRede = extratovendaRede & "|" & extratovenda(2) & "|" & extratovenda(3)
                                                Else
                                                    extratovendaRede = extratovendaRede & "|" & extratovenda(2)
                                                End If

                                                Altera_Linha(TextBox2.Text, extratovendaRede, 16, "\\" & Destino & "\Spool\" & ListView1.Items(i).Text)
                                                TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                                ' The print file is generated from the original path
                                                ' extratovenda(1), not the rewritten one, with the
                                                ' new destination's name. Convert.ToBoolean accepts
                                                ' only True/False text, so any other third field
                                                ' throws and ends up in the Catch below.
                                                objCF.GerarArquivoImpressao(extratovenda(1), NF.StartsWith("***EXTRATO_VENDA") And Convert.ToBoolean(extratovenda(2)), NF.StartsWith("***EXTRATO_CANCELAMENTO"), NomeMaquina(Le_Linha(TextBox2.Text, 2)), False)
                                            End If
                                            ' Hands the rewritten job to the new destination's
                                            ' spool share. The local file is removed afterwards by
                                            ' the Kill that follows this block.
                                            FileCopy("\\" & Destino & "\Spool\" & ListView1.Items(i).Text, "\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\Spool\" & ListView1.Items(i).Text)
                                        Else
                                            ' Aqui eu teria que confirmar que o destino é o proprio computador !
                                            GoTo Proximo
                                        End If
                                    Catch ex As Exception
                                        ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                                        'se quiser grava erro, não mantrem arquivo 
                                        If GravaErro = True Then
                                            Dim Cabec As String = ListView1.Items(i).Text & vbNewLine
                                            Cabec = Cabec & Le_Linha(TextBox2.Text, 2) & vbNewLine
                                            Cabec = Cabec & Le_Linha(TextBox2.Text, 3) & vbNewLine
                                            Cabec = Cabec & Le_Linha(TextBox2.Text, 4) & vbNewLine
                                            Cabec = Cabec + "Destino Secundário não encontrado" + vbNewLine
                                            Cabec = Cabec + "999"
                                            ' The report goes to the origin's Erros share first.
                                            ' Only if Grava_Arquivo_Texto returns False is a copy
                                            ' kept in the local Erros folder.
                                            If Grava_Arquivo_Texto("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\Spool\Erros\" & ListView1.Items(i).Text, Cabec) Then
                                            Else
                                                Grava_Arquivo_Texto("C:\Ms\Spool\Erros\" & ListView1.Items(i).Text, Cabec)
                                            End If
                                        End If
                                        Dim msg As String
                                        msg = ex.Message
                                        ' The last argument marks the ListView2 entry as a failure
                                        ' (1). The success path passes 0.
                                        Adiciona_Lista_Impressos(Me.ListView2, ListView1.Items(i).Text, Now(), lbl_Origem.Text, 1)

                                    End Try
                                Else
                                    Try
                                        ' No secondary destination is set, so a job that has used
                                        ' up its attempts is discarded. A failed delete is logged
                                        ' and the job is left for the next pass.
                                        Kill("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                        GoTo Proximo
                                    Catch ex As Exception
                                        ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                                        'Pronto para não acontecer nada
                                        GoTo Proximo
                                    End Try
                                End If

                            End If
                            Kill("C:\Ms\Spool\" & ListView1.Items(i).Text)
                            GoTo Proximo
                        Else
                            ' Below the limit: the raised counter is written back into the job
                            ' through the destination's share. Counter "1" becomes 2.
                            If Altera_Linha(TextBox2.Text, Val(Contador) + 1, 11, "\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\Spool\" & ListView1.Items(i).Text) = "" Then
                            End If
                            'Grava o erro na impressora de origem
                            If GravaErro = True Then
                                Dim Cabec As String = ListView1.Items(i).Text & vbNewLine
                                Cabec = Cabec & Le_Linha(TextBox2.Text, 2) & vbNewLine
                                Cabec = Cabec & Le_Linha(TextBox2.Text, 3) & vbNewLine
                                Cabec = Cabec & Le_Linha(TextBox2.Text, 4) & vbNewLine
                                Cabec = Cabec + Mensagem + vbNewLine
                                Cabec = Cabec + "999"
                                Grava_Arquivo_Texto("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\Spool\Erros\" & ListView1.Items(i).Text, Cabec)
                            End If

                            Try
                                ' Parks the job in the origin's Pendencias share. The origin's own
                                ' pass over Pendencias, at the end of this method, copies it back
                                ' here for another attempt, and this is how the counter's
                                ' increments build up toward the limit.
                                System.IO.File.Move("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\Spool\" & ListView1.Items(i).Text, "\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\Spool\Pendencias\" & ListView1.Items(i).Text)
                            Catch ex As Exception
                                ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                                ' Parabéns isso aqui significa que a impressora não existe mais
                                ' Só Acontecerá este problema quando for para o trabalho de impressão um servidor que não existe mais
                                Try
                                    Kill("C:\Ms\Spool\" & ListView1.Items(i).Text)
                                Catch ex2 As Exception
                                    ComCLS.cErro.GravaLogErro(ex2, Me, ex2.ToString, False)
                                End Try
                            End Try
                            ' Para não ler um serviço de impresão varias vezes,
                            ' Após colocar o trabalho de impressão na pendência originária como erro, este deve se 
                            ' Apagado da impressora destino
                            Adiciona_Lista_Impressos(Me.ListView2, ListView1.Items(i).Text, Now(), lbl_Origem.Text, 1)
                            IO1.Sleep(200)
                            GoTo Proximo
                        End If
                    Else
                        ' Success path: idle icon, short pause, delete the printed file, and
                        ' record it in ListView2 with status 0. If the delete fails, the file
                        ' stays in the spool and is printed again on the next pass.
                        NotifyIcon.Icon = mSmileIcon
                        Me.IO1.Sleep(200)

                        Try
                            Kill("C:\Ms\Spool\" & ListView1.Items(i).Text)
                        Catch ex As Exception
                            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                        End Try
                        Adiciona_Lista_Impressos(Me.ListView2, ListView1.Items(i).Text, Now(), lbl_Origem.Text, 0)
                    End If
                Catch ex As Exception
                    ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                    Dim msg As String
                    msg = ex.Message
                End Try
            End If
' Every job branch arrives here. When the ini key "Espera Impressao" is "1" (its default), a
' 2-second pause follows each job while at least 5 items remain counting from the current one.
' With 7 jobs, indexes 0, 1 and 2 (7-2 = 5) pause and the last four do not.
Proximo:
            NotifyIcon.Icon = mSmileIcon
            If Config.LeDadoArquivoIni("Gerenciador Impressao", "Espera Impressao", "1", "C:\Ms\MisterChefNet\misterchefnet.ini") = "1" Then
                If Util.Conversoes.Converters.CDblMister(ListView1.Items.Count) - i >= 5 Then
                    Thread.Sleep(2000)
                End If
            End If
        Next i

        ' Pega trabalhos de impressão pendentes e tenta reimpressir
        Dim objArquivo2 As IO.FileInfo
        Dim PDirectory2 As DirectoryInfo

        PDirectory2 = New DirectoryInfo("C:\Ms\Spool\Pendencias\")
        For Each objArquivo2 In PDirectory2.GetFiles("*.txt")
            TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\Pendencias\" & objArquivo2.Name)
            If Target = "7" Then
                Try
                    objArquivo2.Delete()
                    Kill("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\spool\Pendencias\" & objArquivo2.Name)
                Catch ex As Exception
                    ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                End Try
            Else
                Try
                    TextBox2.Text = Le_Arquivo_Texto("C:\Ms\Spool\pendencias\" & objArquivo2.Name)
                    FileCopy("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\spool\Pendencias\" & objArquivo2.Name, "\\" & NomeMaquina(Le_Linha(TextBox2.Text, 2)) & "\spool\" & objArquivo2.Name)
                    objArquivo2.Delete()
                    Kill("\\" & NomeMaquina(Le_Linha(TextBox2.Text, 1)) & "\spool\Pendencias\" & objArquivo2.Name)
                Catch ex As Exception
                    ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                End Try
                Try
                    objArquivo2.Delete()
                Catch ex As Exception
                    ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
                End Try
            End If
        Next
        Try
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Checks a machine name read from a job before it is placed into a UNC path. It rejects empty
    ''' text, any character invalid in a file name (on Windows this set includes both slashes, so a
    ''' name cannot add path segments), and names made only of dots. "CAIXA" passes, "..\x" fails on
    ''' the backslash, and ".." fails the dot check. The ArgumentException it throws is caught by
    ''' the Try around each caller.
    ''' </summary>
    Private Function NomeMaquina(ByVal nome As String) As String
        If String.IsNullOrEmpty(nome) OrElse nome.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse nome.Trim("."c).Length = 0 Then
            Throw New ArgumentException("Nome de computador inválido no arquivo de impressão: " & nome)
        End If
        Return nome
    End Function

    ''' <summary>
    ''' Manual test: opens IO1 on the port last shown in lbl_Porta. Button2 closes it and ignores
    ''' any error.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim resp As Boolean
        resp = IO1.Open(lbl_Porta.Text, "")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            IO1.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns "" when the port looks ready, otherwise a message. For COM ports the status is
    ''' polled every 100 ms. A check that fails raises ContTentativa and jumps to TentaNov to poll
    ''' again. The loop ends on -1, after more than 50 failed checks (about 5 seconds), or when the
    ''' final RECVMECH test passes. -1 is tested first because it has every bit set and would pass
    ''' every bit test.
    ''' </summary>
    Private Function Verifica_Status_Porta(ByVal Porta As String) As String
        Dim TERMICA, MODEMSTATUSLINES, FALTAPAPEL, OFFLINE, DESLIGADA, PAPELMECH, THERMAL, RECVLATCHED As Object
        Dim statusPorta As Long
        Dim DISPONIVEL As Object = 65536 'Ta Disponivel
        Dim SEMPAPEL As Object = 131072 ' Ta sem Papel
        Dim BAIXOPAPEL As Object = 262144 ' Pouco Papel
        Dim RECVMECH As Object = 524288 ' Mecanismo de Papel Ok
        TERMICA = 1
        MODEMSTATUSLINES = 2
        FALTAPAPEL = 4
        OFFLINE = 8
        DESLIGADA = 16
        PAPELMECH = 32
        THERMAL = 64
        RECVLATCHED = 128

        If InStr(UCase(Porta), "COM") > 0 Then
            Dim ContTentativa As Short
            ContTentativa = 0
            Do
                statusPorta = IO1.SerialStatus
                If statusPorta = -1 Then
                    Verifica_Status_Porta = "Problemas ao abrir a porta."
                    Exit Do
                Else
                    If statusPorta And DISPONIVEL Then
                        Verifica_Status_Porta = ""
                    Else
                        If ContTentativa > 50 Then
                            Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                            Exit Do
                        Else
                            ContTentativa = ContTentativa + 1
                            IO1.Sleep(100)
                            GoTo TentaNov
                        End If

                    End If
                    If statusPorta And SEMPAPEL Then
                        Verifica_Status_Porta = ""
                    Else
                        If ContTentativa > 50 Then
                            Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                            Exit Do
                        Else
                            ContTentativa = ContTentativa + 1
                            IO1.Sleep(100)
                            GoTo TentaNov
                        End If
                    End If
                    If statusPorta And BAIXOPAPEL Then
                        If ContTentativa > 50 Then
                            Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                            Exit Do
                        Else
                            ContTentativa = ContTentativa + 1
                            IO1.Sleep(100)
                            GoTo TentaNov
                        End If
                    Else
                        Verifica_Status_Porta = ""
                        If statusPorta And RECVMECH Then
                            Verifica_Status_Porta = ""
                            Exit Do
                        Else
                            If ContTentativa > 50 Then
                                Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                                Exit Do
                            Else
                                ContTentativa = ContTentativa + 1
                                IO1.Sleep(100)
                                GoTo TentaNov
                            End If
                        End If
                    End If
TentaNov:
                End If
            Loop

        Else
            ' Parallel ports are read once, without retry. The bit tests are ordered: OFFLINE
            ' first, then RECVLATCHED must be set, then FALTAPAPEL, then DESLIGADA. For example,
            ' 136 (128+8) reports off line, 132 (128+4) reports "Falta de papel.", 128 alone gives
            ' "", and 0 fails on RECVLATCHED.
            statusPorta = IO1.ParallelStatus()
            If statusPorta = -1 Then
                Verifica_Status_Porta = "Problemas ao abrir a porta."
                Exit Function
            Else
                Verifica_Status_Porta = ""
                If statusPorta And OFFLINE Then
                    Verifica_Status_Porta = "Problemas de comunicação impressora em off line ou desligada."
                    Exit Function
                Else
                    Verifica_Status_Porta = ""
                    If statusPorta And RECVLATCHED Then
                        Verifica_Status_Porta = ""
                    Else
                        Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                        Exit Function
                    End If
                    If statusPorta And FALTAPAPEL Then
                        Verifica_Status_Porta = "Falta de papel."
                    Else
                        Verifica_Status_Porta = ""
                        If statusPorta And DESLIGADA Then
                            Verifica_Status_Porta = "Problemas de comunicação impressora em off line ou desligada."
                        Else
                            Verifica_Status_Porta = ""
                        End If
                    End If
                End If
            End If

        End If

    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim numero As String
        Dim i As Short
        numero = Gerar_Numero_Controle_Impresso(txtOrigem.Text)
        lbl_Porta.Text = "LPT1"
        TextBox2.Text = ""
        TextBox2.Text = TextBox2.Text & txtOrigem.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & txtDestino.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & lbl_Porta.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & "MECAF TERMICA" & vbNewLine
        TextBox2.Text = TextBox2.Text & "1" & vbNewLine
        TextBox2.Text = TextBox2.Text & "Tela" & vbNewLine
        TextBox2.Text = TextBox2.Text & txtOrigem.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & lbl_Porta.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & "MECAF TERMICA" & vbNewLine
        TextBox2.Text = TextBox2.Text & "Arquivo: Teste" & numero & vbNewLine
        ' Each body line carries the same escape prefix in front of its text.
        For i = 1 To 5
            Dim i2 As String
            i2 = (Chr(27) & "B" & "LINHA " & i)
            TextBox2.Text = TextBox2.Text & i2 & vbNewLine
        Next
        TextBox2.Text = TextBox2.Text & Chr(16) & vbNewLine
        TextBox2.Text = TextBox2.Text & "99803" & vbNewLine
        TextBox2.Text = TextBox2.Text & "999"
        Grava_Arquivo_Texto("\\" & txtDestino.Text & "\Spool\" & txtOrigem.Text & numero & ".txt", TextBox2.Text)
    End Sub

    ''' <summary>
    ''' Disabling the timer first keeps a tick from starting a second pass while this one is still
    ''' running, for instance while a message box inside the pass processes messages. Finally
    ''' re-enables it even after an exception, so polling continues.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False

            Verifica_Tem_Impressao()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Creates the disk share (Win32_Share type 0) named Spool over C:\Ms\Spool. Every
    ''' \\machine\Spool path used in the polling pass and by the test buttons depends on this share
    ''' name.
    ''' </summary>
    Sub Compartilha()
        Dim objWMIService As ManagementPath
        Dim objMethodClass As ManagementClass
        Dim objParameter, objRet As ManagementBaseObject
        ' Windows answers a share it cannot create with a return code, which is not read; where WMI
        ' itself fails (Mono has none) the failure is logged and the spooler starts all the same
        Try

        objWMIService = New ManagementPath("Win32_Share")

        objMethodClass = New ManagementClass(Nothing, objWMIService, Nothing)

        objParameter = objMethodClass.GetMethodParameters("Create")
        objParameter.Item("Path") = "C:\Ms\Spool"
        objParameter.Item("Name") = "Spool"
        objParameter.Item("Type") = 0
        objParameter.Item("MaximumAllowed") = Nothing
        objParameter.Item("Description") = Nothing

        ' The WMI parameter and result objects are disposed right after the call, before the class
        ' object itself.
        objRet = objMethodClass.InvokeMethod("Create", objParameter, Nothing)
        objParameter.Dispose()
        objParameter = Nothing

        objRet.Dispose()
        objRet = Nothing

        objMethodClass.Dispose()
        objMethodClass = Nothing

        objWMIService = Nothing

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Manual restart of polling, for example after a stop request has disabled Timer1.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Timer1.Enabled = True
    End Sub

    Private Sub IO1_IOQueueEvent(ByVal sender As System.Object, ByVal e As AxIOLib._DIOEvents_IOQueueEventEvent)
        ' Ocorre apos cada caractere é enviado, util para ver se o arduino divisol foi iniciaizado corretamente
        Dim e2 As String = "ss"

    End Sub

    Private Sub IO1_IOStatusEvent(ByVal sender As System.Object, ByVal e As AxIOLib._DIOEvents_IOStatusEventEvent)
        ' OCORRE APÓS O STATUS DA PORTA SER CHECADO 
        Dim e2 As String = "ss"
    End Sub

    Private Sub IO1_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub IO1_IOCompleteEvent(ByVal sender As System.Object, ByVal e As AxIOLib._DIOEvents_IOCompleteEventEvent)
        'OCORRE APOS IO.WRITE ou IO.CLOSE
        Dim e2 As String = "ss"
    End Sub

    Private Sub IO1_IOPeriodicEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim e2 As String = "ss"

    End Sub

    ''' <summary>
    ''' Opens IO1 on a network endpoint. The mode string is "server reconnect" when CheckBox1 is
    ''' checked and "client reconnect" otherwise.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim x As Short
        If CheckBox1.CheckState = CheckState.Checked Then
            x = IO1.Open("192.168.0.101:9092", "server reconnect")
        Else
            x = IO1.Open("192.168.0.101:9092", "client reconnect")
        End If
    End Sub

    ''' <summary>
    ''' One-shot starter: it turns itself off and hands over to Timer1. Load and every "No" answer
    ''' to the exit question enable it to start or resume polling.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stop-then-ask exit: raises the stop request, turns all three timers off, waits on
    ''' ParouImpressao for up to 1001 checks, then asks for confirmation. A No answer clears both
    ''' flags and resumes polling through Timer1 and Timer2.
    ''' </summary>
    Private Sub PwBtFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim X, Y As String
        Dim Contador As Integer
        PararImpressao = True   'Seta para NÃO continuar imprimindo
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        'Aguarda Parar Impressão !

        For Contador = 0 To 1000
            If ParouImpressao = True Then
                Exit For
            End If
        Next
        X = MsgBox("Deseja encerrar o gerenciador de impressão ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gerenciador de Impressão")
        If X = "7" Then
            PararImpressao = False   'Seta para continuar imprimindo
            ParouImpressao = False
            Timer1.Enabled = True
            Timer2.Enabled = True
            Exit Sub
        Else
            Try
                ' Set NotifyIcon.Visible to false just like you did for MainForm, for cleaning purposes.
                Me.NotifyIcon.Visible = False
                ' Hiding before Close keeps the window from showing while it is being closed.
                Me.Hide()
                Me.Close()
            Catch ex As Exception
                ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
            End Try
        End If

    End Sub

    Private Sub lblTipoRetorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTipoRetorno.Click
    End Sub


    ''' <summary>
    ''' Sends the form to the tray. It comes back through the Exibir menu item, which restores
    ''' WindowState.
    ''' </summary>
    Private Sub PowerButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()
    End Sub

    Private Sub PowerButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
            MsgBox("Erro ao iniciar os trabalhos de impressão: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets only the stop flag and leaves the timers running, so each later pass returns at its
    ''' stop check and sets ParouImpressao.
    ''' </summary>
    Private Sub cmdSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PararImpressao = True   'Seta para NÃO continuar imprimindo
        Try

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs on every close path, including FrmFinaliza and the GI_Finaliza shutdown, so the tray
    ''' icon is removed with the form.
    ''' </summary>
    Private Sub Frm_Principal_Impressao_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Set NotifyIcon.Visible to false just like you did for MainForm, for cleaning purposes.
            Me.NotifyIcon.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Test job laid out as a full printed form. Every body line starts with the same
    ''' three-character prefix, and the j loops emit blank lines so the labelled text lands on fixed
    ''' line positions. For example, For j = 26 To 41 emits 16 blank lines. The trailer uses "99800"
    ''' in place of the "99803" used by Button4.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim numero As String
        numero = Gerar_Numero_Controle_Impresso(txtOrigem.Text)
        lbl_Porta.Text = "LPT1"
        TextBox2.Text = ""
        Dim Altura As Object
        Dim j As Short
        TextBox2.Text = TextBox2.Text & txtOrigem.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & txtDestino.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & lbl_Porta.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & "MECAF TERMICA" & vbNewLine
        TextBox2.Text = TextBox2.Text & "1" & vbNewLine
        TextBox2.Text = TextBox2.Text & "Tela" & vbNewLine
        TextBox2.Text = TextBox2.Text & txtOrigem.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & lbl_Porta.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & "MECAF TERMICA" & vbNewLine
        Altura = 86  ' 5 polegadas
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "                                                                                      X" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRESTACAO DE SERVICOS                   CFOP          INSCRICAO ESTADUAL" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "DESTINATARIO XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX      00.000.000/0000-00 XXXXX       03/04/2005" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "ENDERECO XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX   BAIRRO  XXXXXXXXXXXXXXXXX      00000-000          16:00:00" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "MUNICIPIO XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX     00-0000-0000 XXXXXXXXXXXX   SP    ISCRICAO ESTADUAL" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "     PD200001/A   01/06/2005      99.999,99      PD200001/B   01/06/2005    99.999,99     PD200001/C    01/06/2005     99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "     PD200001/D   01/06/2005      99.999,99      PD200001/E   01/06/2005    99.999,99     PD200001/F    01/06/2005     99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "ENDERECO COBRANCA XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX" & vbNewLine
        For j = 26 To 41
            TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        Next
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 1 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 2 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 3 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 4 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 5 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 6 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 7 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 8 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 9 XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "PRODUTO 10XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX CM 02798             UN  12345   99.999,99       99.999,99" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "TOTALIZADORES ISS" & vbNewLine
        For j = 54 To 60
            TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        Next
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "SEDEX" & vbNewLine
        For j = 62 To 66
            TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        Next
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 67" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 68" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 69" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 70" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 71" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 72" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 73" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 74" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 75" & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "Dados 76" & vbNewLine
        For j = 77 To 79
            TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        Next
        TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & "                                                                                                                    1234567" & vbNewLine
        For j = 81 To 88
            TextBox2.Text = TextBox2.Text & Chr(27) & "0" & Chr(15) & " " & vbNewLine
        Next

        TextBox2.Text = TextBox2.Text & "99800" & vbNewLine
        TextBox2.Text = TextBox2.Text & "999"
        '99800  (Normal) 29 × 33
        '99809  (Condensado) 42 × 33
        '99801  (Expandido) 14 × 16
        '99802 (Condensado e Expandido) 35 × 16
        Grava_Arquivo_Texto("\\" & txtDestino.Text & "\Spool\" & txtOrigem.Text & numero & ".txt", TextBox2.Text)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim numero As String
        numero = Gerar_Numero_Controle_Impresso(txtOrigem.Text)
        lbl_Porta.Text = "COM1"
        Dim Altura As Object
        Dim j As Short
        TextBox2.Text = ""
        TextBox2.Text = TextBox2.Text & txtOrigem.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & txtOrigem.Text & vbNewLine
        TextBox2.Text = TextBox2.Text & "D-Link LPT port" & vbNewLine
        TextBox2.Text = TextBox2.Text & "MECAF TERMICA" & vbNewLine
        TextBox2.Text = TextBox2.Text & "1" & vbNewLine
        TextBox2.Text = TextBox2.Text & "Tela" & vbNewLine
        TextBox2.Text = TextBox2.Text & "TREINAMENTO" & vbNewLine
        TextBox2.Text = TextBox2.Text & "COM1" & vbNewLine
        TextBox2.Text = TextBox2.Text & "CITIZEN" & vbNewLine
        TextBox2.Text = TextBox2.Text & "0" & vbNewLine
        TextBox2.Text = TextBox2.Text & "3" & vbNewLine
        Altura = 86  ' 5 polegadas
        TextBox2.Text = TextBox2.Text & Chr(27) & "B" & "Teste 66" & j & vbNewLine
        TextBox2.Text = TextBox2.Text & Chr(27) & "A" & "Teste 65" & j & vbNewLine
        TextBox2.Text = TextBox2.Text & "99803" & vbNewLine
        TextBox2.Text = TextBox2.Text & "999"


        '99800  (Normal) 29 × 33
        '99809  (Condensado) 42 × 33
        '99801  (Expandido) 14 × 16
        '99802 (Condensado e Expandido) 35 × 16
        Grava_Arquivo_Texto("\\" & txtOrigem.Text & "\Spool\" & txtOrigem.Text & numero & ".txt", TextBox2.Text)

    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Translates a job's model-specific control strings from one printer model to another. The
    ''' Normal and Expandido strings of both models are looked up through Procura_Campo, keyed by
    ''' the model name passed through Formata_Texto_Dados. Expandido is replaced first, so the
    ''' Normal replacement also scans the newly inserted Expandido strings.
    ''' </summary>
    Private Function SubstituiCaracteres(ByVal Texto As String, ByVal ModeloOriginal As String, ByVal ModeloNovo As String) As String
        Try
            Dim NormalOriginal, ExpandidoOriginal, NormalNovo, ExpandidoNovo As String
            NormalOriginal = Procura_Campo(Config.ConexaoMDB, "ImpressoraCaracteres " & Formata_Texto_Dados(ModeloOriginal), "Normal")
            ExpandidoOriginal = Procura_Campo(Config.ConexaoMDB, "ImpressoraCaracteres " & Formata_Texto_Dados(ModeloOriginal), "Expandido")
            NormalNovo = Procura_Campo(Config.ConexaoMDB, "ImpressoraCaracteres " & Formata_Texto_Dados(ModeloNovo), "Normal")
            ExpandidoNovo = Procura_Campo(Config.ConexaoMDB, "ImpressoraCaracteres " & Formata_Texto_Dados(ModeloNovo), "Expandido")
            Texto = Texto.Replace(ExpandidoOriginal, ExpandidoNovo)
            Texto = Texto.Replace(NormalOriginal, NormalNovo)

            Return Texto
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
            SubstituiCaracteres = Texto
            MsgBox("Erro: " + ex.Message, vbCritical + vbOKOnly, Config.paf_nome)
        End Try

    End Function

    Private Sub AxIO1_IOStatusEvent(ByVal sender As System.Object, ByVal e As AxIOLib._DIOEvents_IOStatusEventEvent) Handles IO1.IOStatusEvent
    End Sub

    ''' <summary>
    ''' Automatic exit route: stop request, all timers off, a short wait on ParouImpressao, then the
    ''' shared FrmFinaliza confirmation. A No answer resumes polling through Timer1 and Timer2.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim Contador As Integer
        PararImpressao = True   'Seta para NÃO continuar imprimindo
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        'Aguarda Parar Impressão !

        For Contador = 0 To 1000
            If ParouImpressao = True Then
                Exit For
            End If
        Next
        FrmFinaliza()
    End Sub

    Private Sub BotaoFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoFechar.Click
        Try
            FrmFinaliza()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a polling pass at once, outside Timer1's schedule. Errors are logged and Timer1 is not
    ''' touched.
    ''' </summary>
    Private Sub StiButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiButton1.Click
        Try
            Verifica_Tem_Impressao()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try

    End Sub

    ''' <summary>
    ''' Hides first, then minimizes, leaving only the tray icon. ShowFormSelect undoes both.
    ''' </summary>
    Private Sub BotaoMinizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimizar.Click
        Try
            Me.Hide()
            Me.WindowState = FormWindowState.Minimized
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub

    ''' <summary>
    ''' One-shot guard that makes the Paint handler hide the form only on its first paint, so a
    ''' later Show from the tray menu is not undone.
    ''' </summary>
    Dim arzHide As Boolean = False

    ''' <summary>
    ''' Hides the form on its first paint, so the application starts with only the tray icon
    ''' visible.
    ''' </summary>
    Private Sub Frm_Principal_Impressao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If Not arzHide Then
                arzHide = True
                ' CRIADO PARA NÃO SALVAR MSG E REFLEXO NA TELA
                Me.Visible = False
                Me.WindowState = FormWindowState.Minimized
                Me.Hide()
                Me.Opacity = 100
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, False)
        End Try
    End Sub
End Class
