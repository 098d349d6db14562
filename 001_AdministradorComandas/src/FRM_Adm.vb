' Runs as a tray-resident server that answers requests dropped as text files into C:\Ms\Comandas.
' Each reply is written under the same file name in the Resp subfolder, and then the request is
' deleted. The constructor checks the licence and a single-instance lock before anything else, and
' Load prepares and shares the folders. Timer1 then scans the folder repeatedly on a background
' task; the timer stays stopped while a scan runs, so two scans never overlap.
' Verifica_Solicitacoes picks a handler from a keyword in each file name, and most handlers query
' or update SQL Server through ComCLS. GravaPedido, DeletaProduto, ContaImprimeADM and CopiaBD
' carry the longer order, cancellation, bill and menu-copy workflows, reporting failure through
' the shared MensagemErro that the dispatcher copies into the reply.
Imports System.IO
Imports ClassesMisterChefNet

Public Class FRM_Adm

    ''' <summary>
    ''' The tray icon is embedded in the entry assembly. Field initializers run in declaration
    ''' order, so this field is set before mSmileIcon reads the resource through it.
    ''' </summary>
    Private executing_assembly As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
    ''' <summary>
    ''' The manifest resource name must match the embedded icon exactly, including its namespace
    ''' prefix, because the stream is looked up by that full name.
    ''' </summary>
    Dim mSmileIcon As Icon = New Icon(executing_assembly.GetManifestResourceStream("Administrador_Comandas.Comandas.ico"))
    ''' <summary>
    ''' Created in Initializenotifyicon. Once BotaoMinizar_Click hides the form, the menu of this
    ''' icon is the only way back to the window.
    ''' </summary>
    Private WithEvents NotifyIcon As NotifyIcon
    ''' <summary>
    ''' Holds three entries, indices 0 to 2: show, separator and close. The array is passed as a
    ''' whole to the ContextMenu constructor.
    ''' </summary>
    Private mMenuItems(2) As MenuItem
    ''' <summary>
    ''' Writes the export files for the catalog requests (Estoque, Funcionarios, Observacoes,
    ''' ObsSub, Subgrupos, Motivo, Setor, Adicionais, FormasPagamento) handled in
    ''' Verifica_Solicitacoes.
    ''' </summary>
    Private _json As New JsonManager
    ''' <summary>
    ''' Used in Load to fill Configuracoes.Config.dsPafRequisitos. The licence check in the
    ''' constructor uses its own local instance instead.
    ''' </summary>
    Public ComSEG As New ClasseSegurancaInterna
    ''' <summary>
    ''' The licence gate runs before any timer or tray icon exists. VerificaSeguranca returns an
    ''' empty string when no licence file is found and a text starting with "Erro" on failure;
    ''' otherwise its text goes to AtribuiLicencas. Every failure path ends the process with End.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Dim str_seg_aux As String
        Dim SEG As New ClassesMisterChefNet.ClasseSegurancaInterna
        str_seg_aux = SEG.VerificaSeguranca()
        If str_seg_aux = "" Then
            MsgBox("Arquivo de Licença não encontrado!", MsgBoxStyle.Critical, "Licença")
            ' Application.Exit only asks the message loop to close, so End follows to terminate
            ' the process at once, before the form is ever shown.
            Application.Exit() : End
            Exit Sub
        ElseIf Mid(str_seg_aux, 1, 4) = "Erro" Then
            MsgBox(str_seg_aux, MsgBoxStyle.Critical, "Licença")
            Application.Exit() : End
            Exit Sub
        Else
            Dim bResultado As Boolean
            ' A False result from AtribuiLicencas ends the process without any message from this
            ' constructor.
            bResultado = AtribuiLicencas(str_seg_aux, False)
            If Not bResultado Then
                End
            End If
        End If
        ' This is the single-instance lock. Every copy started on the machine competes for this
        ' same fixed file, and a False from tranca is treated as another instance running.
        Dim varArquivo As String = "c:\ms\misterchefnet\Administrador Comandas.txt"
        Dim numReg As Integer = Nothing
        If Not Util.File.tranca(varArquivo, numReg) Then
            MsgBox("Outra instância do aplicativo [Administrador Comandas] está em execução !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
            End
            Exit Sub
        End If
        ' Licenca_Pocket is also the cap on registered collectors in the "registro" branch of
        ' Verifica_Solicitacoes. A value that CDblMister reads as zero ends the program here.
        If Util.Conversoes.Converters.CDblMister(Licenca_Pocket) = 0 Then
            MsgBox("Licença de pocket não econtrada!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Pocket")
            End
        End If
        ' The tray icon is created last, only after every check has passed.
        Initializenotifyicon()
    End Sub
    ''' <summary>
    ''' The whole Load runs in one Try, so an exception in folder creation, sharing or configuration
    ''' is swallowed. The tray app keeps running, and the steps after the failing one are skipped.
    ''' </summary>
    Private Sub FRM_Adm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' With this check off, background code may touch controls without the cross-thread
            ' exception. The scan still marshals its ListView and timer updates through Invoke.
            Control.CheckForIllegalCrossThreadCalls = False
            Configuracoes.Config.dsPafRequisitos = ComSEG.VerificaSegurancaPafRequisitos
            ' The three folders form the exchange area. Requests land in C:\Ms\Comandas and
            ' replies go to Resp. Setores holds the SetorN.ini files that the order, cancel and
            ' bill handlers pass to printing.
            If Not Directory.Exists("C:\Ms\Comandas") Then
                System.IO.Directory.CreateDirectory("C:\Ms\Comandas")
            End If
            If Not Directory.Exists("C:\Ms\Comandas\Resp") Then
                System.IO.Directory.CreateDirectory("C:\Ms\Comandas\Resp")
            End If
            If Not Directory.Exists("C:\Ms\Comandas\Setores") Then
                System.IO.Directory.CreateDirectory("C:\Ms\Comandas\Setores")
            End If
            Try
                ' Optional start-up delay in seconds, read from the "CONFIGURACOES GERAIS" section
                ' with default "0". For example, 30 makes the UI thread sleep 30000 ms before the
                ' share is created. A value CInt cannot convert throws inside the inner Try and is
                ' ignored, so there is no delay.
                Dim AguardarInicializarServicos As Integer = CInt(Util.ConfigFile.Ler("CONFIGURACOES GERAIS", "AguardarInicializar", "0", Util.ConfigFile.file))
                If AguardarInicializarServicos > 0 Then
                    System.Threading.Thread.Sleep(1000 * AguardarInicializarServicos)
                End If
            Catch ex As Exception
            End Try
            ' Shares the request folder on the network under the name "Comandas". It runs before
            ' rodandoGereciador and ConfiguracaoMrCHEF, so a failure here also skips those two
            ' calls.
            ComCLS.CompartilhaPath("C:\Ms\Comandas", "Comandas")
            ComCLS.rodandoGereciador()
            ComCLS.ConfiguracaoMrCHEF(False, False)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Handler for the tray "Fechar" item. Finaliza still asks for confirmation before quitting.
    ''' </summary>
    Private Sub ExitSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Finaliza()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the tray icon and its three-item context menu from mMenuItems; the constructor calls
    ''' it once all checks have passed.
    ''' </summary>
    Public Sub Initializenotifyicon()
        NotifyIcon = New NotifyIcon
        NotifyIcon.Icon = mSmileIcon

        NotifyIcon.Text = "Gerenciador de Comandas - Pririro Misterchef"
        NotifyIcon.Visible = True
        ' DefaultItem marks "Exibir" as the menu's default entry, shown in bold.
        mMenuItems(0) = New MenuItem("&Exibir", AddressOf ShowFormSelect)
        mMenuItems(0).DefaultItem = True
        ' A caption of "-" makes a WinForms MenuItem render as a separator line.
        mMenuItems(1) = New MenuItem("-")
        mMenuItems(2) = New MenuItem("&Fechar", AddressOf ExitSelect)

        Dim script As New ContextMenu(mMenuItems)
        NotifyIcon.ContextMenu = script

    End Sub
    ''' <summary>
    ''' Restores the window that BotaoMinizar_Click hid while minimized. Show alone would leave it
    ''' minimized, so WindowState is reset as well.
    ''' </summary>
    Private Sub ShowFormSelect(ByVal sender As Object, ByVal e As System.EventArgs)
        Show()
        WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' DebuggerStepThrough keeps the debugger from stepping into this handler on every tick. The
    ''' timer is stopped first, and only the Finally of the background task turns it back on, so at
    ''' most one scan runs at a time whatever the interval.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            Timer1.Enabled = False
            Timer1.Stop()
            ' A failed periodic security check ends the process on the UI thread before any scan
            ' starts.
            If Not Verifica_Seguranca_Local() Then End
            ' The scan runs on a thread-pool task, so long database or printing work does not
            ' freeze the window. Its exceptions are written to Trace under the given category
            ' instead of reaching the UI.
            Task.Factory.StartNew(Sub()
                                      Try
                                          Verifica_Solicitacoes()
                                      Catch ex As Exception
                                          Trace.Write(ex.ToString, "SolvaZa")
                                      Finally
                                          ' This Finally runs on the task thread, where
                                          ' InvokeRequired is normally True. Timer1 is owned by
                                          ' the UI thread, so it is restarted through Invoke
                                          ' there.
                                          If Me.InvokeRequired Then
                                              Me.Invoke(Sub()
                                                            Timer1.Enabled = True
                                                            Timer1.Start()
                                                        End Sub)
                                          Else
                                              Timer1.Enabled = True
                                              Timer1.Start()
                                          End If
                                      End Try
                                  End Sub)
        Catch ex As Exception
            ' Reached only if the security check or starting the task throws. No task will restart
            ' the timer in that case, so it is restarted here.
            Trace.Write(ex.ToString, "SolvaZa")
            Timer1.Enabled = True
            Timer1.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Makes one pass over the request folder. Each processed request is answered by a reply of the
    ''' same name in Resp and then deleted. Handlers that write and delete on their own finish with
    ''' Continue For, and the rest fall through to the shared PULA block. The If/ElseIf chain takes
    ''' the first keyword that InStr finds in the file name, so branch order matters: a name
    ''' containing two keywords goes to the earlier branch.
    ''' </summary>
    Private Sub Verifica_Solicitacoes()
        Dim but As FileInfo()
        Dim arq As FileInfo
        Dim resposta As String
        'Verificando se chegou uma solicitação nova
        Dim di As New DirectoryInfo("C:\Ms\Comandas\")
        ' The list items are built off the UI thread and swapped in with one Invoke. The window
        ' then shows this pass's pending requests, each with image index 0.
        Dim itens As New Generic.List(Of ListViewItem)
        For Each arq In di.GetFiles("*.txt")

            itens.Add(New ListViewItem(arq.Name, 0))

        Next
        ' Invoke is synchronous, so the list is replaced before the processing loop below starts.
        If ListView1.InvokeRequired Then
            ListView1.Invoke(Sub()
                                 ListView1.Items.Clear()
                                 ListView1.Items.AddRange(itens.ToArray())
                             End Sub)
        Else
            ListView1.Items.Clear()
            ListView1.Items.AddRange(itens.ToArray())

        End If
        ' The folder is listed a second time here. A request that arrives between the two listings
        ' is processed without having been displayed.
        but = di.GetFiles("*.txt")
        For Each arq In but
            ' Both values are reset per file, so nothing from the previous request leaks into this
            ' reply.
            resposta = ""
            Dim LeituraPocket As String = ""
            ' Only files that ValidaArquivoLiberado accepts are read. The others stay in the
            ' folder and are looked at again on the next tick.
            If ValidaArquivoLiberado("C:\Ms\Comandas\", arq.Name, "ren.txt") Then
                ' The whole request is read once. Handlers then pick positional lines out of it
                ' with ReadLine, so a missing line reads as an empty string.
                LeituraPocket = Util.FileIO.LeArquivoTexto("C:\Ms\Comandas\" & arq.Name, False)
                'Abaixo chama o metodo que da baixa nas solicitações que o pocket fez via arquivo txt e retorna os dados solicitados
                If InStr(arq.Name, "Nome") > 0 Then
                    ' Each branch first deletes any older reply with the same name, so the device
                    ' never reads an answer to an earlier request. A failed delete is ignored.
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    'Nomes

                    If Not ComCLS.ProcuraCampoBD1("Nome Cliente", Configuracoes.Config.ConexaoDados, "SELECT [Nome Cliente] FROM [Cartoes Gerados] WHERE [Cartão] = " & crtNumero(ReadLine(LeituraPocket, 1)), False, True) Then
                        resposta = "0" & vbNewLine
                        resposta = resposta & "Erro ao procurar nome"
                    Else
                        If Trim(ComCLS.Retorno1) = "" Then
                            resposta = "0" & vbNewLine
                            resposta = resposta & "Nome não encontrado"
                        Else
                            resposta = "1" & vbNewLine
                            resposta = resposta & ComCLS.Retorno1
                        End If
                    End If

                ElseIf InStr(arq.Name, "Impresso") > 0 Then
                    'Verificar se Número pode ser impresso
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Select Case Trim(ReadLine(LeituraPocket, 1))
                        Case "ESPERA"
                            If Not ComCLS.PasswordEsperaPRT(Configuracoes.Config.ConexaoDados, Trim(ReadLine(LeituraPocket, 2)), Trim(ReadLine(LeituraPocket, 3)), "CAIXA", "Pk:" & Trim(ReadLine(LeituraPocket, 5)), Trim(ReadLine(LeituraPocket, 4)), Trim(ReadLine(LeituraPocket, 5)), Configuracoes.Config.Config_Perifericos_Modelo_ECF, Trim(ReadLine(LeituraPocket, 6))) Then
                                resposta = "0"
                            Else
                                resposta = "1"
                            End If
                        Case Else
                            resposta = "0"
                    End Select
                ElseIf InStr(arq.Name, "Espera") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        Dim ds_AuxConfDataBase3 As New DataSet
                        ' Lists open waiting-list entries, ordered by control number and then
                        ' operation time. Each entry's age in minutes is computed by the server
                        ' with DATEDIFF against GETDATE, so the device and server clocks do not
                        ' need to agree.
                        ds_AuxConfDataBase3 = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Nº Controle], [Número Pessoas], DATEDIFF(MINUTE, [Data Operação], GETDATE()) 'Minuto', [Reserva] FROM [Espera] WHERE [Data Fim] IS NULL AND [Encerrado] = 0 ORDER BY [Nº Controle], [Data Operação]", False, True)
                        Dim i As Integer
                        For i = 0 To ds_AuxConfDataBase3.Tables(0).Rows.Count - 1
                            ' Rows with a NULL in any of the four columns are left out of the
                            ' reply.
                            If Not IsDBNull(ds_AuxConfDataBase3.Tables(0).Rows(i)("Nº Controle")) And Not IsDBNull(ds_AuxConfDataBase3.Tables(0).Rows(i)("Número Pessoas")) And Not IsDBNull(ds_AuxConfDataBase3.Tables(0).Rows(i)("Minuto")) And Not IsDBNull(ds_AuxConfDataBase3.Tables(0).Rows(i)("Reserva")) Then
                                ' Each row becomes one line of four fields, with 8, 8, 8 and 100
                                ' passed to Formata_Texto_Fixo, ended by ComCLS.qln. Changing
                                ' these arguments changes the layout that the device receives.
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(ds_AuxConfDataBase3.Tables(0).Rows(i)("Nº Controle"), 8, 1)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(ds_AuxConfDataBase3.Tables(0).Rows(i)("Número Pessoas"), 8, 1)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(ds_AuxConfDataBase3.Tables(0).Rows(i)("Minuto"), 8, 1)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(ds_AuxConfDataBase3.Tables(0).Rows(i)("Reserva"), 100, 1)
                                resposta = resposta & ComCLS.qln
                            End If
                        Next
                        Try : ds_AuxConfDataBase3.Dispose() : Catch ex As Exception : End Try
                        ' The header is "1", then a count, then the rows. After the For loop, i
                        ' equals the number of rows returned, so the count is rows + 2 (3 rows
                        ' give "5"), and rows skipped for NULLs are still counted.
                        resposta = "1" & ComCLS.qln & i + 2 & ComCLS.qln & resposta
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        ' On error the reply is "0", then the exception message, then whatever row
                        ' lines were already built.
                        resposta = "0" & ComCLS.qln & ex.Message & ComCLS.qln & resposta
                    End Try
                ElseIf InStr(arq.Name, "Retorno") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Dim txtCrt, SQLCmd As String
                    txtCrt = Trim(ReadLine(LeituraPocket, 1))
                    SQLCmd = Trim(ReadLine(LeituraPocket, 2))
                    If Not ComCLS.ProcuraCampoBD1(txtCrt, Configuracoes.Config.ConexaoDados, SQLCmd, False, True) Then
                        'Erro
                        resposta = "0"
                    Else
                        resposta = "1" & ComCLS.qln
                        resposta = resposta & ComCLS.Retorno1
                    End If
                ElseIf InStr(arq.Name, "Status") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Dim nC As String
                    nC = Trim(ReadLine(LeituraPocket, 1))
                    If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, nC) <> "" Then nC = ComCLS.Retorno1
                    If UCase(Trim(ReadLine(LeituraPocket, 3))) <> "E" Then
                        If Not ComCLS.StatusNumeroDelete(Configuracoes.Config.ConexaoDados, Trim(ReadLine(nC, 1)), Trim(ReadLine(LeituraPocket, 2)), Trim(ReadLine(LeituraPocket, 4)), False, False) Then
                            resposta = "0"
                        Else
                            resposta = "1"
                        End If
                    Else
                        If Not ComCLS.ValidaStatusNumero(Configuracoes.Config.ConexaoDados, Trim(ReadLine(nC, 1)), Trim(ReadLine(LeituraPocket, 2)), Trim(ReadLine(LeituraPocket, 4)), False, False) Then
                            resposta = "0"
                        Else
                            resposta = "1"
                        End If
                    End If
                ElseIf InStr(arq.Name, "Happyhour") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Dim IN_NMRCTRL, IN_CDGPROD As String
                    IN_NMRCTRL = Trim(ReadLine(LeituraPocket, 1))
                    IN_CDGPROD = Trim(ReadLine(LeituraPocket, 2))
                    If Not ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, IN_NMRCTRL, ClasseFuncoesGerais.ConfigLoja) Then
                        resposta = "0"
                    Else
                        If Not ComCLS.HappyGroupProduto(Configuracoes.Config.ConexaoDados, IN_CDGPROD, ClasseFuncoesGerais.ConfigLoja) Then
                            resposta = "0"
                        Else
                            If Not ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, IN_CDGPROD, ClasseFuncoesGerais.ConfigLoja) Then
                                resposta = "0"
                            Else
                                resposta = "1"
                            End If
                        End If
                    End If
                ElseIf InStr(arq.Name, "Comando") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Dim nC As String
                    nC = Trim(ReadLine(LeituraPocket, 1))
                    Dim cmd As SqlClient.SqlCommand
                    Dim cn As SqlClient.SqlConnection
                    Try
                        cn = New SqlClient.SqlConnection(Configuracoes.Config.ConexaoDados)
                        cmd = New SqlClient.SqlCommand(nC, cn)
                        cmd.CommandTimeout = 0
                        cmd.Connection.Open()
                        cmd.ExecuteNonQuery()
                        cmd.Connection.Close()
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = "0" & ComCLS.qln & ex.Message
                        If cn IsNot Nothing Then cn.Dispose()
                        GoTo PULA
                    End Try
                    resposta = "1"
                ElseIf InStr(arq.Name, "Aberto") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Dim nC As String
                    ' Uses the same grouping substitution as the Status branch, but here the whole
                    ' Retorno1 value is passed on, not only its first line.
                    nC = Trim(ReadLine(LeituraPocket, 1))
                    If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, nC) <> "" Then nC = ComCLS.Retorno1
                    If Not ComCLS.ValidaNumeroAberto(Configuracoes.Config.ConexaoDados, nC) Then
                        resposta = "0"
                    Else
                        ' A Retorno1 that CDbl2 reads as zero answers "0" even when
                        ' ValidaNumeroAberto succeeded. Otherwise the reply carries Retorno1 and
                        ' Retorno2 on separate lines after "1".
                        If Util.Conversoes.Converters.CDbl2(ComCLS.Retorno1) = 0 Then
                            resposta = "0"
                        Else
                            resposta = "1" & ComCLS.qln
                            resposta = resposta & ComCLS.Retorno1 & ComCLS.qln
                            resposta = resposta & ComCLS.Retorno2
                        End If
                    End If
                ElseIf InStr(arq.Name, "Mapa") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try

                    Try
                        Dim dsAux As DataSet
                        ' Lists each table number in use (Mesa > 0, Encerrado = 1, Gerado = 0)
                        ' with its status, sorted by number. The sort is what lets the merge below
                        ' walk the query rows with a single forward index j.
                        Dim sqlStr As String = "SELECT "
                        sqlStr = sqlStr & "    DISTINCT([Mesa]), [Situação] "
                        sqlStr = sqlStr & "FROM "
                        sqlStr = sqlStr & "    [Movimentação] "
                        sqlStr = sqlStr & "WHERE "
                        sqlStr = sqlStr & "    [Mesa] IS NOT NULL AND [Mesa]  > 0 AND [Encerrado] = 1 AND [Gerado] = 0 "
                        sqlStr = sqlStr & "ORDER BY "
                        sqlStr = sqlStr & "    [Mesa]"
                        Dim i, sz, j, linha As Integer
                        dsAux = New DataSet
                        dsAux = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, sqlStr, False, True)
                        sz = dsAux.Tables(0).Rows.Count
                        j = 0 : linha = 0
                        ' When a numbering range is configured (start above zero and end at least
                        ' the start), every number in the range is reported, free ones included.
                        ' Otherwise only the rows returned by the query are listed.
                        If Util.Numero.c_double(Configuracoes.Config.Config_Vendas_Numeracao_Inicial_Mesa) > 0 And Util.Numero.c_double(Configuracoes.Config.Config_Vendas_Numeracao_Final_Mesa) >= Util.Numero.c_double(Configuracoes.Config.Config_Vendas_Numeracao_Inicial_Mesa) Then
                            For i = Convert.ToInt32(Util.Numero.c_double(Configuracoes.Config.Config_Vendas_Numeracao_Inicial_Mesa)) To Convert.ToInt32(Util.Numero.c_double(Configuracoes.Config.Config_Vendas_Numeracao_Final_Mesa))
                                ' Merge step: j points at the next unmatched query row and
                                ' advances only when that row's Mesa equals the current number i.
                                ' With range 1 to 4 and rows for tables 2 and 4, the output is 1
                                ' MESA LIVRE, 2 with its status, 3 MESA LIVRE, 4 with its status,
                                ' and linha ends at 4.
                                If sz > j Then
                                    If Not IsDBNull(dsAux.Tables(0).Rows(j)("Mesa")) And Not IsDBNull(dsAux.Tables(0).Rows(j)("Situação")) Then
                                        If i = dsAux.Tables(0).Rows(j)("Mesa") Then
                                            ' Each line holds two fields, with 16 and 20 passed to
                                            ' Formata_Texto_Fixo, followed by ComCLS.qln.
                                            resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(j)("Mesa"), 16, 1)
                                            resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(j)("Situação"), 20, 1)
                                            resposta = resposta & ComCLS.qln
                                            j = j + 1
                                            linha = linha + 1
                                        Else
                                            resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(i, 16, 1)
                                            resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo("MESA LIVRE", 20, 1)
                                            resposta = resposta & ComCLS.qln
                                            linha = linha + 1
                                        End If
                                    Else
                                        ' A query row with a NULL Mesa or Situação makes the
                                        ' current number be reported as free.
                                        resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(i, 16, 1)
                                        resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo("MESA LIVRE", 20, 1)
                                        resposta = resposta & ComCLS.qln
                                        linha = linha + 1
                                    End If
                                Else
                                    ' Once every query row has been consumed (j has reached sz),
                                    ' all remaining numbers in the range are reported as free.
                                    resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(i, 16, 1)
                                    resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo("MESA LIVRE", 20, 1)
                                    resposta = resposta & ComCLS.qln
                                    linha = linha + 1
                                End If
                            Next
                        Else
                            For i = 0 To dsAux.Tables(0).Rows.Count - 1
                                If Not IsDBNull(dsAux.Tables(0).Rows(i)("Mesa")) And Not IsDBNull(dsAux.Tables(0).Rows(i)("Situação")) Then
                                    resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Mesa"), 16, 1)
                                    resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Situação"), 20, 1)
                                    resposta = resposta & ComCLS.qln
                                    linha = linha + 1
                                End If
                            Next
                        End If
                        Try : dsAux.Dispose() : Catch ex As Exception : End Try
                        ' Unlike the Espera and Conferencia replies, this count comes from linha,
                        ' the number of lines actually written, plus 2. In the example above the
                        ' reply starts "1", then "6".
                        resposta = "1" & ComCLS.qln & linha + 2 & ComCLS.qln & resposta
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = "0" & ComCLS.qln & ex.Message & ComCLS.qln & resposta
                    End Try

                ElseIf InStr(arq.Name, "Valida") > 0 Then
                    'Validar Comanda/Mesa
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    If Not ComCLS.ValidaNumeroMC(Trim(ReadLine(LeituraPocket, 1)), False, Trim(ReadLine(LeituraPocket, 2))) Then
                        resposta = ComCLS.MENSAGEM_ERRO
                    Else
                        resposta = "1"
                    End If
                ElseIf InStr(arq.Name, "Fechado") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    'Verificar se número está fechado
                    Dim numctrl = LeituraPocket
                    ' Here the whole request text is the number. After grouping substitution, only
                    ' its first line goes to ValidaNumeroFechado, and a number found closed
                    ' answers "1".
                    If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, numctrl) <> "" Then numctrl = ComCLS.Retorno1
                    If Not ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, ReadLine(numctrl, 1)) Then
                        resposta = "0"
                    Else
                        resposta = "1"
                    End If
                ElseIf InStr(arq.Name, "Agrupado") > 0 Then
                    'Verificar qual o component ou cartão que está representando caso o mesmo faça parte de um agrupamento de números
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    ' When the number is grouped, the reply is the representative held in
                    ' Retorno1. Otherwise the reply stays empty, and the device receives only the
                    ' trailer lines written at PULA.
                    If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, ReadLine(LeituraPocket, 1)) <> "" Then
                        resposta = ComCLS.Retorno1
                    Else
                        GoTo PULA
                    End If
                ElseIf InStr(arq.Name, "Conferencia") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    'Geração de Nota de Consumo
                    Try
                        Dim i As Integer = 0
                        Dim m, k As String
                        Dim dsAux As DataSet
                        m = ReadLine(LeituraPocket, 1)
                        k = ReadLine(LeituraPocket, 2)
                        Dim sqlStr As String
                        If k = "1" Then
                            sqlStr = "SELECT "
                            sqlStr = sqlStr & vbTab & "M.[Código Produto], "
                            sqlStr = sqlStr & vbTab & "M.[Nome Produto], "
                            sqlStr = sqlStr & vbTab & "SUM(M.[Quantidade]) [Quantidade], "
                            sqlStr = sqlStr & vbTab & "M.[Preço], "
                            sqlStr = sqlStr & vbTab & "MIN(M.[Contador Inteiros]) [Contador Inteiros], "
                            sqlStr = sqlStr & vbTab & "M.[Cobrar Serviço] "
                            sqlStr = sqlStr & "FROM "
                            sqlStr = sqlStr & vbTab & "[Movimentação] M "
                            sqlStr = sqlStr & "WHERE "
                            sqlStr = sqlStr & vbTab & "M.[Mesa] = " & crtNumero(m) & " AND M.[Encerrado] = 1 "
                            sqlStr = sqlStr & " GROUP BY M.[Código Produto] "
                            sqlStr = sqlStr & vbTab & ",M.[Nome Produto] "
                            sqlStr = sqlStr & vbTab & ",M.[Preço] "
                            sqlStr = sqlStr & vbTab & ",M.[Cobrar Serviço] "
                            sqlStr = sqlStr & "ORDER BY "
                            sqlStr = sqlStr & vbTab & "[Contador Inteiros], "
                            sqlStr = sqlStr & vbTab & "M.[Código Produto]"
                        Else
                            sqlStr = "SELECT "
                            sqlStr = sqlStr & vbTab & "M.[Código Produto], "
                            sqlStr = sqlStr & vbTab & "M.[Nome Produto], "
                            sqlStr = sqlStr & vbTab & "M.[Quantidade], "
                            sqlStr = sqlStr & vbTab & "M.[Preço], "
                            sqlStr = sqlStr & vbTab & "M.[Contador Inteiros], "
                            sqlStr = sqlStr & vbTab & "M.[Cobrar Serviço] "
                            sqlStr = sqlStr & "FROM "
                            sqlStr = sqlStr & vbTab & "[Movimentação] M "
                            sqlStr = sqlStr & "WHERE "
                            sqlStr = sqlStr & vbTab & "M.[Mesa] = " & crtNumero(m) & " AND M.[Encerrado] = 1 "
                            sqlStr = sqlStr & "ORDER BY "
                            sqlStr = sqlStr & vbTab & "M.[Contador Inteiros], "
                            sqlStr = sqlStr & vbTab & "M.[Código Produto]"
                        End If
                        dsAux = New DataSet
                        dsAux = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, sqlStr, False, True)
                        For i = 0 To dsAux.Tables(0).Rows.Count - 1
                            ' Lines with a NULL in any of the six columns are skipped, but they
                            ' are still counted in the i + 2 header below.
                            If Not IsDBNull(dsAux.Tables(0).Rows(i)("Código Produto")) And Not IsDBNull(dsAux.Tables(0).Rows(i)("Nome Produto")) And Not IsDBNull(dsAux.Tables(0).Rows(i)("Quantidade")) And Not IsDBNull(dsAux.Tables(0).Rows(i)("Preço")) And Not IsDBNull(dsAux.Tables(0).Rows(i)("Contador Inteiros")) And Not IsDBNull(dsAux.Tables(0).Rows(i)("Cobrar Serviço")) Then
                                ' Six fields per line, with sizes 14, 50, 10, 10, 4 and 1 passed
                                ' to Formata_Texto_Fixo. Quantity and price use 3 as the third
                                ' argument instead of 1.
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Código Produto"), 14, 1)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Nome Produto"), 50, 1)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Quantidade"), 10, 3)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Preço"), 10, 3)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Contador Inteiros"), 4, 1)
                                resposta = resposta & Util.Conversoes.Converters.Formata_Texto_Fixo(dsAux.Tables(0).Rows(i)("Cobrar Serviço"), 1, 1)
                                resposta = resposta & ComCLS.qln
                            End If
                        Next
                        Try : dsAux.Dispose() : Catch ex As Exception : End Try
                        resposta = "1" & ComCLS.qln & i + 2 & ComCLS.qln & resposta
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = "0" & ComCLS.qln & ex.Message & ComCLS.qln & resposta
                    End Try
                ElseIf InStr(arq.Name, "Cardapio") > 0 Then

                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try

                    ' When the main and local servers are the same (compared upper-cased), nothing
                    ' needs copying and the reply is "1". Otherwise CopiaBD refreshes the local
                    ' tables, and its MensagemErro becomes the reply on failure.
                    If UCase(Configuracoes.Config.ServidorDados) = UCase(Configuracoes.Config.ServidorDadosLocal) Then
                        resposta = "1"
                    Else
                        If CopiaBD() Then
                            resposta = "1"
                        Else
                            resposta = MensagemErro
                        End If
                    End If
                ElseIf InStr(arq.Name, "pedido") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Dim contador As Integer = 0
                    Try
                        contador = Util.Conversoes.Converters.CDbl2(ReadLine(LeituraPocket, 1))
                    Catch ex As Exception
                    End Try
                    If contador = 0 Then
                        resposta = "0"
                    Else
                        ' GravaPedido reports failure through MensagemErro, which becomes the
                        ' reply. It clears ComCLS.MENSAGEM_ERRO before its printing calls. If that
                        ' field then holds exactly "ERRO IMPRESSAO !", the reply is that warning
                        ' instead of "1".
                        If Not GravaPedido(LeituraPocket) Then
                            resposta = MensagemErro
                        Else
                            If ComCLS.MENSAGEM_ERRO = "ERRO IMPRESSAO !" Then
                                resposta = ComCLS.MENSAGEM_ERRO
                            Else
                                resposta = "1"
                            End If
                        End If
                    End If
                ElseIf InStr(arq.Name, "Conta") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    ' Follows the same reply rule as the order branch: MensagemErro on failure,
                    ' the print warning from ComCLS.MENSAGEM_ERRO when present, and "1" otherwise.
                    If Not ContaImprimeADM(LeituraPocket) Then
                        resposta = MensagemErro
                    Else
                        If ComCLS.MENSAGEM_ERRO = "ERRO IMPRESSAO !" Then
                            resposta = ComCLS.MENSAGEM_ERRO
                        Else
                            resposta = "1"
                        End If
                    End If
                ElseIf InStr(arq.Name, "Cancelamento") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    ' A cancellation answers "1" or the text in MensagemErro. Unlike the order and
                    ' bill branches, there is no print-warning check.
                    If Not DeletaProduto(LeituraPocket) Then
                        resposta = MensagemErro
                    Else
                        resposta = "1"
                    End If
                ElseIf InStr(arq.Name, "Estoque") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception

                    End Try
                    Try

                        ' The identifier comes from the file name: the text between the 7-letter
                        ' keyword and the 4-character ".txt". For example, "Estoque123.txt" (14
                        ' characters) gives Mid(name, 8, 3) = "123". This works only when the name
                        ' starts with the keyword; the other export branches use the same
                        ' arithmetic with their own keyword length.
                        Dim numeroCNPJ As String = Mid(arq.Name, 8, arq.Name.Length - 11)
                        Dim sql As String = "SELECT " & vbNewLine
                        sql &= vbTab & "E.[Código Produto], " & vbNewLine
                        sql &= vbTab & "E.[Nome Produto], " & vbNewLine
                        sql &= vbTab & "E.[Preço Venda], " & vbNewLine
                        sql &= vbTab & "G.[Código] as CodigoSubGrupo, " & vbNewLine
                        sql &= vbTab & "E.[Subgrupo], " & vbNewLine
                        sql &= vbTab & "E.[Imposto], " & vbNewLine
                        sql &= vbTab & "E.[Tributo], " & vbNewLine
                        sql &= vbTab & "E.[Cobrar Serviço], " & vbNewLine
                        sql &= vbTab & "E.[Cobrar Consumação], " & vbNewLine
                        sql &= vbTab & "E.[Quantidade Estoque], " & vbNewLine
                        sql &= vbTab & "E.[Produto Composto], " & vbNewLine
                        sql &= vbTab & "E.[Processado], " & vbNewLine
                        sql &= vbTab & "E.[Estoque OnLine], " & vbNewLine
                        sql &= vbTab & "E.[Créditos], " & vbNewLine
                        sql &= vbTab & "E.[Texto Botao Pocket], " & vbNewLine
                        sql &= vbTab & "E.[Permitir Venda Fracionada], " & vbNewLine
                        sql &= vbTab & "E.[Exibe Adicional], " & vbNewLine
                        sql &= vbTab & "E.[Exibe Adicional em Cascata], " & vbNewLine
                        sql &= vbTab & "E.[Um Adicional], " & vbNewLine
                        sql &= vbTab & "E.[Nao Vender Adicional], " & vbNewLine
                        sql &= vbTab & "E.[Quantidade Maxima Adicionais], " & vbNewLine
                        sql &= vbTab & "E.[Quantidade Minima Adicionais], " & vbNewLine
                        sql &= vbTab & "E.[ExibirComoAdicional], " & vbNewLine
                        sql &= vbTab & "E.[Local Impressão] " & vbNewLine
                        sql &= "FROM " & vbNewLine
                        sql &= vbTab & "[Estoque] E " & vbNewLine
                        sql &= vbTab & vbTab & "LEFT OUTER JOIN " & vbNewLine
                        sql &= vbTab & "[Grupo Subgrupo] G ON E.[Subgrupo] = G.[Descrição] " & vbNewLine
                        sql &= "WHERE " & vbNewLine
                        ' Selects menu products only: visible in the menu, not add-on-only, priced
                        ' above zero, and in a subgroup of this store that is shown in sales with
                        ' a non-zero order.
                        sql &= vbTab & "(E.[Não Exibir no Cardápio] = 0 AND ExibirComoAdicional = 0) " & vbNewLine
                        ' Both sides of the LEFT OUTER JOIN are filtered by store in the WHERE
                        ' clause. Products without a matching subgroup row therefore drop out,
                        ' just as with an inner join.
                        sql &= vbTab & "AND E.[Loja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja) & " AND G.[Loja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja) & vbNewLine
                        sql &= vbTab & "AND G.[Ordem] <> 0 AND G.[Exibir na Venda] = 1 AND G.[Grupo] = 'SUBGRUPO' AND E.[Preço Venda] > 0 " & vbNewLine
                        sql &= "ORDER BY " & vbNewLine
                        sql &= vbTab & "[Código Produto]" & vbNewLine


                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sql, False)

                        ' WriteXMLJson receives the whole DataSet, the kind of export and the
                        ' identifier taken from the name. Any exception from the query or the
                        ' write makes the bare exception message the reply, with no "0" prefix.
                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.Estoque, numeroCNPJ)

                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Funcionarios") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception

                    End Try
                    Try

                        ' "Funcionarios" has 12 letters, hence start 13 and length minus 16 (12 +
                        ' 4 for ".txt").
                        Dim numeroCNPJ As String = Mid(arq.Name, 13, arq.Name.Length - 16)
                        Dim sql As String = "SELECT "
                        sql &= vbTab & "DISTINCT F.[Código Funcionário], F.SENHA, " & vbNewLine
                        sql &= vbTab & "F.[Nome Funcionário] " & vbNewLine
                        sql &= "FROM " & vbNewLine
                        sql &= vbTab & "[Funcionários] F " & vbNewLine
                        sql &= "    INNER JOIN [loja_usuario] L ON (F.[Código Funcionário] = L.usuario)"
                        sql &= vbTab & vbTab & "LEFT OUTER JOIN " & vbNewLine
                        sql &= vbTab & "[Funcionários Acesso] A" & vbTab & "ON F.[Código Funcionário] = A.[Código Funcionário] " & vbNewLine
                        sql &= vbTab & vbTab & "LEFT OUTER JOIN " & vbNewLine
                        sql &= vbTab & "[Funcionários Acesso] B" & vbTab & "ON F.[Membro de Perfil] = B.[Código Funcionário] " & vbNewLine
                        sql &= "WHERE " & vbNewLine
                        ' Returns employee code 9999 when linked to this store. It also returns
                        ' every employee of the store whose own access, or whose profile's access
                        ' through Membro de Perfil, allows viewing 'COMANDAS SEM FIO'. DISTINCT
                        ' removes the duplicates that the two access joins can produce.
                        sql &= vbTab & "(F.[Código Funcionário] = 9999 AND L.[Loja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja) & ") OR (((A.[Modulo] = 'COMANDAS SEM FIO' AND A.[Visualizar] = 1) OR (B.[Modulo] = 'COMANDAS SEM FIO' AND B.[Visualizar] = 1)) AND L.[Loja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja) & ") " & vbNewLine
                        sql &= "ORDER BY " & vbNewLine
                        sql &= vbTab & "F.[Código Funcionário]" & vbNewLine


                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sql, False)
                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.Funcionario, numeroCNPJ)

                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Observacoes") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' "Observacoes" has 11 letters (start 12, length minus 15). The rows come
                        ' from the stored procedure Observacoes_Carrega_Lista.
                        Dim numeroCNPJ As String = Mid(arq.Name, 12, arq.Name.Length - 15)
                        Dim sql As String = "Exec Observacoes_Carrega_Lista"
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sql, False)
                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.Observacoes, numeroCNPJ)
                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "ObsSub") > 0 Then
                    ' This branch sits after "Observacoes" and before "Subgrupos". A name such as
                    ' "ObsSubgrupos…" contains both "ObsSub" and "Subgrupos" and is handled here.
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' "ObsSub" has 6 letters (start 7, length minus 10). The whole
                        ' [Observações Subgrupos] table is exported without any store filter.
                        Dim numeroCNPJ As String = Mid(arq.Name, 7, arq.Name.Length - 10)
                        Dim sql As String = "SELECT " & vbNewLine
                        sql &= "    * " & vbNewLine
                        sql &= "FROM " & vbNewLine
                        sql &= "    [Observações Subgrupos] " & vbNewLine
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sql, False)

                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.ObservacoesSubgrupo, numeroCNPJ)

                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Subgrupos") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' "Subgrupos" has 9 letters (start 10, length minus 13). The subgroup
                        ' filter matches the one in the Estoque export, so both exports agree on
                        ' which subgroups are visible.
                        Dim numeroCNPJ As String = Mid(arq.Name, 10, arq.Name.Length - 13)
                        Dim sqlStr As String = "SELECT " & vbNewLine
                        sqlStr = sqlStr & " Código, " & vbNewLine
                        sqlStr = sqlStr & " Descrição, " & vbNewLine
                        sqlStr = sqlStr & " Ordem " & vbNewLine
                        sqlStr = sqlStr & "FROM " & vbNewLine
                        sqlStr = sqlStr & " [Grupo Subgrupo] " & vbNewLine
                        sqlStr = sqlStr & "WHERE " & vbNewLine
                        sqlStr = sqlStr & " [Exibir na Venda] = 1 AND " & vbNewLine
                        sqlStr = sqlStr & " [Ordem] <> 0 AND " & vbNewLine
                        sqlStr = sqlStr & " [Grupo] = 'SUBGRUPO' AND " & vbNewLine
                        sqlStr = sqlStr & " [Loja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja) & vbNewLine
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sqlStr, False)

                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.Subgrupo, numeroCNPJ)

                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Motivo") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' "Motivo" has 6 letters (start 7, length minus 10). The rows come from
                        ' Motivos_Cancelamento_Carrega_Grade.
                        Dim numeroCNPJ As String = Mid(arq.Name, 7, arq.Name.Length - 10)
                        Dim sqlStr As String = "Exec Motivos_Cancelamento_Carrega_Grade "
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sqlStr, False)

                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.Motivo, numeroCNPJ)

                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Setor") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        Dim numeroCNPJ As String = Mid(arq.Name, 6, arq.Name.Length - 9)
                        Dim valor As String = ReadLine(LeituraPocket, 1)
                        Dim sqlStr As String = "Exec SetoresdeImpressaoRF_Seleciona " & Util.Texto.banco(valor, 0, False)
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sqlStr, False)

                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.SetoresImpressaoRF, numeroCNPJ)

                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Configuracoes") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        Dim request_BD = ReadLine(LeituraPocket, 1)
                        Dim request_CampoBD = ReadLine(LeituraPocket, 2)
                        Dim sqlStr As String = "SELECT " & vbNewLine
                        sqlStr = sqlStr & " [" & Replace(request_CampoBD, "]", "]]") & "] " & vbNewLine
                        sqlStr = sqlStr & "FROM " & vbNewLine
                        sqlStr = sqlStr & " [" & Replace(request_BD, "]", "]]") & "] " & vbNewLine

                        Dim conn = Configuracoes.Config.ConexaoDados
                        ' Columns whose name contains "TEF", or that are exactly
                        ' RECEBIMENTOCOMANDA or IMPRESSAOPENDENTE (compared upper-cased), are read
                        ' from the local database instead of the main one.
                        If request_CampoBD.ToUpper.Contains("TEF") Or request_CampoBD.ToUpper = "RECEBIMENTOCOMANDA" Or request_CampoBD.ToUpper = "IMPRESSAOPENDENTE" Then
                            conn = Configuracoes.Config.ConexaoDadosLocal
                        End If
                        Dim objBanco As New Util.Banco(conn)
                        Dim tabela As DataTable = objBanco.ds(sqlStr, False).Tables(0)

                        ' The reply is the raw value of that column in the first row, or "0" when
                        ' it is NULL. An empty table makes Rows(0) throw, and the exception
                        ' message becomes the reply.
                        If Not IsDBNull(tabela.Rows(0)(request_CampoBD)) Then
                            resposta = "1" & vbNewLine
                            resposta = tabela.Rows(0)(request_CampoBD)
                        Else
                            resposta = "0"
                        End If
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Adicionais") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' "Adicionais" has 10 letters (start 11, length minus 14). Unlike the
                        ' other exports, only the .txt reply is removed beforehand, and the store
                        ' number is concatenated directly without crtNumero.
                        Dim numeroCNPJ As String = Mid(arq.Name, 11, arq.Name.Length - 14)
                        Dim sql As String
                        sql = "SELECT [Código Produto]"
                        sql &= " ,[Código Adicional]"
                        sql &= " ,[Loja]"
                        sql &= " ,ISNULL([Operador],'USUARIO MASTER')"
                        sql &= " ,[Data Atualização]"
                        sql &= " ,[Contador]"
                        sql &= "FROM [Adicionais]"
                        sql &= "WHERE [Loja] = " & ClasseFuncoesGerais.ConfigLoja
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sql, False)
                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.Adicional, numeroCNPJ)
                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "FormasPagamento") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml")) Then
                            Kill("C:\Ms\Comandas\Resp\" & Replace(arq.Name, ".txt", ".xml"))
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' "FormasPagamento" has 15 letters (start 16, length minus 19). The store
                        ' goes through Formata_Numerico_Dados, and the procedure's second argument
                        ' is an empty string.
                        Dim numeroCNPJ As String = Mid(arq.Name, 16, arq.Name.Length - 19)
                        Dim sql As String = "Exec Pagamento_Seleciona_Cartoes_Credito " & ConsumacaoServico.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''"
                        Dim objBanco As New Util.Banco(Configuracoes.Config.ConexaoDados)
                        Dim tabela As DataSet = objBanco.ds(sql, False)

                        _json.WriteXMLJson(tabela, ComandaEletronica.[Enum].TipoArquivoEnum.FormasPagamento, numeroCNPJ)
                        resposta = "1"
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "Comanda") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        Dim Crt As String
                        Crt = ReadLine(LeituraPocket, 1)
                        ' The identifier follows the 7-letter "Comanda" (start 8, length minus 11)
                        ' and goes through crtNumero before being used in the procedure calls.
                        Dim numeroCNPJ As String = Util.Conversoes.Converters.crtNumero(Mid(arq.Name, 8, arq.Name.Length - 11))
                        Dim sql As String
                        sql = "Execute " & vbNewLine
                        sql = sql & " [Coletores_Select] " & vbNewLine
                        sql = sql & numeroCNPJ & vbNewLine
                        If ComCLS.CampoOptional(Configuracoes.Config.ConexaoDadosLocal, "Execute [Coletores_Select] " & numeroCNPJ & ",''", False, True, "Coletor", "Guid", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                            If numeroCNPJ = ComCLS.Retorno1 And UCase(Crt) = UCase(ComCLS.Retorno2) Then
                                'Esta em uso, não enviar para o carrinho
                                resposta = "1"
                            Else
                                resposta = "0"
                            End If
                        Else
                            resposta = "Erro ao executar comando no banco de dados !"
                        End If
                    Catch ex As Exception
                        ComCLS.cErro.GravaLogErro(ex, Me, "", False)
                        resposta = ex.Message
                    End Try
                ElseIf InStr(arq.Name, "registro") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    'Verificar se todos os campos foram preenchidos
                    If LeituraPocket.Length > 10 Then
                        Dim txt, Crt, GUID, Loja, Coletor As String
                        txt = ReadLine(LeituraPocket, 1)
                        Coletor = ReadLine(LeituraPocket, 2)
                        Crt = ReadLine(LeituraPocket, 3)
                        Loja = ReadLine(LeituraPocket, 4)
                        GUID = ReadLine(LeituraPocket, 5)
                        If ComCLS.ProcuraCampos("Coletor", "GUID", "", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDadosLocal, "Execute Coletores_Select " & Util.Conversoes.Converters.crtNumero(Crt) & ",''", False) Then
                            If UCase(ComCLS.Retorno2) = UCase(GUID) Then
                                'Já está registrado deste link
                                resposta = "1"
                            Else
                                Dim sqlStr As String
                                'Melhor atualizar
                                sqlStr = "Exec Coletores_Update "
                                sqlStr = sqlStr & Util.Conversoes.Converters.Formata_Numerico_Dados(Crt)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtNumero(txt)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtTexto(Now.ToLongTimeString)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtTexto(Coletor)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtNumero(Loja)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtTexto(GUID)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtData(Now)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtBooleano(True)
                                sqlStr = sqlStr & "," & Util.Conversoes.Converters.crtBooleano(False)
                                If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, sqlStr, False) Then
                                    'Registro Inserido/Atualizado
                                    resposta = "1"
                                Else
                                    resposta = "Erro ao inserir registro"
                                End If
                            End If
                        Else
                            ' For a new collector, the insert is built first but runs only if the
                            ' licence allows it. SelecionaMaximoColetores gives the count already
                            ' registered. With Licenca_Pocket 3, a count of 3 is refused with
                            ' "Maximo de coletores atingido." and a count of 2 inserts. A count of
                            ' 0 inserts whenever Licenca_Pocket is above zero.
                            Dim sqlStr As String

                            sqlStr = "Exec Coletores_Insert "
                            sqlStr = sqlStr & Util.Conversoes.Converters.Formata_Numerico_Dados(Crt)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(txt)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Now.ToLongTimeString)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Coletor)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Texto_Dados(GUID)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(Now.ToShortDateString)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(True)
                            sqlStr = sqlStr & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(False)
                            ' txtRelatorio is a String holding the CDbl2 result, so the
                            ' comparisons below convert it back to a number.
                            Dim txtRelatorio As String = Util.Conversoes.Converters.CDbl2(SelecionaMaximoColetores(True, False))
                            'Verificando se pode registrar o coletor
                            If Util.Conversoes.Converters.CDbl2(txtRelatorio) > 0 Then
                                If Util.Conversoes.Converters.CDbl2(txtRelatorio) >= Licenca_Pocket Then
                                    resposta = "Maximo de coletores atingido."
                                Else
                                    resposta = "1"
                                    If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, sqlStr, False) Then
                                        resposta = "Erro ao inserir registro"
                                    End If
                                End If
                            Else
                                If Licenca_Pocket > 0 Then
                                    resposta = "1"
                                    If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDadosLocal, sqlStr, False) Then
                                        resposta = "Erro ao inserir registro"
                                    End If
                                Else
                                    resposta = "Licenca de pocket indisponivel"
                                End If
                            End If

                            ' New-collector replies are written bare, without the owner and
                            ' trade-name trailer. The request is then deleted and the loop moves
                            ' on.
                            Try
                                Util.FileIO.GravaArquivoTexto("C:\Ms\Comandas\Resp\" & arq.Name, resposta)
                            Catch ex As Exception
                            End Try
                            Try
                                If System.IO.File.Exists("C:\Ms\Comandas\" & arq.Name) Then
                                    Kill("C:\Ms\Comandas\" & arq.Name)
                                End If
                            Catch ex As Exception
                            End Try
                            Continue For
                        End If
                    Else
                        Continue For
                    End If
                ElseIf InStr(arq.Name, "datahora") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    ' The current date and time, converted to text with the process culture. The
                    ' reply still receives the trailer at PULA.
                    resposta = Now
                ElseIf InStr(arq.Name, "GUID") > 0 Then
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' A freshly generated GUID is the whole reply, written directly without
                        ' the trailer.
                        Util.FileIO.GravaArquivoTexto("C:\Ms\Comandas\Resp\" & arq.Name, System.Guid.NewGuid.ToString)
                    Catch ex As Exception
                    End Try
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Continue For
                ElseIf LeituraPocket.Length > 10 Then
                    Dim txt As String = ReadLine(LeituraPocket, 1)
                    If txt = "LANCAMENTO" Then
                        Dim perm As String = ReadLine(LeituraPocket, 5)
                        If Util.Conversoes.Converters.CDbl2(perm) = 0 Then GoTo NEGOU
                    End If
                    ' Module names arrive without accents and are mapped to the spellings used
                    ' when calling ChecaInicioPrograma. "TRANSFERÊNCIA DE ITEM" is the one mapped
                    ' the other way, to its unaccented form. Unmapped names are passed exactly as
                    ' sent.
                    Select Case txt
                        Case "LANCAMENTO"
                            txt = "LANÇAMENTO"
                        Case "TRANSFERENCIA"
                            txt = "TRANSFERÊNCIA"
                        Case "CONFIGURACAO"
                            txt = "CONFIGURAÇÃO"
                        Case "MENU FUNCOES"
                            txt = "MENU FUNÇÕES"
                        Case "FECHAR CONTA SEM SERVICO"
                            txt = "FECHAR CONTA SEM SERVIÇO"
                        Case "TRANSFERÊNCIA DE ITEM"
                            txt = "TRANSFERENCIA DE ITEM"
                        Case "INVENTARIO"
                            txt = "INVENTÁRIO"
                        Case "APLICAR DESCONTO PADRAO"
                            txt = "APLICAR DESCONTO PADRÃO"
                    End Select
                    'Enviar senha para acesso aos módulos
                    If ChecaInicioPrograma(txt, ReadLine(LeituraPocket, 2), ReadLine(LeituraPocket, 3), False, "", "Visualizar") Then
                        resposta = "1"
                        GoTo PERMITIU
                    End If
' The denied and allowed paths meet here. Both append, separated by PulaLinhaImpressao rather than
' qln, the licence owner, the trade name and the state. The reply is then written directly, so
' PULA is bypassed.
NEGOU:
                    resposta = "0"
PERMITIU:
                    resposta = resposta & ComCLS.PulaLinhaImpressao
                    resposta = resposta & Configuracoes.Config.ConfigProprietarioLicenca & ComCLS.PulaLinhaImpressao
                    resposta = resposta & Configuracoes.Config.ConfigNomeFantasia & ComCLS.PulaLinhaImpressao
                    resposta = resposta & Configuracoes.Config.ConfigEstado
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\Resp\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        Util.FileIO.GravaArquivoTexto("C:\Ms\Comandas\Resp\" & arq.Name, resposta)
                    Catch ex As Exception
                    End Try
                    Try
                        If System.IO.File.Exists("C:\Ms\Comandas\" & arq.Name) Then
                            Kill("C:\Ms\Comandas\" & arq.Name)
                        End If
                    Catch ex As Exception
                    End Try
                    Continue For
                Else
                    ' Names matching no keyword, with 10 characters or fewer of content, are
                    ' neither answered nor deleted. They stay in the folder and are seen again on
                    ' every pass.
                    Continue For
                End If
' Shared ending for every branch that does not write its own reply. It appends the licence owner
' and trade name on their own lines and writes the reply under the request's name in Resp.
PULA:
                Try
                    resposta = resposta & ComCLS.qln
                    resposta = resposta & Configuracoes.Config.ConfigProprietarioLicenca & ComCLS.qln
                    resposta = resposta & Configuracoes.Config.ConfigNomeFantasia
                    Util.FileIO.GravaArquivoTexto("C:\Ms\Comandas\Resp\" & arq.Name, resposta)
                Catch ex As Exception
                End Try
                ' The request is deleted after the write attempt, in a separate Try, so it is
                ' removed even when writing the reply failed.
                Try
                    If System.IO.File.Exists("C:\Ms\Comandas\" & arq.Name) Then
                        Kill("C:\Ms\Comandas\" & arq.Name)
                    End If
                Catch ex As Exception
                End Try
            End If
        Next
    End Sub
    Public Function ReadLine(ByVal Texto As String, ByVal Linha As Short) As String
        Try
            Dim sReader As New StringReader(Texto), i As Int16
            For i = 1 To Linha
                ReadLine = sReader.ReadLine
            Next
            ' Lines past the end come back as Nothing, which Len treats as length 0, so they are
            ' normalized to an empty string.
            If Len(ReadLine) = 0 Then
                ReadLine = ""
            Else
                sReader.Close()
            End If
        Catch ex As Exception
            ReadLine = ""
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Hides the tray icon on close so it does not linger in the notification area after the form
    ''' is gone.
    ''' </summary>
    Private Sub FRM_Adm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            NotifyIcon.Visible = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Minimizing hides the window completely. It returns only through the tray menu's "Exibir"
    ''' item.
    ''' </summary>
    Private Sub BotaoMinizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoMinizar.Click
        Try
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BotaoFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotaoFechar.Click
        Try
            Finaliza()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks before quitting. End after Application.Exit stops the process at once, including any
    ''' scan running on the background task.
    ''' </summary>
    Private Sub Finaliza()
        Try
            Dim msg As String = MsgBox("Deseja encerrar o administrador de comandas ?", MsgBoxStyle.Question + vbYesNo + MsgBoxStyle.DefaultButton2, "Administrador de Comandas")
            ' MsgBox returns a MsgBoxResult, which becomes its numeric text when stored in a
            ' String. "7" is MsgBoxResult.No, so answering No keeps the program running.
            If msg = "7" Then Exit Sub
            NotifyIcon.Visible = False
            Application.Exit() : End
        Catch ex As Exception
        End Try
    End Sub
    Private Function GravaPedido(ByVal PocketTxt As String) As Boolean
        Dim EnviouO As Boolean = False
        Dim produtos As String
        Dim terminal As Integer = Trim(ReadLine(PocketTxt, 1))
        Dim frmaAtendimento As String = Trim(ReadLine(PocketTxt, 2).Trim)
        Dim GPocket As String = Trim(Mid(ReadLine(PocketTxt, 3), 1, 5))
        Dim PedidoPocket As String = Trim(Mid(ReadLine(PocketTxt, 3), 6, 5))
        Dim nC As String = Trim(Mid(ReadLine(PocketTxt, 3), 16, 13))
        Dim j As Integer
        Dim linhaPocket, P_Serv, P_QtdPes, P_QtdItem, Codigo, Qtde, servicoPocket As String
        Dim servPr, servRg, tempo_R, minuto As String
        Dim menorIdade, servPercent As Boolean
        Dim dsAuxExisteNumctrl As DataSet
        Dim TotalItens As Decimal = 0
        Try
            ' Resend guard: if this terminal's latest entry for the same number is at most 5
            ' seconds old, the order counts as already recorded, and True is returned without
            ' inserting again. For example, a last entry at 12:00:03 and a current time of
            ' 12:00:07 is treated as a resend.
            dsAuxExisteNumctrl = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT MAX([DATA/HORA]) 'DATA' FROM [MOVIMENTAÇÃO] WHERE MESA = " & Util.Conversoes.Converters.crtNumero(nC) & " AND TERMINAL = " & Util.Conversoes.Converters.crtNumero(GPocket), False, True)
            If Not IsDBNull(dsAuxExisteNumctrl.Tables(0).Rows(0)("DATA")) Then
                Dim DataUltimoLanc As Date = Convert.ToDateTime(dsAuxExisteNumctrl.Tables(0).Rows(0)("DATA"))
                Dim DataAtual As Date = DateTime.Now
                If DataUltimoLanc >= DataAtual.AddSeconds(-5) Then
                    EnviouO = True
                    Return EnviouO
                End If
            End If
            If terminal <> 0 Then
                ComCLS.FrmVenda = frmaAtendimento
            Else
                EnviouO = False
                Exit Function
            End If
            ' Checks run in this order: the number must be valid for the sale form, is replaced by
            ' its group representative, must not be closed, and must be free to mark as in use by
            ' this terminal.
            If Not ComCLS.ValidaNumeroMC(nC, False, ComCLS.FrmVenda) Then
                MensagemErro = ComCLS.MENSAGEM_ERRO : Exit Function
            End If
            If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, nC) <> "" Then nC = ComCLS.Retorno1
            If ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, nC) Then
                MensagemErro = "Conta Fechada !"  'Numero Fechado
                Exit Function
            End If
            If Not ComCLS.ValidaStatusNumero(Configuracoes.Config.ConexaoDados, nC, GPocket, ComCLS.FrmVenda, False, False) Then
                MensagemErro = "Em digitação !" 'Numero em Uso
                Exit Function
            Else
                'Lançando os pedidos nas mesas!
                If Replace(UCase(frmaAtendimento), "Ã", "A") = "CARTAO" Then
                    Dim ds_auxiliar_1 As New DataSet
                    If Not Configuracoes.Config.Config_Cartao_Cadastro_Portaria And Not Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes Then
                        tempo_R = Configuracoes.Config.Config_Limite_Homem
                        ds_auxiliar_1 = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Util.Conversoes.Converters.crtNumero(nC) & " ORDER BY [Mesa Agrupada]", False, True)
                        Dim i As Integer
                        For i = 0 To ds_auxiliar_1.Tables(0).Rows.Count - 1
                            tempo_R = tempo_R + Util.Conversoes.Converters.CDbl2(Configuracoes.Config.Config_Limite_Homem)
                        Next
                    Else
                        ' servPr, tempo_R, servRg, servPercent and menorIdade are filled from
                        ' Retorno1, 6, 9, 10 and 11. When the lookup fails they keep their
                        ' defaults, and the grouped cards' Retorno6 values are still added to
                        ' tempo_R.
                        If ComCLS.ProcuraCampos15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Menor de Idade", "", "", "", "", Configuracoes.Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Util.Conversoes.Converters.crtNumero(nC), False) Then
                            menorIdade = Util.Conversoes.Converters.CBool2(ComCLS.Retorno11)
                            servRg = ComCLS.Retorno9
                            tempo_R = ComCLS.Retorno6
                            servPr = ComCLS.Retorno1
                            servPercent = Util.Conversoes.Converters.CBool2(ComCLS.Retorno10)
                        End If
                        ds_auxiliar_1 = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Util.Conversoes.Converters.crtNumero(nC) & " ORDER BY [Mesa Agrupada]", False, True)
                        Dim i As Integer
                        For i = 0 To ds_auxiliar_1.Tables(0).Rows.Count - 1
                            If ComCLS.ProcuraCampos("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Limite", "Homem", "Consumação", "Loja Cliente", "", Configuracoes.Config.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Util.Conversoes.Converters.Formata_Numerico_Dados(ds_auxiliar_1.Tables(0).Rows(i)("Mesa Agrupada")), False) Then
                                tempo_R = tempo_R + Util.Conversoes.Converters.CDbl2(ComCLS.Retorno6)
                            End If
                        Next
                    End If
                End If
                ' ParteAtual is cleared before the loop and must be empty again after it. Anything
                ' left in it marks the order as incomplete and cancels it.
                ParteAtual = ""
                ' Items are numbered on from the highest counter already recorded for this number.
                ' A highest value of 7 and three items gives 8, 9 and 10.
                Contador_Inteiros_Atual = Util.Conversoes.Converters.CDbl2(ComCLS.ValidaContadorMaximo(Configuracoes.Config.ConexaoDados, nC))
                For j = 3 To terminal + 2
                    linhaPocket = ReadLine(PocketTxt, j)
                    ' Item fields by fixed column: 11–15, 29–41, 42–54, product code 55–68,
                    ' quantity 69–81, text 82–181, 182–194 and 195–207. Mid returns "" for a start
                    ' past the end, so a short line yields empty fields.
                    P_Serv = Mid(linhaPocket, 11, 5).Trim
                    P_QtdPes = Mid(linhaPocket, 29, 13).Trim
                    P_QtdItem = Mid(linhaPocket, 42, 13).Trim
                    Codigo = Mid(linhaPocket, 55, 14).Trim
                    Qtde = Mid(linhaPocket, 69, 13).Trim
                    produtos = Mid(linhaPocket, 82, 100).Trim
                    minuto = Mid(linhaPocket, 182, 13).Trim
                    servicoPocket = Mid(linhaPocket, 195, 13).Trim
                    ' An unknown product or a zero quantity cancels everything this terminal
                    ' already inserted (CancelaTudo), and the message names the product code.
                    If Not ProcuraProduto(Codigo) Then
                        CancelaTudo(GPocket)
                        MensagemErro = "Produto " & Codigo & " invalido !" : Exit Function
                    Else
                        If Util.Conversoes.Converters.CDbl2(Qtde) = 0 Then
                            MensagemErro = "Produto " & Codigo & " com qtde zero !"
                            CancelaTudo(GPocket) : Exit Function
                        Else
                            Contador_Inteiros_Atual = Contador_Inteiros_Atual + 1
                            ' A blank value in columns 29–41 is sent to ProdutoInsert as "0".
                            If P_QtdPes = "" Then P_QtdPes = "0"
                            ' Cleared for each item, so a message set inside ProdutoInsert can be
                            ' told apart from the generic "Erro ao gravar !".
                            MensagemErro = ""
                            If Not ProdutoInsert(GPocket, nC, P_QtdPes, P_QtdItem, Codigo, Qtde, Contador_Inteiros_Atual, servPr, servRg, produtos, tempo_R, servicoPocket, servPercent, menorIdade) Then
                                CancelaTudo(GPocket)
                                If MensagemErro = "" Then MensagemErro = "Erro ao gravar !"
                                Exit Function
                            End If
                        End If
                    End If
                Next
                If ParteAtual <> "" Then
                    CancelaTudo(GPocket)
                    If MensagemErro = "" Then MensagemErro = "Incompleto !"
                    Exit Function
                End If
                ' Cleared so the dispatcher can detect a print failure reported in
                ' ComCLS.MENSAGEM_ERRO after this function returns.
                ComCLS.MENSAGEM_ERRO = ""
                ' Printing runs only when ComCLS.ComPrint is set. The order is boqueta, then the
                ' monitor screen, then the order tickets, with the Setor .ini named by columns
                ' 6–10 (sector "3" gives Setor3.ini). The first failure stops with a message, and
                ' the order is not closed.
                If ComCLS.ComPrint Then
                    If Not ComCLS.ValidaImpressoBoqueta(Configuracoes.Config.ConexaoDados, nC, Configuracoes.Config.TerminalNumero, "Rot: Bqt", ComCLS.FrmVenda, "C:\Ms\Comandas\Setores\Setor" & PedidoPocket & ".ini", False, "", Nothing, "", "", "", "", "", "", "", False) Then
                        If MensagemErro = "" Then MensagemErro = "Erro ao imprimir boqueta !"
                        Exit Function
                    End If
                    If Not ComCLS.ScreenViewImpresso(Configuracoes.Config.ConexaoDados, nC, Configuracoes.Config.TerminalNumero, frmaAtendimento, False, ClasseFuncoesGerais.ConfigLoja, 0, P_QtdPes, 0, False, "") Then
                        If MensagemErro = "" Then MensagemErro = "Erro ao imprimir monitor !"
                        Exit Function
                    End If
                    If Not ComCLS.ImprimirPedidos(Configuracoes.Config.ConexaoDados, "Rot: 5", nC, GPocket, frmaAtendimento, "C:\Ms\Comandas\Setores\Setor" & PedidoPocket & ".ini", Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, False, "") Then
                        If MensagemErro = "" Then MensagemErro = "Erro ao imprimir !"
                        Exit Function
                    End If
                End If
                ' Closing the order is the last step, and only its success sets the True result.
                If Not Pdv.Pdv.EncerrarPedido(Configuracoes.Config.ConexaoDados, nC, GPocket) Then
                    If MensagemErro = "" Then MensagemErro = "Erro ao encerrar !"
                    Exit Function
                End If
                EnviouO = True
            End If
        Catch ex As Exception
            MensagemErro = ex.Message
        Finally
            ' Runs on every exit, including the resend return and the validation failures. It
            ' releases the in-use mark for this number and terminal.
            ComCLS.StatusNumeroDelete(Configuracoes.Config.ConexaoDados, nC, GPocket, frmaAtendimento, False, False)
        End Try
        Return EnviouO
    End Function
    Private Function DeletaProduto(ByVal TextoPocket As String) As Boolean
        Dim Continuar As Boolean = False
        Dim numctrl As String
        Dim produto, terminal As String
        Dim qtdPessoa, qtdItem, tempo As String
        Dim Txt As String = ReadLine(TextoPocket, 3).Trim
        terminal = ReadLine(TextoPocket, 1).Trim
        produto = ReadLine(TextoPocket, 2)
        numctrl = ReadLine(TextoPocket, 4).Trim
        qtdPessoa = ReadLine(TextoPocket, 5).Trim
        qtdItem = ReadLine(TextoPocket, 6).Trim
        tempo = ReadLine(TextoPocket, 7).Trim
        Try
            ' Cancelling is refused in state "SC" or when ComCLS.comTempECF is set.
            If Configuracoes.Config.ConfigEstado <> "SC" And Not ComCLS.comTempECF Then
                ComCLS.FrmVenda = Txt
            Else
                MensagemErro = "Não Permitido !"
                Exit Function
            End If
            If Not ComCLS.ValidaNumeroMC(numctrl, False, ComCLS.FrmVenda) Then
                MensagemErro = ComCLS.MENSAGEM_ERRO : Exit Function
            End If
            If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, numctrl) <> "" Then numctrl = ComCLS.Retorno1
            If ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, numctrl) Then
                MensagemErro = "Conta Fechada !"  'Numero Fechado
                Exit Function
            End If
            ' The cancellation print comes first. If it fails, the item is not removed, and this
            ' function does not set MensagemErro on that path.
            If Not ComCLS.CancelamentoPedidoImprime(Configuracoes.Config.ConexaoDados, "CAIXA", "c:\Ms\Comandas\Setores\Setor" & produto & ".ini", numctrl, tempo, qtdPessoa, Now, ComCLS.FrmVenda, qtdItem, 2, True, True, "", "", terminal, False, False, False, False, False, True) Then
                Continuar = False : Exit Function
            Else
                If Not ComCLS.VendaExcluiProduto(Configuracoes.Config.ConexaoDadosLocal, Configuracoes.Config.ConexaoDados, numctrl, tempo, qtdItem, True, qtdPessoa, ClasseFuncoesGerais.ConfigLoja, Now, Configuracoes.Config.ConfigDataCaixa, 2, Configuracoes.Config.ConfigEstado, ComCLS.FrmVenda, False, False, True, False, False, Nothing, "", "") Then
                    Continuar = False : Exit Function
                Else
                    If Configuracoes.Config.Config_Cartao_Happy_Hour Then
                        If Not ComCLS.HappyCalculaDesconto(Configuracoes.Config.ConexaoDados, numctrl, ClasseFuncoesGerais.ConfigLoja) Then
                            Continuar = False : Exit Function
                        End If
                    End If
                    ' When EncerrarPedido fails, a MensagemErro that is already set is kept.
                    ' Otherwise "Erro ao encerrar !" is used.
                    If Not Pdv.Pdv.EncerrarPedido(Configuracoes.Config.ConexaoDados, numctrl, terminal) Then
                        If MensagemErro <> "" Then
                            Continuar = False
                            Exit Function
                        Else
                            MensagemErro = "Erro ao encerrar !"
                            Exit Function
                        End If
                    Else
                        Continuar = True
                    End If
                End If
            End If
        Catch ex As Exception
            MensagemErro = ex.Message
        End Try
        Return Continuar
    End Function
    Private Function ContaImprimeADM(ByVal TextoPocket As String) As Boolean
        Dim irParaCartao As Boolean
        Dim Txt, nPes, nConsum, ServcConsum, cVenda, valorRomaneio, tempFid, obs, ValorConsumacao, prmConsumacao As String
        Dim terminal As String
        Txt = ReadLine(TextoPocket, 3).Trim
        terminal = ReadLine(TextoPocket, 1).Trim
        cVenda = ReadLine(TextoPocket, 2)
        nConsum = ReadLine(TextoPocket, 4).Trim
        nPes = ReadLine(TextoPocket, 5).Trim
        ServcConsum = ReadLine(TextoPocket, 6).Trim
        tempFid = 0
        ValorConsumacao = ReadLine(TextoPocket, 7).Trim
        valorRomaneio = ReadLine(TextoPocket, 8).Trim
        obs = ReadLine(TextoPocket, 9).Trim
        ' Converted to Boolean here, before the Try, so the text must be "True", "False" or
        ' numeric. Any other value raises out of this function to its caller.
        irParaCartao = ReadLine(TextoPocket, 10).Trim
        prmConsumacao = ReadLine(TextoPocket, 11).Trim
        Try
            ' And binds tighter than Or. The bill is allowed when NFC-e or SAT is licensed,
            ' reports print on the cashier printer, the state is not "SC" without comTempECF, or
            ' the ECF model is "G-ECF". In every other case the device is told to configure the
            ' G-ECF.
            If Configuracoes.Config.Licenca_NFCe Or Configuracoes.Config.Licenca_SAT Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa() Or Configuracoes.Config.ConfigEstado <> "SC" And Not ComCLS.comTempECF Or Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                ComCLS.FrmVenda = Txt
            Else
                MensagemErro = "Configure o G-ECF para utilizar esta função."
                Exit Function
            End If
            If Not ComCLS.ValidaNumeroMC(nConsum, False, ComCLS.FrmVenda) Then
                MensagemErro = ComCLS.MENSAGEM_ERRO
                Exit Function
            End If
            If ComCLS.ValidaNumeroAgrupada(Configuracoes.Config.ConexaoDados, nConsum) <> "" Then nConsum = ComCLS.Retorno1
            If ComCLS.ValidaNumeroFechado(Configuracoes.Config.ConexaoDados, nConsum) Then
                MensagemErro = "Conta fechada !"
                Exit Function
            End If
            ComCLS.MENSAGEM_ERRO = ""
            Dim UsarECF As Boolean
            Dim ArquivoSetor As String
            If Configuracoes.Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                UsarECF = False
                ComCLS.UsandoECF = False
                ArquivoSetor = "C:\Ms\Comandas\Setores\Setor" & cVenda & ".ini"
            Else
                If Not Funcoes_ADM.UsarECF.ValidaGECF(False, False) Then
                    MensagemErro = "G-ECF Inativo ! "
                    Exit Function
                Else
                    UsarECF = True
                    ComCLS.UsandoECF = True
                    ArquivoSetor = "C:\Ms\Misterchefnet\Misterchefnet.ini"
                End If
            End If

            ' With service charging off, the fee is zero and the calculation is skipped by jumping
            ' to ENCERRADO.
            If Not Configuracoes.Config.Config_Vendas_Cobrar_Servico Then
                tempFid = 0
                GoTo ENCERRADO
            End If
            ' CalculaTX_SERVICO leaves the fee in Retorno1. The fee goes to CalculaDIFF_CONSUMO
            ' inside the NumeroContaInsert call.
            If ComCLS.CalculaTX_SERVICO(nConsum, Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Configuracoes.Config.Config_Vendas_Valor_Servico) Then
                tempFid = ComCLS.Retorno1
            Else
                MensagemErro = "Erro calculo !"
                Exit Function
            End If

ENCERRADO:
            Dim v_combo As New RenbeTia.Combo
            Dim totalcombo As Decimal = 0
            ' Combos are not totaled when card sales charge consumption and the form is exactly
            ' "Cartão". Otherwise totalcombo is the combo value that MontarComboBanco builds for
            ' this number.
            If Configuracoes.Config.Config_Cartao_Cobrar_Consumacao And Txt = "Cartão" Then
                'Não faz nada
            Else
                v_combo.MontarComboBanco(Configuracoes.Config.ConexaoDados, nConsum, ComCLS.ConfigLojaPadrao)
                totalcombo = v_combo.Resumo.ValorCombos
            End If

            ' A positive consumption value is used as sent, while zero or negative gets the combo
            ' total added. For example, "0" with combos worth 25 gives 25, and "40" stays 40. CDbl
            ' throws on non-numeric text, and the Catch turns that into MensagemErro.
            If CDbl(ValorConsumacao) > 0 Then
                ValorConsumacao = ComCLS.C_decCampo(ValorConsumacao)
            Else
                ValorConsumacao = ComCLS.C_decCampo(ValorConsumacao) + totalcombo
            End If

            ' The sale GUID for this number feeds the loyalty check together with the combo total.
            ' PropertyCalculaNumero then fills the ConsumacaoServico service totals passed to
            ' NumeroContaInsert.
            Dim guidVenda As Guid = ComCLS.GetGuidVenda(ConsumacaoServico.C_dblCampo(nConsum))
            ComCLS.VerificaOfertaFidelidade(guidVenda, totalcombo)

            Dim acumula = "MESA FECHADA"

            ConsumacaoServico.PropertyCalculaNumero(nConsum, Txt, totalcombo)

            ' Records the bill and prints it. CalculaDIFF_CONSUMO is evaluated inside the argument
            ' list, and the service totals, the combo total and ComCLS.DescontoTrocaFidelidade are
            ' passed along.
            If Not ComCLS.NumeroContaInsert(Configuracoes.Config.ConexaoDados, nConsum, ServcConsum, ValorConsumacao, irParaCartao, prmConsumacao,
                                            ComCLS.CalculaDIFF_CONSUMO(Configuracoes.Config.Config_Cartao_Cobrar_Consumacao, ComCLS.FrmVenda, Configuracoes.Config.Config_Happy_Hour_Hora_Inicio, Configuracoes.Config.Config_Happy_Hour_Hora_Fim, Configuracoes.Config.Config_Cartao_Consumacao_Individual_Por_Cartao, nConsum, Configuracoes.Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao, tempFid, Configuracoes.Config.ConexaoDados, 0, 0, False, False, "", False, False, ""),
                                            "", True, False, "Rot: 5", ArquivoSetor, valorRomaneio, obs, "TERMINAL " & terminal, "", acumula, 0, terminal, nPes, Configuracoes.Config.ConfigEstado, UsarECF,
                                            Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido, "", "", "", "", "", "", False, False, False, "", "", "", ConsumacaoServico.totalServicoSemConsumacao, "", "", ConsumacaoServico.totalServicoComConsumacao, totalcombo, Nothing, ComCLS.DescontoTrocaFidelidade) Then
                MensagemErro = "Erro na conta !"
                Exit Function
            End If
            ' Text left in ComCLS.TextoCaixaECF is printed in one of two ways. With NFC-e, SAT or
            ' cashier-printer reports it becomes a CAIXA print file; otherwise, with G-ECF, it is
            ' recorded through GravaBancoGECF. Other setups do not print it here.
            If ComCLS.TextoCaixaECF <> "" Then
                If Configuracoes.Config.Licenca_NFCe Or Configuracoes.Config.Licenca_SAT Or ComCLS.ImprimirRelatoriosNaImpressoraCaixa() Then
                    ComCLS.CriarArquivoImpressao(Configuracoes.Config.ConexaoDados, "CAIXA", ComCLS.TextoCaixaECF, ArquivoSetor, "", False)
                Else
                    If Configuracoes.Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                        If Not ComCLS.GravaBancoGECF(Configuracoes.Config.ConexaoDados, False, "0002", Now, "", "", Configuracoes.Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, False, nConsum, ComCLS.TextoCaixaECF, "", "", "", ComCLS.FrmVenda, "", 0, True, "", "", False, 0, 0, False, "CONFER. DE MESA", False, "0", "0", "0", "", 0, 0, Nothing, 0, False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then
                            MensagemErro = "Erro Impresso ! " : Exit Function
                        End If
                    End If
                End If
            End If
            ' Follows the same closing rule as DeletaProduto: an existing MensagemErro is kept,
            ' and otherwise "Erro encerramento !" is set.
            If Not Pdv.Pdv.EncerrarPedido(Configuracoes.Config.ConexaoDados, nConsum, terminal) Then
                If MensagemErro <> "" Then
                    Exit Function
                Else
                    MensagemErro = "Erro encerramento !"
                    Exit Function
                End If
            End If
            Return True
        Catch ex As Exception
            MensagemErro = ex.Message
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the local copy of menu tables from the main server through linked servers. Both
    ''' link directions are validated first. Then, for each table in RetornaListaTabelas, local
    ''' foreign keys and triggers are disabled and local rows matching Condicao are deleted and
    ''' re-inserted from the main server. Everything is re-enabled at the end or on the first
    ''' failure.
    ''' </summary>
    Private Function CopiaBD() As Boolean
        CopiaBD = False
        Try
            Dim ConexaoSql As String
            ' ConexaoSql points at the local database, where the deletes run and the column lists
            ' are read.
            ConexaoSql = Configuracoes.Config.ConexaoDadosLocal
            'em caso de serviço, não executa a partir do próprio servidor
            If UCase(Configuracoes.Config.ServidorDados) = UCase(Configuracoes.Config.ServidorDadosLocal) Then
                Return True
            End If
            If Not BancoDados.Util.LinkedServer.linkedValida(Configuracoes.Config.ServidorDados, Configuracoes.Config.ConexaoMDB) Then
                MensagemErro = "Erro no linked server !" : Exit Function
            End If
            If Not BancoDados.Util.LinkedServer.linkedValida_Remoto(Configuracoes.Config.ServidorDados, Configuracoes.Config.ServidorDadosLocal, Configuracoes.Config.ConexaoDados) Then
                MensagemErro = "Erro no linked server SERVIDOR >>> LOCAL !" : Exit Function
            End If
            Dim listaTabelas As New Generic.List(Of String)

            ' Disabling the constraints of every listed table before any delete lets the tables be
            ' emptied and refilled in list order without foreign-key conflicts between them.
            ' Disabled triggers do not fire during the copy.
            listaTabelas = RetornaListaTabelas()

            'DESABILITA AS CONSTRAINTS DE CHAVE ESTRANGEIRA
            DesabiltaConstraint(listaTabelas)

            'DESABILITA TODOS OS TRIGGERS 
            DesabilitarTrigger(listaTabelas)

            For Each tabela As String In listaTabelas
                'DELETA OS REGISTRA NO SERVIDOR LOCAL
                If Not DeleteRegistro(ConexaoSql, tabela, Condicao(tabela)) Then
                    ' On failure, constraints and triggers are re-enabled for the whole list
                    ' before returning False.
                    MensagemErro = "Erro ao excluir " & tabela & "!" : HabiltaConstraint(listaTabelas) : HabilitarTrigger(listaTabelas) : Exit Function
                End If
                'INSERI OS DADOS
                If Not AtualizaRegistro(tabela, RetornaColunas(ConexaoSql, tabela), Condicao(tabela)) Then
                    MensagemErro = "Erro ao copiar  " & tabela & "!" : HabiltaConstraint(listaTabelas) : HabilitarTrigger(listaTabelas) : Exit Function
                End If
            Next
            'HABILITA AS CONSTRAINTS DE CHAVE ESTRANGEIRA
            HabiltaConstraint(listaTabelas)
            'HABILITA TODOS OS TRIGGERS
            HabilitarTrigger(listaTabelas)
            Return True
        Catch ex As Exception
            MensagemErro = ex.Message
            Exit Function
        End Try
    End Function
    'Desabilita Todos OS Triggers
    Private Sub DesabilitarTrigger(ByVal lst As Generic.List(Of String))
        ' Each of these four wrappers applies its single-table helper to every table in the list.
        ' CopiaBD calls the disable pair before copying and the enable pair afterwards or on
        ' failure.
        For Each tabela As String In lst
            HabilitarDesabilitarTriggerTabela(False, tabela)
        Next
    End Sub
    'Habilita os Trigger 
    Private Sub HabilitarTrigger(ByVal lst As Generic.List(Of String))
        For Each tabela As String In lst
            HabilitarDesabilitarTriggerTabela(True, tabela)
        Next
    End Sub
    'Desabilita todas as constrains de chave estrangeira
    Private Sub DesabiltaConstraint(ByVal lst As Generic.List(Of String))
        For Each tabela As String In lst
            HabilitarDesabilitarConstraintTabela(False, tabela)
        Next
    End Sub
    'Habilita todas as constraint de chave estrangeira
    Private Sub HabiltaConstraint(ByVal lst As Generic.List(Of String))
        For Each tabela As String In lst
            HabilitarDesabilitarConstraintTabela(True, tabela)
        Next
    End Sub
    'Condição do registro a ser copiado
    Private Function Condicao(ByVal table As String) As String

        ' The Combo tables filter by CodigoLoja and the other store-scoped tables by Loja. The
        ' same clause feeds both the local DELETE and the remote SELECT, so only this store's rows
        ' are replaced.
        If table = "Combo" Or table = "ComboSubgrupo" Or table = "ComboEstoque" Then
            Return "WHERE [CodigoLoja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja)
        ElseIf table = "Estoque" Or table = "Funcionários" Or table = "Funcionários Acesso" Or table = "Grupo Subgrupo" Or table = "Grupo Subgrupo" Then
            'filtrado por loja
            Return "WHERE [Loja] = " & Funcoes_ADM.crtNumero(ClasseFuncoesGerais.ConfigLoja)
        End If

    End Function
    'Tabelas que devem ser copiadas
    Private Function RetornaListaTabelas() As Generic.List(Of String)
        ' The order of this list is the order in which tables are deleted and copied.
        Dim lst As New Generic.List(Of String)
        lst.Add("ComboEstoque")
        lst.Add("ComboSubgrupo")
        lst.Add("Combo")
        lst.Add("Funcionários")
        lst.Add("Funcionários Acesso")
        lst.Add("Observações")
        lst.Add("Grupo Subgrupo")
        lst.Add("Motivos Cancelamento")
        lst.Add("Observações Subgrupos")
        lst.Add("Setores de Impressão RF")
        lst.Add("EstoqueFornecedores")
        lst.Add("Estoque")
        Return lst

    End Function
    'RETONA AS COLUNAS DE UMA DETERMINADA TABELA
    Private Function RetornaColunas(ByVal ConnBD As String, ByVal tabela As String) As String
        Dim FieldBD As String
        ' PreparaCamposInsert builds the column list from the connection given, here the local
        ' one. The same list serves both the INSERT and the SELECT, so both databases must share
        ' those columns.
        FieldBD = ComCLS.PreparaCamposInsert(ConnBD, tabela, True, False)
        Return FieldBD
    End Function

    ''' <summary>
    ''' Deletes from the table on the given connection, with the Condicao clause appended (empty for
    ''' whole-table deletes). Returns whether ComCLS.DeletaRegistro succeeded.
    ''' </summary>
    Private Function DeleteRegistro(ByVal ConnBD As String, ByVal tabela As String, ByVal Condicao As String) As Boolean
        Dim sqlStr As String

        sqlStr = "DELETE FROM [" & tabela & "] " & Condicao

        If ComCLS.DeletaRegistro(ConnBD, sqlStr, False) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Copies rows from the main server to the local one with INSERT … SELECT across the linked
    ''' servers, run on the main connection. Tables with an identity column are wrapped in a remote
    ''' sp_executesql call with IDENTITY_INSERT on, because explicit identity values are accepted
    ''' only while it is on. XACT_ABORT ON makes a run-time error roll back the whole statement. The
    ''' result stays False when InserirAtualizaRegistro fails.
    ''' </summary>
    Private Function AtualizaRegistro(ByVal tabela As String, ByVal FieldBD As String, ByVal Condicao As String) As Boolean
        Dim sqlStr As String = String.Empty
        Dim existeIdentiy As Boolean = ExisteIdentity(tabela)
        If existeIdentiy Then
            ' The INSERT built next is placed inside this N'…' literal, which is closed by the
            ' quote appended after it.
            sqlStr = "SET XACT_ABORT ON EXECUTE [" & Configuracoes.Config.ServidorDadosLocal & "].[" & Configuracoes.Config.BancoDados & "].[dbo].[sp_executesql] N'SET IDENTITY_INSERT [" & tabela & "] ON "
        End If
        sqlStr = sqlStr & "INSERT INTO [" & Configuracoes.Config.ServidorDadosLocal & "].[" & Configuracoes.Config.BancoDadosLocal & "].dbo.[" & tabela & "] (" & FieldBD & ") " & "SELECT " & TrataColumns(FieldBD, tabela) & " FROM [" & Configuracoes.Config.ServidorDados & "].[" & Configuracoes.Config.BancoDados & "].dbo.[" & tabela & "] " & Condicao
        If existeIdentiy Then
            sqlStr = sqlStr & "SET IDENTITY_INSERT [" & tabela & "] OFF  SET XACT_ABORT OFF '"
        End If
        If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, sqlStr, False) Then
            Return True
        End If

    End Function

    ''' <summary>
    ''' Changes only the SELECT side for Estoque, reading NULLs in PER_REDUCAO_BC_ICMS as 0. The
    ''' INSERT column list keeps the plain column name.
    ''' </summary>
    Private Function TrataColumns(ByVal str As String, ByVal tabela As String) As String

        If tabela = "Estoque" Then
            'traz a coluna com valor tratado, evita erro no insert
            Return str.Replace("[PER_REDUCAO_BC_ICMS]", "ISNULL([PER_REDUCAO_BC_ICMS], 0)")
        End If

        Return str

    End Function

    'VerifICA SE A TABELA TEM CHAVE AUTO INCREMENTO
    Private Function ExisteIdentity(ByVal tabela As String) As Boolean

        ' Looks in the local database's INFORMATION_SCHEMA for any identity column in the table.
        ' When no row comes back, the result keeps its default, False.
        Dim dsSql As DataSet
        Dim sqlQuery As New Text.StringBuilder

        sqlQuery.Append(" SELECT COLUMN_NAME,TABLE_NAME,COLUMNPROPERTY(OBJECT_ID(TABLE_NAME), COLUMN_NAME, 'ISIDENTITY') AS [ISIDENTITY] ")
        sqlQuery.Append(" FROM INFORMATION_SCHEMA.COLUMNS ")
        sqlQuery.Append(" WHERE TABLE_NAME = '").Append(tabela).Append("' AND COLUMNPROPERTY(OBJECT_ID(TABLE_NAME), COLUMN_NAME, 'ISIDENTITY') = 1")
        dsSql = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, sqlQuery.ToString, False, True)
        If dsSql.Tables(0).Rows.Count > 0 Then
            Return True
        End If

    End Function
    'Habilita ou desabilita as constraint
    Private Sub HabilitarDesabilitarConstraintTabela(ByVal habilitar As Boolean, ByVal tabela As String)

        ' Each foreign key of the local table is altered on its own. NOCHECK switches it off; WITH
        ' CHECK CHECK switches it on and re-validates existing rows, so re-enabling fails for any
        ' key that the copied data breaks.
        Dim ds As DataSet

        Dim sqlQuery As New System.Text.StringBuilder
        sqlQuery.Append(" SELECT Constraint_Name, Constraint_Type, Table_Name ")
        sqlQuery.Append(" FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS ")
        sqlQuery.Append(" WHERE Constraint_Type = 'FOREIGN KEY' AND TABLE_NAME = '").Append(tabela).Append("'")

        ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, sqlQuery.ToString, False, True)

        For Each dr As DataRow In ds.Tables(0).Rows
            sqlQuery = New System.Text.StringBuilder
            sqlQuery.Append("ALTER TABLE [").Append(tabela)
            If habilitar Then
                sqlQuery.Append("] WITH CHECK CHECK CONSTRAINT [")
            Else
                sqlQuery.Append("] NOCHECK CONSTRAINT [")
            End If

            sqlQuery.Append(dr.Item("Constraint_Name").ToString).Append("]")

            BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, sqlQuery.ToString, False, True, False)
        Next

    End Sub
    'HABILITA OU DESABILITA OS TRIGGERS
    Private Sub HabilitarDesabilitarTriggerTabela(ByVal habilitar As Boolean, ByVal tabela As String)
        ' Lists the local table's triggers from sysobjects. When there is at least one, ENABLE or
        ' DISABLE TRIGGER ALL is run for the whole table, so individual trigger states are not
        ' preserved.
        Dim ds As DataSet

        Dim sqlQuery As New System.Text.StringBuilder


        sqlQuery.Append(" SELECT o.name AS trigger_name ")
        sqlQuery.Append("     ,'x' AS trigger_owner ")
        sqlQuery.Append("     ,s.name AS table_schema ")
        sqlQuery.Append("     ,OBJECT_NAME(o.parent_obj) AS table_name ")
        sqlQuery.Append("     ,OBJECTPROPERTY(o.id, 'ExecIsUpdateTrigger') AS isupdate ")
        sqlQuery.Append("     ,OBJECTPROPERTY(o.id, 'ExecIsDeleteTrigger') AS isdelete ")
        sqlQuery.Append("     ,OBJECTPROPERTY(o.id, 'ExecIsInsertTrigger') AS isinsert ")
        sqlQuery.Append("     ,OBJECTPROPERTY(o.id, 'ExecIsAfterTrigger') AS isafter ")
        sqlQuery.Append("     ,OBJECTPROPERTY(o.id, 'ExecIsInsteadOfTrigger') AS isinsteadof ")
        sqlQuery.Append(vbTab & " ,OBJECTPROPERTY(o.id, 'ExecIsTriggerDisabled') AS [disabled] ")
        sqlQuery.Append(" FROM sysobjects AS o INNER JOIN sysobjects AS o2  ON o.parent_obj = o2.id ")
        sqlQuery.Append(" INNER JOIN sysusers AS s  ON o2.uid = s.uid ")
        ' The quoted name ends with a space, but SQL Server ignores trailing blanks in string
        ' equality, so the table still matches.
        sqlQuery.Append(" WHERE o.type = 'TR' and OBJECT_NAME(o.parent_obj) = '").Append(tabela).Append(" '")

        ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDadosLocal, sqlQuery.ToString, False, True)

        ' Tables without triggers issue no ALTER at all.
        If ds.Tables(0).Rows.Count > 0 Then
            sqlQuery = New System.Text.StringBuilder
            sqlQuery.Append(" ALTER TABLE [").Append(tabela)
            If habilitar Then
                sqlQuery.Append("] ENABLE TRIGGER ALL")
            Else
                sqlQuery.Append("] DISABLE TRIGGER ALL")
            End If
            BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDadosLocal, sqlQuery.ToString, False, True, False)
        End If
    End Sub
End Class
