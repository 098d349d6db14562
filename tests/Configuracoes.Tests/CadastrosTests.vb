Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The program's other screens: the licence record's check, the operator's password, the printer
''' models and codes, the management reports, the SAT proxy, the peripherals' test.
''' </summary>
Public Class CadastrosTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    ' licence: a record that is not this machine's is refused (a missing file only warns)
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim aceita As Boolean = True
        Dim licencas = Tela.Modulo.GetMethod("licencas")
        Dim mensagens = Tela.Respondendo("OK", Sub() aceita = CBool(licencas.Invoke(Nothing, {New String(" "c, 2000)})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
    End Sub

    ' The operator's password and the screen's right
    <Fact>
    Public Sub SenhaDoOperadorComDireitoNaTela()
        Dim seg = CType(Tela.DoModulo("seg"), ClassesMisterChefNet.ClasseSegurancaInterna)
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 7014; DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 7014; " &
                          "INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Senha], [Membro de Perfil], [Loja]) VALUES (7014, 'OPERADOR 014', '" & seg.CriptografaSelleRio("4321", True) & "', 0, 1); " &
                          "INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (7014, 'CONFIGURAÇÃO TERMINAIS', 'RETAGUARDA', 1, 0, 0, 0, 1)")
        Dim abertura = Tela.Modulo.GetMethod("sistemaAbertura")
        Dim aceita As Boolean
        Dim mensagens = Tela.Respondendo("OK", Sub() aceita = CBool(abertura.Invoke(Nothing, {"CONFIGURAÇÃO TERMINAIS", "7014", "4321", False, "", "Visualizar"})))
        Assert.True(aceita, String.Join(" / ", mensagens))
        Assert.Equal("OPERADOR 014", CStr(Tela.DoModulo("ConfigUsuarioNome_Provisorio")))

        mensagens = Tela.Respondendo("OK", Sub() aceita = CBool(abertura.Invoke(Nothing, {"CONFIGURAÇÃO TERMINAIS", "7014", "1234", False, "", "Visualizar"})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("Acesso negado"))

        ' the right to see another screen is not there
        mensagens = Tela.Respondendo("OK", Sub() aceita = CBool(abertura.Invoke(Nothing, {"CONFIGURAÇÃO GERAL", "7014", "4321", False, "", "Visualizar"})))
        Assert.False(aceita)
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 7014; DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 7014")
    End Sub

    ' A printer model's control codes
    <Fact>
    Public Sub CodigosDaImpressoraGravados()
        Ambiente.Consulta("DELETE FROM [ImpressorasCodigos] WHERE [Código Impressora] = 7014; " &
                          "INSERT INTO [ImpressorasCodigos] ([Código Impressora], [Modelo Impressora], [Expandido], [Normal]) VALUES (7014, 'IMPRESSORA 014', '<E>', '<N>')")
        Using f As New FRM_Configuracoes_Impressoras
            f.Show()
            Dim grade = CType(Tela.Campo(f, "grdImpressoras"), DataGridView)
            Dim linha = CType(grade.DataSource, DataTable).Select("[Código Impressora] = 7014")(0)
            linha("Expandido") = "<EXP>"
            Assert.True(f.Gravar())
        End Using
        Assert.Equal("<EXP>", Ambiente.Consulta("SELECT [Expandido] FROM [ImpressorasCodigos] WHERE [Código Impressora] = 7014").Rows(0)(0))
        Assert.Equal("<N>", Ambiente.Consulta("SELECT [Normal] FROM [ImpressorasCodigos] WHERE [Código Impressora] = 7014").Rows(0)(0))
        Ambiente.Consulta("DELETE FROM [ImpressorasCodigos] WHERE [Código Impressora] = 7014")
    End Sub

    ' The reports the fiscal printer prints as management reports
    <Fact>
    Public Sub RelatoriosGerenciaisGravadosELidos()
        Ambiente.Consulta("DELETE FROM [ConfigRelGeren]")
        Using f As New FRM_Configuracoes_Rel_Gerencial
            f.Show()
            CType(f.Controls("chkFechCaixa"), CheckBox).Checked = True
            Tela.Respondendo("OK", Sub() CType(Tela.Campo(f, "btnGravar"), Button).PerformClick())
        End Using
        Assert.True(CBool(Ambiente.Consulta("SELECT [FechCaixa] FROM [ConfigRelGeren]").Rows(0)(0)))
        Assert.False(CBool(Ambiente.Consulta("SELECT [RegVenda] FROM [ConfigRelGeren]").Rows(0)(0)))
        Using f As New FRM_Configuracoes_Rel_Gerencial
            f.Show()
            Assert.True(CType(f.Controls("chkFechCaixa"), CheckBox).Checked)
            Assert.False(CType(f.Controls("chkRegVenda"), CheckBox).Checked)
        End Using
    End Sub

    ' The SAT web services' proxy
    <Fact>
    Public Sub ProxyDoSatNoIni()
        Using f As New FRM_Configuracoes_SAT_Proxy
            f.Show()
            CType(Tela.Campo(f, "txtIPProxy"), TextBox).Text = "127.0.0.1:3128"
            CType(Tela.Campo(f, "txtUsuario"), TextBox).Text = "loja"
            Tela.Respondendo("OK", Sub() CType(Tela.Campo(f, "btnGravar"), Button).PerformClick())
        End Using
        Assert.Equal("127.0.0.1:3128", Config.LeDadoArquivoIni("Proxy", "IPProxy", "", "C:\ms\misterchefnet\misterchefnet.ini"))
        Assert.Equal("loja", Config.LeDadoArquivoIni("Proxy", "Usuario", "", "C:\ms\misterchefnet\misterchefnet.ini"))
    End Sub

    ' The cash drawer of a Bematech fiscal printer opens (the printer's driver logs it)
    <Fact>
    Public Sub GavetaDaImpressoraFiscalAbre()
        IO.File.Delete("BemaFI32.txt")
        Dim abre = Tela.Modulo.GetMethod("abreGaveta")
        ' (the till's opening record needs a till number, which this program has none of: its
        ' error is logged and the drawer still opens)
        Tela.Respondendo("OK", Sub() Assert.True(CBool(abre.Invoke(Nothing, {"BEMATECH FISCAL", False}))))
        Assert.Contains("AcionaGaveta", IO.File.ReadAllText("BemaFI32.txt"))
    End Sub

End Class
