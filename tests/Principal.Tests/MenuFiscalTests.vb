Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MisterChefNetPrincipal
Imports Xunit

''' <summary>
''' The items of the launcher's Menu Fiscal (036, on its Menu Fiscal button), which hand on to the
''' PAF-ECF routines of 069.
''' </summary>
Public Class MenuFiscalTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ''' <summary>The menu as the launcher's Menu Fiscal button hands it the library and the menu's root is pressed.</summary>
    Private Shared Function MenuFiscal(ByVal abertura As frmAbertura) As Object
        Dim botao = CType(abertura.GetType().GetProperty("btnMenuFiscal", Flags).GetValue(abertura), MenuPAF.SimpleButtonMenuPAF)
        abertura.GetType().GetMethod("btnMenuFiscal_Click", Flags).Invoke(abertura, {botao, EventArgs.Empty})
        ' the settings the start loads once the licence check passed (the store of the INI)
        Assert.True(botao.ComCLS.ConfiguracaoMrCHEF(True, False))
        botao.ComCLS.UsandoECF = True
        Dim menu = GetType(MenuPAF.SimpleButtonMenuPAF).GetField("objTaldaVia", Flags).GetValue(botao)
        menu.GetType().GetMethod("cboMenuPaf_ItemPress", Flags).Invoke(menu, {Nothing, Nothing})
        Return menu
    End Function

    ''' <summary>Clicks the item (its handler), answering each question with resposta and the period dialog with
    ''' the day given; gives the messages' texts.</summary>
    Private Shared Function Clica(ByVal menu As Object, ByVal item As String, ByVal resposta As String, Optional ByVal dia As String = "") As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         textos.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         Dim botao = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = resposta)
                                         If botao IsNot Nothing Then botao.PerformClick() Else f.Close()
                                     Next
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "FRM_Periodo").ToList()
                                         Dim fim = CType(f.GetType().GetProperty("txtData2", Flags).GetValue(f), Control)
                                         CType(f.GetType().GetProperty("txtData1", Flags).GetValue(f), Control).Text = dia
                                         fim.Text = dia
                                         f.GetType().GetMethod("txtData2_KeyDown", Flags).Invoke(f, {fim, New KeyEventArgs(Keys.Enter)})
                                     Next
                                 End Sub
        relogio.Start()
        Try
            menu.GetType().GetMethod(item, Flags, Nothing, {GetType(Object), GetType(EventArgs)}, Nothing).Invoke(menu, {Nothing, EventArgs.Empty})
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    ' With 069's product table (TabelaProdutoECF): Tabela de Produtos, confirmed: the product table of the store is written to its file
    ' with the seeded product, and signed (the EAD line), and the program says where
    <Fact>
    Public Sub TabelaDeProdutosEmArquivo()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 93603; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Texto Fiscal], [Unidade], [Preço Venda], [Imposto], [Tributo], [IAT], [IPPT], [Não Exibir no Cardápio]) VALUES (93603, 9360, 'TESTE MENU FISCAL', 'TESTE MENU FISCAL', 'UN', 7.5, 18, 'T', 'A', 'P', 0)")
        File.Delete("C:/Ms/SelleRioNet/TabProd.txt")
        ' the store's PAF-ECF key pair, as the program's installation leaves it
        Dim chave = New Security.Cryptography.RSACryptoServiceProvider(1024).ExportParameters(True)
        File.WriteAllText("C:/Ms/MisterChefNet/ChavePublicaPAF.txt", BitConverter.ToString(chave.Modulus).Replace("-", ""))
        File.WriteAllText("C:/Ms/MisterChefNet/ChavePrivadaPAF.txt", BitConverter.ToString(chave.D).Replace("-", ""))
        Dim abertura As New frmAbertura, lojaAntes = ClasseFuncoesGerais.ConfigLoja
        Try
            Dim menu = MenuFiscal(abertura)
            ' a store of its own, whose only product is the test's
            ClasseFuncoesGerais.ConfigLoja = "9360"
            Dim mensagens = Clica(menu, "btnMenuFiscalTabProd_itemClick", "Yes")
            Assert.True(mensagens.Count = 2 AndAlso mensagens(1).Contains("TabProd.txt) foi gerado"), String.Join(" / ", mensagens))
            Dim linhas = File.ReadAllLines("C:/Ms/SelleRioNet/TabProd.txt")
            Assert.Contains(linhas, Function(l) l.StartsWith("P2") AndAlso l.Contains("TESTE MENU FISCAL"))
            Assert.StartsWith("EAD", linhas.Last())
        Finally
            ClasseFuncoesGerais.ConfigLoja = lojaAntes
            abertura.Dispose()
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 93603")
        End Try
    End Sub

    ' Arquivo de DAV Emitidos, for a day: the DAVs whose quote was made that day are written
    ' to their file, one a line (number, date, buyer, value), and the program says where
    <Fact>
    Public Sub DavEmitidosEmArquivo()
        Dim dia = New Date(2026, 3, 6)
        Ambiente.Consulta("DELETE FROM [DAV_EMITIDOS] WHERE [id_dav] IN (93607, 93608); DELETE FROM [ORCAMENTO] WHERE [ID_DAV] IN (93607, 93608); " &
                          "INSERT INTO [DAV_EMITIDOS] ([id_dav], [NM_ADQUIRENTE]) VALUES (93607, 'TESTE DAV CLIENTE'), (93608, 'TESTE DAV OUTRO DIA'); " &
                          "INSERT INTO [ORCAMENTO] ([Código Loja], [TOTAL], [ID_DAV], [DTCADASTRO]) VALUES (1, 42.5, 93607, '2026-03-06 10:30'), (1, 10, 93608, '2026-03-07 09:00')")
        File.Delete("C:/Ms/SelleRioNet/DAVEmitidos.txt")
        Dim abertura As New frmAbertura
        Try
            Dim mensagens = Clica(MenuFiscal(abertura), "btnMenuFiscalDAVEmitidosArquivo_itemClick", "OK", dia.ToShortDateString())
            Assert.True(mensagens.Any(Function(m) m.Contains("DAVEmitidos.txt) foi gerado")), String.Join(" / ", mensagens))
            Dim linhas = File.ReadAllLines("C:/Ms/SelleRioNet/DAVEmitidos.txt").Where(Function(l) l <> "" AndAlso Not l.StartsWith("EAD")).ToArray()
            Assert.Equal({"0000093607 06/03/2026 TESTE DAV CLIENTE    42,50"}, linhas)
        Finally
            abertura.Dispose()
            Ambiente.Consulta("DELETE FROM [DAV_EMITIDOS] WHERE [id_dav] IN (93607, 93608); DELETE FROM [ORCAMENTO] WHERE [ID_DAV] IN (93607, 93608)")
        End Try
    End Sub

    ' Vendas do Período (Convênio 57/95), for a day: the period's Sintegra file is written,
    ' from its header (record 10, with the day) to its totals (record 90), and the program says where
    <Fact>
    Public Sub VendasDoPeriodoEmArquivoSintegra()
        Dim abertura As New frmAbertura, estadoAntes = Config.ConfigEstado
        Try
            Dim menu = MenuFiscal(abertura)
            ' the licence's state, as a passed licence check leaves it
            Config.ConfigEstado = "SP"
            Dim mensagens = Clica(menu, "btnMenuFiscalVendasDoPeriodoConvenio5795_itemClick", "OK", "06/03/2026")
            Dim gerado = mensagens.Select(Function(m) Text.RegularExpressions.Regex.Match(m, "O arquivo \((.*)\) foi gerado")).FirstOrDefault(Function(m) m.Success)
            Assert.True(gerado IsNot Nothing, String.Join(" / ", mensagens))
            Dim linhas = File.ReadAllLines(gerado.Groups(1).Value).Where(Function(l) l <> "" AndAlso Not l.StartsWith("EAD")).ToArray()
            Assert.StartsWith("10", linhas.First())
            Assert.Contains("2026030620260306", linhas.First())
            Assert.StartsWith("90", linhas.Last())
        Finally
            Config.ConfigEstado = estadoAntes
            abertura.Dispose()
        End Try
    End Sub

End Class
