Imports System.IO
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Manutenção ▸ Backup, behind the licence check: the local database is detached on
''' the SQL Server stand-in, its data and log files copied into the backup folder and the database
''' attached again from them.
''' </summary>
Public Class BackupTests
    Implements IDisposable

    Private Const Bairro As String = "BAIRRO DO BACKUP 153"

    Public Sub New()
        Tela.Retaguarda()
        Ambiente.Consulta("DELETE FROM [Bairros] WHERE [Código Bairro] = 992153; INSERT INTO [Bairros] ([Bairro], [Código Loja], [Código Bairro]) VALUES ('" & Bairro & "', 1, 992153)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ambiente.Consulta("DELETE FROM [Bairros] WHERE [Código Bairro] = 992153")
        Tela.Fim()
    End Sub

    <Fact>
    Public Sub BackupCopiaOsArquivosDoBancoEOAtachaDeNovo()
        Dim pasta = Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/Dados/Backup")
        If Directory.Exists(pasta) Then Directory.Delete(pasta, True)
        ' the main window as its constructor leaves it after the licence check
        Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), FRM_Abertura_Principal)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
        GetType(FRM_Abertura_Principal).GetProperty("menu1", Tela.Flags).SetValue(principal, New MenuPAF.TaldaviaMenuFiscal)
        GetType(FRM_Abertura_Principal).GetMethod("InitializeComponent", Tela.Flags).Invoke(principal, Nothing)
        Try
            Dim mensagens = Tela.Abre(Of FRM_Abertura_Principal)(Sub() principal.ShowDialog(), Sub(t) Tela.Clica(t, "btnMenuBackupRapido"))
            Assert.Equal({"Backup realizado com sucesso !"}, mensagens)
        Finally
            ' its seat check timer would tick on in later tests' message loops
            CType(Tela.Membro(principal, "Timer1"), Timer).Dispose()
        End Try

        ' the photo database's two files beside them (in the next second's folder, where the clock turned)
        Dim arquivos = Directory.GetFiles(pasta, "*", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(f).ToUpperInvariant()).OrderBy(Function(f) f)
        Assert.Equal({"MISTERCHEFNET.MDF", "MISTERCHEFNET_LOG.LDF", "SELLERIONETFOTOS.MDF", "SELLERIONETFOTOS_LOG.LDF"}, arquivos)
        Assert.Contains(Bairro, File.ReadAllText(Directory.GetFiles(pasta, "misterchefnet.mdf", SearchOption.AllDirectories).Single()))
        ' the database is back on the server with its rows
        Assert.True(ComCLS.ProcuraCampos1("Bairro", Config.ConexaoDados, "SELECT [Bairro] FROM [Bairros] WHERE [Código Bairro] = 992153"))
        Assert.Equal(Bairro, ComCLS.Retorno1)
    End Sub
End Class
