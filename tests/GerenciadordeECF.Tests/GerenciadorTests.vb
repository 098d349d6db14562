Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The G-ECF manager (044): its licence record (Modulo.licenca) and, behind the start-up checks,
''' the main window's queue of [G-ECF Comandos], which it takes for this PC only.
''' </summary>
Public Class GerenciadorTests

    Private Shared ReadOnly Modulo As Type = GetType(Gerenciador_de_ECF.FRM_Principal).Assembly.GetType("Gerenciador_de_ECF.Modulo")

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ' J-044-3: a licence record whose disk key is not this machine's is refused, and no G-ECF
    ' licence is taken from it
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = CBool(Modulo.GetMethod("licenca").Invoke(Nothing, {New String("9"c, 3000), Nothing})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
        Assert.False(CBool(Modulo.GetField("temGecf").GetValue(Nothing)))
    End Sub

    ' the main window as its constructor leaves it once the checks have passed: the queue of
    ' another PC is left alone, and an empty queue for this one ends the run quietly
    <Fact>
    Public Sub FilaDeOutroComputadorNaoETomada()
        Ambiente.Consulta("DELETE FROM [G-ECF Comandos] WHERE [Nsu] = 9044; INSERT INTO [G-ECF Comandos] ([Nsu], [Funcao], [Servidor G-ECF], [Finalizado]) VALUES (9044, '0001', 'OUTRO-PC', 0)")
        Try
            Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(Gerenciador_de_ECF.FRM_Principal)), Gerenciador_de_ECF.FRM_Principal)
            GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
            GetType(Gerenciador_de_ECF.FRM_Principal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, Nothing)
            principal.Inicia()
            Dim status = principal.Controls(0).Text
            Assert.Empty(Ambiente.FechandoMensagens(Sub() principal.ProcessaComandos()))
            Assert.Equal(status, principal.Controls(0).Text)
            Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [G-ECF Comandos] WHERE [Nsu] = 9044 AND [Finalizado] = 0").Rows.Count)
            principal.Dispose()
        Finally
            Ambiente.Consulta("DELETE FROM [G-ECF Comandos] WHERE [Nsu] = 9044")
        End Try
    End Sub
End Class
