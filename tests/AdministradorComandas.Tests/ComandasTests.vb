Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports ClassesMisterChefNet
Imports Xunit

''' <summary>
''' The handheld file drop of the order administrator (FRM_Adm.Verifica_Solicitacoes): a request
''' file in C:\Ms\Comandas is answered in C:\Ms\Comandas\Resp under the same name and taken away.
''' The form is made as its constructor leaves it after the licence check (Licenca_Pocket set).
''' </summary>
Public Class ComandasTests
    Private Const Mesa As Integer = 9231

    Public Sub New()
        Ambiente.Prepara()
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Resp"))
        Modulo.GetField("Licenca_Pocket").SetValue(Nothing, 1)
    End Sub

    ' the licence check: a licence record that is not this machine's is refused
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = CBool(Modulo.GetMethod("AtribuiLicencas").Invoke(Nothing, {New String(" "c, 2000), False})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
    End Sub

    ' The bill check of a table answers with the table's items
    <Fact>
    Public Sub ConferenciaRespondeItensDaMesa()
        Configura()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço]) VALUES " &
                          "(" & Mesa & ", 1, '101', 'CHOPP 300ML', 2, 8.5, 1, 1), (" & Mesa & ", 1, '202', 'PICANHA', 1, 59.9, 2, 1)")
        Try
            Dim resposta = Solicita("Conferencia7.txt", Mesa & vbCrLf & "0")
            Dim linhas = resposta.Split({vbCrLf}, StringSplitOptions.None)
            Assert.Equal("1", linhas(0))
            Assert.Equal("4", linhas(1))
            Assert.StartsWith("101", linhas(2))
            Assert.Contains("CHOPP 300ML", linhas(2))
            Assert.StartsWith("202", linhas(3))
            Assert.Contains("PICANHA", linhas(3))
            Assert.False(File.Exists(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Conferencia7.txt")))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' An order sent by a handheld for a table lands in [Movimentação], closed for the
    ' kitchen and with the waiter it names; the request's line holds terminal, sector, table,
    ' people, waiter, product, quantity and observation at fixed columns
    <Fact>
    Public Sub PedidoGravaMovimentacao()
        Configura()
        Dim comCls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        comCls.ComPrint = False
        Const Produto As Integer = 9501
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto & ", 'SUCO POCKET', 7.5, 1, 0, 'F', 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Try
            Dim linha = "7".PadRight(5) & "1".PadRight(5) & "".PadRight(5) & CStr(Mesa).PadRight(13) & "0".PadRight(13) & "1".PadRight(13) &
                        CStr(Produto).PadRight(14) & "2".PadRight(13) & "SEM GELO".PadRight(100) & "".PadRight(13) & "0".PadRight(13)
            Assert.StartsWith("1", Solicita("pedido7.txt", "1" & vbCrLf & "MESA" & vbCrLf & linha))
            Dim itens = Ambiente.Consulta("SELECT [Código Produto], [Quantidade], [Garçom], [Encerrado] FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Assert.Equal(1, itens.Rows.Count)
            Assert.Equal(Produto, CInt(itens.Rows(0)(0)))
            Assert.Equal(2D, CDec(itens.Rows(0)(1)))
            Assert.Equal(1, CInt(itens.Rows(0)(2)))
            Assert.True(CBool(itens.Rows(0)(3)))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & Produto)
        End Try
    End Sub

    ' A settings field read by table and field name, and a query the
    ' handheld sends answered with its one field
    <Fact>
    Public Sub ConfiguracaoEConsultaDoColetor()
        Configura()
        Assert.Equal("LOJA 1", Solicita("Configuracoes7.txt", "Lojas" & vbCrLf & "NOME LOJA").Split({vbCrLf}, StringSplitOptions.None)(0))
        Dim linhas = Solicita("Retorno7.txt", "NOME LOJA" & vbCrLf & "SELECT [NOME LOJA] FROM [Lojas] WHERE [Código Loja] = 1").Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal("1", linhas(0))
        Assert.Equal("LOJA 1", linhas(1))
    End Sub

    ' A waiter's sign-in for a module is refused with a wrong password and accepted with his own
    <Fact>
    Public Sub LoginConfereSenhaDoGarcom()
        Configura()
        Dim cripto As New ClasseSegurancaInterna
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & cripto.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'MENU FUNÇÕES'")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Modulo], [Tela], [Visualizar]) VALUES (1, 1, 'PDV', 'MENU FUNÇÕES', 1)")
        Try
            Assert.StartsWith("0", Solicita("login71.txt", "MENU FUNCOES" & vbCrLf & "1" & vbCrLf & "9999" & vbCrLf))
            Assert.StartsWith("1", Solicita("login72.txt", "MENU FUNCOES" & vbCrLf & "1" & vbCrLf & "4321" & vbCrLf))
        Finally
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 1 AND [Tela] = 'MENU FUNÇÕES'")
        End Try
    End Sub

    ' The subgroups shown for sale go to the handheld as XML and JSON
    <Fact>
    Public Sub SubgruposExportadosEmXmlEJson()
        Configura()
        Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] = 'SUBGRUPO TESTE POCKET'")
        Ambiente.Consulta("INSERT INTO [Grupo Subgrupo] ([Descrição], [Ordem], [Exibir na Venda], [Grupo], [Loja]) VALUES ('SUBGRUPO TESTE POCKET', 7, 1, 'SUBGRUPO', 1)")
        Try
            Assert.StartsWith("1", Solicita("Subgrupos7.txt", ""))
            Assert.Contains("SUBGRUPO TESTE POCKET", File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Resp/SubGrupo7.xml")))
            Assert.Contains("""Descricao"":""SUBGRUPO TESTE POCKET""", File.ReadAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Resp/SubGrupo7.json")))
        Finally
            Ambiente.Consulta("DELETE FROM [Grupo Subgrupo] WHERE [Descrição] = 'SUBGRUPO TESTE POCKET'")
        End Try
    End Sub

    ' A table with items is open (its total and people sent back) and not closed; a table
    ' with none is not open
    <Fact>
    Public Sub MesaAbertaENaoFechada()
        Configura()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço]) VALUES " &
                          "(" & Mesa & ", 1, '101', 'CHOPP 300ML', 2, 8.5, 1, 1)")
        Try
            Assert.StartsWith("1", Solicita("Aberto7.txt", CStr(Mesa)))
            Assert.StartsWith("0", Solicita("Fechado7.txt", CStr(Mesa)))
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Assert.StartsWith("0", Solicita("Aberto8.txt", CStr(Mesa)))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' The table map lists a table in use with its state
    <Fact>
    Public Sub MapaListaMesaOcupada()
        Configura()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Gerado], [Situação], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros]) VALUES " &
                          "(" & Mesa & ", 1, 0, 'CONSUMINDO', '101', 'CHOPP 300ML', 1, 8.5, 1)")
        Try
            Dim linhas = Solicita("Mapa7.txt", "").Split({vbCrLf}, StringSplitOptions.None)
            Assert.Equal("1", linhas(0))
            Assert.Contains(linhas, Function(l) l.StartsWith(CStr(Mesa)) AndAlso l.Contains("CONSUMINDO"))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' A handheld asks for a table's bill: the account is closed with the people it sends
    ' (lines: terminal, sector, sale type, table, people, people for the account, consumption, ...)
    <Fact>
    Public Sub ContaFechaAMesa()
        Configura()
        Dim comCls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        comCls.ComPrint = False
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço], [Data/Hora], [descontoSocioTorcedor], [Valor Desconto]) VALUES " &
                          "(" & Mesa & ", 1, '101', 'CHOPP 300ML', 2, 8.5, 1, 1, GETDATE(), 0, 0)")
        Try
            Dim resposta As String = ""
            Dim mensagens = Ambiente.FechandoMensagens(Sub() resposta = Solicita("Conta7.txt", "7" & vbCrLf & "1" & vbCrLf & "MESA" & vbCrLf & Mesa & vbCrLf & "2" & vbCrLf & "2" & vbCrLf & "0" & vbCrLf & "0" & vbCrLf & "" & vbCrLf & "False" & vbCrLf & "0"))
            Assert.True(resposta.StartsWith("1"), resposta & " | " & String.Join(" | ", mensagens))
            Dim conta = Ambiente.Consulta("SELECT [Nº Pessoas] FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
            Assert.Equal(1, conta.Rows.Count)
            Assert.Equal(2, CInt(conta.Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' A table's bill with a half-and-half pizza whose rows leave [Adicional] unset, fractions
    ' charged at the higher price: the bill is closed and no error box stops the administrator
    <Fact>
    Public Sub ContaComFracoesSemAdicionalFechaSemErro()
        Configura()
        Dim comCls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        comCls.ComPrint = False
        Dim precoMaior = Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior
        Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [1/3], [ID_FRACAO], [Adicional], [Cobrar Serviço], [Data/Hora], [descontoSocioTorcedor], [Valor Desconto]) VALUES " &
                          "(" & Mesa & ", 1, '301', 'PIZZA CALABRESA', 0.5, 40, 1, 1, 1, NULL, 1, GETDATE(), 0, 0), (" & Mesa & ", 1, '302', 'PIZZA MUSSARELA', 0.5, 30, 1, 1, 1, NULL, 1, GETDATE(), 0, 0)")
        Try
            Dim resposta As String = ""
            Dim mensagens = Ambiente.FechandoMensagens(Sub() resposta = Solicita("Conta7.txt", "7" & vbCrLf & "1" & vbCrLf & "MESA" & vbCrLf & Mesa & vbCrLf & "2" & vbCrLf & "2" & vbCrLf & "0" & vbCrLf & "0" & vbCrLf & "" & vbCrLf & "False" & vbCrLf & "0"))
            Assert.True(resposta.StartsWith("1"), resposta)
            Assert.Empty(mensagens)
        Finally
            Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = precoMaior
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' A handheld asks for a GUID, then registers with it; a second handheld past the
    ' pocket licence count (Licenca_Pocket = 1) is refused
    <Fact>
    Public Sub RegistroDeColetoresLimitadoPelaLicenca()
        Configura()
        Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Pocket] = 1 OR [Coletor] IN ('71', '72')")
        Try
            Dim guid = Solicita("GUID71.txt", "").Trim()
            Assert.True(System.Guid.TryParse(guid, Nothing), guid)
            Assert.Equal("1", Solicita("registro71.txt", "1" & vbCrLf & "POCKET 71" & vbCrLf & "71" & vbCrLf & "1" & vbCrLf & guid).Trim())
            Dim coletor = Ambiente.Consulta("SELECT [GUID], [Código Garçom], [Pocket] FROM [Coletores] WHERE [Coletor] = '71'")
            Assert.Equal(1, coletor.Rows.Count)
            Assert.Equal(guid.ToUpper(), CStr(coletor.Rows(0)(0)).ToUpper())
            Assert.True(CBool(coletor.Rows(0)(2)))
            Assert.Equal("Maximo de coletores atingido.", Solicita("registro72.txt", "1" & vbCrLf & "POCKET 72" & vbCrLf & "72" & vbCrLf & "1" & vbCrLf & System.Guid.NewGuid().ToString()).Trim())
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Coletores] WHERE [Coletor] = '72'").Rows.Count)
        Finally
            Ambiente.Consulta("DELETE FROM [Coletores] WHERE [Coletor] IN ('71', '72')")
        End Try
    End Sub

    ' The happy-hour check prices a table's happy-hour item down by the items that
    ' discount it (2 x 10,00 less 5,00 makes 7,50 each)
    <Fact>
    Public Sub HappyHourAbateOPrecoDoItem()
        Configura()
        Const Happy As Integer = 9511, Abate As Integer = 9512
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Happy & ", " & Abate & ")")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Produto Happy Hour], [Abate Produto Happy Hour], [Codigo Happy Hour]) VALUES " &
                          "(" & Happy & ", 'CHOPP HAPPY', 1, 1, 0, 0), (" & Abate & ", 'PORCAO HAPPY', 1, 0, 1, " & Happy & ")")
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Preço Original], [Contador Inteiros]) VALUES " &
                          "(" & Mesa & ", 1, " & Happy & ", 'CHOPP HAPPY', 2, 10, 10, 1), (" & Mesa & ", 1, " & Abate & ", 'PORCAO HAPPY', 1, 5, 5, 2)")
        Try
            Assert.StartsWith("1", Solicita("Happyhour7.txt", Mesa & vbCrLf & Happy))
            Assert.Equal(7.5D, CDec(Ambiente.Consulta("SELECT [Preço] FROM [Movimentação] WHERE [Mesa] = " & Mesa & " AND [Código Produto] = " & Happy).Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Happy & ", " & Abate & ")")
        End Try
    End Sub

    ' A handheld cancels a table's item (lines: terminal, print sector, sale type, table,
    ' operator, reason, item counter): the item leaves the table and its cancellation slip is
    ' spooled for the till's printer
    <Fact>
    Public Sub CancelamentoTiraOItemEImprimeOComprovante()
        Configura()
        ' the mode a waiter's sign-in leaves (Funcoes_ADM.ChecaInicioPrograma)
        Configuracoes.Config.msMODO_SISTEMA = Configuracoes.ModoSistema.Comanda
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Setores"))
        File.WriteAllText(Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Setores/Setor1.ini"), "")
        Dim spool = Path.Combine(Ambiente.Pasta, "C:/Ms/Spool")
        For Each arquivo In Directory.GetFiles(spool)
            File.Delete(arquivo)
        Next
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Encerrado], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Cobrar Serviço], [Data/Hora]) VALUES " &
                          "(" & Mesa & ", 1, '101', 'CHOPP 300ML', 2, 8.5, 1, 1, GETDATE()), (" & Mesa & ", 1, '202', 'PICANHA', 1, 59.9, 2, 1, GETDATE())")
        Try
            Dim resposta As String = ""
            Dim mensagens = Ambiente.FechandoMensagens(Sub() resposta = Solicita("Cancelamento7.txt", "7" & vbCrLf & "1" & vbCrLf & "Mesa" & vbCrLf & Mesa & vbCrLf & "1" & vbCrLf & "DESISTIU" & vbCrLf & "2"))
            Assert.True(resposta.StartsWith("1"), resposta & " | " & String.Join(" | ", mensagens))
            Dim itens = Ambiente.Consulta("SELECT [Código Produto] FROM [Movimentação] WHERE [Mesa] = " & Mesa)
            Assert.Equal(1, itens.Rows.Count)
            Assert.Equal("101", CStr(itens.Rows(0)(0)))
            Dim comprovante = String.Join("", Directory.GetFiles(spool).Select(Function(a) File.ReadAllText(a)))
            Assert.Contains("CANCEL. DE PRODUTO", comprovante)
            Assert.Contains("PICANHA", comprovante)
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa)
        End Try
    End Sub

    ' A handheld asks for the menu: the till's own server (here 127.0.0.1, database
    ' COMANDASLOCAL) gets the menu tables of the main server's database in place of its old rows
    <Fact>
    Public Sub CardapioCopiadoDoServidor()
        Configura()
        Dim tabelas = {"ComboEstoque", "ComboSubgrupo", "Combo", "Funcionários", "Funcionários Acesso", "Observações", "Grupo Subgrupo", "Motivos Cancelamento", "Observações Subgrupos", "Setores de Impressão RF", "EstoqueFornecedores", "Estoque"}
        Bancos.CriaBanco("COMANDASLOCAL", tabelas)
        Bancos.Executa("COMANDASLOCAL", "INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja]) VALUES (9521, 'PRODUTO ANTIGO', 1)")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 9522")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Loja], [Preço Venda]) VALUES (9522, 'PRODUTO NOVO', 1, 12.5)")
        Dim config = GetType(Configuracoes.Config)
        Dim campos = {"ServidorDadosLocal", "BancoDadosLocal", "ConexaoDadosLocal"}
        Dim antes = campos.Select(Function(c) config.GetField(c).GetValue(Nothing)).ToArray()
        Configuracoes.Config.ServidorDadosLocal = "127.0.0.1"
        Configuracoes.Config.BancoDadosLocal = "COMANDASLOCAL"
        Configuracoes.Config.ConexaoDadosLocal = "data source=127.0.0.1;database=COMANDASLOCAL; UID=sa; pwd=" & Ambiente.Senha & ";Pooling = false;TimeOut=300"
        Try
            Dim resposta As String = ""
            Dim mensagens = Ambiente.FechandoMensagens(Sub() resposta = Solicita("Cardapio7.txt", ""))
            Assert.True(resposta.StartsWith("1"), resposta & " | " & String.Join(" | ", mensagens))
            Dim estoque As New DataTable
            Using da As New SqlClient.SqlDataAdapter("SELECT [Código Produto], [Nome Produto], [Preço Venda] FROM [Estoque] ORDER BY [Código Produto]", Configuracoes.Config.ConexaoDadosLocal)
                da.Fill(estoque)
            End Using
            Assert.DoesNotContain(estoque.Rows.Cast(Of DataRow), Function(r) Convert.ToString(r(1)) = "PRODUTO ANTIGO")
            Dim novo = estoque.Select("[Código Produto] = 9522")
            Assert.Equal(1, novo.Length)
            Assert.Equal(12.5D, CDec(novo(0)(2)))
        Finally
            For i = 0 To campos.Length - 1
                config.GetField(campos(i)).SetValue(Nothing, antes(i))
            Next
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 9522")
            Bancos.Executa("master", "DROP DATABASE [COMANDASLOCAL]")
        End Try
    End Sub

    ' The window lists the requests waiting in the folder (one not yet complete stays
    ' there); Minimizar hides it, and Fechar asks first: answered No, the program goes on
    <Fact>
    Public Sub ListaDePendentesEBotoes()
        Configura()
        Dim pendente = Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/espera7.txt")
        File.WriteAllText(pendente, "MESA")
        Dim adm = Tela()
        Try
            adm.Show()
            GetType(FRM_Adm).GetMethod("Verifica_Solicitacoes", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(adm, Nothing)
            Dim lista = CType(Membro(adm, "ListView1"), Windows.Forms.ListView)
            Assert.Contains(lista.Items.Cast(Of Windows.Forms.ListViewItem), Function(i) i.Text = "espera7.txt")
            Assert.True(File.Exists(pendente))
            CType(Membro(adm, "BotaoMinizar"), Windows.Forms.Button).PerformClick()
            Assert.False(adm.Visible)
            ' shown again, as the tray icon's Exibir does (ShowFormSelect)
            adm.Show()
            Dim perguntas As New List(Of String)
            Dim relogio As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler relogio.Tick, Sub()
                                         For Each caixa In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                             perguntas.Add(String.Join("|", caixa.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(caixa)))))
                                             caixa.Controls.OfType(Of Windows.Forms.Button)().First(Function(b) b.Text.Replace("&", "") = "No").PerformClick()
                                         Next
                                     End Sub
            relogio.Start()
            Try
                CType(Membro(adm, "BotaoFechar"), Windows.Forms.Button).PerformClick()
            Finally
                relogio.Dispose()
            End Try
            Assert.Contains(perguntas, Function(p) p.Contains("Deseja encerrar o administrador de comandas ?"))
            Assert.True(adm.Visible)
        Finally
            adm.Dispose()
            File.Delete(pendente)
        End Try
    End Sub

    ' the settings the program reads at Load (ConfiguracaoMrCHEF), through its own ComCLS
    Private Shared Sub Configura()
        Dim comCls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
        Assert.True(comCls.ConfiguracaoMrCHEF(True, False))
    End Sub

    Private Shared ReadOnly Property Modulo As Type
        Get
            Return GetType(FRM_Adm).Assembly.GetType("Administrador_Comandas.Funcoes_ADM")
        End Get
    End Property

    ' the form as its constructor leaves it after the licence check
    Private Shared Function Tela() As FRM_Adm
        Dim adm = CType(FormatterServices.GetUninitializedObject(GetType(FRM_Adm)), FRM_Adm)
        GetType(Windows.Forms.Form).GetConstructor(Type.EmptyTypes).Invoke(adm, Nothing)
        For Each campo In GetType(FRM_Adm).GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.Name = "_json" OrElse f.Name = "ComSEG")
            campo.SetValue(adm, Activator.CreateInstance(campo.FieldType))
        Next
        GetType(FRM_Adm).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(adm, Nothing)
        ' its timer's tick checks the licence again (Verifica_Seguranca_Local) and ends the program:
        ' a message box shown during a pass would let it tick
        CType(Membro(adm, "Timer1"), Windows.Forms.Timer).Enabled = False
        Return adm
    End Function

    Private Shared Function Membro(ByVal adm As FRM_Adm, ByVal nome As String) As Object
        Return GetType(FRM_Adm).GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(adm)
    End Function

    ' drops a request, runs one pass of the form's polling and returns the answer
    Private Function Solicita(ByVal nome As String, ByVal texto As String) As String
        Dim pedido = Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas", nome)
        Dim arqResposta = Path.Combine(Ambiente.Pasta, "C:/Ms/Comandas/Resp", nome)
        File.Delete(arqResposta)
        File.WriteAllText(pedido, texto)
        Dim adm = Tela()
        Try
            GetType(FRM_Adm).GetMethod("Verifica_Solicitacoes", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(adm, Nothing)
        Finally
            adm.Dispose()
        End Try
        Assert.False(File.Exists(pedido))
        Return File.ReadAllText(arqResposta)
    End Function
End Class
