Imports System.IO
Imports System.Reflection
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class ConexaoLocalTests

    ' On the PC that is its own local server, a local database that is not on the server
    ' is attached from C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF (here the files a database of the
    ' tests' own left on its detach) and the connection test passes, the rows back
    <Fact>
    Public Sub TestaConexaoLocalAtachaOBancoLocal()
        Ambiente.Prepara()
        Const Banco As String = "FIDELIDADETESTE"
        Ambiente.Consulta("DROP DATABASE IF EXISTS [" & Banco & "]; CREATE DATABASE [" & Banco & "]; USE [" & Banco & "]; " &
                          "CREATE TABLE [Teste] ([Nome] varchar(50)); INSERT INTO [Teste] ([Nome]) VALUES ('LINHA 040')")
        Dim links = Ambiente.LigaArquivosDoBanco(Banco, "MISTERCHEFNET")
        Assert.True(ClassesMisterChefNet.BancoDados.Util.DBUtil.DesatacharSQL(Banco, False))
        Assert.Empty(Ambiente.Consulta("SELECT name FROM master..sysdatabases WHERE name = '" & Banco & "'").Rows)
        Dim modulo = GetType(Fidelidade.LoyaltyDatabase).Assembly.GetType("Fidelidade.Module1")
        Dim servidor = modulo.GetField("ServidorLocal"), conexao = modulo.GetField("ConexaoSemTimeOutLocal")
        Dim anteriores = {servidor.GetValue(Nothing), conexao.GetValue(Nothing), Config.dtBaseMDB}
        ' this PC as the local server ([Rede Local] Servidor), its database the tests' one (and no
        ' second try of a login the server refused, which SqlClient makes 10 s later)
        servidor.SetValue(Nothing, Config.ConsultaNomePC())
        conexao.SetValue(Nothing, CStr(anteriores(1)).Replace("DataBase=MISTERCHEFNET;", "DataBase=" & Banco & ";") & "ConnectRetryCount=0;")
        Config.dtBaseMDB = Banco
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() Assert.True(CBool(modulo.GetMethod("TestaConexaoLocal").Invoke(Nothing, Nothing))))
            Assert.Empty(mensagens)
            Assert.Equal("LINHA 040", CStr(Ambiente.Consulta("USE [" & Banco & "]; SELECT [Nome] FROM [Teste]").Rows(0)(0)))
        Finally
            servidor.SetValue(Nothing, anteriores(0))
            conexao.SetValue(Nothing, anteriores(1))
            Config.dtBaseMDB = CStr(anteriores(2))
            links.ForEach(AddressOf File.Delete)
            Ambiente.Consulta("DROP DATABASE IF EXISTS [" & Banco & "]")
        End Try
    End Sub
End Class
