Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The till's network, TEF and helper functions, each as the sale screens' function
''' codes call it (037 the calculator, 060 the TEF's VPN, 061 the ping of the TEF, 096 the
''' remote-access application), behind the licence check, on a till whose ECF is in use with a
''' dedicated TEF it is licensed for. The VPN client and the remote-access application are
''' programs recording their start, where the code and the settings name them; the ping is the
''' system's (stubs/Ping, as ping.exe in the working folder). 062 and 063 ping the vendor's site
''' and an outside site by their names, outside this machine: not tried here.
''' </summary>
Public Class FuncoesRedeTests
    Implements IDisposable

    Private Declare Function chmod Lib "libc" (ByVal caminho As String, ByVal modo As Integer) As Integer
    Private Declare Function symlink Lib "libc" (ByVal alvo As String, ByVal link As String) As Integer

    Private ReadOnly ecf, dedicado As Boolean

    Public Sub New()
        Tela.Retaguarda()
        ecf = ComCLS.UsandoECF
        dedicado = Config.Config_Perifericos_TEF_Dedicado
        ComCLS.UsandoECF = True
        Licenca_TEF = True
        Config.Config_Perifericos_TEF_Dedicado = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ComCLS.UsandoECF = ecf
        Licenca_TEF = False
        Config.Config_Perifericos_TEF_Dedicado = dedicado
        Tela.Fim()
    End Sub

    ' Function 037: the calculator adds and multiplies what is typed on it
    <Fact>
    Public Sub CalculadoraSomaEMultiplica()
        Dim total As String = ""
        Tela.Abre(Of Frm_Calculadora)(Sub() FuncoesDados.AbreTelaCalculadora(),
            Sub(t)
                Dim entrada = CType(Tela.Membro(t, "txtInputDado"), Control)
                For Each passo In {("12", Keys.Add), ("30", Keys.Enter), ("2", Keys.Multiply)}
                    entrada.Text = passo.Item1
                    t.PressionaTecla(passo.Item2)
                Next
                total = CType(Tela.Membro(t, "txtTotal"), Control).Text
            End Sub)
        Assert.Equal("84,00", total)
    End Sub

    ' Function 037: subtracting more than the total is refused with a warning, and the total stays
    <Fact>
    Public Sub CalculadoraRecusaSubtracaoMaiorQueTotal()
        Dim total As String = ""
        Dim mensagens = Tela.Abre(Of Frm_Calculadora)(Sub() FuncoesDados.AbreTelaCalculadora(),
            Sub(t)
                Dim entrada = CType(Tela.Membro(t, "txtInputDado"), Control)
                For Each passo In {("12", Keys.Add), ("30", Keys.Subtract)}
                    entrada.Text = passo.Item1
                    t.PressionaTecla(passo.Item2)
                Next
                total = CType(Tela.Membro(t, "txtTotal"), Control).Text
            End Sub)
        Assert.Equal("12,00", total)
        Assert.Contains("Valor superior ao do total...", mensagens)
    End Sub

    ' Function 037: dividing by zero is refused, and the total stays
    <Fact>
    Public Sub CalculadoraRecusaDivisaoPorZero()
        Dim total As String = ""
        Tela.Abre(Of Frm_Calculadora)(Sub() FuncoesDados.AbreTelaCalculadora(),
            Sub(t)
                Dim entrada = CType(Tela.Membro(t, "txtInputDado"), Control)
                For Each passo In {("12", Keys.Add), ("0", Keys.Divide)}
                    entrada.Text = passo.Item1
                    t.PressionaTecla(passo.Item2)
                Next
                total = CType(Tela.Membro(t, "txtTotal"), Control).Text
            End Sub)
        Assert.Equal("12,00", total)
    End Sub

    ' Function 037: the calculator, once closed, is disposed by the till's opener itself and
    ' leaves no window behind
    <Fact>
    Public Sub CalculadoraDescartadaAoFechar()
        Dim calculadora As Form = Nothing
        Dim descartada As Boolean
        Tela.Abre(Of Frm_Calculadora)(Sub()
                                          FuncoesDados.AbreTelaCalculadora()
                                          descartada = calculadora IsNot Nothing AndAlso calculadora.IsDisposed
                                      End Sub,
            Sub(t) calculadora = t)
        Assert.True(descartada)
    End Sub

    ' Function 060: the TEF's VPN client is started from where the settings leave it (here the
    ' code's own default, a path with spaces)
    <Fact>
    Public Sub VpnDoTefIniciada()
        Dim registro = Programa("C:/Arquivos de programas/DirecaoVPN/DVPNClient.exe")
        Dim mensagens As New List(Of String)
        Dim iniciou As Boolean
        mensagens = Ambiente.FechandoMensagens(Sub() iniciou = FuncoesDados.ValidaExecutavelTEF())
        Assert.True(iniciou, String.Join(" / ", mensagens))
        Assert.True(Espera(registro))
    End Sub

    ' Function 061: the TEF's address in the settings ([TEF Dedicado] IP, this machine here) is
    ' pinged four times, and the function ends when the ping does
    <Fact>
    Public Sub PingDoTefNoEnderecoDasConfiguracoes()
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini")
        If Not File.ReadAllText(ini).Contains("[TEF Dedicado]") Then File.AppendAllLines(ini, {"[TEF Dedicado]", "IP=127.0.0.1"})
        Dim ping = Path.Combine(Ambiente.Pasta, "ping.exe")
        If Not File.Exists(ping) Then symlink(Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/Ping/ping.sh")), ping)
        Dim pingou As Boolean
        Dim inicio = Date.Now
        Dim mensagens = Ambiente.FechandoMensagens(Sub() pingou = FuncoesDados.ValidaPingIP("", False))
        Assert.True(pingou, String.Join(" / ", mensagens))
        Assert.Empty(mensagens)
        ' four requests a second apart
        Assert.True((Date.Now - inicio).TotalSeconds >= 3)
    End Sub

    ' Function 096: the remote-access application the settings name ([Aplicativo Remoto]
    ' Caminho; the code's default is a program of another maker, not on this machine) is started
    ' with its arguments (the default Main)
    <Fact>
    Public Sub AplicativoRemotoIniciado()
        Dim registro = Programa("C:/Ms/MisterChefNet/Uteis/AcessoRemoto.exe")
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini")
        If Not File.ReadAllText(ini).Contains("[Aplicativo Remoto]") Then File.AppendAllLines(ini, {"[Aplicativo Remoto]", "Caminho=C:\Ms\MisterChefNet\Uteis\AcessoRemoto.exe"})
        FuncoesDados.CallAplicativoRemoto()
        Assert.True(Espera(registro))
        Assert.Equal("Main", File.ReadAllText(registro).Trim())
    End Sub

    ' an executable at a Windows path the till starts, recording the arguments it is given
    Private Function Programa(ByVal caminho As String) As String
        Dim registro As String = Path.GetFullPath(caminho & ".iniciado")
        Directory.CreateDirectory(Path.GetDirectoryName(caminho))
        File.Delete(registro)
        File.WriteAllText(caminho, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & registro & "'" & vbLf)
        chmod(Path.GetFullPath(caminho), &O755)
        Return registro
    End Function

    Private Shared Function Espera(ByVal arquivo As String) As Boolean
        For i As Integer = 1 To 50
            If File.Exists(arquivo) AndAlso New FileInfo(arquivo).Length > 0 Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

End Class
