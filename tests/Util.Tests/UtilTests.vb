Imports System.IO
Imports System.Threading
Imports Xunit

Public Class UtilTests

    <Fact>
    Public Sub IniGravadoELidoComCopiaDeSeguranca()
        Using t As New PastaTemporaria("c:/ms/dravedex")
            Assert.True(ConfigFile.Gravar("Rede", "Servidor", "localhost", ConfigFile.file))
            Assert.Equal("localhost", ConfigFile.Ler("Rede", "Servidor", "x", ConfigFile.file))
            Assert.Equal("x", ConfigFile.Ler("Rede", "Banco", "x", ConfigFile.file))
            IO.File.Delete(Path.Combine(t.Pasta, "c:/ms/dravedex/dravedex.ini"))
            ConfigFile.RestauraBackupArquivoIni()
            Assert.Equal("localhost", ConfigFile.Ler("Rede", "Servidor", "x", ConfigFile.file))
        End Using
    End Sub

    <Fact>
    Public Sub ArquivoTextoGravadoLidoETrancado()
        Using t As New PastaTemporaria("c:/ms/dravedex")
            Dim arquivo As String = "c:\ms\dravedex\caixa.txt"
            Util.File.grava(arquivo, "linha 1" & vbCrLf & "linha 2")
            Assert.True(IO.File.Exists(Path.Combine(t.Pasta, "c:/ms/dravedex/caixa.txt")))
            Assert.Equal("linha 1" & vbCrLf & "linha 2", Util.File.le(arquivo, True))
            Assert.Equal("linha 2", FileIO.LeLinhaArquivoTxt(FileIO.LeArquivoTexto(arquivo, False), 2))

            Dim numero As Integer
            Assert.True(Util.File.tranca(arquivo, numero))
            Assert.True(Util.File.trancado(arquivo))
            Assert.True(Util.File.destranca(numero))
            Assert.False(Util.File.trancado(arquivo))
        End Using
    End Sub

    <Fact>
    Public Sub PastaCriadaComAsPastasAcima()
        Using t As New PastaTemporaria()
            Diretorio.cria("C:\ms\dravedex\Dados\Fechamentos")
            Assert.True(Diretorio.existe("C:\ms\dravedex\Dados\Fechamentos"))
        End Using
    End Sub

    <Fact>
    Public Sub BooleanoParaOBancoETextoParaBooleano()
        Assert.Equal(1, Booleano.banco(True))
        Assert.Equal(0, Booleano.banco(False))
        Assert.False(Booleano.c_boolean(" "))
        Assert.True(Booleano.c_boolean("1"))
        Assert.Equal(Environment.MachineName, Computador.nome())
    End Sub

    <Fact>
    Public Sub DormeSeguraOChamador()
        Dim inicio As Date = Now
        Formulario.dorme(200)
        Formulario.evento()
        Assert.True(Now.Subtract(inicio).TotalMilliseconds >= 190)
    End Sub

    <Fact>
    Public Sub TrabalhoEmSegundoPlanoAtrasDaBarraDeProgresso()
        Dim threadTrabalho As Integer = -1
        Dim gerenciador As New AsyncManager With {.MessageProgressBar = "Aguarde"}
        gerenciador.InvokeAsync(Sub()
                                    Thread.Sleep(100)
                                    threadTrabalho = Thread.CurrentThread.ManagedThreadId
                                End Sub, True)
        ' The call returns only after the work is done and the progress window closed.
        Assert.NotEqual(-1, threadTrabalho)
        Assert.NotEqual(Thread.CurrentThread.ManagedThreadId, threadTrabalho)
        Assert.IsType(Of frmBarraProgresso)(gerenciador.FormLoading)
        Assert.False(gerenciador.FormLoading.Visible)
    End Sub

End Class
