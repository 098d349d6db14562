Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' FRM_Live behind its licence check: the form as its constructor leaves it after a passed check
''' (Live's flag, user, password and period from the licence, the settings read), with the Live
''' service's stand-in (stubs/Live) on the test's port.
''' </summary>
Public Class LiveTests
    Private Shared ReadOnly Modulo As Type = GetType(Global.Live.FRM_Live).Assembly.GetType("Live.Modulo")
    Private Shared ReadOnly PastaCupons As String = Path.Combine(Path.GetTempPath(), "Live.Tests." & Guid.NewGuid().ToString("N"))
    Private Shared servico As Net.HttpListener

    Private Shared Function Chama(ByVal dono As Object, ByVal nome As String, ParamArray ByVal args As Object()) As Object
        Return dono.GetType().GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dono, args)
    End Function

    Private Shared Function Tela() As Global.Live.FRM_Live
        Ambiente.Prepara()
        If servico Is Nothing Then servico = ServicoLive.Servico.Iniciar("http://127.0.0.1:18744/", PastaCupons)
        ' what a passed licence check leaves (Modulo.ValidaLicense) and the settings the constructor reads
        Modulo.GetField("Licenca_Live").SetValue(Nothing, True)
        Modulo.GetField("User_Live").SetValue(Nothing, "LOJA1")
        Modulo.GetField("Pass_Live").SetValue(Nothing, "SENHA1")
        Modulo.GetField("Tempo_Live").SetValue(Nothing, "300000")
        Assert.True(CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClassesMisterChefNet.ClasseFuncoesGerais).ConfiguracaoMrCHEF(True, False))
        ClassesMisterChefNet.Configuracoes.Config.ConfigLicenca = "LIVE000001"
        Dim f = CType(FormatterServices.GetUninitializedObject(GetType(Global.Live.FRM_Live)), Global.Live.FRM_Live)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(f, Nothing)
        GetType(Global.Live.FRM_Live).GetField("NumeroCount", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, 1)
        GetType(Global.Live.FRM_Live).GetField("mMenuItems", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, New MenuItem(0) {})
        Chama(f, "InitializeComponent")
        GetType(Global.Live.FRM_Live).GetField("mSmileIcon", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, f.Icon)
        Return f
    End Function

    ' A receipt listed in [Table Live] goes to Live with its sale's tables; once Live holds it, it leaves the list
    <Fact>
    Public Sub CicloEnviaCupomAoLive()
        Ambiente.Consulta("DELETE FROM [Table Live]; DELETE FROM [Live Status]; DELETE FROM [Caixa] WHERE [Nº Cupom] = 90521; DELETE FROM [Produto] WHERE [Nº Cupom] = 90521; " &
            "Execute Table_Live_Insert 90521, 'localhost', 0, '2001-02-03', 1, 1, 0, 0, ''; " &
            "INSERT INTO [Caixa] ([Nº Cupom], [Nº Caixa], [Data Caixa], [Loja], [Tipo Pagamento], [Valor Líquido], [Valor Total]) VALUES (90521, 1, '2001-02-03', 1, 'DINHEIRO', 25, 25); " &
            "INSERT INTO [Produto] ([Nº Cupom], [Nº Caixa], [Data Caixa], [Loja], [Código Produto], [Nome Produto], [Quantidade], [Preço]) VALUES (90521, 1, '2001-02-03', 1, 77, 'SUCO 052', 2, 12.5)")
        Dim f = Tela()
        Try
            Assert.True(CBool(Chama(f, "frmLive")))
            Dim arquivo As String = Path.Combine(PastaCupons, "LIVE000001-LJ1-CP90521.xml")
            Assert.True(File.Exists(arquivo))
            Assert.Contains("SUCO 052", File.ReadAllText(arquivo))
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Table Live] WHERE [Numero Cupom] = 90521").Rows.Count)
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Live Status]").Rows.Count)
        Finally
            f.Dispose()
            Ambiente.Consulta("DELETE FROM [Caixa] WHERE [Nº Cupom] = 90521; DELETE FROM [Produto] WHERE [Nº Cupom] = 90521")
        End Try
    End Sub

    ' a receipt Live does not take stays listed for the next cycle
    <Fact>
    Public Sub CupomRecusadoFicaNaLista()
        Ambiente.Consulta("DELETE FROM [Table Live]; DELETE FROM [Caixa] WHERE [Nº Cupom] = 90522; DELETE FROM [Produto] WHERE [Nº Cupom] = 90522; " &
            "Execute Table_Live_Insert 90522, 'localhost', 0, '2001-02-03', 1, 1, 0, 0, ''")
        Dim f = Tela()
        Try
            ' no cash row for the receipt: the service finds no receipt number and answers false
            Assert.False(CBool(Chama(f, "frmLive")))
            Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Table Live] WHERE [Numero Cupom] = 90522").Rows.Count)
        Finally
            f.Dispose()
            Ambiente.Consulta("DELETE FROM [Table Live] WHERE [Numero Cupom] = 90522")
        End Try
    End Sub

    ' The tray menu's Reenviar answers that resending is not available
    <Fact>
    Public Sub ReenviarPelaBandeja()
        Dim f = Tela()
        Try
            Chama(f, "Initializenotifyicon")
            Dim icone = CType(GetType(Global.Live.FRM_Live).GetField("_NotifyIcon", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), NotifyIcon)
            Dim textos = Ambiente.FechandoMensagens(Sub() icone.ContextMenu.MenuItems(0).PerformClick())
            Assert.Contains(textos, Function(t) t.Contains("Função não disponível !"))
            icone.Visible = False
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
