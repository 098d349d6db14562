Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Xunit

' Config is read once per process, from the working folder, so the tests share one and run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The working folder the libraries run in, as start prepares run/: C:/Ms/MisterChefNet with
''' misterchefnet.ini and C:/Ms/dravedex with dravedex.ini pointing at the SQL Server stand-in, a
''' link for each spelling the code uses, the Brazilian regional settings.
''' </summary>
Public Module Ambiente
    Public ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "Perifericos." & Guid.NewGuid().ToString("N"))
    Public Const Senha As String = "segredo"
    Private pronto As Boolean

    Private Declare Function symlink Lib "libc" (ByVal alvo As String, ByVal link As String) As Integer

    Public Sub Prepara()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
        If pronto Then Return
        pronto = True
        For Each d As String In {"C:/Ms/MisterChefNet", "C:/Ms/SelleRioNet", "C:/Ms/dravedex"}
            Directory.CreateDirectory(Path.Combine(Pasta, d))
        Next
        symlink("C:", Path.Combine(Pasta, "c:"))
        For Each n As String In {"ms", "MS"}
            symlink("Ms", Path.Combine(Pasta, "C:/" & n))
        Next
        For Each n As String In {"misterchefnet", "Misterchefnet", "MISTERCHEFNET"}
            symlink("MisterChefNet", Path.Combine(Pasta, "C:/Ms/" & n))
        Next
        For Each n As String In {"sellerionet", "Sellerionet"}
            symlink("SelleRioNet", Path.Combine(Pasta, "C:/Ms/" & n))
        Next
        For Each n As String In {"misterchefnet.ini", "MisterChefNet.ini", "MISTERCHEFNET.INI"}
            symlink("Misterchefnet.ini", Path.Combine(Pasta, "C:/Ms/MisterChefNet/" & n))
        Next
        Dim rede As String = "Servidor=localhost" & vbCrLf & "Banco=MISTERCHEFNET" & vbCrLf & "Usuario=sa" & vbCrLf
        File.WriteAllText(Path.Combine(Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"),
            "[Rede]" & vbCrLf & rede & "[Rede Local]" & vbCrLf & rede & "[Rede MDB]" & vbCrLf & "Servidor=localhost" & vbCrLf & "[Dados do Cliente]" & vbCrLf & "Loja=1" & vbCrLf)
        File.WriteAllText(Path.Combine(Pasta, "C:/Ms/dravedex/dravedex.ini"), "[Rede]" & vbCrLf & "Senha=" & Senha & vbCrLf & "[Rede Local]" & vbCrLf & "Senha=" & Senha & vbCrLf)
        Environment.CurrentDirectory = Pasta
        ServidorSql()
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
End Module
