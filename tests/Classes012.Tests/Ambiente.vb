Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' Config is read once per process, from the working folder, so the tests share one and run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The working folder the library runs in, as start prepares run/: C:/Ms/MisterChefNet with
''' misterchefnet.ini and C:/Ms/dravedex with dravedex.ini (where the database passwords are read)
''' pointing at the SQL Server stand-in, a link for each spelling the code uses, the Brazilian
''' regional settings. Made once per process, before Config is first read.
''' </summary>
Public Module Ambiente
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "Classes012." & Guid.NewGuid().ToString("N"))
    Public Const Senha As String = "segredo"
    Private pronto As Boolean

    Private Declare Function symlink Lib "libc" (ByVal alvo As String, ByVal link As String) As Integer

    Public Sub Prepara()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        If pronto Then Return
        pronto = True
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Directory.Delete(Pasta, True)
        Directory.CreateDirectory(Path.Combine(Pasta, "C:/Ms/MisterChefNet/Logs"))
        Directory.CreateDirectory(Path.Combine(Pasta, "C:/Ms/SelleRioNet"))
        Directory.CreateDirectory(Path.Combine(Pasta, "C:/Ms/dravedex"))
        Directory.CreateDirectory(Path.Combine(Pasta, "C:/Ms/Spool"))
        symlink("C:", Path.Combine(Pasta, "c:"))
        For Each nome As String In {"ms", "MS"}
            symlink("Ms", Path.Combine(Pasta, "C:/" & nome))
        Next
        For Each nome As String In {"misterchefnet", "Misterchefnet", "MISTERCHEFNET"}
            symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/" & nome))
        Next
        For Each nome As String In {"sellerionet", "Sellerionet"}
            symlink("SelleRioNet", Path.Combine(Pasta, "C:/Ms/" & nome))
        Next
        For Each nome As String In {"Dravedex", "DraveDex"}
            symlink("dravedex", Path.Combine(Pasta, "C:/Ms/" & nome))
        Next
        For Each nome As String In {"misterchefnet.ini", "MisterChefNet.ini", "MISTERCHEFNET.INI"}
            symlink("Misterchefnet.ini", Path.Combine(Pasta, "C:/Ms/MisterChefNet/" & nome))
        Next
        Dim rede As String() = {"Servidor=localhost", "Banco=MISTERCHEFNET", "Usuario=sa"}
        File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"),
            {"[Rede]"}.Concat(rede).Concat({"[Rede Local]"}).Concat(rede).Concat({"[Rede MDB]", "Servidor=localhost", "[Dados do Cliente]", "Loja=1", "[Geral]", "GravaLogErro=1"}))
        File.WriteAllLines(Path.Combine(Pasta, "C:/Ms/dravedex/dravedex.ini"),
            {"[Rede]", "Senha=" & Senha, "[Rede Local]", "Senha=" & Senha})
        Environment.CurrentDirectory = Pasta
        ServidorSql()
        ' the printer model the INI leaves as default, with its control codes
        Consulta("DELETE FROM [ImpressorasCodigos] WHERE [Modelo Impressora] = 'MECAF 402'; " &
                 "INSERT INTO [ImpressorasCodigos] ([Modelo Impressora], [Expandido], [Normal], [Corte Total], [Corte Parcial], [Centralizado], [CentralizadoFim], [Negrito], [NegritoFim], [ExpandidoFim]) " &
                 "VALUES ('MECAF 402', '<E>', '<N>', 0, '<C>', '<CE>', '</CE>', '<B>', '</B>', '</E>')")
    End Sub

    ''' <summary>
    ''' Starts the SQL Server stand-in (stubs/SqlServer/service.sh) when 127.0.0.1:1433 does not
    ''' answer.
    ''' </summary>
    Private Sub ServidorSql()
        Try
            Using c As New Net.Sockets.TcpClient("127.0.0.1", 1433)
            End Using
        Catch ex As Net.Sockets.SocketException
            Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/SqlServer/service.sh"))
            Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """") With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End Try
    End Sub

    ''' <summary>
    ''' A database's data and log files on the SQL Server stand-in (master..sysaltfiles) linked as
    ''' C:\Ms\MisterChefNet\Dados\&lt;nome&gt;.MDF and &lt;nome&gt;_log.LDF, where the suite keeps its
    ''' databases' files, both in the working folder and in the stand-in's (run/, where it takes
    ''' Windows paths); returns the links.
    ''' </summary>
    Public Function LigaArquivosDoBanco(ByVal banco As String, ByVal nome As String) As List(Of String)
        Dim arquivos = Consulta("SELECT FL.FILENAME FROM MASTER..SYSDATABASES BD INNER JOIN MASTER..SYSALTFILES FL ON (BD.DBID = FL.DBID) WHERE BD.NAME = '" & banco & "' ORDER BY FILEID")
        Dim links As New List(Of String)
        For Each dados In {Path.Combine(Pasta, "C:/Ms/MisterChefNet/Dados"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../run/C:/Ms/MisterChefNet/Dados")}
            Directory.CreateDirectory(dados)
            For i = 0 To 1
                Dim link = Path.GetFullPath(Path.Combine(dados, nome & {".MDF", "_log.LDF"}(i)))
                File.Delete(link)
                symlink(CStr(arquivos.Rows(i)(0)).Replace("\", "/"), link)
                links.Add(link)
            Next
        Next
        Return links
    End Function

    ''' <summary>
    ''' Runs acao and closes each message box it shows, as a user pressing OK; returns their texts.
    ''' </summary>
    Public Function FechandoMensagens(ByVal acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         textos.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & f.Text & String.Join("|", f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    ''' <summary>
    ''' Runs SQL on the stand-in's MISTERCHEFNET (test set-up and checks).
    ''' </summary>
    Public Function Consulta(ByVal sql As String) As DataTable
        Dim tabela As New DataTable
        Using cn As New SqlClient.SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" & Senha & ";Pooling = false")
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                da.Fill(tabela)
            End Using
        End Using
        Return tabela
    End Function

    ''' <summary>An SMTP server on this machine that keeps what it is sent; each read and write gives up after 10 s, so neither side waits for good.</summary>
    Public Function ServidorSmtp(ByVal ouvinte As Net.Sockets.TcpListener, ByVal recebido As Text.StringBuilder) As Threading.Thread
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              Using c = ouvinte.AcceptTcpClient()
                                                  c.ReceiveTimeout = 10000
                                                  c.SendTimeout = 10000
                                                  Using s = c.GetStream(), r As New IO.StreamReader(s), w As New IO.StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                                                      w.WriteLine("220 localhost")
                                                      Dim dados = False
                                                      Do
                                                          Dim linha = r.ReadLine()
                                                          If linha Is Nothing Then Exit Do
                                                          SyncLock recebido
                                                              recebido.AppendLine(linha)
                                                          End SyncLock
                                                          If dados Then
                                                              If linha = "." Then dados = False : w.WriteLine("250 ok")
                                                          ElseIf linha.StartsWith("DATA") Then
                                                              dados = True : w.WriteLine("354 go")
                                                          ElseIf linha.StartsWith("QUIT") Then
                                                              w.WriteLine("221 bye") : Exit Do
                                                          Else
                                                              w.WriteLine("250 ok")
                                                          End If
                                                      Loop
                                                  End Using
                                              End Using
                                          Catch
                                              ' a timeout or the listener stopped: the connection closes, and the client's send fails
                                          End Try
                                      End Sub) With {.IsBackground = True}
        t.Start()
        Return t
    End Function
End Module
