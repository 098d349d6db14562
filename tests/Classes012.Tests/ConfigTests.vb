Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class ConfigTests

    <Fact>
    Public Sub ConexoesDoIniComSenhaDecifrada()
        Ambiente.Prepara()
        Dim esperado As String = "data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=" & Ambiente.Senha & ";Pooling = false;TimeOut=300"
        Assert.Equal(esperado, Config.ConexaoDados)
        Assert.Equal(esperado, Config.ConexaoDadosLocal)
        Assert.Equal(esperado, Util.Banco.redeServer)
        ' the plain password left the INI, encrypted under SenhaCripto
        Dim ini As String = File.ReadAllText("C:/Ms/dravedex/dravedex.ini")
        Assert.Matches("(?m)^Senha=\r?$", ini)
        Dim cifrada As String = Util.ConfigFile.Ler("Rede", "SenhaCripto", "", "c:\ms\dravedex\dravedex.ini")
        Assert.NotEqual(Ambiente.Senha, cifrada)
        Assert.Equal(Ambiente.Senha, New ClasseSegurancaInterna().CriptografaMisterChef(cifrada, False))
    End Sub

    <Fact>
    Public Sub ConfiguracoesDasTabelasSemLicenca()
        Ambiente.Prepara()
        Ambiente.Consulta("UPDATE [Configurações Vendas] SET [Cobrar Serviço] = 1, [Valor Serviço] = 10")
        Config.ConfigEstado = "SP" ' the store's state, which a passed licence check leaves
        Dim cls As New ClasseFuncoesGerais
        Assert.Empty(Ambiente.FechandoMensagens(Sub() cls.ConfiguracaoMrCHEF(False)))
        Assert.True(Config.Config_Vendas_Cobrar_Servico)
        Assert.Equal(0.1D, CDec(Config.Config_Vendas_Valor_Servico)) ' the table keeps percent
        ' no licence record: every licensed module stays off
        Assert.False(Config.Licenca_NFCe)
        Assert.False(Config.Licenca_SAT)
        Assert.Equal("", Config.ConfigLicenca)
    End Sub

    ' A till's Misterchefnet.ini with [Caixa] Servico Destacado written as S: the account settings
    ' read after that key still load
    <Fact>
    Public Sub ChaveNaoNumericaNoIniNaoParaAsConfiguracoesDaConta()
        Ambiente.Prepara()
        Const Ini As String = "C:/Ms/MisterChefNet/Misterchefnet.ini"
        Dim antes As String = File.ReadAllText(Ini)
        Ambiente.Consulta("UPDATE [Configurações Conta] SET [TelefoneProcon] = '151'")
        File.AppendAllText(Ini, "[Caixa]" & vbCrLf & "Servico Destacado=S" & vbCrLf)
        Try
            Config.ConfigEstado = "SP"
            Config.Config_TelefoneProcon = ""
            Ambiente.FechandoMensagens(Sub() Call New ClasseFuncoesGerais().ConfiguracaoMrCHEF(False))
            Assert.Equal("151", Config.Config_TelefoneProcon)
            Assert.False(Config.Config_Conta_Imprime_Servico_Destacado)
        Finally
            File.WriteAllText(Ini, antes)
            Ambiente.Consulta("UPDATE [Configurações Conta] SET [TelefoneProcon] = NULL")
        End Try
    End Sub

    ' The program's first load on a till whose printer model (INI [IMPRESSORA CAIXA] Modelo) has no
    ' control codes in the database, so no SAT settings can be built: the other settings still
    ' load, with no error message
    <Fact>
    Public Sub ConfiguracoesCarregadasSemAsDoSat()
        Ambiente.Prepara()
        Const Ini As String = "C:/Ms/MisterChefNet/Misterchefnet.ini"
        Dim antes As String = File.ReadAllText(Ini)
        Dim satAntes As ElroTor.ConfiguracaoSat = Config.ConfiguracoesSat
        File.AppendAllText(Ini, "[IMPRESSORA CAIXA]" & vbCrLf & "Modelo=MP-4200 TH" & vbCrLf)
        Try
            Config.ConfigEstado = "SP"
            Config.ConfiguracoesSat = Nothing ' none yet, as at the program's start
            Dim carregou As Boolean
            Assert.Empty(Ambiente.FechandoMensagens(Sub() carregou = New ClasseFuncoesGerais().ConfiguracaoMrCHEF(False)))
            Assert.True(carregou)
        Finally
            File.WriteAllText(Ini, antes)
            Config.ConfiguracoesSat = satAntes
        End Try
    End Sub

    ' The master user a store gets (code 9999) takes the operation password [Geral] Senha Usuario
    ' Master of misterchefnet.ini gives, stored encrypted
    <Fact>
    Public Sub UsuarioMasterComSenhaDoIni()
        Ambiente.Prepara()
        Const Ini As String = "C:/Ms/MisterChefNet/Misterchefnet.ini"
        Dim antes As String = File.ReadAllText(Ini)
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 9999 AND [Loja] = 1")
        Try
            Dim cls As New ClasseFuncoesGerais
            cls.WriteFileINI("Geral", "Senha Usuario Master", "5678", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            Assert.True(cls.UsuarioMasterInsert("1"))
            Dim senha As String = CStr(Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 9999 AND [Loja] = 1").Rows(0)(0))
            Assert.Equal("5678", New ClasseSegurancaInterna().CriptografaMisterChef(senha, False))
        Finally
            File.WriteAllText(Ini, antes)
            Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 9999 AND [Loja] = 1")
        End Try
    End Sub

End Class
