' Sends a point-of-sale register's data to remote servers in one of two modes, and the mode
' depends on whether a marker text file exists. With the marker file, the form builds daily and
' weekly sales XML documents from the local database and sends them through ClassesInternet. Each
' sent period is recorded in the [Caixa XML Enviado] table, so the next run resumes after the last
' recorded date. Without the marker file, it first downloads re-send requests and re-queues the
' requested closing archives into the Pendentes folder. It then uploads every archive in Pendentes
' to the main FTP folder and to the optional mirror folders. The constructor takes an instance
' lock, Load checks the license and arms Timer1, and the single timer tick runs the chosen path,
' which ends the process with End.
Imports System.IO
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Configuracoes.Config
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports Util.FileIO
Imports Util.Conversoes.Converters
Imports Util.File

''' <summary>
''' The fields below are shared by the daily and weekly XML builders so that one DataSet can pass
''' between them. The helper functions add rows to that DataSet by table index, so the order in
''' which its tables are added and removed matters.
''' </summary>
Public Class Frm_Envia_Caixas

    ''' <summary>
    ''' Single ClassesInternet helper used for every FTP download, FTP upload, upload check and XML
    ''' send in this form.
    ''' </summary>
    Dim OpenInternet As New ClassesInternet
    ''' <summary>
    ''' Set to True by CaixaTextoDayXML once it has put its table into ds. CaixaTextoWeeklyXML
    ''' checks it and removes that table first, so its own two tables land at indexes 0 and 1.
    ''' </summary>
    Dim dtDelete As Boolean = False

    ''' <summary>
    ''' DataSet named "Sales", created in CaixaTextoDayXML and reused by the weekly run.
    ''' ColunaValorADD and ColunaValorADD1 write to Tables(0) and ColunaValorADD2 writes to
    ''' Tables(1).
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable
    ''' <summary>
    ''' Weekly tables: the summary holds one row per week and the detail holds one row per day of
    ''' that week. Both are rebuilt on every weekly run.
    ''' </summary>
    Dim dtReportSummary As DataTable
    Dim dtSalesDetail As DataTable
    ''' <summary>
    ''' Marker file whose presence selects the XML mode in LoadFRM and Timer1_Tick. Both XML
    ''' builders declare a local variable with the same name, so inside them this field is reached
    ''' only as Me.ArquivoXML.
    ''' </summary>
    Dim ArquivoXML As String = "C:\Ms\Sellerionet\Envioxml.txt"

    ''' <summary>
    ''' Takes the instance lock before the form is shown, so two copies cannot send the same files
    ''' at the same time.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim NomeAplicativo As String

        ' Path passed to Tranca as the lock for this program. IDX is passed along to Tranca as
        ' well.
        NomeAplicativo = "c:\ms\sellerionet\EnviaCaixasNet.txt"

        Dim IDX As Integer = 0

        ' When Tranca returns False, the user is told another instance is running and End stops
        ' the process immediately, before Load runs.
        If Tranca(NomeAplicativo, IDX) = False Then

            MsgBox("Outra instância do aplicativo [EnviaCaixasNet] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)

            End
        End If

    End Sub

    ''' <summary>
    ''' Any exception from LoadFRM is discarded here. LoadFRM shows and logs its own errors in its
    ''' Catch block.
    ''' </summary>
    Private Sub Frm_Envia_Caixas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            LoadFRM()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Checks the license and configuration, then starts Timer1 only when there is somewhere to
    ''' send data. Every failing check ends the process with End, so the returned Boolean is only
    ''' reached on success or after a logged exception.
    ''' </summary>
    Private Function LoadFRM() As Boolean

        LoadFRM = False

        Try

            Dim s As String

            Dim clsS As New ClasseSegurancaInterna

            ' VerificaSeguranca returns text with three meanings. Empty means no license file,
            ' text starting with "Erro" is an error message to display, and anything else is
            ' license data passed to leSeguranca.
            s = clsS.VerificaSeguranca

            If s = "" Then

                MsgBox("Arquivo de Licença nao encontrado !", MsgBoxStyle.Critical, "Licenca")

                ' End follows Application.Exit because End terminates the process at once. Without
                ' it, execution would continue into the rest of this method.
                Application.Exit()

                End

            Else

                If Mid(s, 1, 4) = "Erro" Then

                    MsgBox(s, MsgBoxStyle.Critical, "Licenca")

                    Application.Exit()

                    End

                Else

                    ' When either leSeguranca or the ConfiguracaoMrCHEF setup call returns False,
                    ' the process ends without a message from this method.
                    If leSeguranca(s, Me) = False Then

                        End

                    End If
                    If ComCLS.ConfiguracaoMrCHEF(False, False) = False Then

                        End

                    End If

                    ' Timer1 is armed in XML mode (the marker file exists) or in closing-upload
                    ' mode (a remote site folder is licensed). Without either there is no
                    ' destination, so the user is warned and the process ends.
                    If File.Exists(ArquivoXML) Then

                        ' The progress bar is reset before the timer fires, so the bar starts
                        ' empty for whichever path runs.
                        pbar.Value = 0

                        Timer1.Enabled = True

                    Else

                        If Licenca_DiretorioSite <> "" Then

                            pbar.Value = 0

                            Timer1.Enabled = True

                        Else

                            MsgBox("Não foi encontrada a licença para envio de arquivos !", MsgBoxStyle.Exclamation, Config.paf_nome)

                            End

                        End If
                    End If

                End If

            End If

            LoadFRM = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this handler rather than into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            ' The timer is switched off first so that this body runs once per process. The long
            ' uploads call Application.DoEvents, which could otherwise let another tick start the
            ' same work again.
            Timer1.Enabled = False

            ' The marker file is checked again at tick time and decides the mode. XML mode sends
            ' the daily and then the weekly reports, and the weekly builder ends the process when
            ' it finishes.
            If File.Exists(ArquivoXML) Then

                CaixaTextoDayXML()

                CaixaTextoWeeklyXML()

            Else

                ' Requests run first because VerificaSolicitacaoMDB copies the requested archives
                ' into Pendentes. EnviaArquivoMDB then uploads that folder in the same pass.
                ' EnviaArquivoMDB still runs when the request check returns False.
                VerificaSolicitacaoMDB()

                EnviaArquivoMDB()

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Handles re-send requests. Each request is a LJ*.txt file downloaded from the remote folder
    ''' for this store and register, and its text is a closing counter. The counter is looked up
    ''' locally, turned into the archive file name, and that archive is copied into Pendentes for
    ''' upload. The request file is then moved to Enviados\Solicitacao. Returns True only when every
    ''' request file has been looked at without a database failure or exception.
    ''' </summary>
    Private Function VerificaSolicitacaoMDB() As Boolean

        Dim clsFTP As New ClassesSelleRioNet.FTP
        ' ParametroFTP is called before Dominio, Usuario, Senha and Porta are read below, so the
        ' download uses the configured FTP account.
        clsFTP.ParametroFTP()

        VerificaSolicitacaoMDB = False

        Try

            OpenInternet.CriarCaminhoImportacao("c:\ms\sellerionet\PDV\")

            Dim DiretorioOrigem, DiretorioDestino, DiretorioOrigemPendente, DiretorioSolicitação As String

            Dim dir As DirectoryInfo
            Dim ArquivoTxt As FileInfo

            Dim ArquivoOrigem, ArquivoAlterado As String

            Dim IDX As Integer

            DiretorioOrigem = "c:\ms\sellerionet\PDV\Dados\Fechamentos\"

            DiretorioSolicitação = "c:\ms\sellerionet\PDV\Dados\Fechamentos\Pendentes\Solicitacao\"

            ' The remote folder is built as <licensed site folder>/<store>/Solicitacao/<register>,
            ' and only *.txt files are fetched into the local Solicitacao folder. On failure the
            ' method shows a message and returns False without touching any local file.
            If OpenInternet.DownloadFileFTP(DiretorioSolicitação, Licenca_DiretorioSite & "/" & ConfigLoja & "/Solicitacao/" & CaixaNumero, clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, "*.txt", False, True, True, clsFTP.Porta) = False Then

                ComCLS.MontaMsgBox("Erro ao baixar arquivos de solicitação !", 3, Config.paf_nome)

                Exit Function

            Else

                DiretorioOrigemPendente = "c:\ms\sellerionet\PDV\Dados\Fechamentos\Pendentes\"

                DiretorioDestino = "c:\ms\sellerionet\PDV\Dados\Fechamentos\Enviados\Solicitacao\"

                dir = New DirectoryInfo(DiretorioSolicitação)

                ' Only files matching LJ*.txt are treated as requests. Other files in the folder
                ' are left untouched.
                For Each ArquivoTxt In dir.GetFiles("LJ*.txt")

                    ArquivoOrigem = Nothing

                    ' The whole text of the request file is read. It is expected to be the closing
                    ' counter, possibly followed by a line break.
                    ArquivoAlterado = LeArquivoTexto(ArquivoTxt.FullName, False)

                    ' A request whose text gives 0 through CDbl2 is skipped and stays in the
                    ' Solicitacao folder, because only processed requests are moved below.
                    If Util.Conversoes.Converters.CDbl2(ArquivoAlterado) <> 0 Then

                        ' Looks up the opening date/time and opening period of the closing with
                        ' this counter, for this register and store. Sorting by opening date/time
                        ' descending makes the newest closing come first if the counter matches
                        ' more than one row.
                        ArquivoOrigem = "SELECT "
                        ArquivoOrigem += "	[Data/Hora Abertura], "
                        ArquivoOrigem += "	[Período Abertura] "
                        ArquivoOrigem += "FROM  "
                        ArquivoOrigem += "	[Fechamento de Caixa] "
                        ArquivoOrigem += "WHERE "
                        ArquivoOrigem += "	[Nº Caixa] = " & crtNumero(Config.CaixaNumero) & " AND " & "[Loja] = " & crtNumero(ConfigLoja) & " AND " & "[Contador] = " & crtNumero(Trim(ArquivoAlterado)) & Space(1)

                        ArquivoOrigem += "ORDER BY "
                        ArquivoOrigem += "	[Data/Hora Abertura] "
                        ArquivoOrigem += "DESC"

                        ' A database failure aborts the whole method with False. Request files not
                        ' yet handled stay in place and are seen again on the next run.
                        If ComCLS.ProcuraCampoBD("Data/Hora Abertura", "Período Abertura", Config.ConexaoDadosLocal, ArquivoOrigem, False) = False Then

                            VerificaSolicitacaoMDB = False

                            Exit Function

                        Else

                            ' Retorno1 carries the opening date/time and Retorno2 the period, as
                            ' the name building below uses them. When nothing matches, the central
                            ' is told the closing is missing and the request file is not moved, so
                            ' it will be checked again next time.
                            If ComCLS.Retorno1 = Nothing Then

                                MsgBox("A central solicitou o reenvio do fechamento nº " & Util.Conversoes.Converters.CDbl2(ArquivoAlterado) & " do caixa " & CaixaNumero & " e o mesmo não foi encontrado. Entre em contato com seu representante !", MsgBoxStyle.Exclamation, Config.paf_nome)

                            Else

                                ' The store field in the archive name is first tried with a width
                                ' of 4. If no archive of that name exists, the loop retries once
                                ' with a width of 5.
                                IDX = 4

                                Dim ArquivoSolicitacao As String = ""

                                Dim FoundArquivoOrigem As Boolean = False

                                ' Each pass builds a name of the form LJ<store>CX<register, width
                                ' 3>DT<day 2><month 2><year 4>No<counter, width 4>Per<period,
                                ' width 2>.zip and looks for it in the closings folder. A miss
                                ' with width 4 switches to width 5. A second miss shows a message,
                                ' and Continue For moves to the next request file, leaving this
                                ' one in Solicitacao.
                                While True

                                    ArquivoSolicitacao = "LJ" & Formata_Numero_Fixo(ConfigLoja, IDX, 0)

                                    ArquivoSolicitacao += "CX" & Formata_Numero_Fixo(CaixaNumero, 3, 0)

                                    ArquivoSolicitacao += "DT" & Formata_Numero_Fixo(CDate(ComCLS.Retorno1).Day, 2, 0)

                                    ArquivoSolicitacao += Formata_Numero_Fixo(CDate(ComCLS.Retorno1).Month, 2, 0)

                                    ArquivoSolicitacao += Formata_Numero_Fixo(CDate(ComCLS.Retorno1).Year, 4, 0)

                                    ' PulaLinhaImpressao is removed from the counter text so that
                                    ' a line break read from the request file does not end up
                                    ' inside the archive name.
                                    ArquivoSolicitacao += "No" & Formata_Numero_Fixo(Replace(ArquivoAlterado, ComCLS.PulaLinhaImpressao, ""), 4, 0)

                                    ArquivoSolicitacao += "Per" & Formata_Numero_Fixo(ComCLS.Retorno2, 2, 0)

                                    ArquivoSolicitacao &= ".zip"

                                    If File.Exists(DiretorioOrigem & ArquivoSolicitacao) Then

                                        Exit While

                                    Else

                                        If FoundArquivoOrigem = True Then

                                            MsgBox("A central solicitou o reenvio do arquivo " & ArquivoSolicitacao & " e o mesmo não foi encontrado. Entre em contato com seu representante !", MsgBoxStyle.Exclamation, Config.paf_nome)

                                            Continue For

                                        Else

                                            IDX = 5

                                            FoundArquivoOrigem = True

                                        End If
                                    End If
                                End While

                                ' The archive is copied, not moved, so the original stays in the
                                ' closings folder. The copy is skipped when Pendentes already
                                ' holds the file, because File.Copy without overwrite throws when
                                ' the target exists.
                                If File.Exists(DiretorioOrigemPendente & ArquivoSolicitacao) = False Then

                                    File.Copy(DiretorioOrigem & ArquivoSolicitacao, DiretorioOrigemPendente & ArquivoSolicitacao)

                                End If

                                ' An older copy of the same request in Enviados\Solicitacao is
                                ' deleted first, because File.Copy without the overwrite flag
                                ' fails when the target exists.
                                If File.Exists(DiretorioDestino & ArquivoTxt.Name) Then

                                    File.Delete(DiretorioDestino & ArquivoTxt.Name)

                                End If
                                If File.Exists(DiretorioSolicitação & ArquivoTxt.Name) Then

                                    File.Copy(DiretorioSolicitação & ArquivoTxt.Name, DiretorioDestino & ArquivoTxt.Name)

                                End If
                                ' The request is removed from Solicitacao only after it has been
                                ' copied to Enviados\Solicitacao. This completes a move that
                                ' cannot lose the file if the copy throws.
                                If File.Exists(DiretorioSolicitação & ArquivoTxt.Name) Then

                                    File.Delete(DiretorioSolicitação & ArquivoTxt.Name)

                                End If

                            End If

                        End If

                    End If

                Next

            End If

            ' Reached only when the loop finishes. Earlier exits leave the result False.
            VerificaSolicitacaoMDB = True

        Catch ex As Exception

            ' Exceptions are written through claErro's GravaLogErro, and the method returns False.
            Dim ClassErro As New claErro

            ClassErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Function


    ''' <summary>
    ''' Uploads every LJ*.zip in Pendentes, first to the licensed site folder and then to each
    ''' mirror enabled in configuration: the subfolder, 2FTP, 2FTP/subfolder, 3FTP and
    ''' 3FTP/subfolder. When the integrity option is on, each upload is checked and retried. A file
    ''' moves to Enviados only if every enabled upload checked out, so a failed file is retried on
    ''' the next run. The process always ends in the Finally block.
    ''' </summary>
    Private Sub EnviaArquivoMDB()

        Dim clsFTP As New ClassesSelleRioNet.FTP
        clsFTP.ParametroFTP()

        Try

            ' The "Integridade Arquivo Fechamento" key defaults to "1". VB converts "1" to True
            ' and "0" to False, and True turns on the remote check after each upload.
            Dim compactArquivoFTP As Boolean = Config.LeDadoArquivoIni("Geral", "Integridade Arquivo Fechamento", "1", "C:\ms\sellerionet\sellerionet.ini")

            Dim ArquivoDayDir As DirectoryInfo
            Dim ArquivoDayFile As FileInfo

            Dim ArquivoDayOrigem, ArquivoDayDestino As String

            Dim X, Y As Integer

            Dim Retorno As String

            ArquivoDayDir = New DirectoryInfo("c:\ms\sellerionet\PDV\Dados\Fechamentos\Pendentes\")

            ArquivoDayOrigem = "c:\ms\sellerionet\PDV\Dados\Fechamentos\Pendentes\"
            ArquivoDayDestino = "c:\ms\sellerionet\PDV\Dados\Fechamentos\Enviados\"

            ' The first enumeration only counts the archives (Y) to serve as the denominator of
            ' the progress bar.
            Y = 0

            For Each ArquivoDayFile In ArquivoDayDir.GetFiles("LJ*.zip")

                Y += 1

            Next

            X = 0

            Dim Tentativas As Integer = 0

            pbar.Value = 0

            ' The folder is enumerated again for the actual upload. Each archive goes through the
            ' six destination blocks in a fixed order.
            For Each ArquivoDayFile In ArquivoDayDir.GetFiles("LJ*.zip")

                Tentativas = 0
                ' Starts True, and any enabled destination that fails its check after the retries
                ' sets it to False. Only a True value lets the archive leave Pendentes.
                Dim ArquivoValidado As Boolean = True

                While True

                    ' A failed upload is treated as fatal. The message is shown and End stops the
                    ' process in the middle of the batch. Archives not yet moved stay in Pendentes
                    ' for the next run.
                    If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite, ArquivoDayOrigem & ArquivoDayFile.Name, False, clsFTP.Porta) = False Then

                        ComCLS.MontaMsgBox("Erro ao enviar arquivo para o FTP", 3, Config.paf_nome)

                        End

                    End If
                    If compactArquivoFTP = True Then

                        If File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                            ' The local file length, held as a string, is passed to ValidaFileOK
                            ' together with the remote folder and file name. That length is what
                            ' the upload check compares against.
                            Retorno = FileLen(ArquivoDayOrigem & ArquivoDayFile.Name)

                        End If
                        If OpenInternet.ValidaFileOK(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite, ArquivoDayFile.Name, Retorno, "", clsFTP.Porta) = False Then

                            ' Because this block tests "> 3", the main folder gets up to five
                            ' uploads: checks fail with counts 0, 1, 2, 3 and 4, and the fifth
                            ' failure gives up. The mirror blocks test ">= 3", which allows up to
                            ' four uploads each.
                            If Tentativas > 3 Then

                                ArquivoValidado = False

                                Exit While

                            End If
                            Tentativas += 1

                        Else

                            ' On a passing check the counter is reset so the next block starts
                            ' from zero.
                            Tentativas = 0

                            Exit While

                        End If
                    Else

                        ' With the integrity option off there is a single upload and no remote
                        ' check.
                        Tentativas = 0

                        Exit While

                    End If
                End While

                ' The subfolder copy runs only when Config_Caixa_Subdiretorio_FTP is not empty. It
                ' uses the same upload, check and retry pattern under <site>/<subfolder>.
                Tentativas = 0
                While True

                    If Config_Caixa_Subdiretorio_FTP <> "" Then


                        If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/" & Config_Caixa_Subdiretorio_FTP, ArquivoDayOrigem & ArquivoDayFile.Name, False, clsFTP.Porta) = False Then

                            ComCLS.MontaMsgBox("Erro ao enviar arquivo para o FTP " & Licenca_DiretorioSite & "/" & Config_Caixa_Subdiretorio_FTP, 3, Config.paf_nome)

                            End

                        End If
                        If compactArquivoFTP = True Then

                            If File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                                Retorno = FileLen(ArquivoDayOrigem & ArquivoDayFile.Name)

                            End If

                            If OpenInternet.ValidaFileOK(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/" & Config_Caixa_Subdiretorio_FTP, ArquivoDayFile.Name, Retorno, "", clsFTP.Porta) = False Then

                                If Tentativas >= 3 Then

                                    ArquivoValidado = False

                                    Exit While

                                End If

                                Tentativas += 1

                            Else

                                Exit While

                            End If

                        Else

                            Exit While

                        End If
                    Else

                        Exit While

                    End If
                End While

                ' The 2FTP mirror under the site folder is used only when Config_Caixa_Copia_2_FTP
                ' is True.
                Tentativas = 0
                While True

                    If Config_Caixa_Copia_2_FTP = True Then

                        If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/2FTP", ArquivoDayOrigem & ArquivoDayFile.Name, False, clsFTP.Porta) = False Then

                            ComCLS.MontaMsgBox("Erro ao enviar arquivo para o FTP " & Licenca_DiretorioSite & "/2FTP", 3, Config.paf_nome)

                            End

                        End If
                        If compactArquivoFTP = True Then

                            If File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                                Retorno = FileLen(ArquivoDayOrigem & ArquivoDayFile.Name)

                            End If
                            If OpenInternet.ValidaFileOK(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/2FTP", ArquivoDayFile.Name, Retorno, "", clsFTP.Porta) = False Then

                                If Tentativas >= 3 Then

                                    ArquivoValidado = False

                                    Exit While

                                End If

                                Tentativas += 1

                            Else

                                Exit While

                            End If
                        Else

                            Exit While

                        End If
                    Else

                        Exit While

                    End If
                End While

                ' The 2FTP/subfolder mirror needs both its own flag and a non-empty subfolder
                ' name. Every exit from this loop sets Tentativas back to 0.
                Tentativas = 0
                While True

                    If Config_Caixa_Copia_Subdiretorio_2_FTP = True And Config_Caixa_Subdiretorio_FTP <> "" Then

                        If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/2FTP/" & Config_Caixa_Subdiretorio_FTP, ArquivoDayOrigem & ArquivoDayFile.Name, False, clsFTP.Porta) = False Then

                            ComCLS.MontaMsgBox("Erro ao enviar arquivo para o FTP " & Licenca_DiretorioSite & "/2FTP/" & Config_Caixa_Subdiretorio_FTP, 3, Config.paf_nome)

                            End

                        End If
                        If compactArquivoFTP = True Then

                            If File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                                Retorno = FileLen(ArquivoDayOrigem & ArquivoDayFile.Name)

                            End If
                            If OpenInternet.ValidaFileOK(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/2FTP/" & Config_Caixa_Subdiretorio_FTP, ArquivoDayFile.Name, Retorno, "", clsFTP.Porta) = False Then

                                If Tentativas >= 3 Then

                                    ArquivoValidado = False

                                    Tentativas = 0

                                    Exit While

                                Else

                                    Tentativas += 1

                                End If

                            Else

                                Tentativas = 0

                                Exit While

                            End If
                        Else

                            Tentativas = 0

                            Exit While

                        End If
                    Else

                        Tentativas = 0

                        Exit While

                    End If
                End While

                ' No reset comes before this 3FTP loop. It still starts at zero because the
                ' previous loop clears Tentativas on every one of its exits.
                While True

                    If Config_Caixa_Copia_3_FTP = True Then

                        If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/3FTP", ArquivoDayOrigem & ArquivoDayFile.Name, False, clsFTP.Porta) = False Then

                            ComCLS.MontaMsgBox("Erro ao enviar arquivo para o FTP " & Licenca_DiretorioSite & "/3FTP", 3, Config.paf_nome)

                            End

                        End If
                        If compactArquivoFTP = True Then

                            If File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                                Retorno = FileLen(ArquivoDayOrigem & ArquivoDayFile.Name)

                            End If
                            If OpenInternet.ValidaFileOK(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/3FTP", ArquivoDayFile.Name, Retorno, "", clsFTP.Porta) = False Then

                                If Tentativas >= 3 Then

                                    ArquivoValidado = False

                                    Exit While

                                End If

                                Tentativas += 1

                            Else

                                Exit While

                            End If
                        Else

                            Exit While

                        End If
                    Else

                        Exit While

                    End If
                End While

                ' The 3FTP/subfolder mirror needs both Config_Caixa_Copia_Subdiretorio_3_FTP and a
                ' non-empty subfolder name.
                Tentativas = 0
                While True
                    If Config_Caixa_Copia_Subdiretorio_3_FTP = True And Config_Caixa_Subdiretorio_FTP <> "" Then

                        If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/3FTP/" & Config_Caixa_Subdiretorio_FTP, ArquivoDayOrigem & ArquivoDayFile.Name, False, clsFTP.Porta) = False Then

                            ComCLS.MontaMsgBox("Erro ao enviar arquivo para o FTP " & Licenca_DiretorioSite & "/3FTP/" & Config_Caixa_Subdiretorio_FTP, 3, Config.paf_nome)

                            End

                        End If
                        If compactArquivoFTP = True Then

                            If File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                                Retorno = FileLen(ArquivoDayOrigem & ArquivoDayFile.Name)

                            End If
                            If OpenInternet.ValidaFileOK(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/3FTP/" & Config_Caixa_Subdiretorio_FTP, ArquivoDayFile.Name, Retorno, "", clsFTP.Porta) = False Then

                                If Tentativas >= 3 Then

                                    ArquivoValidado = False

                                    Tentativas = 0

                                    Exit While

                                End If

                                Tentativas += 1

                            Else

                                Exit While

                            End If
                        Else

                            Exit While

                        End If
                    Else

                        Exit While

                    End If
                End While

                ' The archive is moved to Enviados only when every enabled destination verified
                ' and the local file still exists. An existing copy in Enviados is deleted first
                ' because File.Copy here does not overwrite.
                If ArquivoValidado AndAlso File.Exists(ArquivoDayOrigem & ArquivoDayFile.Name) Then

                    If File.Exists(ArquivoDayDestino & ArquivoDayFile.Name) Then

                        File.Delete(ArquivoDayDestino & ArquivoDayFile.Name)

                    End If
                    File.Copy(ArquivoDayOrigem & ArquivoDayFile.Name, ArquivoDayDestino & ArquivoDayFile.Name)

                    File.Delete(ArquivoDayOrigem & ArquivoDayFile.Name)

                End If

                X += 1

                ' Progress is the share of archives handled. For example, 3 of 4 gives 75. Y is at
                ' least 1 whenever this loop body runs.
                pbar.Value = (X / Y) * 100

                Try

                    ' DoEvents lets the form repaint the progress bar between archives. Any
                    ' exception it raises is ignored.
                    Application.DoEvents()

                Catch exAppDoEvents As Exception

                End Try

            Next

            ' The XML marker file is removed once the batch finishes.
            If File.Exists(ArquivoXML) Then

                File.Delete(ArquivoXML)

            End If

        Catch exEnvioArquivoMDB As Exception

            ' Exceptions are shown and logged. The Finally block then ends the process whether or
            ' not the batch completed, so this method is the last step of a closing-mode run.
            MontaMsgErro(exEnvioArquivoMDB.Message, True)

            MontaInsertErro(exEnvioArquivoMDB.Message)

        Finally

            End

        End Try

    End Sub


    ''' <summary>
    ''' Manual upload of one fixed archive name to a fixed remote folder, followed by the 2FTP and
    ''' 3FTP copies when those mirrors are enabled. No integrity check runs, a failed mirror upload
    ''' ends the process, and other exceptions are ignored.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim clsFTP As New ClassesSelleRioNet.FTP
        clsFTP.ParametroFTP()

        Try

            If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, "96700001", "C:\Ms\SelleRioNet\Dados\Fechamentos\Pendentes\LJ01CX01DT1209No0002.zip", False, clsFTP.Porta) = False Then

                MsgBox("Erro ao enviar")

            Else

                If Config_Caixa_Copia_2_FTP = True Then

                    If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/2FTP", "C:\Ms\SelleRioNet\Dados\Fechamentos\Pendentes\LJ01CX01DT1209No0002.zip", False, clsFTP.Porta) = False Then

                        ComCLS.MontaMsgBox("Erro ao enviar arquivo para o 2º FTP !", 3, Config.paf_nome)

                        End

                    End If
                End If

                If Config_Caixa_Copia_3_FTP = True Then

                    If OpenInternet.UploadArquivoFTP(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, Licenca_DiretorioSite & "/3FTP", "C:\Ms\SelleRioNet\Dados\Fechamentos\Pendentes\LJ01CX01DT1209No0002.zip", False, clsFTP.Porta) = False Then

                        ComCLS.MontaMsgBox("Erro ao enviar arquivo para o 3º FTP !", 3, Config.paf_nome)

                        End

                    End If
                End If

                MsgBox("Enviado !!!")

            End If
        Catch exEnvia As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Calls SiteDownloadGenerico repeatedly for *.zip files from a fixed remote folder into the
    ''' drive root while it keeps returning True. The loop stops on the first False, and any
    ''' exception skips the final message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim clsFTP As New ClassesSelleRioNet.FTP
        clsFTP.ParametroFTP()

        Try

            While OpenInternet.SiteDownloadGenerico(clsFTP.Dominio, clsFTP.Usuario, clsFTP.Senha, "/database/96700001", "C:\", "*.zip", False, True, True, clsFTP.Porta) = True

            End While

            MsgBox("Recebido !!!")

        Catch exRecebe As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Runs the same daily-then-weekly XML pair as the marker-file path. CaixaTextoWeeklyXML ends
    ''' the process in its Finally block, so the program closes after this click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXML.Click

        Try

            CaixaTextoDayXML()

            CaixaTextoWeeklyXML()

        Catch exXML As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds a column named Coluna to Table, with the type chosen by a numeric code: 1 Decimal, 2
    ''' String, 3 Boolean, 4 Int16, 5 DateTime, 6 Double. Any other code keeps the DataColumn
    ''' default type, String. Returns False and logs the error when adding fails, for example
    ''' because a column with the same name already exists in that table.
    ''' </summary>
    Private Function ColunaDataSetADD(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean

        ColunaDataSetADD = False

        Try

            Dim COL As DataColumn

            COL = New DataColumn()
            COL.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    COL.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    COL.DataType = System.Type.GetType("System.String")
                Case 3
                    COL.DataType = System.Type.GetType("system.Boolean")
                Case 4
                    ' Int16 columns hold values up to 32767. A StoreNumber, NoOfSales or NoOfVoids
                    ' above that makes the row assignment in ColunaValorADD or ColunaValorADD2
                    ' throw, and that method then returns False.
                    COL.DataType = System.Type.GetType("System.Int16")
                Case 5
                    COL.DataType = System.Type.GetType("System.DateTime")
                Case 6
                    COL.DataType = System.Type.GetType("System.Double")
            End Select

            Table.Columns.Add(COL)

            ColunaDataSetADD = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Fills one daily sales row in ds.Tables(0). That table must already have every column named
    ''' below, as created by CaixaTextoDayXML. Returns False, and the row is not added, when any
    ''' assignment throws.
    ''' </summary>
    Private Function ColunaValorADD(ByVal StoreNumber As Integer, _
                                    ByVal UserName As String, _
                                    ByVal Password As String, _
                                    ByVal ReportingDate As String, _
                                    ByVal NoOfSales As Integer, _
                                    ByVal TotalSales As Double, _
                                    ByVal SalesTaxAmount As Decimal, _
                                    ByVal GCIssuence As Decimal, _
                                    ByVal HouseChargeAmount As Decimal, _
                                    ByVal UnpaidAmount As Decimal, _
                                    ByVal CashTotalAmount As Decimal, _
                                    ByVal CheckTotalAmount As Decimal, _
                                    ByVal CCTotalAmount As Decimal, _
                                    ByVal GCTotalAmount As Decimal, _
                                    ByVal DCTotalAmount As Decimal, _
                                    ByVal RefundedAdjustmentAmount As Decimal, _
                                    ByVal CCVisaAmount As Decimal, _
                                    ByVal CCMasterAmount As Decimal, _
                                    ByVal CCAMEXAmount As Decimal, _
                                    ByVal CCDiscoverAmount As Decimal, _
                                    ByVal CCSoloMaestroAmount As Decimal, _
                                    ByVal NoOfVoids As Integer, _
                                    ByVal VoidedAmount As Decimal, _
                                    ByVal AverageTicketAmount As Decimal) As Boolean

        ColunaValorADD = False

        Try

            Dim DR As DataRow

            DR = ds.Tables(0).NewRow

            DR("StoreNumber") = StoreNumber

            DR("UserName") = UserName

            DR("Password") = Password

            DR("ReportingDate") = ReportingDate

            DR("NoOfSales") = NoOfSales

            DR("TotalSales") = TotalSales

            ' SalesTaxAmount arrives as a percentage rate and is turned into an amount here. For
            ' example, TotalSales 1500 at rate 8 gives 1500 × 0.08 = 120.
            DR("SalesTaxAmount") = TotalSales * (SalesTaxAmount / 100)

            DR("GCIssuence") = GCIssuence

            DR("HouseChargeAmount") = HouseChargeAmount

            DR("UnpaidAmount") = UnpaidAmount

            DR("CashTotalAmount") = CashTotalAmount

            DR("CheckTotalAmount") = CheckTotalAmount

            DR("CCTotalAmount") = CCTotalAmount

            DR("GCTotalAmount") = GCTotalAmount

            DR("DCTotalAmount") = DCTotalAmount

            DR("RefundedAdjustmentAmount") = RefundedAdjustmentAmount

            DR("CCVisaAmount") = CCVisaAmount

            DR("CCMasterAmount") = CCMasterAmount

            DR("CCAMEXAmount") = CCAMEXAmount

            DR("CCDiscoverAmount") = CCDiscoverAmount

            DR("CCSoloMaestroAmount") = CCSoloMaestroAmount

            DR("NoOfVoids") = NoOfVoids

            DR("VoidedAmount") = VoidedAmount

            DR("AverageTicketAmount") = AverageTicketAmount

            ' The row joins the table only after every field is set. A failure above leaves the
            ' table unchanged.
            ds.Tables(0).Rows.Add(DR)

            ColunaValorADD = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Builds and sends one daily XML file for each day from the day after the last recorded daily
    ''' send up to yesterday. Each day is recorded in [Caixa XML Enviado] only after its send
    ''' succeeds, so any failure stops the run and the next run starts again from the first unsent
    ''' day. Returns True when the loop reaches today, or when yesterday was already sent.
    ''' </summary>
    Private Function CaixaTextoDayXML() As Boolean

        CaixaTextoDayXML = False

        Try

            ' Without the XML directory the method returns False before ds exists, and dtDelete
            ' stays False for the weekly run.
            If ComCLS.VerificaDiretorioXML = True Then

                ds = New DataSet("Sales")

                dt = New DataTable("SalesDetail")

            Else

                Exit Function

            End If

            ' Verifica sincronização


            If ComCLS.ProcuraCampoBD1("Data", Config.ConexaoDados, "SELECT MAX([Data]) 'Data' FROM [Caixa XML Enviado] WHERE Loja = " & ConfigLoja & " AND [Weekly] = 0", False, True) = False Then

                Exit Function

            Else

                Dim ArquivoXML As String

                Dim Sql As String

                Dim LojaNumero As Integer

                Dim DataEnvio As String

                Dim ArquivoNome As String

                Dim X As Integer

                Dim Selecionados As Integer


                ' Picks the first day to send. With no daily record it starts at yesterday.
                ' Otherwise it starts the day after the last recorded day, unless that day is
                ' yesterday, which means everything is sent and the method returns True. For
                ' example, today day 10 and last sent day 7 gives a start of day 8.
                If ComCLS.Retorno1 = "" Then

                    DataEnvio = DateAdd(DateInterval.Day, -1, Now.ToShortDateString)

                Else

                    If CDate(ComCLS.Retorno1) <> DateAdd(DateInterval.Day, -1, Now.ToShortDateString) Then

                        DataEnvio = DateAdd(DateInterval.Day, 1, ComCLS.Retorno1)

                    Else

                        CaixaTextoDayXML = True

                        Exit Function

                    End If
                End If


                X = 0

                ' Number of days to send, used for the progress bar. A start of day 8 with today
                ' day 10 gives 2, so the bar shows 50 and then 100.
                Selecionados = DateDiff(DateInterval.Day, DataEnvio, Now.ToShortDateString)


                ' The column order set here is the element order of each row in the written XML.
                ColunaDataSetADD("StoreNumber", 4, dt)

                ColunaDataSetADD("UserName", 2, dt)

                ColunaDataSetADD("Password", 2, dt)

                ColunaDataSetADD("ReportingDate", 2, dt)

                ColunaDataSetADD("NoOfSales", 4, dt)

                ColunaDataSetADD("TotalSales", 6, dt)

                ColunaDataSetADD("SalesTaxAmount", 1, dt)

                ColunaDataSetADD("GCIssuence", 1, dt)

                ColunaDataSetADD("HouseChargeAmount", 1, dt)

                ColunaDataSetADD("UnpaidAmount", 1, dt)

                ColunaDataSetADD("CashTotalAmount", 1, dt)

                ColunaDataSetADD("CheckTotalAmount", 1, dt)

                ColunaDataSetADD("CCTotalAmount", 1, dt)

                ColunaDataSetADD("GCTotalAmount", 1, dt)

                ColunaDataSetADD("DCTotalAmount", 1, dt)

                ColunaDataSetADD("RefundedAdjustmentAmount", 1, dt)

                ColunaDataSetADD("CCVisaAmount", 1, dt)

                ColunaDataSetADD("CCMasterAmount", 1, dt)

                ColunaDataSetADD("CCAMEXAmount", 1, dt)

                ColunaDataSetADD("CCDiscoverAmount", 1, dt)

                ColunaDataSetADD("CCSoloMaestroAmount", 1, dt)

                ColunaDataSetADD("NoOfVoids", 4, dt)

                ColunaDataSetADD("VoidedAmount", 1, dt)

                ColunaDataSetADD("AverageTicketAmount", 1, dt)

                ' Marks that ds now holds the daily table, so the weekly run removes it before
                ' adding its own tables.
                dtDelete = True

                ds.Tables.Add(dt)

                Dim UserName As String
                Dim Password As String

                ' UserName and Password are read from the "Envio XML" section, with defaults when
                ' the keys are missing. They are written into every daily row.
                UserName = Config.LeDadoArquivoIni("Envio XML", "UserName", "StoreUser01", "C:\Ms\Sellerionet\Sellerionet.ini")

                Password = Config.LeDadoArquivoIni("Envio XML", "Password", "PASSWORD_PLACEHOLDER", "C:\Ms\Sellerionet\Sellerionet.ini")

                ' One day per pass. Today is never sent because the loop stops when DataEnvio
                ' reaches today's date.
                While CDate(DataEnvio) < CDate(Now.ToShortDateString)

                    Try

                        ' Only the rows are cleared, so each file carries just the current day's
                        ' row while the columns remain.
                        dt.Clear()

                    Catch ds_Clear_Ex As Exception

                    End Try


                    Try

                        ' The file name is LJ, the store padded to four digits by "0000", then DT
                        ' with a two-digit day, two-digit month and the year, ending in Daily.xml.
                        ' For example, store 7 gives LJ0007DT….
                        ArquivoXML = "C:\Ms\SelleRioNet\Dados\XML\LJ" & CDbl(ConfigLoja).ToString("0000") & "DT" & CDate(DataEnvio).Day.ToString("00") & CDate(DataEnvio).Month.ToString("00") & CDate(DataEnvio).Year & "Daily.xml"

                    Catch ex As Exception

                    End Try

                    ' A leftover file of the same name is deleted so that WriteXml produces a
                    ' fresh file for this day.
                    If File.Exists(ArquivoXML) Then
                        File.Delete(ArquivoXML)
                    End If

                    ' The StoreNumber field comes from the "Dados do Cliente" Loja key (default
                    ' 1). The queries below filter on ConfigLoja instead.
                    LojaNumero = Config.LeDadoArquivoIni("Dados do Cliente", "Loja", 1, "C:\Ms\Sellerionet\Sellerionet.ini")

                    ' AjustaData supplies the ReportingDate text for the row.
                    ArquivoNome = AjustaData(DataEnvio)

                    ' Counts distinct receipt numbers for the day and store, using only rows with
                    ' [Composição] = 0.
                    Sql = "SELECT "
                    Sql &= "	COUNT(DISTINCT([Nº Cupom])) 'NoOfSales' "
                    Sql &= "FROM "
                    Sql &= "	[Produto] "
                    Sql &= "WHERE "
                    Sql &= "	[Data Caixa] = " & crtData(DataEnvio) & " AND " & "[Loja] = " & ConfigLoja & " AND [Composição] = 0"


                    ' ProcuraCampoBD1 puts the value in Retorno1. A query failure aborts the run
                    ' before this day is recorded, so it is retried next time.
                    If ComCLS.ProcuraCampoBD1("NoOfSales", Config.ConexaoDados, Sql, Config.TemWEB, True) = False Then

                        MsgBox("Erro ao calcular NoOfSales !", MsgBoxStyle.Critical, Config.paf_nome)

                        Exit Function

                    Else

                        Dim NoOfSales As Integer

                        ' An empty result means no sales, which counts as zero.
                        If ComCLS.Retorno1 = "" Then

                            NoOfSales = 0

                        Else

                            NoOfSales = ComCLS.Retorno1

                        End If

                        Dim TotalSales As Double

                        ' The day's gross is the sum of Quantidade × [Preço] minus that day's
                        ' discounts for the store. For example, items worth 1000 and 600 with 100
                        ' of discounts give 1500. With no product rows, GROUP BY returns no row,
                        ' Retorno1 is empty, and the total is 0.
                        Sql = "SELECT "
                        Sql &= "	ISNULL(SUM(R.Quantidade * R.[Preço]), 0) -  ISNULL((SELECT SUM([Valor Desconto]) FROM [Descontos] WHERE [Data Caixa] = R.[Data Caixa] AND [Loja] = R.[Loja]), 0) 'TotalSales' "
                        Sql &= "FROM "
                        Sql &= "	[Produto] R "
                        Sql &= "WHERE "
                        Sql &= "	R.[Data Caixa] = " & crtData(DataEnvio) & " AND R.[Loja] = " & ConfigLoja & " AND R.[Composição] = 0 "
                        Sql &= "GROUP BY "
                        Sql &= "	R.[Loja], "
                        Sql &= "	R.[Data Caixa]"

                        If ComCLS.ProcuraCampoBD1("TotalSales", Config.ConexaoDados, Sql, Config.TemWEB, True) = False Then

                            MsgBox("Erro ao calcular TotalSales !", MsgBoxStyle.Critical, Config.paf_nome)

                            Exit Function

                        Else

                            If ComCLS.Retorno1 = "" Then

                                TotalSales = 0

                            Else

                                TotalSales = ComCLS.Retorno1

                            End If
                            Dim SalesTaxAmount As Decimal
                            Dim GCIssuence As Decimal
                            Dim HouseChargeAmount As Decimal
                            Dim UnpaidAmount As Decimal
                            Dim CashTotalAmount As Decimal
                            Dim CheckTotalAmount As Decimal
                            Dim CCTotalAmount As Decimal
                            Dim GCTotalAmount As Decimal
                            Dim DCTotalAmount As Decimal
                            Dim RefundedAdjustmentAmount As Decimal
                            Dim CCVisaAmount As Decimal
                            Dim CCMasterAmount As Decimal
                            Dim CCAMEXAmount As Decimal
                            Dim CCDiscoverAmount As Decimal
                            Dim CCSoloMaestroAmount As Decimal
                            Dim NoOfVoids As Integer
                            Dim VoidedAmount As Decimal
                            Dim AverageTicketAmount As Decimal

                            ' The tax rate comes from the TaxAmount key (default 0). Every
                            ' payment-type breakdown is sent as zero.
                            SalesTaxAmount = Config.LeDadoArquivoIni("Envio XML", "TaxAmount", 0, "C:\Ms\Sellerionet\Sellerionet.ini")
                            GCIssuence = 0
                            HouseChargeAmount = 0
                            UnpaidAmount = 0
                            CashTotalAmount = 0
                            CheckTotalAmount = 0
                            CCTotalAmount = 0
                            GCTotalAmount = 0
                            DCTotalAmount = 0
                            RefundedAdjustmentAmount = 0
                            CCVisaAmount = 0
                            CCMasterAmount = 0
                            CCAMEXAmount = 0
                            CCDiscoverAmount = 0
                            CCSoloMaestroAmount = 0
                            NoOfVoids = 0
                            VoidedAmount = 0

                            ' Average ticket is total divided by sale count. For example, 1500
                            ' over 60 sales gives 25. When either value is zero the average is 0,
                            ' which also avoids dividing by zero.
                            If CDbl2(TotalSales) <> 0 And CDbl2(NoOfSales) <> 0 Then

                                AverageTicketAmount = TotalSales / NoOfSales

                            Else

                                AverageTicketAmount = 0

                            End If
                            ' WriteXml writes the whole DataSet. Since the table was cleared
                            ' above, the file holds exactly this day's row.
                            If ColunaValorADD(LojaNumero, UserName, Password, ArquivoNome, NoOfSales, TotalSales, SalesTaxAmount, GCIssuence, HouseChargeAmount, UnpaidAmount, CashTotalAmount, CheckTotalAmount, CCTotalAmount, GCTotalAmount, DCTotalAmount, RefundedAdjustmentAmount, CCVisaAmount, CCMasterAmount, CCAMEXAmount, CCDiscoverAmount, CCSoloMaestroAmount, NoOfVoids, VoidedAmount, AverageTicketAmount) = True Then

                                ds.WriteXml(ArquivoXML)

                            Else

                                Exit Function

                            End If


                            If File.Exists(ArquivoXML) = False Then

                                ComCLS.MontaMsgBox("Arquivo " & ArquivoXML & " não encontrado !", 2, Config.paf_nome)

                                Exit Function

                            Else

                                ' The file text is sent with the franchise group. A failed send
                                ' stops the run without recording the day.
                                If OpenInternet.CaixaEnviaDayXML(Config.Config_MultiLojas_Grupo_Franquia, LeArquivoTexto(ArquivoXML, False)) = False Then

                                    Exit Function

                                Else

                                    ' Only after a successful send is the day recorded as a daily
                                    ' send (Weekly False) and DataEnvio moved forward one day. The
                                    ' next run's MAX([Data]) therefore resumes after the last day
                                    ' recorded here.
                                    If ComCLS.CaixaXMLEnviadoInsert(Config.ConexaoDados, DataEnvio, False, ConfigLoja) = False Then

                                        Exit Function

                                    Else

                                        DataEnvio = DateAdd(DateInterval.Day, 1, DataEnvio)

                                    End If

                                End If


                                ' Mid from character 29 takes just the file name, because the XML
                                ' folder path in front of it is 28 characters long. A daily name
                                ' is 25 characters for a four-digit store, and Mid returns
                                ' whatever remains. Any older copy in Enviados is replaced.
                                If File.Exists("C:\Ms\SelleRioNet\Dados\XML\Enviados\" & Mid(ArquivoXML, 29, 26)) Then
                                    File.Delete("C:\Ms\SelleRioNet\Dados\XML\Enviados\" & Mid(ArquivoXML, 29, 26))
                                End If
                                If File.Exists(ArquivoXML) Then
                                    File.Copy(ArquivoXML, "C:\Ms\SelleRioNet\Dados\XML\Enviados\" & Mid(ArquivoXML, 29, 26))
                                End If

                                If X = 0 Then

                                    X = X + 1

                                Else

                                    X = X + 1

                                End If
                                ' The working copy is removed after it has been archived in
                                ' Enviados.
                                If File.Exists(ArquivoXML) Then
                                    File.Delete(ArquivoXML)
                                End If
                                Try

                                    ' Progress is days sent over days selected, times 100. A zero
                                    ' divisor or a value the bar rejects raises an exception here,
                                    ' which is ignored.
                                    pbar.Value = (X / Selecionados) * 100

                                Catch ex As Exception

                                End Try

                                Try

                                    Application.DoEvents()

                                Catch exAppDoEvents As Exception

                                End Try

                            End If

                        End If

                    End If

                End While

                ' Reached only when every pending day up to yesterday has been sent and recorded.
                CaixaTextoDayXML = True

            End If

        Catch ex As Exception

            ' Exceptions are only displayed, and the method returns False.
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Builds and sends weekly XML files. Each file holds one ReportSummary row for a seven-day
    ''' span and seven SalesDetail rows for its days. Each week ends the day before a boundary date.
    ''' Sending starts one week after the last recorded weekly boundary and continues while the week
    ''' ends before this week's anchor day. The Finally block ends the process however the method
    ''' exits.
    ''' </summary>
    Private Function CaixaTextoWeeklyXML() As Boolean

        CaixaTextoWeeklyXML = False

        Try

            Dim ArquivoXML As String

            Dim Sql As String

            Dim WeeklyInicio As String
            Dim WeeklyTermino As String

            Dim LojaNumero As Integer

            Dim DataEnvio As String
            Dim DataEnvioFinal As String

            Dim DiaIni As String
            Dim DiaFin As String

            Dim X As Integer

            Dim Selecionados As Integer

            Try

                If ComCLS.VerificaDiretorioXML = True Then

                    ' When the daily run left its table in ds, that table is removed. The summary
                    ' table then becomes Tables(0) and the detail table Tables(1), which are the
                    ' indexes ColunaValorADD1 and ColunaValorADD2 use.
                    If dtDelete = True Then

                        pbar.Value = 0

                        ds.Tables.RemoveAt(0)

                    End If
                    dtSalesDetail = New DataTable("SalesDetail")

                    dtReportSummary = New DataTable("ReportSummary")

                Else

                    Exit Function

                End If

                ' The "Weekly" key is read as a day offset, default "0", that is added to this
                ' week's Sunday.
                DataEnvio = Config.LeDadoArquivoIni("Envio XML", "Weekly", "0", "C:\Ms\Sellerionet\Sellerionet.ini")

                ' Subtracting the weekday index gives this week's Sunday plus the offset, keeping
                ' the current time of day. For example, on a Wednesday that is day 10, offset 0
                ' gives day 7 and offset 1 gives day 8.
                Select Case Now.DayOfWeek

                    Case DayOfWeek.Sunday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio), Now)

                    Case DayOfWeek.Monday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio) - 1, Now)

                    Case DayOfWeek.Tuesday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio) - 2, Now)

                    Case DayOfWeek.Wednesday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio) - 3, Now)

                    Case DayOfWeek.Thursday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio) - 4, Now)

                    Case DayOfWeek.Friday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio) - 5, Now)

                    Case DayOfWeek.Saturday

                        DataEnvio = DateAdd(DateInterval.Day, CDbl(DataEnvio) - 6, Now)

                End Select

                ' The AjustaData forms of today and the anchor are compared. When the anchor falls
                ' after today it is moved seven days later.
                If AjustaData(Now) < AjustaData(DataEnvio) Then

                    DataEnvio = DateAdd(DateInterval.Day, 7, DataEnvio)

                End If

                ' The last recorded weekly boundary for this store sets where sending resumes.
                If ComCLS.ProcuraCampoBD1("Data", Config.ConexaoDados, "SELECT MAX([Data]) 'Data' FROM [Caixa XML Enviado] WHERE Loja = " & ConfigLoja & " AND [Weekly] = 1", False, True) = False Then

                    Exit Function

                Else

                    ' With no weekly record, the first boundary is the anchor itself. Otherwise it
                    ' is seven days after the last recorded boundary.
                    If ComCLS.Retorno1 = "" Then

                        DataEnvioFinal = DataEnvio

                    Else

                        DataEnvioFinal = DateAdd(DateInterval.Day, 7, ComCLS.Retorno1)

                    End If

                    X = 0

                    ' Number of weeks, used for the progress bar: the days from first boundary to
                    ' anchor, divided by 7, plus 1. For example, a boundary at day 0 and an anchor
                    ' at day 14 gives 14 / 7 + 1 = 3.
                    Selecionados = DateDiff(DateInterval.Day, DataEnvioFinal, DataEnvio) / 7 + 1

                    Dim UserName As String
                    Dim Password As String

                    UserName = Config.LeDadoArquivoIni("Envio XML", "UserName", "StoreUser01", "C:\Ms\Sellerionet\Sellerionet.ini")

                    Password = Config.LeDadoArquivoIni("Envio XML", "Password", "PASSWORD_PLACEHOLDER", "C:\Ms\Sellerionet\Sellerionet.ini")

                    ' The summary columns are the store, credentials, date range and three
                    ' amounts. Their order here is the element order in the XML.
                    ColunaDataSetADD("StoreNumber", 4, dtReportSummary)

                    ColunaDataSetADD("UserName", 2, dtReportSummary)

                    ColunaDataSetADD("Password", 2, dtReportSummary)

                    ColunaDataSetADD("FromDate", 2, dtReportSummary)

                    ColunaDataSetADD("ToDate", 2, dtReportSummary)

                    ColunaDataSetADD("GrandTotalAmount", 1, dtReportSummary)

                    ColunaDataSetADD("NAFAmount", 1, dtReportSummary)

                    ColunaDataSetADD("RoyaltyAmount", 1, dtReportSummary)

                    'sales detail

                    ColunaDataSetADD("ReportingDate", 2, dtSalesDetail)

                    ColunaDataSetADD("NoOfSales", 4, dtSalesDetail)

                    ColunaDataSetADD("TotalSales", 1, dtSalesDetail)

                    ColunaDataSetADD("SalesTaxAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("GCIssuence", 1, dtSalesDetail)

                    ColunaDataSetADD("HouseChargeAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("UnpaidAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CashTotalAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CheckTotalAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CCTotalAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("GCTotalAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("DCTotalAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("RefundedAdjustmentAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CCVisaAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CCMasterAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CCAMEXAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CCDiscoverAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("CCSoloMaestroAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("NoOfVoids", 4, dtSalesDetail)

                    ColunaDataSetADD("VoidedAmount", 1, dtSalesDetail)

                    ColunaDataSetADD("AverageTicketAmount", 1, dtSalesDetail)

                    ' The add order fixes summary at index 0 and detail at index 1. The row
                    ' helpers rely on this.
                    ds.Tables.Add(dtReportSummary)

                    ds.Tables.Add(dtSalesDetail)

                    ' A week is the seven days before its boundary. A boundary at day 7 covers day
                    ' 0 through day 6.
                    WeeklyInicio = DateAdd(DateInterval.Day, -7, DataEnvioFinal)

                    WeeklyTermino = DateAdd(DateInterval.Day, -1, DataEnvioFinal)

                    ' One week per pass, while the week's last day is before the anchor.
                    While CDate(WeeklyTermino) < CDate(DataEnvio)

                        Try

                            ' Both tables are emptied for each week, so every file holds one
                            ' summary row and that week's seven detail rows.
                            dtReportSummary.Clear()

                        Catch ds_Clear_Ex As Exception

                        End Try


                        Try

                            dtSalesDetail.Clear()

                        Catch ds_Clear_Ex2 As Exception

                        End Try


                        Try

                            ' The weekly name follows the daily pattern but uses the boundary date
                            ' and ends in Weekly.xml.
                            ArquivoXML = "C:\Ms\SelleRioNet\Dados\XML\LJ" & CDbl(ConfigLoja).ToString("0000") & "DT" & CDate(DataEnvioFinal).Day.ToString("00") & CDate(DataEnvioFinal).Month.ToString("00") & CDate(DataEnvioFinal).Year & "Weekly.xml"

                        Catch ex As Exception

                        End Try

                        If File.Exists(ArquivoXML) Then

                            File.Delete(ArquivoXML)

                        End If
                        LojaNumero = Config.LeDadoArquivoIni("Dados do Cliente", "Loja", 1, "C:\Ms\Sellerionet\Sellerionet.ini")
                        DiaIni = AjustaData(WeeklyInicio)
                        DiaFin = AjustaData(WeeklyTermino)

                        Dim DiaEnvio As String
                        Dim GrandTotalAmount As Decimal
                        Dim DayNoOfSales As Integer
                        Dim DayTotalSales As Decimal

                        ' The week's grand total is the sum of Quantidade × [Preço] for the span
                        ' minus all discounts in the same span, for this store and [Composição] =
                        ' 0. With no sales, the result is empty and counts as 0.
                        Sql = "SELECT "
                        Sql &= "	ISNULL(SUM(R.Quantidade * R.[Preço]), 0) -  ISNULL((SELECT SUM([Valor Desconto]) FROM [Descontos] WHERE [Data Caixa] >= " & crtData(WeeklyInicio) & " AND [Data Caixa] <= " & crtData(WeeklyTermino) & " AND [Loja] = R.[Loja]), 0) 'GrandTotalAmount' "
                        Sql &= "FROM "
                        Sql &= "	[Produto] R "
                        Sql &= "WHERE "
                        Sql &= "	R.[Data Caixa] >= " & crtData(WeeklyInicio) & " AND R.[Data Caixa] <= " & crtData(WeeklyTermino) & " AND R.[Loja] = " & ConfigLoja & " AND R.[Composição] = 0 "
                        Sql &= "GROUP BY "
                        Sql &= "	R.[Loja]"

                        If ComCLS.ProcuraCampoBD1("GrandTotalAmount", Config.ConexaoDados, Sql, Config.TemWEB, True) = False Then

                            ComCLS.MontaMsgBox("Erro ao calcular NoOfSales !", 3, Config.paf_nome)

                            Exit Function

                        Else

                            If ComCLS.Retorno1 = "" Then

                                GrandTotalAmount = 0

                            Else

                                GrandTotalAmount = ComCLS.Retorno1

                            End If
                            Dim HouseCharge As Decimal
                            Dim NAFAmount As Decimal

                            HouseCharge = 0
                            NAFAmount = 0

                            ' The arguments bind by position, so HouseCharge fills NAFAmount and
                            ' NAFAmount fills RoyaltyAmount. Both are zero, so both columns are
                            ' sent as 0.
                            If ColunaValorADD1(LojaNumero, UserName, Password, DiaIni, DiaFin, GrandTotalAmount, HouseCharge, NAFAmount) = False Then

                                Exit Function

                            End If

                            ' Walks the seven days from WeeklyInicio to WeeklyTermino inclusive
                            ' and adds one detail row for each.
                            DiaEnvio = WeeklyInicio

                            While CDate(DiaEnvio) <= CDate(WeeklyTermino)

                                Dim DateDayXML As String

                                DateDayXML = AjustaData(DiaEnvio)

                                Sql = "SELECT "
                                Sql &= "	COUNT(DISTINCT([Nº Cupom])) 'NoOfSales' "
                                Sql &= "FROM "
                                Sql &= "	[Produto] "
                                Sql &= "WHERE "
                                Sql &= "	[Data Caixa] = " & crtData(DiaEnvio) & " AND " & "[Loja] = " & ConfigLoja & " AND [Composição] = 0"

                                ' Same receipt count as the daily report, for one day of the week.
                                If ComCLS.ProcuraCampoBD1("NoOfSales", Config.ConexaoDados, Sql, Config.TemWEB, True) = False Then

                                    MsgBox("Erro ao calcular NoOfSales !", MsgBoxStyle.Critical, Config.paf_nome)

                                    Exit Function

                                Else

                                    If ComCLS.Retorno1 = "" Then

                                        DayNoOfSales = 0

                                    Else

                                        DayNoOfSales = ComCLS.Retorno1

                                    End If

                                    Sql = "SELECT "
                                    Sql &= "	ISNULL(SUM(R.Quantidade * R.[Preço]), 0) -  ISNULL((SELECT SUM([Valor Desconto]) FROM [Descontos] WHERE [Data Caixa] = R.[Data Caixa] AND [Loja] = R.[Loja]), 0) 'TotalSales' "
                                    Sql &= "FROM "
                                    Sql &= "	[Produto] R "
                                    Sql &= "WHERE "
                                    Sql &= "	R.[Data Caixa] = " & crtData(DiaEnvio) & " AND R.[Loja] = " & ConfigLoja & " AND R.[Composição] = 0 "
                                    Sql &= "GROUP BY "
                                    Sql &= "	R.[Loja], "
                                    Sql &= "	R.[Data Caixa]"

                                    ' Same per-day net total as the daily report. An empty result
                                    ' gives 0.
                                    If ComCLS.ProcuraCampoBD1("TotalSales", Config.ConexaoDados, Sql, Config.TemWEB, True) = False Then

                                        MsgBox("Erro ao calcular TotalSales !", MsgBoxStyle.Critical, Config.paf_nome)

                                        Exit Function

                                    Else

                                        If ComCLS.Retorno1 = "" Then

                                            DayTotalSales = 0

                                        Else

                                            DayTotalSales = ComCLS.Retorno1

                                        End If
                                        Dim DaySalesTaxAmount As Decimal
                                        Dim GCIssuence As Decimal
                                        Dim HouseChargeAmount As Decimal
                                        Dim UnpaidAmount As Decimal
                                        Dim CashTotalAmount As Decimal
                                        Dim CheckTotalAmount As Decimal
                                        Dim CCTotalAmount As Decimal
                                        Dim GCTotalAmount As Decimal
                                        Dim DCTotalAmount As Decimal
                                        Dim RefundedAdjustmentAmount As Decimal
                                        Dim CCVisaAmount As Decimal
                                        Dim CCMasterAmount As Decimal
                                        Dim CCAMEXAmount As Decimal
                                        Dim CCDiscoverAmount As Decimal
                                        Dim CCSoloMaestroAmount As Decimal
                                        Dim NoOfVoids As Integer
                                        Dim VoidedAmount As Decimal
                                        Dim AverageTicketAmount As Decimal

                                        ' The tax rate is read again for each day, and every other
                                        ' breakdown is zero, matching the daily report.
                                        DaySalesTaxAmount = Config.LeDadoArquivoIni("Envio XML", "TaxAmount", 0, "C:\Ms\Sellerionet\Sellerionet.ini")
                                        GCIssuence = 0
                                        HouseChargeAmount = 0
                                        UnpaidAmount = 0
                                        CashTotalAmount = 0
                                        CheckTotalAmount = 0
                                        CCTotalAmount = 0
                                        GCTotalAmount = 0
                                        DCTotalAmount = 0
                                        RefundedAdjustmentAmount = 0
                                        CCVisaAmount = 0
                                        CCMasterAmount = 0
                                        CCAMEXAmount = 0
                                        CCDiscoverAmount = 0
                                        CCSoloMaestroAmount = 0
                                        NoOfVoids = 0
                                        VoidedAmount = 0

                                        ' Average ticket for the day, with 0 when either the total
                                        ' or the count is zero.
                                        If CDbl2(DayTotalSales) <> 0 And CDbl2(DayNoOfSales) <> 0 Then

                                            AverageTicketAmount = DayTotalSales / DayNoOfSales

                                        Else

                                            AverageTicketAmount = 0

                                        End If



                                        ' The day advances only after its detail row is added. A
                                        ' failure stops the run before the week is recorded, so
                                        ' the whole week is rebuilt next run.
                                        If ColunaValorADD2(DateDayXML, DayNoOfSales, DayTotalSales, DaySalesTaxAmount, GCIssuence, HouseChargeAmount, UnpaidAmount, CashTotalAmount, CheckTotalAmount, CCTotalAmount, GCTotalAmount, DCTotalAmount, RefundedAdjustmentAmount, CCVisaAmount, CCMasterAmount, CCAMEXAmount, CCDiscoverAmount, CCSoloMaestroAmount, NoOfVoids, VoidedAmount, AverageTicketAmount) = True Then

                                            DiaEnvio = DateAdd(DateInterval.Day, 1, DiaEnvio)

                                        Else

                                            Exit Function

                                        End If


                                        If X = 0 Then

                                            X = X + 1

                                        Else

                                            X = X + 1

                                        End If
                                        Try

                                            ' X counts days across all weeks and is never reset,
                                            ' so the bar fills over the whole run. For example,
                                            ' with 2 weeks, day 7 gives 7/7 × 100 / 2 = 50 and day
                                            ' 14 gives 100.
                                            pbar.Value = (X / 7) * 100 / Selecionados

                                        Catch exPbar As Exception

                                        End Try

                                        Try

                                            Application.DoEvents()

                                        Catch exAppEvent As Exception

                                        End Try

                                    End If

                                End If

                            End While

                            ' One WriteXml call writes both tables of the "Sales" DataSet into a
                            ' single file: the summary row followed by the detail rows.
                            If File.Exists(ArquivoXML) = False Then

                                ds.WriteXml(ArquivoXML)

                            End If
                            If File.Exists(ArquivoXML) = False Then

                                ComCLS.MontaMsgBox("Arquivo " & ArquivoXML & " não encontrado !", 2, Config.paf_nome)

                                Exit Function

                            Else

                                ' After a successful send, the boundary DataEnvioFinal is recorded
                                ' as a weekly send (Weekly True). The recorded date is therefore
                                ' the day after the week it covers.
                                If OpenInternet.CaixaEnviaWeeklyXML(Config.Config_MultiLojas_Grupo_Franquia, LeArquivoTexto(ArquivoXML, False)) = False Then

                                    Exit Function

                                Else

                                    If ComCLS.CaixaXMLEnviadoInsert(Config.ConexaoDados, DataEnvioFinal, True, ConfigLoja) = False Then

                                        Exit Function

                                    Else

                                        ' Moving the boundary seven days ahead selects the next
                                        ' week. The loop condition then compares its new end day
                                        ' with the anchor.
                                        DataEnvioFinal = DateAdd(DateInterval.Day, 7, DataEnvioFinal)

                                    End If

                                End If

                                Try

                                    ' Start and end are recomputed from the new boundary: seven
                                    ' days before it and one day before it.
                                    WeeklyInicio = DateAdd(DateInterval.Day, -7, DataEnvioFinal)

                                Catch exWeekly As Exception

                                End Try

                                Try

                                    WeeklyTermino = DateAdd(DateInterval.Day, -1, DataEnvioFinal)

                                Catch exWeekly2 As Exception

                                End Try

                                ' The file name again starts at character 29. Weekly names are 26
                                ' characters for a four-digit store, and Mid returns the rest of
                                ' the string.
                                If File.Exists("C:\Ms\SelleRioNet\Dados\XML\Enviados\" & Mid(ArquivoXML, 29, 27)) Then

                                    File.Delete("C:\Ms\SelleRioNet\Dados\XML\Enviados\" & Mid(ArquivoXML, 29, 27))

                                End If
                                If File.Exists(ArquivoXML) Then

                                    File.Copy(ArquivoXML, "C:\Ms\SelleRioNet\Dados\XML\Enviados\" & Mid(ArquivoXML, 29, 27))

                                End If
                                ' The working copy is removed once archived, so the next week
                                ' starts without a file of that name.
                                If File.Exists(ArquivoXML) Then

                                    File.Delete(ArquivoXML)

                                End If
                                Try

                                    Application.DoEvents()

                                Catch exAppEvent As Exception

                                End Try

                            End If

                        End If

                    End While

                End If

                ' Me.ArquivoXML is the marker-file field, not the local file name. Deleting it
                ' makes the next start use the closing-upload mode unless the marker is created
                ' again.
                If File.Exists(Me.ArquivoXML) Then

                    File.Delete(Me.ArquivoXML)

                End If

                CaixaTextoWeeklyXML = True

                Exit Function

            Catch ex As Exception

                ' Exceptions are only displayed. The outer Finally then runs on every exit,
                ' including the Exit Function statements above, and ends the process, so nothing
                ' on the XML path runs after this method.
                MsgBox(ex.Message)

            End Try

        Finally

            End

        End Try

    End Function

    ''' <summary>
    ''' Fills the one ReportSummary row in ds.Tables(0). CaixaTextoWeeklyXML must have made the
    ''' summary table the first table. Returns False and logs when an assignment throws.
    ''' </summary>
    Private Function ColunaValorADD1(ByVal StoreNumber As Integer, _
                                        ByVal UserName As String, _
                                        ByVal Password As String, _
                                        ByVal FromDate As String, _
                                        ByVal ToDate As String, _
                                        ByVal GrandTotalAmount As Decimal, _
                                        ByVal NAFAmount As Decimal, _
                                        ByVal RoyaltyAmount As Decimal) As Boolean

        ColunaValorADD1 = False

        Try

            Dim DR As DataRow

            DR = ds.Tables(0).NewRow

            DR("StoreNumber") = StoreNumber

            DR("UserName") = UserName

            DR("Password") = Password

            DR("FromDate") = FromDate

            DR("ToDate") = ToDate

            DR("GrandTotalAmount") = GrandTotalAmount

            DR("NAFAmount") = NAFAmount

            DR("RoyaltyAmount") = RoyaltyAmount

            ds.Tables(0).Rows.Add(DR)

            ColunaValorADD1 = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Fills one SalesDetail row in ds.Tables(1), the second table added by CaixaTextoWeeklyXML.
    ''' Returns False and logs when an assignment fails, for example a count beyond the Int16 range
    ''' of its column.
    ''' </summary>
    Private Function ColunaValorADD2(ByVal ReportingDate As String, _
                                        ByVal NoOfSales As Integer, _
                                        ByVal TotalSales As Decimal, _
                                        ByVal SalesTaxAmount As Decimal, _
                                        ByVal GCIssuence As Decimal, _
                                        ByVal HouseChargeAmount As Decimal, _
                                        ByVal UnpaidAmount As Decimal, _
                                        ByVal CashTotalAmount As Decimal, _
                                        ByVal CheckTotalAmount As Decimal, _
                                        ByVal CCTotalAmount As Decimal, _
                                        ByVal GCTotalAmount As Decimal, _
                                        ByVal DCTotalAmount As Decimal, _
                                        ByVal RefundedAdjustmentAmount As Decimal, _
                                        ByVal CCVisaAmount As Decimal, _
                                        ByVal CCMasterAmount As Decimal, _
                                        ByVal CCAMEXAmount As Decimal, _
                                        ByVal CCDiscoverAmount As Decimal, _
                                        ByVal CCSoloMaestroAmount As Decimal, _
                                        ByVal NoOfVoids As Integer, _
                                        ByVal VoidedAmount As Decimal, _
                                        ByVal AverageTicketAmount As Decimal) As Boolean

        ColunaValorADD2 = False

        Try

            Dim DR As DataRow

            DR = ds.Tables(1).NewRow

            DR("ReportingDate") = ReportingDate

            DR("NoOfSales") = NoOfSales

            DR("TotalSales") = TotalSales

            ' Same percentage rule as the daily row. For example, a day total of 400 at rate 5
            ' gives 20.
            DR("SalesTaxAmount") = TotalSales * (SalesTaxAmount / 100)

            DR("GCIssuence") = GCIssuence

            DR("HouseChargeAmount") = HouseChargeAmount

            DR("UnpaidAmount") = UnpaidAmount

            DR("CashTotalAmount") = CashTotalAmount

            DR("CheckTotalAmount") = CheckTotalAmount

            DR("CCTotalAmount") = CCTotalAmount

            DR("GCTotalAmount") = GCTotalAmount

            DR("DCTotalAmount") = DCTotalAmount

            DR("RefundedAdjustmentAmount") = RefundedAdjustmentAmount

            DR("CCVisaAmount") = CCVisaAmount

            DR("CCMasterAmount") = CCMasterAmount

            DR("CCAMEXAmount") = CCAMEXAmount

            DR("CCDiscoverAmount") = CCDiscoverAmount

            DR("CCSoloMaestroAmount") = CCSoloMaestroAmount

            DR("NoOfVoids") = NoOfVoids

            DR("VoidedAmount") = VoidedAmount

            DR("AverageTicketAmount") = AverageTicketAmount

            ds.Tables(1).Rows.Add(DR)

            ColunaValorADD2 = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

End Class
