Imports System.IO
Imports System.Xml.Linq
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The order monitor (064) for one production point behind its licence check (the settings loaded
''' as a passed check leaves them): the items the till sent to [Monitor] fill its slots, a touch
''' on a slot's "made" button counts one unit and finishes the item at its quantity, and the last
''' finished item can be restored.
''' </summary>
Public Class MonitorTests
    Implements IDisposable
    Private Const Ponto As String = "ZZ MONITOR TESTE"

    Public Sub Dispose() Implements IDisposable.Dispose
        Ambiente.Consulta("DELETE FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "'; DELETE FROM [Estoque] WHERE [Código Produto] = 90641")
    End Sub

    Public Sub New()
        Ambiente.Prepara()
        If Not File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini")).Contains("[Monitor]") Then
            File.AppendAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/dravedex/dravedex.ini"), {"[Monitor]", "KDS=0", "Local=" & Ponto})
        End If
        Assert.True((New ClasseFuncoesGerais).ConfiguracaoTeltaBex(True, False))
        Ambiente.Consulta("DELETE FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "'")
    End Sub

    Private Shared Function Membro(ByVal objeto As Object, ByVal nome As String) As Object
        Dim tipo = objeto.GetType()
        Dim p = tipo.GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(objeto)
        Return tipo.GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(objeto)
    End Function

    Private Shared Function Controles(ByVal pai As Control) As IEnumerable(Of Control)
        Return pai.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function

    Private Shared Function Chama(ByVal objeto As Object, ByVal nome As String, ParamArray args As Object()) As Object
        Return objeto.GetType().GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objeto, args)
    End Function

    ''' <summary>The monitor as its constructor leaves it after the licence check, its slots loaded by its timer's work.</summary>
    Private Shared Function Monitor() As Global.Monitor.FRM_Monitor
        Dim tela = CType(FormatterServices.GetUninitializedObject(GetType(Global.Monitor.FRM_Monitor)), Global.Monitor.FRM_Monitor)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        For Each campo In GetType(Global.Monitor.FRM_Monitor).GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(f) f.DeclaringType Is GetType(Global.Monitor.FRM_Monitor) AndAlso f.FieldType Is GetType(String))
            If campo.GetValue(tela) Is Nothing Then campo.SetValue(tela, "")
        Next
        GetType(Global.Monitor.FRM_Monitor).GetField("kdsTempo").SetValue(tela, 5000)
        Chama(tela, "InitializeComponent")
        tela.Show()
        ' Load's work (its handler is joined by the constructor): the slots cleared, the production
        ' point from the INI, then the timer's
        Chama(tela, "limpa")
        Chama(tela, "nome")
        Chama(tela, "monitorCarrega", Membro(tela, "local"))
        Return tela
    End Function

    Private Shared Function Item(ByVal quantidade As Integer) As Integer
        Ambiente.Consulta("Execute Imprime_Monitor_Insert 901, 'X-BURGUER', " & quantidade & ", 'SEM CEBOLA', 15, 0, '" & Ponto & "', 0, 7, 0, 0, 0, '', 0, 1, 'MESAS', 0, '" & Guid.NewGuid().ToString() & "'")
        Return CInt(Ambiente.Consulta("SELECT MAX([Contador Unico]) FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "'").Rows(0)(0))
    End Function

    ' An item in [Monitor] shows in a slot; each touch counts a unit, the last one finishes it
    <Fact>
    Public Sub ItemAparecenoPainelEEntregaAtualiza()
        Dim contador = Item(2)
        Dim tela = Monitor()
        Try
            Assert.True(CType(Membro(tela, "pnlPaineis1"), Control).Visible)
            Assert.Equal("X-BURGUER", CType(Membro(tela, "btnNomeProduto1"), Control).Text)
            Assert.Equal("SEM CEBOLA", CType(Membro(tela, "btnObservacao1"), Control).Text)
            Assert.Equal("2", CType(Membro(tela, "btnQtdeSolicitada1"), Control).Text)
            Assert.False(CType(Membro(tela, "pnlPaineis2"), Control).Visible)

            CType(Membro(tela, "btnQtdeEntregue1"), Button).PerformClick()
            Dim linha = Ambiente.Consulta("SELECT [Quantidade Produzida], [Apagado] FROM [Monitor] WHERE [Contador Unico] = " & contador).Rows(0)
            Assert.Equal(1.0, CDbl(linha(0)))
            Assert.False(CBool(linha(1)))
            Assert.Equal("1", CType(Membro(tela, "btnQtdeEntregue1"), Control).Text)

            CType(Membro(tela, "btnQtdeEntregue1"), Button).PerformClick()
            Assert.True(CBool(Ambiente.Consulta("SELECT [Apagado] FROM [Monitor] WHERE [Contador Unico] = " & contador).Rows(0)(0)))
            Assert.False(CType(Membro(tela, "pnlPaineis1"), Control).Visible)
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' "Restaurar Último": the last finished item comes back to its slot
    <Fact>
    Public Sub RestauraUltimoItemFinalizado()
        Dim contador = Item(1)
        Dim tela = Monitor()
        Try
            CType(Membro(tela, "btnQtdeEntregue1"), Button).PerformClick()
            Assert.False(CType(Membro(tela, "pnlPaineis1"), Control).Visible)
            ' the question answered Yes, the notice closed
            Dim relogio As New Timer With {.Interval = 100}
            AddHandler relogio.Tick, Sub()
                                         For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                             Dim sim = Controles(f).OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Sim"}.Contains(b.Text.Replace("&", "")))
                                             If sim IsNot Nothing Then sim.PerformClick() Else f.Close()
                                         Next
                                     End Sub
            relogio.Start()
            CType(Membro(tela, "btnRestaurar"), Button).PerformClick()
            relogio.Dispose()
            Assert.False(CBool(Ambiente.Consulta("SELECT [Apagado] FROM [Monitor] WHERE [Contador Unico] = " & contador).Rows(0)(0)))
            Assert.True(CType(Membro(tela, "pnlPaineis1"), Control).Visible)
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' The KDS bridge writes an order's items for the outside KDS software
    ' (orderinfo\<order>.xml in its folder) and marks them sent with the order's number
    <Fact>
    Public Sub PonteKdsGravaOPedidoEmXml()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 90641; INSERT INTO [Estoque] ([Código Produto], [Loja], [Subgrupo], [Background LC], [Foreground LC]) VALUES (90641, " & ClasseFuncoesGerais.ConfigLoja & ", 'LANCHES', 200, 210)")
        Ambiente.Consulta("Execute Imprime_Monitor_Insert 90641, 'X-BURGUER', 2, 'SEM CEBOLA', 0, 0, '" & Ponto & "', 0, 12, 0, 0, 0, '', 0, 1, 'MESAS', 0, '" & Guid.NewGuid().ToString() & "'")
        Dim contador = CInt(Ambiente.Consulta("SELECT MAX([Contador Unico]) FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "'").Rows(0)(0))
        Dim pedido = CInt(Ambiente.Consulta("Execute Monitor_Numero_ID").Rows(0)(0))

        Dim tela = PonteKds()
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() Chama(tela, "kdsCarrega"))
            Assert.True(mensagens.Count = 0, String.Join(" / ", mensagens))
            Dim xml = XDocument.Parse("<r>" & File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/KDS/orderinfo/" & pedido & ".xml")) & "</r>")
            Dim ordem = xml.Descendants("Order").Single()
            Assert.Equal(CStr(pedido), ordem.Element("ID").Value)
            Dim item = ordem.Elements("Item").Single()
            Assert.Contains("X-Burguer", item.Element("Name").Value, StringComparison.OrdinalIgnoreCase)
            Assert.Equal("Lanches", item.Element("Category").Value, ignoreCase:=True)
            Dim linha = Ambiente.Consulta("SELECT [Apagado], [Contador Finalização] FROM [Monitor] WHERE [Contador Unico] = " & contador).Rows(0)
            Assert.True(CBool(linha(0)))
            Assert.Equal(pedido, CInt(linha(1)))
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' In kitchen mode (INI [Monitor] SnackControl=1) the monitor sends each of the production point's
    ' items to its kitchen's display (PSNCICZ4: product, note, quantity, the kitchen the point is
    ' assigned to, the till, the order and the item's place) and takes it off the monitor
    <Fact>
    Public Sub CozinhaRecebeOsItensDoPedido()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 90641; INSERT INTO [Estoque] ([Código Produto], [Loja], [Subgrupo]) VALUES (90641, " & ClasseFuncoesGerais.ConfigLoja & ", 'LANCHES')")
        Ambiente.Consulta("Execute Imprime_Monitor_Insert 90641, 'X-BURGUER', 2, 'SEM CEBOLA', 0, 0, '" & Ponto & "', 0, 12, 0, 0, 0, '', 0, 1, 'MESAS', 0, '" & Guid.NewGuid().ToString() & "'")
        Dim linha = Ambiente.Consulta("SELECT [Contador Unico], [Nº Cupom] FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "'").Rows(0)
        Dim contador = CInt(linha(0))
        Ambiente.Consulta("DELETE FROM [Cozinha Itens] WHERE [Código Produto] = 90641")

        Dim tela = CType(FormatterServices.GetUninitializedObject(GetType(Global.Monitor.FRM_Monitor)), Global.Monitor.FRM_Monitor)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        For Each campo In GetType(Global.Monitor.FRM_Monitor).GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(f) f.DeclaringType Is GetType(Global.Monitor.FRM_Monitor) AndAlso f.FieldType Is GetType(String))
            If campo.GetValue(tela) Is Nothing Then campo.SetValue(tela, "")
        Next
        Chama(tela, "InitializeComponent")
        ' the kitchen mode's settings: the production point and the kitchen it is assigned to
        ' ([Monitor Local] PrimaryStation), as the monitor's start lists them
        Dim tipo = GetType(Global.Monitor.FRM_Monitor)
        tipo.GetField("cozinha").SetValue(tela, True)
        tipo.GetField("kdsTempo").SetValue(tela, 5000)
        tipo.GetField("local", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, "'" & Ponto & "'")
        tipo.GetField("locais", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, New ArrayList From {Ponto})
        tipo.GetField("cozinhas", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, New ArrayList From {3})
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() Chama(tela, "kdsCarrega"))
            Assert.True(mensagens.Count = 0, String.Join(" / ", mensagens))
            Dim item = Ambiente.Consulta("SELECT [Nome Produto], [Observação], [Quantidade], [Cozinha], [Origem], [Pedido], [Item], [Nº Cupom] FROM [Cozinha Itens] WHERE [Código Produto] = 90641").Rows.Cast(Of DataRow)().Single()
            Assert.Equal("X-BURGUER", CStr(item(0)))
            Assert.Equal("SEM CEBOLA", CStr(item(1)))
            Assert.Equal(2.0, CDbl(item(2)))
            Assert.Equal(3, CInt(item(3)))
            Assert.StartsWith("CX", CStr(item(4)))
            Assert.Equal(CInt(linha(1)), CInt(item(5)))
            Assert.Equal(1, CInt(item(6)))
            Assert.Equal(CInt(linha(1)), CInt(item(7)))
            Assert.True(CBool(Ambiente.Consulta("SELECT [Apagado] FROM [Monitor] WHERE [Contador Unico] = " & contador).Rows(0)(0)))
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Cozinha Itens] WHERE [Código Produto] = 90641")
        End Try
    End Sub

    ''' <summary>The monitor in KDS mode for the test's production point, as the bridge's start leaves it (INI [Monitor] Caminho; the production points as the bridge lists them).</summary>
    Private Shared Function PonteKds() As Global.Monitor.FRM_Monitor
        Dim tela = CType(FormatterServices.GetUninitializedObject(GetType(Global.Monitor.FRM_Monitor)), Global.Monitor.FRM_Monitor)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        For Each campo In GetType(Global.Monitor.FRM_Monitor).GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Where(Function(f) f.DeclaringType Is GetType(Global.Monitor.FRM_Monitor) AndAlso f.FieldType Is GetType(String))
            If campo.GetValue(tela) Is Nothing Then campo.SetValue(tela, "")
        Next
        Chama(tela, "InitializeComponent")
        GetType(Global.Monitor.FRM_Monitor).GetField("kdsCaminho").SetValue(tela, "C:\KDS\")
        GetType(Global.Monitor.FRM_Monitor).GetField("kdsTempo").SetValue(tela, 5000)
        GetType(Global.Monitor.FRM_Monitor).GetField("local", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, "'" & Ponto & "'")
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/KDS/orderinfo"))
        Return tela
    End Function

    ' Two counter orders one after the other (both at table 0, each with its own cupom) each get
    ' their own order in the KDS bridge's files
    <Fact>
    Public Sub PonteKdsSeparaPedidosDaMesmaMesa()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 90641; INSERT INTO [Estoque] ([Código Produto], [Loja], [Subgrupo]) VALUES (90641, " & ClasseFuncoesGerais.ConfigLoja & ", 'LANCHES')")
        For Each cupom In {15, 16}
            Ambiente.Consulta("Execute Imprime_Monitor_Insert 90641, 'X-BURGUER', 1, '', " & cupom & ", 0, '" & Ponto & "', 0, 0, 0, 0, 0, '', 0, 1, 'BALCÃO', 0, '" & Guid.NewGuid().ToString() & "'")
        Next
        Dim tela = PonteKds()
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() Chama(tela, "kdsCarrega"))
            Assert.True(mensagens.Count = 0, String.Join(" / ", mensagens))
            Dim pedidos = Ambiente.Consulta("SELECT [Contador Finalização] FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "' ORDER BY [Nº Cupom]").Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(0)), 0, CInt(r(0)))).ToList()
            Assert.Equal(2, pedidos.Distinct().Count())
            For Each pedido In pedidos
                Dim ordem = XDocument.Parse("<r>" & File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/KDS/orderinfo/" & pedido & ".xml")) & "</r>").Descendants("Order").Single()
                Assert.Equal(CStr(pedido), ordem.Element("ID").Value)
            Next
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' An item row that the till wrote without the cancelled flag (NULL) is sent as a plain item,
    ' its note with it
    <Fact>
    Public Sub PonteKdsAceitaItemSemMarcaDeCancelado()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 90641; INSERT INTO [Estoque] ([Código Produto], [Loja], [Subgrupo]) VALUES (90641, " & ClasseFuncoesGerais.ConfigLoja & ", 'LANCHES')")
        Ambiente.Consulta("Execute Imprime_Monitor_Insert 90641, 'X-BURGUER', 1, 'SEM CEBOLA', 0, 0, '" & Ponto & "', 0, 12, 0, 0, 0, '', 0, 1, 'MESAS', NULL, '" & Guid.NewGuid().ToString() & "'")
        Dim tela = PonteKds()
        Try
            Dim mensagens = Ambiente.FechandoMensagens(Sub() Chama(tela, "kdsCarrega"))
            Assert.True(mensagens.Count = 0, String.Join(" / ", mensagens))
            Dim pedido = CInt(Ambiente.Consulta("SELECT [Contador Finalização] FROM [Monitor] WHERE [Local Impressão] = '" & Ponto & "' AND [Apagado] = 1").Rows(0)(0))
            Dim item = XDocument.Parse("<r>" & File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/KDS/orderinfo/" & pedido & ".xml")) & "</r>").Descendants("Item").Single()
            Assert.Equal("1", item.Element("TransType").Value)
            Assert.Equal(">>Sem Cebola", String.Concat(item.Elements("Condiment").Select(Function(c) c.Element("Name").Value)), ignoreCase:=True)
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' A note that fills exactly two 11-character condiment lines is sent as those two lines
    <Fact>
    Public Sub ObservacaoDeDuasLinhasInteiras()
        Dim tela = PonteKds()
        Try
            Dim linhas = XDocument.Parse("<r>" & tela.xmlCondiment(">>Sem Cebola E Sem Sal", 11, 193, 215, False) & "</r>").Descendants("Name").Select(Function(n) n.Value).ToList()
            Assert.Equal({">>Sem Cebol", "a E Sem Sal"}, linhas)
        Finally
            tela.Dispose()
        End Try
    End Sub

    ' The KDS menu (Filter.xml in the menu folder) lists the point's products by subgroup; names
    ' with an apostrophe or an ampersand still give a file the KDS can read
    <Fact>
    Public Sub CardapioKdsComApostrofo()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 90641; INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Subgrupo], [Local Impressão], [Não Exibir no Cardápio], [Imprimir Monitor]) VALUES (90641, " & ClasseFuncoesGerais.ConfigLoja & ", 'PÃO D''ÁGUA', 'PÃES & DOCES', '" & Ponto & "', 0, 1)")
        Ambiente.Consulta("DELETE FROM [Monitor Local] WHERE [Local Impressao] = '" & Ponto & "'; INSERT INTO [Monitor Local] ([Local Impressao], [PrimaryStation], [SlaveStation]) VALUES ('" & Ponto & "', 1, 2)")
        Dim tela = PonteKds()
        GetType(Global.Monitor.FRM_Monitor).GetField("kdsCaminhoCardapio").SetValue(tela, "C:\KDS\")
        GetType(Global.Monitor.FRM_Monitor).GetField("kdsNomeXMLCardapio").SetValue(tela, "Filter.xml")
        Try
            Dim feito As Boolean = False
            Dim mensagens = Ambiente.FechandoMensagens(Sub() feito = CBool(Chama(tela, "kdsProdutos")))
            Assert.True(feito, String.Join(" / ", mensagens))
            Dim categoria = XDocument.Load(Path.Combine(Ambiente.Pasta, "C:/KDS/Filter.xml")).Descendants("Category").Single()
            Assert.Equal("PÃES & DOCES", categoria.Attribute("Name").Value, ignoreCase:=True)
            Assert.Equal("PÃO D'ÁGUA", categoria.Element("Item").Attribute("Name").Value, ignoreCase:=True)
        Finally
            tela.Dispose()
            Ambiente.Consulta("DELETE FROM [Monitor Local] WHERE [Local Impressao] = '" & Ponto & "'")
        End Try
    End Sub

    ' Asked only who the operator is (no operation named), the operator's right password lets
    ' the operator in
    <Fact>
    Public Sub SenhaSemOperacaoIdentificaOOperador()
        Dim anterior = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Try
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & (New ClasseSegurancaInterna).CriptografaSelleRio("4321", True) & "' WHERE [Código Funcionário] = 1")
            Dim acesso = GetType(Global.Monitor.FRM_Monitor).Assembly.GetType("Monitor.Modulo").GetMethod("acesso")
            Dim aceito As Boolean = False
            Dim mensagens = Ambiente.FechandoMensagens(Sub() aceito = CBool(acesso.Invoke(Nothing, {"EXPORTAR PRODUTOS KDS", "1", "4321", False, "", Nothing, 0})))
            Assert.True(aceito, String.Join(" / ", mensagens))
            Assert.Equal("1", CStr(Configuracoes.Config.ConfigUsuarioCodigoProvisorio))
        Finally
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(anterior), "NULL", "'" & CStr(anterior).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        End Try
    End Sub

    ' The operator's password: a wrong one is refused, the right one lets the operator in
    <Fact>
    Public Sub SenhaDoOperadorConfere()
        Dim anterior = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Try
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & (New ClasseSegurancaInterna).CriptografaSelleRio("4321", True) & "' WHERE [Código Funcionário] = 1")
            Dim acesso = GetType(Global.Monitor.FRM_Monitor).Assembly.GetType("Monitor.Modulo").GetMethod("acesso")
            Dim aceito As Boolean = True
            Dim mensagens = Ambiente.FechandoMensagens(Sub() aceito = CBool(acesso.Invoke(Nothing, {"EXPORTAR PRODUTOS KDS", "1", "1234", False, "", "Visualizar", 0})))
            Assert.False(aceito)
            Assert.Contains(mensagens, Function(m) m.Contains("Acesso negado"))
            mensagens = Ambiente.FechandoMensagens(Sub() aceito = CBool(acesso.Invoke(Nothing, {"EXPORTAR PRODUTOS KDS", "1", "4321", False, "", "Visualizar", 0})))
            Assert.True(aceito, String.Join(" / ", mensagens))
        Finally
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(anterior), "NULL", "'" & CStr(anterior).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        End Try
    End Sub

    ' An operator who may sign in (ENTRADA) but holds no right on the KDS export is refused there
    <Fact>
    Public Sub SenhaSemDireitoNaTelaRecusada()
        Try
            Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Loja], [Nome Funcionário], [Senha], [Membro de Perfil]) VALUES (9064, 1, 'TESTE MONITOR CAIXA', '" & (New ClasseSegurancaInterna).CriptografaSelleRio("4321", True) & "', 0)")
            Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (9064, 'ENTRADA', 'RETAGUARDA', 1, 1, 1, 1, 1)")
            Dim acesso = GetType(Global.Monitor.FRM_Monitor).Assembly.GetType("Monitor.Modulo").GetMethod("acesso")
            Dim aceito As Boolean = True
            Dim mensagens = Ambiente.FechandoMensagens(Sub() aceito = CBool(acesso.Invoke(Nothing, {"EXPORTAR PRODUTOS KDS", "9064", "4321", False, "", "Visualizar", 0})))
            Assert.False(aceito)
            Assert.Contains(mensagens, Function(m) m.Contains("Acesso negado"))
        Finally
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 9064; DELETE FROM [Funcionários] WHERE [Código Funcionário] = 9064")
        End Try
    End Sub

End Class
