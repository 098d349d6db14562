Imports Xunit

''' <summary>
''' Terminal-server seats (terminalServer, terminalSeletor, terminalAtribui, terminalZeraGuid) and
''' the choice of the active store (Verifica_loja_Usuario), with the Licenca_ values a passed
''' licence check leaves.
''' </summary>
Public Class TerminalLojaTests
    Implements IDisposable

    ' what the tests change, as they found it: the module's Licenca_ flags, the seat, the store and
    ' the [terminal server] rows
    Private ReadOnly licencas As Dictionary(Of Reflection.FieldInfo, Object)
    Private ReadOnly guardados As Object()
    Private ReadOnly terminais As DataTable

    Public Sub New()
        Ambiente.Prepara()
        licencas = GetType(FuncoesDados).GetFields().Where(Function(f) f.Name.StartsWith("Licenca_")).ToDictionary(Function(f) f, Function(f) f.GetValue(Nothing))
        guardados = {Config.msMODO_SISTEMA, Config.TemWEB, ped, Config.CaixaNumero, Config.TerminalNumero, Config.ConfigUsuarioCodigo, ConfigPcExpGUID,
                     ComCLS.TerminalOffLine, ComCLS.ConfigLojaPadrao, ComCLS.ConfigLoja, ComCLS.ConfigLojaPadraoTexto}
        terminais = Ambiente.Consulta("SELECT * FROM [terminal server]")
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"}))
        Config.TemWEB = False
        ped = False
        Config.CaixaNumero = "1"
        Licenca_TerminalServer = "3"
        Licenca_Vendas = "1"
        Licenca_Office_QTDE = "2"
        Licenca_Portaria_Quantidade = "1"
        Licenca_Terminal_Lancamento_QTDE = "0" : Licenca_Quantidade_NFe = "0"
        Licenca_Fidelidade_QTDE = "0" : Licenca_Monitoramento_QTDE = "0"
        Licenca_BalcaoECF = True
        Ambiente.Consulta("DELETE FROM [terminal server]")
    End Sub

    ' the seat's modules, the seat and the store go back as they were found: a terminal-server
    ' licence with a seat another test's screen checks ends the process (acessoControle's End)
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each l In licencas
            l.Key.SetValue(Nothing, l.Value)
        Next
        Config.msMODO_SISTEMA = guardados(0) : Config.TemWEB = guardados(1) : ped = guardados(2)
        Config.CaixaNumero = guardados(3) : Config.TerminalNumero = guardados(4) : Config.ConfigUsuarioCodigo = guardados(5) : ConfigPcExpGUID = guardados(6)
        ComCLS.TerminalOffLine = guardados(7) : ComCLS.ConfigLojaPadrao = guardados(8) : ComCLS.ConfigLoja = guardados(9) : ComCLS.ConfigLojaPadraoTexto = guardados(10)
        Ambiente.Consulta("DELETE FROM [terminal server]")
        Dim colunas = terminais.Columns.Cast(Of DataColumn)()
        Using cn As New SqlClient.SqlConnection(Config.ConexaoMDB)
            cn.Open()
            For Each linha As DataRow In terminais.Rows
                Using cmd As New SqlClient.SqlCommand("INSERT INTO [terminal server] (" & String.Join(", ", colunas.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & String.Join(", ", colunas.Select(Function(c) "@p" & c.Ordinal)) & ")", cn)
                    For Each c In colunas
                        cmd.Parameters.AddWithValue("@p" & c.Ordinal, linha(c))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ' The Windows user's seat is found, taken with a new GUID with its modules, and released
    <Fact>
    Public Sub AssentoDoUsuarioReservadoELiberado()
        Ambiente.Consulta("INSERT INTO [terminal server] ([terminal], [usuario], [office], [balcão ecf]) VALUES (1, 'outro', '1', 0), (2, '" & Environment.UserName.Replace("'", "''") & "', '1', 1)")
        Dim ok As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = terminalServer(Config.ConexaoMDB) AndAlso terminalSeletor(Config.ConexaoMDB, Environment.UserName) AndAlso terminalAtribui(Config.ConexaoMDB, NumeroPcExp))
        Assert.Empty(mensagens)
        Assert.True(ok)
        Assert.Equal("2", Config.CaixaNumero)
        Assert.Equal("33", Config.TerminalNumero)
        Assert.True(Licenca_Office AndAlso Licenca_BalcaoECF)
        Assert.False(Licenca_MesaECF)
        Assert.Matches("^[0-9a-f-]{36}$", ConfigPcExpGUID)
        Assert.Equal(ConfigPcExpGUID, CStr(Ambiente.Consulta("SELECT [guid] FROM [terminal server] WHERE [terminal] = 2").Rows(0)(0)), ignoreCase:=True)
        Assert.True(terminalZeraGuid(Config.ConexaoMDB, "2"))
        Assert.Equal("", CStr(Ambiente.Consulta("SELECT [guid] FROM [terminal server] WHERE [terminal] = 2").Rows(0)(0)))
    End Sub

    ' terminals numbered outside [CaixaNumero, CaixaNumero + licensed seats) are deleted
    <Fact>
    Public Sub TerminaisForaDaFaixaDeletados()
        Config.CaixaNumero = "2"
        Licenca_TerminalServer = "2"
        Ambiente.Consulta("INSERT INTO [terminal server] ([terminal]) VALUES (1), (2), (3), (4)")
        Dim ok As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = terminalServer(Config.ConexaoMDB))
        Assert.True(ok)
        Assert.Contains(mensagens, Function(m) m.Contains("abaixo do permitido foram deletados"))
        Assert.Contains(mensagens, Function(m) m.Contains("acima do permitido foram deletados"))
        Assert.Equal({2, 3}, Ambiente.Consulta("SELECT [terminal] FROM [terminal server] ORDER BY [terminal]").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    ' more Portaria seats than licensed: the flag is cleared on every terminal and the start stops
    <Fact>
    Public Sub AssentosAlemDaLicencaZerados()
        Ambiente.Consulta("INSERT INTO [terminal server] ([terminal], [Portaria]) VALUES (1, 1), (2, 1)")
        Dim ok As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = terminalServer(Config.ConexaoMDB))
        Assert.False(ok)
        Assert.Contains(mensagens, Function(m) m.Contains("licenças de Portaria cadastradas para terminal server é maior"))
        Assert.Contains(mensagens, Function(m) m.Contains("licenças Portaria foi zerado"))
        Assert.Equal(0, CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [terminal server] WHERE [Portaria] = 1").Rows(0)(0)))
    End Sub

    ' A user not linked to the default store works in his lowest linked store
    <Fact>
    Public Sub UsuarioMovidoParaSuaMenorLoja()
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] IN (2, 3); INSERT INTO [Lojas] ([Código Loja], [NOME LOJA]) VALUES (2, 'LOJA 2'), (3, 'LOJA 3'); " &
                          "DELETE FROM [loja_usuario] WHERE [usuario] IN (77, 78); INSERT INTO [loja_usuario] ([usuario], [Loja]) VALUES (77, 3), (77, 2); " &
                          "DELETE FROM [Controle Acesso] WHERE [Código Funcionário] = 77; INSERT INTO [Controle Acesso] ([Código Funcionário], [Loja], [PED], [PDV], [Retaguarda], [NFe]) VALUES (77, 1, 0, 0, 1, 0)")
        Config.ConfigUsuarioCodigo = 77
        ComCLS.TerminalOffLine = False
        ComCLS.ConfigLojaPadrao = "1"
        ComCLS.ConfigLoja = "1"
        Dim ok As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = Verifica_loja_Usuario(77))
        Assert.Empty(mensagens)
        Assert.True(ok)
        Assert.Equal("2", ComCLS.ConfigLojaPadrao)
        Assert.Equal("2", CStr(ComCLS.ConfigLoja))
        Assert.Equal("LOJA 2", ComCLS.ConfigLojaPadraoTexto)
        Assert.Equal(2, CInt(Ambiente.Consulta("SELECT [Loja] FROM [Controle Acesso] WHERE [Código Funcionário] = 77").Rows(0)(0)))
        ' a user linked to no store
        ComCLS.ConfigLojaPadrao = "1"
        Assert.False(Verifica_loja_Usuario(78))
        Assert.Equal("1", ComCLS.ConfigLojaPadrao)
    End Sub

End Class
