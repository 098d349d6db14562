Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports ClassesMisterChefNet
Imports Xunit

''' <summary>
''' The wired-terminal host (FrmPrincipal and the terminal dialogue of FuncoesTerminais) with
''' the Colleter hub stand-in (stubs/native tedhubvb.c): the keys queued in Tedhubvb.txt in the
''' working folder take their path through the host's polling, and what the terminals are sent is
''' in Tedhubvb.log. The host is made as its constructor and Load leave it after the licence check
''' (Licenca_MT terminals).
''' </summary>
Public Class ColleterTests
    Private Const Mesa As Integer = 9251
    Private Const Produto As Integer = 9401

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    Private Shared ReadOnly Property Modulo As Type
        Get
            Return GetType(TerminaisNovos.FrmPrincipal).Assembly.GetType("TerminaisNovos.FuncoesTerminais")
        End Get
    End Property

    Private Shared Function Campo(ByVal nome As String) As FieldInfo
        Return Modulo.GetField(nome, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
    End Function

    ' the host after its constructor and Load: settings, the Colleter hub on COM1 with channels
    ' 0 to 4 and their working rows
    Private Shared Function Host() As TerminaisNovos.FrmPrincipal
        Dim comCls = CType(Campo("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        Assert.True(comCls.ConfiguracaoMrCHEF(False, False))
        Campo("Licenca_MT").SetValue(Nothing, 5)
        Campo("ConfigModeloTerminal").SetValue(Nothing, "COLLETER")
        Campo("DigitoMaximoMesaArz").SetValue(Nothing, 4)
        Campo("CompletaDigitoMesaArz").SetValue(Nothing, 16)
        comCls.FrmVenda = "MESA"
        comCls.ConfigTipo = "Mesa"
        comCls.ComPrint = False
        Dim tela = CType(FormatterServices.GetUninitializedObject(GetType(TerminaisNovos.FrmPrincipal)), TerminaisNovos.FrmPrincipal)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        GetType(TerminaisNovos.FrmPrincipal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
        TerminaisNovos.FrmPrincipal.DefInstance = tela
        GetType(TerminaisNovos.FrmPrincipal).GetField("Canais", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, 4S)
        tela.PreparaListas()
        Dim iniciou As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() iniciou = CBool(Modulo.GetMethod("IniciaTerminais").Invoke(Nothing, {1S, 4S, Lista(tela), 0S, "", ""})))
        Assert.True(iniciou, String.Join(vbLf, mensagens))
        Return tela
    End Function

    Private Shared Function Lista(ByVal tela As TerminaisNovos.FrmPrincipal) As ListView
        Return CType(GetType(TerminaisNovos.FrmPrincipal).GetProperty("ListTerminais", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), ListView)
    End Function

    Private Shared Function Conectados(ByVal tela As TerminaisNovos.FrmPrincipal) As ListView
        Return CType(GetType(TerminaisNovos.FrmPrincipal).GetProperty("ListConectados", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), ListView)
    End Function

    ' one pass of the host's polling for each key in the hub's queue
    Private Shared Function Teclas(ByVal tela As TerminaisNovos.FrmPrincipal, ByVal ParamArray chaves As String()) As String
        Dim log = Path.Combine(Ambiente.Pasta, "Tedhubvb.log")
        File.Delete(log)
        File.WriteAllLines(Path.Combine(Ambiente.Pasta, "Tedhubvb.txt"), chaves)
        Dim mensagens = Ambiente.FechandoMensagens(Sub()
                                                       For Each chave In chaves
                                                           Modulo.GetMethod("LeituraTerminais").Invoke(Nothing, {Lista(tela), Conectados(tela)})
                                                       Next
                                                   End Sub)
        Dim texto = If(File.Exists(log), File.ReadAllText(log), "")
        Assert.True(mensagens.Count = 0, String.Join(vbLf, mensagens) & vbLf & texto)
        Return texto
    End Function

    ' The terminal dialogue: a terminal starts, a table, the waiter and an item are
    ' typed, and the order lands in [Movimentação]
    <Fact>
    Public Sub PedidoDoTerminalGravaMovimentacao()
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'REFRIGERANTE MT', 6.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'LANÇAMENTO MICROTERMINAIS'")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Incluir], [Visualizar]) VALUES (1, 1, 'PDV', 'LANÇAMENTO MICROTERMINAIS', 1, 1)")
        Dim tela = Host()
        Try
            Dim log = Teclas(tela, "1 2 BOOT", "1 0 " & Mesa, "1 0 1", "1 0 " & Produto, "1 0 2", "1 0")
            Dim itens = Ambiente.Consulta("SELECT [Código Produto], [Quantidade], [Garçom] FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Assert.True(itens.Rows.Count = 1, log)
            Assert.Equal(Produto, CInt(itens.Rows(0)(0)))
            Assert.Equal(2D, CDec(itens.Rows(0)(1)))
            Assert.Equal(1, CInt(itens.Rows(0)(2)))
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'LANÇAMENTO MICROTERMINAIS'")
        End Try
    End Sub
    ' the licence: a terminal beyond Licenca_MT is refused at its start
    <Fact>
    Public Sub TerminalAlemDaLicencaRecusado()
        Dim tela = Host()
        Try
            Campo("Licenca_MT").SetValue(Nothing, 1)
            Dim log = Teclas(tela, "1 2 BOOT", "2 2 BOOT")
            Assert.Contains("T1 <- MESA:", log)
            Assert.Contains("T2 <- Acesso Negado ! Term. 2", log)
            Assert.Equal(1, Conectados(tela).Items.Count)
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' F3 with a table typed is its bill check: the terminal is shown the table's first item
    <Fact>
    Public Sub ConferenciaMostraItemDaMesa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço]) VALUES " &
                          "(" & Mesa & ", 1, '" & Produto & "', 'REFRIGERANTE MT', 2, 6.5, 1, 1)")
        Dim tela = Host()
        Try
            Dim log = Teclas(tela, "1 2 BOOT", "1 5 " & Mesa)
            Dim conferencia = log.Substring(log.LastIndexOf("T1 ->"))
            Assert.True(conferencia.Contains("REFRIGERANTE MT"), log)
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' F1 with a table typed closes its account with the number of people typed next
    <Fact>
    Public Sub F1FechaContaDaMesa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço], [Data/Hora]) VALUES " &
                          "(" & Mesa & ", 1, '" & Produto & "', 'REFRIGERANTE MT', 2, 6.5, 1, 1, GETDATE())")
        Dim tela = Host()
        Try
            Dim log = Teclas(tela, "1 2 BOOT", "1 3 " & Mesa, "1 0 2")
            Dim conta = Ambiente.Consulta("SELECT [Nº Pessoas] FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
            Assert.True(conta.Rows.Count = 1, log)
            Assert.Equal(2, CInt(conta.Rows(0)(0)))
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' F2 with a table typed transfers it: its items move to the table typed next
    <Fact>
    Public Sub F2TransfereMesa()
        Const Destino As Integer = 9252
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço], [Data/Hora]) VALUES " &
                          "(" & Mesa & ", 1, '" & Produto & "', 'REFRIGERANTE MT', 2, 6.5, 1, 1, GETDATE())")
        Dim tela = Host()
        Try
            ' the terminal's transfer is allowed in Terminais.ini, as the settings program writes it
            File.WriteAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Terminais.ini"), {"[OPERACOES TERMINAL 1]", "Transferencia=1"})
            Dim log = Teclas(tela, "1 2 BOOT", "1 4 " & Mesa, "1 0 " & Destino, "1 0 1", "1 0 4321")
            Assert.True(Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = " & Destino).Rows.Count = 1, log)
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = " & Mesa).Rows.Count)
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Destino & ")")
        End Try
    End Sub

    ' The Colleter hub is driven from start to close: a terminal's start is answered with
    ' the table prompt, and shutting the terminals closes the hub's port
    <Fact>
    Public Sub HubColleterIniciadoEFechado()
        Dim tela = Host()
        Try
            Dim log = Teclas(tela, "1 2 BOOT")
            Assert.Contains("T1 <- MESA:", log)
            Modulo.GetMethod("EncerraTerminais").Invoke(Nothing, {1S, Lista(tela)})
            Assert.Contains("hub COM0 fechado", File.ReadAllText(Path.Combine(Ambiente.Pasta, "Tedhubvb.log")))
        Finally
            tela.Dispose()
        End Try
    End Sub
    ' A price-check terminal (its operation in Terminais.ini) shows the price of the product
    ' typed; left idle longer than the clear time, the next polling pass asks it for the next product
    ' (on the display, through the Gradual display functions the reset uses)
    <Fact>
    Public Sub ConsultaDePrecoOciosaVoltaAoInicio()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'REFRIGERANTE MT', 6.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/Terminais.ini")
        File.WriteAllLines(ini, {"[OPERACOES TERMINAL 1]", "Modelo=CONSULTA DE PRECOS"})
        Dim tela = Host()
        Try
            Campo("ConfigTempoLimpa").SetValue(Nothing, 1)
            Dim log = Teclas(tela, "1 2 BOOT", "1 0 " & Produto)
            Assert.Contains("REFRIGERANTE MT", log)
            Dim display = Path.Combine(Ambiente.Pasta, "ProjDllVB.log")
            File.Delete(display)
            Threading.Thread.Sleep(1100)
            Modulo.GetMethod("LeituraTerminais").Invoke(Nothing, {Lista(tela), Conectados(tela)})
            Assert.Contains("T1 (0,0) Passe o produto:", File.ReadAllText(display))
        Finally
            tela.Dispose()
            Campo("ConfigTempoLimpa").SetValue(Nothing, 0)
            File.Delete(ini)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        End Try
    End Sub
    ' F3 on a table whose first item is not item 1 (item 1 deleted) shows that item
    <Fact>
    Public Sub ConferenciaMostraPrimeiroItemQueNaoEUm()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço]) VALUES " &
                          "(" & Mesa & ", 1, '" & Produto & "', 'REFRIGERANTE MT', 2, 6.5, 2, 1)")
        Dim tela = Host()
        Try
            Dim log = Teclas(tela, "1 2 BOOT", "1 5 " & Mesa)
            Dim conferencia = log.Substring(log.LastIndexOf("T1 ->"))
            Assert.True(conferencia.Contains("REFRIGERANTE MT"), log)
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' With the bill closed by an operator, Enter alone at the operator prompt asks again and keeps
    ' the number of people typed before
    <Fact>
    Public Sub ContaParaOperadorAposEnterVazio()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço], [Data/Hora]) VALUES " &
                          "(" & Mesa & ", 1, '" & Produto & "', 'REFRIGERANTE MT', 2, 6.5, 1, 1, GETDATE())")
        Dim tela = Host()
        Try
            Configuracoes.Config.Config_Conta_Fechar_Para_Operador = True
            Dim log = Teclas(tela, "1 2 BOOT", "1 3 " & Mesa, "1 0 2", "1 0", "1 0 1")
            Dim conta = Ambiente.Consulta("SELECT [Nº Pessoas] FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
            Assert.True(conta.Rows.Count = 1, log)
            Assert.Equal(2, CInt(conta.Rows(0)(0)))
        Finally
            Configuracoes.Config.Config_Conta_Fechar_Para_Operador = False
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' A zero transfer destination is refused and the terminal is back at the start: the table typed
    ' next is opened, not made the destination of the transfer
    <Fact>
    Public Sub F2DestinoZeroVoltaAoInicio()
        Const Outra As Integer = 9252
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Outra & ")")
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço], [Data/Hora]) VALUES " &
                          "(" & Mesa & ", 1, '" & Produto & "', 'REFRIGERANTE MT', 2, 6.5, 1, 1, GETDATE())")
        Dim tela = Host()
        Dim ini = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Terminais.ini")
        Try
            File.WriteAllLines(ini, {"[OPERACOES TERMINAL 1]", "Transferencia=1"})
            Dim log = Teclas(tela, "1 2 BOOT", "1 4 " & Mesa, "1 0 0", "1 0 " & Outra)
            Assert.True(Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = " & Mesa).Rows.Count = 1, log)
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Movimentação] WHERE [Mesa] = " & Outra).Rows.Count)
            Assert.Contains("Atend:", log.Substring(log.LastIndexOf("T1 <-")))
        Finally
            tela.Dispose()
            File.Delete(ini)
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (" & Mesa & ", " & Outra & ")")
        End Try
    End Sub
End Class
