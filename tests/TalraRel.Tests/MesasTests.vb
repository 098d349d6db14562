Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tables: an item and then the rest of a table moved to another table, two tables grouped and
''' ungrouped, the kitchen's production slip printed and its items marked printed. Each runs with the
''' table screen open (as the main menu's sales selector opens it), through the routines the screen
''' calls, on items seeded on tables 9291 to 9293 of store 1.
''' </summary>
Public Class MesasTests
    Implements IDisposable

    Private Const Origem As Integer = 9291
    Private Const Destino As Integer = 9292
    Private Const Outra As Integer = 9293

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        ' the service product (999) the table screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE SERVICO', 10, 1, 'F', 'UN')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.Config_Perifericos_UsandoIntegracaoCatraca = False
        ComCLS.FrmVenda = Nothing
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Dim mesas = Origem & "," & Destino & "," & Outra
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [MESA] IN (" & mesas & "); " &
                          "DELETE FROM [Mesas Agrupadas] WHERE [Mesa Principal] IN (" & mesas & "); " &
                          "DELETE FROM [Transferencia Mesa] WHERE [Mesa Origem] IN ('" & Origem & "','" & Destino & "'); " &
                          "DELETE FROM [Transferencia Mesa ECF] WHERE [Mesa Origem] IN ('" & Origem & "','" & Destino & "'); " &
                          "DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] = 999 AND [Nome Produto] = 'TESTE SERVICO'")
    End Sub

    ' an item of the table as the sale screen writes it: its counter, the order's sequence and its
    ' production point, of an order sent (the screen, opening, drops this terminal's unsent items) or
    ' of the order being typed
    Private Shared Sub Lanca(ByVal mesa As Integer, ByVal nome As String, ByVal contador As Integer, ByVal sequencia As Integer, ByVal local As String, Optional ByVal enviado As Boolean = True)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Numero Sequencia], [Local Impressão], [Terminal], [Loja Cliente], [Operador], [Impresso], [Encerrado], [Data/Hora]) " &
                          "VALUES (" & mesa & ", " & contador & ", '" & nome & "', 1, 10, " & contador & ", " & sequencia & ", '" & local & "', " & Config.TerminalNumero & ", 1, 'ADMINISTRADOR', 0, " & If(enviado, 1, 0) & ", GETDATE())")
    End Sub

    Private Shared Function Itens(ByVal mesa As Integer) As DataTable
        Return Ambiente.Consulta("SELECT [Nome Produto], [Contador Inteiros], [Numero Sequencia], [Impresso] FROM [Movimentação] WHERE [MESA] = " & mesa & " ORDER BY [Contador Inteiros]")
    End Function

    ' the table screen open (the sales selector's choice "Mesa"), the steps run on it; its messages
    Private Shared Function NaTelaDeMesas(ByVal passos As Action) As List(Of String)
        ComCLS.FrmVenda = "Mesa"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Config.ConfigGuidUsuario = Guid.NewGuid().ToString()
        Ambiente.Consulta("INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Terminal], [Loja], [PED], [Data/Hora]) VALUES (1, '" & Config.ConfigGuidUsuario & "', " & Config.TerminalNumero & ", 1, 0, GETDATE())")
        Return Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
            Sub(t)
                Try
                    passos()
                Finally
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
    End Function

    ' an item moved to another table takes the next counter there and the destination's order; the
    ' rest of the table, moved after it, follows the destination's items in its own order
    <Fact>
    Public Sub ItemEMesaTransferidos()
        Lanca(Origem, "TESTE AGUA", 1, 71, "COZINHA")
        Lanca(Origem, "TESTE BIFE", 2, 71, "COZINHA")
        Lanca(Destino, "TESTE SUCO", 1, 72, "BAR")
        Dim transferiuItem As Boolean, transferiuMesa As Boolean
        Dim mensagens = NaTelaDeMesas(
            Sub()
                ' "Transferir item para Mesa...": the item's counter, as the screen takes it from its list
                transferiuItem = TransfereProdutoB(CStr(Origem), CStr(Destino), "2", Config.ConexaoDados, True, Config.ConfigPeriodo, "ADMINISTRADOR", ClasseFuncoesGerais.ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, Now, False, Config.ConfigEstado, ComCLS.FrmVenda, Config.ConexaoDadosLocal, True, Guid.NewGuid().ToString())
                ' the whole table
                transferiuMesa = ComCLS.TransfereNumeroMC(CStr(Origem), CStr(Destino), Config.ConexaoDados, False, Config.ConfigPeriodo, "ADMINISTRADOR", ClasseFuncoesGerais.ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, Now, False, Config.ConfigEstado, ComCLS.FrmVenda, Config.ConexaoDadosLocal, False, Guid.NewGuid().ToString())
            End Sub)
        Assert.True(transferiuItem, String.Join(" / ", mensagens))
        Assert.True(transferiuMesa, String.Join(" / ", mensagens))
        Assert.Equal(0, Itens(Origem).Rows.Count)
        Dim naDestino = Itens(Destino)
        Assert.Equal({"TESTE SUCO", "TESTE BIFE", "TESTE AGUA"}, naDestino.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nome Produto"))).ToArray())
        Assert.Equal({1, 2, 3}, naDestino.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Contador Inteiros"))).ToArray())
        Assert.True(naDestino.Rows.Cast(Of DataRow).All(Function(r) CInt(r("Numero Sequencia")) = 72))
        ' both transfers are on record for the transfer slip, which marks them printed
        Assert.Equal(2, Ambiente.Consulta("SELECT 1 FROM [Transferencia Mesa] WHERE [Mesa Origem] = '" & Origem & "' AND ISNULL([Impresso], 0) = 0").Rows.Count)
        Assert.True(ComCLS.ItemUpdateImpressoTransferido(Config.ConexaoDadosLocal, CStr(Origem), CStr(Destino), True))
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Transferencia Mesa] WHERE [Mesa Origem] = '" & Origem & "' AND ISNULL([Impresso], 0) = 0").Rows.Count)
    End Sub

    ' a table grouped with another: its items follow the main table's, both stand for one bill (the
    ' turnstile's list); ungrouped, the grouped table stands alone again and keeps its items
    <Fact>
    Public Sub MesasAgrupadasEDesagrupadas()
        Lanca(Origem, "TESTE AGUA", 1, 73, "COZINHA")
        Lanca(Origem, "TESTE BIFE", 2, 73, "COZINHA")
        Lanca(Destino, "TESTE SUCO", 1, 74, "BAR")
        Dim agrupou As Boolean, desagrupou As Boolean
        Dim juntas, sozinha As List(Of String)
        Dim mensagens = NaTelaDeMesas(
            Sub()
                ' the turnstile's access files (one a card) list a grouped table with its main one
                Config.Config_Perifericos_UsandoIntegracaoCatraca = True
                agrupou = ComCLS.Agrupar_Mesa_Cartao(Config.ConexaoDados, CStr(Origem), CStr(Destino))
                ComCLS.FrmVenda = "Cartão"
                juntas = ComCLS.ObterMesasAgrupadas(CStr(Destino))
                desagrupou = ComCLS.Desagrupar_Mesa_Cartao(Config.ConexaoDados, CStr(Origem), CStr(Destino))
                sozinha = ComCLS.ObterMesasAgrupadas(CStr(Destino))
            End Sub)
        Assert.True(agrupou, String.Join(" / ", mensagens))
        Assert.True(desagrupou, String.Join(" / ", mensagens))
        Assert.Equal({CStr(Origem), CStr(Destino)}, juntas.OrderBy(Function(m) m).ToArray())
        Assert.Equal({CStr(Destino)}, sozinha.ToArray())
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & Origem).Rows.Count)
        Dim agrupada = Itens(Destino)
        Assert.Equal(1, agrupada.Rows.Count)
        Assert.Equal(3, CInt(agrupada.Rows(0)("Contador Inteiros")))
        Assert.Equal(73, CInt(agrupada.Rows(0)("Numero Sequencia")))
    End Sub

    ' The production print job built as a spool file by the library (ImprimirPedidos)
    ' the order's slip for the kitchen goes to the spool with the kitchen's item, which is then marked
    ' printed; the bar's item waits for its own point, and a second print finds nothing new
    <Fact>
    Public Sub PedidoImpressoNaCozinha()
        Dim primeiro As Boolean, segundo As Boolean
        Dim antes = IO.Directory.GetFiles("C:/Ms/Spool").ToList()
        Dim novos As New List(Of String)
        Dim mensagens = NaTelaDeMesas(
            Sub()
                Lanca(Outra, "TESTE BIFE", 1, 75, "COZINHA", False)
                Lanca(Outra, "TESTE SUCO", 2, 75, "NENHUM", False)
                primeiro = ComCLS.ImprimirPedidos(Config.ConexaoDados, "Rot: 1", CStr(Outra), Config.TerminalNumero, "Mesa", "C:\Ms\Misterchefnet\Misterchefnet.ini", False, "", "", "", "", "", "", False, False, False, "")
                novos = IO.Directory.GetFiles("C:/Ms/Spool").Except(antes).ToList()
                segundo = ComCLS.ImprimirPedidos(Config.ConexaoDados, "Rot: 1", CStr(Outra), Config.TerminalNumero, "Mesa", "C:\Ms\Misterchefnet\Misterchefnet.ini", False, "", "", "", "", "", "", False, False, False, "")
            End Sub)
        Assert.True(primeiro, String.Join(" / ", mensagens))
        Assert.True(segundo, String.Join(" / ", mensagens))
        Assert.True(novos.Count = 1, String.Join(" / ", mensagens))
        Dim texto = IO.File.ReadAllText(novos(0))
        Assert.Contains("TESTE BIFE", texto)
        Assert.DoesNotContain("TESTE SUCO", texto)
        Assert.Equal(novos.Count + antes.Count, IO.Directory.GetFiles("C:/Ms/Spool").Length)
        Dim naOutra = Itens(Outra)
        Assert.True(CBool(naOutra.Rows(0)("Impresso")))
        Assert.False(CBool(naOutra.Rows(1)("Impresso")))
    End Sub

End Class
