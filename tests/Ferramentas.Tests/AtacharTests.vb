Imports System.IO
Imports Xunit

Partial Public Class FerramentasTests

    ' Manutenção › Desatachar takes the database (here one of the tests' own, whose files
    ' stand as C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF and its log) and the photo database off
    ' the server and keeps a copy of the database's files in Dados\Backup\<time>; Atachar brings
    ' both back from those files, with their rows
    <Fact>
    Public Sub DesatacharEAtacharDeNovo()
        Const Banco As String = "FERRAMENTASTESTE"
        Consulta("master", "DROP DATABASE IF EXISTS [" & Banco & "]; CREATE DATABASE [" & Banco & "]")
        Consulta(Banco, "CREATE TABLE [Teste] ([Nome] varchar(50)); INSERT INTO [Teste] ([Nome]) VALUES ('LINHA 991')")
        Dim links = Ambiente.LigaArquivosDoBanco(Banco, "MISTERCHEFNET")
        links.AddRange(Ambiente.LigaArquivosDoBanco("MISTERCHEFNETFOTOS", "MISTERCHEFNETFOTOS"))
        Dim backup = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Dados/Backup")
        If Directory.Exists(backup) Then Directory.Delete(backup, True)
        Dim anterior = Config.dtBaseMDB
        Config.dtBaseMDB = Banco
        Try
            Using tela = NovaTela()
                Dim mensagens = Respondendo(Sub() Item(tela, "btnMenuSQLDesatacha").PerformClick())
                Assert.Contains(mensagens, Function(m) m.Contains("(MISTERCHEFNET) e (MISTERCHEFNETFOTOS) DESATACHADOS com sucesso"))
                Assert.Empty(Consulta("master", "SELECT name FROM sysdatabases WHERE name IN ('" & Banco & "', 'MISTERCHEFNETFOTOS')").Rows)
                Dim copia = Directory.GetDirectories(backup).Single()
                Assert.Contains("LINHA 991", File.ReadAllText(Path.Combine(copia, "MISTERCHEFNET.MDF")))
                Assert.True(File.Exists(Path.Combine(copia, "MISTERCHEFNET_log.LDF")))

                mensagens = Respondendo(Sub() Item(tela, "btnMenuSQLAtacha").PerformClick())
                Assert.Contains(mensagens, Function(m) m.Contains("(MISTERCHEFNET) e (MISTERCHEFNETFOTOS) ATACHADOS com sucesso"))
            End Using
            Assert.Equal("LINHA 991", CStr(Consulta(Banco, "SELECT [Nome] FROM [Teste]").Rows(0)(0)))
        Finally
            Config.dtBaseMDB = anterior
            ' the photo database back, where a step failed before Atachar
            If Consulta("master", "SELECT name FROM sysdatabases WHERE name = 'MISTERCHEFNETFOTOS'").Rows.Count = 0 Then
                Consulta("master", "EXEC sp_attach_db 'MISTERCHEFNETFOTOS', '" & links(4) & "', '" & links(5) & "'")
            End If
            links.ForEach(AddressOf File.Delete)
            Consulta("master", "DROP DATABASE IF EXISTS [" & Banco & "]")
        End Try
    End Sub
End Class
