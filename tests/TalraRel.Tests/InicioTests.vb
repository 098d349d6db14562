Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The start of the program (mInicio, FRM_Abertura_Principal): the licence check refuses without
''' a licence; behind it (Config and the Licenca_ flags as a passed check leaves them) the
''' configuration loads from the database, the operator signs in and the main window opens with its
''' menu bar.
''' </summary>
Public Class InicioTests
    Implements IDisposable

    ' the licence flag and the register as the tests found them
    Private ReadOnly guardados As Object()

    Public Sub New()
        Ambiente.Prepara()
        guardados = {Licenca_Office, Config.CaixaNumero, Config.TerminalNumero}
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Licenca_Office = guardados(0) : Config.CaixaNumero = guardados(1) : Config.TerminalNumero = guardados(2)
    End Sub

    ' A licence record that is not this machine's is refused before any flag is set
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        ' before any licence check has passed
        Licenca_Office = False
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = leSeguranca(New String(" "c, 2000), Nothing))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
        Assert.False(Licenca_Office)
    End Sub

    ' Configuration, sign-in, then the main window as its constructor
    ' leaves it after the licence check
    <Fact>
    Public Sub PrincipalAbreComOperadorEMenus()
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        Config.CaixaNumero = "1"
        Config.TerminalNumero = "32"
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")

        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     For Each tela In Application.OpenForms.OfType(Of FRM_Senha)().ToList()
                                         relogio.Stop()
                                         ' operator code, Enter, password, Enter, as typed on the keypad
                                         For Each digitado In {"1", "4321"}
                                             Digita(tela, digitado)
                                         Next
                                     Next
                                 End Sub
        relogio.Start()
        Assert.True(TelaPassword(True, "ABERTURA DO SISTEMA", "Visualizar", True))
        relogio.Dispose()
        Assert.Equal("ADMINISTRADOR", Config.ConfigUsuarioNome)

        ' the constructor's work before and at the licence check is left out: its fields, its
        ' designer, then Load
        Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), FRM_Abertura_Principal)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
        GetType(FRM_Abertura_Principal).GetProperty("menu1", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(principal, New MenuPAF.TaldaviaMenuFiscal)
        GetType(FRM_Abertura_Principal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, Nothing)
        ' Load's handler is joined by the constructor
        Dim carga = GetType(FRM_Abertura_Principal).GetMethod("FRM_Abertura_Principal_Load", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' message boxes are answered and kept; the SPED inventory's progress window closes itself
        Dim mensagens As New List(Of String)
        Dim fechador As New Timer With {.Interval = 300}
        AddHandler fechador.Tick, Sub()
                                      For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                          mensagens.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                          f.Close()
                                      Next
                                  End Sub
        fechador.Start()
        principal.Show()
        carga.Invoke(principal, {principal, EventArgs.Empty})
        fechador.Dispose()
        Try
            Assert.Empty(mensagens)
            Dim barra = Controles(principal).OfType(Of MenuStrip)().First(Function(m) m.Visible)
            Dim menus = barra.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToList()
            Assert.Equal({"Cadastros", "Vendas", "Relatorios", "Financeiro", "Produtos", "Manutenção"}, menus.Take(6))
            Assert.Equal("Operador: ADMINISTRADOR", CType(Membro(principal, "lblRodaPe"), Control).Text)
        Finally
            ' its seat check timer (made outside the form's components) would tick on in later
            ' tests' message loops and end the process (usuarioConectado's End)
            CType(Membro(principal, "Timer1"), Timer).Dispose()
            principal.Dispose()
        End Try
    End Sub

    ' a designer field of the form (Friend)
    Private Shared Function Membro(ByVal o As Object, ByVal nome As String) As Object
        Return o.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Private Shared Function Controles(ByVal pai As Control) As IEnumerable(Of Control)
        Return pai.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function

End Class
