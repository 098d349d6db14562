Imports System.IO
Imports System.Net.Sockets
Imports Xunit

Public Class BancoTests

    ''' <summary>
    ''' Starts the SQL Server stand-in (stubs/SqlServer/service.sh) when 127.0.0.1:1433 does not
    ''' answer.
    ''' </summary>
    Private Shared Sub ServidorSql()
        Try
            Using c As New TcpClient("127.0.0.1", 1433)
            End Using
        Catch ex As SocketException
            Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/SqlServer/service.sh"))
            Using p As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """") With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub SqlExecutadoComTempoNoLog()
        ServidorSql()
        Using t As New PastaTemporaria("c:/ms/dravedex")
            IO.File.WriteAllText("c:/ms/dravedex/dravedex.ini", "[Geral]" & vbCrLf & "GravaLogSql=1" & vbCrLf)
            Dim tabela As String = "[Util Teste " & Guid.NewGuid().ToString("N") & "]"
            Dim bd As New Banco("data source=localhost;database=master; UID=sa; pwd=;Pooling = false;TimeOut=300")

            Assert.True(bd.execute("CREATE TABLE " & tabela & " ([Código] int, [Nome] nvarchar(50), [Valor] decimal(10,2))", False))
            bd.execute("INSERT INTO " & tabela & " VALUES (" & Numero.banco("7") & ", " & Conversoes.crtTexto("Caixa d'água") & ", " & Conversoes.crtNumero("1.234,56") & ")", False)
            Dim linhas As DataTable = bd.ds("SELECT [Nome], [Valor] FROM " & tabela, False).Tables(0)
            Assert.Equal("CAIXA DÁGUA", linhas.Rows(0)("Nome"))
            Assert.Equal(1234.56D, linhas.Rows(0)("Valor"))

            Dim leitor = bd.dr("SELECT COUNT(*) FROM " & tabela & " WHERE [Código] = 7")
            Assert.True(leitor.Read())
            Assert.Equal(1, leitor(0))
            leitor.Close()
            bd.fecha()
            bd.execute("DROP TABLE " & tabela, False)

            Dim log As String = IO.File.ReadAllText("c:/ms/dravedex/MChefSql.log")
            Assert.Matches(";SELECT \[Nome\], \[Valor\] FROM \[Util Teste \w+\];;Tempo:[0-9:.]+;OK;", log)
        End Using
    End Sub

End Class
