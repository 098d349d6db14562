Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

Partial Public Class FerramentasTests

    ' a database of the tests' own as the one in use (Rede Local), with one table and its row
    Private Shared Function BancoEmUso(ByVal banco As String, ByVal linha As String) As String
        Consulta("master", "DROP DATABASE IF EXISTS [" & banco & "]; CREATE DATABASE [" & banco & "]")
        Consulta(banco, "CREATE TABLE [Teste] ([Nome] varchar(50)); INSERT INTO [Teste] ([Nome]) VALUES ('" & linha & "')")
        Return banco
    End Function

    ' the data and log files a detached database leaves (as shipped), copied to pasta as
    ' MISTERCHEFNET.MDF and MISTERCHEFNET_log.LDF
    Private Shared Sub ArquivosDoBanco(ByVal banco As String, ByVal pasta As String)
        Dim arquivos = Consulta("master", "SELECT FL.FILENAME FROM MASTER..SYSDATABASES BD INNER JOIN MASTER..SYSALTFILES FL ON (BD.DBID = FL.DBID) WHERE BD.NAME = '" & banco & "' ORDER BY FILEID")
        Consulta("master", "EXEC sp_detach_db '" & banco & "'")
        Directory.CreateDirectory(pasta)
        File.Copy(CStr(arquivos.Rows(0)(0)).Replace("\", "/"), Path.Combine(pasta, "MISTERCHEFNET.MDF"), True)
        File.Copy(CStr(arquivos.Rows(1)(0)).Replace("\", "/"), Path.Combine(pasta, "MISTERCHEFNET_log.LDF"), True)
    End Sub

    ' where the SQL Server stand-in, which takes Windows paths relative to run/, sees a path
    Private Shared Function Vista(ByVal relativa As String) As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../run", relativa))
    End Function

    ' a folder of the working folder that the stand-in sees as the same: run/'s is linked to it
    Private Shared Function PastaVista(ByVal relativa As String) As String
        Dim pasta = Path.Combine(Ambiente.Pasta, relativa)
        Directory.CreateDirectory(pasta)
        Directory.CreateDirectory(Path.GetDirectoryName(Vista(relativa)))
        Executa("ln", "-sfn """ & pasta & """ """ & Vista(relativa) & """")
        Return pasta
    End Function

    ' Suporte › Copiar Banco attaches a database Suporte from the shipped blank database
    ' (Dados\Original), fills it with the checked tables of the database in use, detaches it and zips
    ' its files with the INI files into Dados\Suporte\BancoSuporte.zip; the IBGE tables are not copied, so
    ' Suporte keeps the rows the blank database holds in them
    <Fact>
    Public Sub CopiaDoBancoParaSuporte()
        Dim banco = BancoEmUso("FERRAMENTASSUPORTE", "LINHA 992")
        Consulta(banco, "CREATE TABLE [IBGE UF] ([Nome] varchar(50))")
        Consulta("master", "DROP DATABASE IF EXISTS [ORIGINALTESTE]; DROP DATABASE IF EXISTS [Suporte]; CREATE DATABASE [ORIGINALTESTE]")
        Consulta("ORIGINALTESTE", "CREATE TABLE [Teste] ([Nome] varchar(50)); CREATE TABLE [IBGE UF] ([Nome] varchar(50)); INSERT INTO [IBGE UF] ([Nome]) VALUES ('UF MODELO')")
        ArquivosDoBanco("ORIGINALTESTE", Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Dados/Original"))
        Dim suporte = PastaVista("C:/Ms/MisterChefNet/Dados/Suporte")
        Dim local = Config.ConexaoDadosLocal, bancoLocal = Config.BancoDadosLocal
        Config.ConexaoDadosLocal = local.Replace("database=MISTERCHEFNET", "database=" & banco)
        Config.BancoDadosLocal = banco
        Try
            Using tela As New FRM_Suporte_Copia_Banco_Dados
                tela.Show()
                Dim item = Function(nome As String) CType(GetType(FRM_Suporte_Copia_Banco_Dados).GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), DevExpress.XtraBars.BarItem)
                item("btnMenuMarcarTodos").PerformClick()
                Dim mensagens = Respondendo(Sub() item("btnMenuCopiar").PerformClick())
                Assert.True(mensagens.Any(Function(m) m.Contains("BancoSuporte.zip")), String.Join(" / ", mensagens))
            End Using
            Assert.Empty(Consulta("master", "SELECT name FROM sysdatabases WHERE name = 'Suporte'").Rows)
            Using zip = ZipFile.OpenRead(Path.Combine(suporte, "BancoSuporte.zip"))
                Dim nomes = zip.Entries.Select(Function(e) e.Name).ToList()
                Assert.Contains("MisterChefNet.ini", nomes)
                Using leitor As New StreamReader(zip.Entries.First(Function(e) e.Name = "MISTERCHEFNET.MDF").Open())
                    Dim dados = leitor.ReadToEnd()
                    Assert.Contains("LINHA 992", dados)
                    Assert.Contains("UF MODELO", dados)
                End Using
            End Using
        Finally
            Config.ConexaoDadosLocal = local
            Config.BancoDadosLocal = bancoLocal
            Executa("rm", "-f """ & Vista("C:/Ms/MisterChefNet/Dados/Suporte") & """")
            Consulta("master", "DROP DATABASE IF EXISTS [" & banco & "]; DROP DATABASE IF EXISTS [Suporte]")
        End Try
    End Sub
    ' Suporte › Trocar Banco puts the MISTERCHEFNET.MDF chosen in the file dialog (and its
    ' log beside it) in place of the database in use: a backup, the database detached, the chosen
    ' files copied as Dados\MISTERCHEFNET.MDF and attached, then Uteis\Bdnet.exe run and waited on
    <Fact>
    Public Sub BancoTrocadoPeloArquivoEscolhido()
        Dim banco = BancoEmUso("FERRAMENTASTROCA", "LINHA ANTIGA")
        BancoEmUso("FERRAMENTASNOVO", "LINHA NOVA")
        Dim escolhido = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Dados/Troca")
        ArquivosDoBanco("FERRAMENTASNOVO", escolhido)
        ' the database's files as the program and the stand-in both see them
        Dim dados = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Dados")
        Dim vistos = {"MISTERCHEFNET.MDF", "MISTERCHEFNET_log.LDF"}.Select(Function(n) Vista("C:/Ms/MisterChefNet/Dados/" & n)).ToList()
        Directory.CreateDirectory(Path.GetDirectoryName(vistos(0)))
        For Each visto In vistos
            Executa("ln", "-sfn """ & Path.Combine(dados, Path.GetFileName(visto)) & """ """ & visto & """")
        Next
        ' the database upgrader it runs: a program that leaves a mark in the working folder
        Dim bdnet = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Uteis/Bdnet.exe")
        Directory.CreateDirectory(Path.GetDirectoryName(bdnet))
        File.WriteAllText(bdnet, "#!/bin/sh" & vbLf & "touch Bdnet.iniciado" & vbLf)
        Executa("chmod", "+x """ & bdnet & """")
        File.Delete(Path.Combine(Ambiente.Pasta, "Bdnet.iniciado"))
        ' the file dialog, opened in C:\MS\MISTERCHEFNET\DADOS as the program asks (that spelling of the
        ' folder linked), answered with the chosen database (cancelled if it does not take it)
        Executa("ln", "-sfn Dados """ & Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/DADOS") & """")
        Dim relogio As New Timer With {.Interval = 150}
        Dim tentativas As Integer
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm").ToList()
                                         Dim dialogo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                         tentativas += 1
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo), Control).Text = Path.Combine(escolhido, "MISTERCHEFNET.MDF")
                                         CType(GetType(FileDialog).GetField(If(tentativas > 20, "cancelButton", "openSaveButton"), BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo), Button).PerformClick()
                                     Next
                                 End Sub
        relogio.Start()
        Dim anterior = Config.dtBaseMDB
        Config.dtBaseMDB = banco
        Try
            Using tela = NovaTela()
                Dim mensagens = Respondendo(Sub() Item(tela, "btnMenuTrocaBanco").PerformClick())
                Assert.True(mensagens.Any(Function(m) m.Contains("Banco trocado com sucesso")), String.Join(" / ", mensagens))
            End Using
            Assert.Equal("LINHA NOVA", CStr(Consulta(banco, "SELECT [Nome] FROM [Teste]").Rows(0)(0)))
            Assert.True(File.Exists(Path.Combine(Ambiente.Pasta, "Bdnet.iniciado")))
        Finally
            relogio.Dispose()
            Config.dtBaseMDB = anterior
            vistos.ForEach(AddressOf File.Delete)
            ' the backup it made, which the stand-in writes under run/
            For Each copia In Directory.GetFiles(Vista("C:/Ms/MisterChefNet/Dados"), banco & "_Troca Banco_*.bak")
                File.Delete(copia)
            Next
            Consulta("master", "DROP DATABASE IF EXISTS [" & banco & "]")
        End Try
    End Sub
End Class
