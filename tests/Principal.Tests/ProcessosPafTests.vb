Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The PAF-ECF routines of 069 (claProcessosPAF) that the fiscal menu and the PAF screens hand on
''' to, behind the licence check (the store's data as it leaves them) on the SQL Server stand-in.
''' </summary>
Public Class ProcessosPafTests

    Public Sub New()
        Ambiente.Prepara()
        Assert.True((New ClasseFuncoesGerais).ConfiguracaoMrCHEF(True, False))
    End Sub

    ' The stock table as a file: its E1 header with the store's CNPJ, an E2 line for the
    ' store's product, the E9 count, signed (EAD) with the store's PAF-ECF key pair (a store of the
    ' test's own, 969, so that products other tests leave in store 1 stay out)
    <Fact>
    Public Sub TabelaDeEstoqueEmArquivoAssinado()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 96901; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Preço Venda], [Imposto], [Tributo]) VALUES (96901, 969, 'TESTE ESTOQUE PAF', 'UN', 7.5, 18, 'T')")
        ' the store's PAF-ECF key pair, as the program's installation leaves it
        Dim chave = New Security.Cryptography.RSACryptoServiceProvider(1024).ExportParameters(True)
        File.WriteAllText("C:/Ms/MisterChefNet/ChavePublicaPAF.txt", BitConverter.ToString(chave.Modulus).Replace("-", ""))
        File.WriteAllText("C:/Ms/MisterChefNet/ChavePrivadaPAF.txt", BitConverter.ToString(chave.D).Replace("-", ""))
        File.Delete("C:/Ms/SelleRioNet/TabEstq.txt")
        Try
            Dim ok As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = New ProcPAF.claProcessosPAF().TabelaEstoqueECF("BEMATECH MP4200", "11222333000181", "110042490114", "969", "LOJA 1 LTDA", Config.ConexaoDados, True, "SP", False, "BE091010100011234567", Config.ConexaoDados, Now.ToString("dd/MM/yyyy"), "1", "1", ""))
            Assert.True(ok, String.Join(" / ", mensagens))
            Assert.Contains(mensagens, Function(m) m.Contains("TabEstq.txt) foi gerado"))
            Dim linhas = File.ReadAllLines("C:/Ms/SelleRioNet/TabEstq.txt")
            Assert.StartsWith("E111222333000181", linhas(0))
            Assert.Contains(linhas, Function(l) l.StartsWith("E2") AndAlso l.Contains("TESTE ESTOQUE PAF"))
            Assert.Contains(linhas, Function(l) l.StartsWith("E9"))
            Assert.StartsWith("EAD", linhas.Last())
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 96901")
        End Try
    End Sub

    ' The production-index report of the store (a composed product with its component and
    ' quantity) and its text file, where the fiscal menu then signs it
    <Fact>
    Public Sub IndicesTecnicosDeProducaoEmArquivo()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (96971, 96972); DELETE FROM [Composições] WHERE [Código Composto] = 96971; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Produto Composto], [Processado]) VALUES (96971, 1, 'TESTE COMPOSTO PAF', 'UN', 1, 0), (96972, 1, 'TESTE INSUMO PAF', 'KG', 0, 0); " &
                          "INSERT INTO [Composições] ([LOJA], [Código Composto], [Código Composição], [Quantidade]) VALUES (1, 96971, 96972, 0.25)")
        File.Delete("C:/Ms/SelleRioNet/TabComposto.txt")
        Try
            Using relatorio As New ProcPAF.FRM_RelatorioComposicoesPAF With {.ComVND = True}
                Assert.Empty(Ambiente.FechandoMensagens(Sub()
                                                             Assert.True(relatorio.FrmCarrega())
                                                             relatorio.FrmTexto()
                                                         End Sub))
            End Using
            Dim linhas = File.ReadAllLines("C:/Ms/SelleRioNet/TabComposto.txt")
            Assert.Contains(linhas, Function(l) l.StartsWith("96971" & vbTab & "96972" & vbTab & "TESTE INSUMO PAF" & vbTab & "0,2500"))
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (96971, 96972); DELETE FROM [Composições] WHERE [Código Composto] = 96971")
        End Try
    End Sub

    ' A component kept in two stores under different names: the store's composition lists it once,
    ' with the store's own row
    <Fact>
    Public Sub ComposicaoComInsumoDeOutraLoja()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (96973, 96974); DELETE FROM [Composições] WHERE [Código Composto] = 96973; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Produto Composto], [Processado]) VALUES (96973, 1, 'TESTE COMPOSTO LOJAS', 'UN', 1, 0), (96974, 1, 'TESTE INSUMO LOJA 1', 'KG', 0, 0), (96974, 2, 'TESTE INSUMO LOJA 2', 'KG', 0, 0); " &
                          "INSERT INTO [Composições] ([LOJA], [Código Composto], [Código Composição], [Quantidade]) VALUES (1, 96973, 96974, 0.5)")
        File.Delete("C:/Ms/SelleRioNet/TabComposto.txt")
        Try
            Using relatorio As New ProcPAF.FRM_RelatorioComposicoesPAF With {.ComVND = True}
                Assert.Empty(Ambiente.FechandoMensagens(Sub()
                                                             Assert.True(relatorio.FrmCarrega())
                                                             relatorio.FrmTexto()
                                                         End Sub))
            End Using
            Dim linhas = File.ReadAllLines("C:/Ms/SelleRioNet/TabComposto.txt").Where(Function(l) l.StartsWith("96973" & vbTab)).ToList()
            Assert.Single(linhas)
            Assert.StartsWith("96973" & vbTab & "96974" & vbTab & "TESTE INSUMO LOJA 1" & vbTab, linhas(0))
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (96973, 96974); DELETE FROM [Composições] WHERE [Código Composto] = 96973")
        End Try
    End Sub

    ' The product list (FuncoesAuxiliares.TelaCardapio) searched by name: only the store's products
    ' whose name holds the typed text
    <Fact>
    Public Sub ProdutoProcuradoPeloNome()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (96981, 96982); " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Não exibir no cardápio]) VALUES (96981, 1, 'TESTE BUSCA PAF', 'GRUPO PAF', 'SUBGRUPO PAF', 0), (96982, 1, 'TESTE OUTRO PAF', 'GRUPO PAF', 'SUBGRUPO PAF', 0)")
        Try
            Using lista As New ProcPAF.FRM_Lista_Produtos With {.IndiceBusca = 1, .TipoBusca = "Cardápio", .ProdutosInsumos = False}
                Dim membros As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
                Dim campo = Function(nome As String) lista.GetType().GetProperty(nome, membros).GetValue(lista)
                Dim mensagens = Ambiente.FechandoMensagens(Sub()
                                                               lista.Show()
                                                               campo("cbTipoBusca").SelectedIndex = 1
                                                               campo("txtBuscaRapida").Text = "BUSCA PAF"
                                                               lista.GetType().GetMethod("PesquisaFiltraGrade", membros).Invoke(lista, {False, False, False})
                                                           End Sub)
                Dim grade = campo("GridView1")
                Assert.True(1 = grade.RowCount, String.Join(" / ", mensagens))
                Assert.Equal("96981", CStr(grade.GetRowCellValue(0, "Código Produto")))
            End Using
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (96981, 96982)")
        End Try
    End Sub

    ' The PAF-ECF identification is composed and sent to the ECF as a management report,
    ' whose first step compares the ECF's serial with the licence record: without one (none ships)
    ' it is refused there with the library's message and none of its lines reaches the printer
    <Fact>
    Public Sub IdentificacaoDoPafParaNaLicencaDoEcf()
        Dim ok As Boolean = True
        Dim impresso = Function() If(File.Exists("BemaFI32.txt"), File.ReadAllText("BemaFI32.txt"), "")
        Dim antes = impresso().Length
        Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = New ProcPAF.claProcessosPAF().ImprimeIdentificaPAF(Config.ConexaoDados, "BEMATECH MP4200", "SP", False, "BE091010100011234567", Config.ConexaoDados, Now.ToString("dd/MM/yyyy"), "1", "1", "1", "0123456789ABCDEF0123456789ABCDEF"))
        Assert.False(ok)
        Assert.Contains(mensagens, Function(m) m.Contains("Arquivo de licença não encontrado"))
        Assert.DoesNotContain(impresso().Substring(antes).Split(ChrW(10)), Function(l) l.StartsWith("Gerencial|"))
    End Sub

    ' The product-reclassification NF-e, as the till's opening and Z reduction run it when
    ' the closing settings ask for it (GeraNFeReclassProd): for the store's last movement day before
    ' today (a store of the test's own, 695, whose composed product was sold on the ECF yesterday),
    ' an entry note of its ingredient (CFOP 1926) and an exit note of the composed product (CFOP
    ' 5926), from the store to itself, in the outgoing folder with its next two numbers, and the day
    ' of the last note stored
    <Fact>
    Public Sub NotasDeReclassificacaoDosInsumos()
        Dim ontem As String = Today.AddDays(-1).ToString("yyyy-MM-dd")
        Dim limpa As String = "DELETE FROM [Lojas] WHERE [Código Loja] = 695; DELETE FROM [Estoque] WHERE [Código Produto] IN (69501, 69502); DELETE FROM [Composições] WHERE [Código Composto] = 69501; " &
                              "DELETE FROM [ECF Log] WHERE [Nº Loja] = 695; DELETE FROM [ECF Item Log] WHERE [Nº Loja] = 695; "
        Ambiente.Consulta(limpa &
                          "INSERT INTO [Lojas] ([Código Loja], [NOME LOJA], [Razão Social], [Estado], [Cidade], [CNPJ], [SERIE], [Num_NFe_Atual], [Endereço], [Número], [Bairro], [CEP], [DDD], [Telefone], [Inscrição Estadual]) " &
                          "VALUES (695, 'LOJA 695', 'LOJA 695', 'SP', 'SAO PAULO', '69.500.000/0001-95', '1', '10', 'RUA AUGUSTA', 695, 'CONSOLACAO', '01305-000', '11', '3333-4444', '111.222.333.444'); " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Produto Composto], [Preço Compra], [Preço Venda], [Imposto], [Tributo], [COD_NCM]) VALUES " &
                          "(69501, 695, 'TESTE COMPOSTO RECLASS', 'UN', 1, 0, 30, 18, 'T', '21069090'), (69502, 695, 'TESTE INSUMO RECLASS', 'KG', 0, 12, 0, 18, 'T', '04061010'); " &
                          "INSERT INTO [Composições] ([LOJA], [Código Composto], [Código Composição], [Quantidade]) VALUES (695, 69501, 69502, 0.25); " &
                          "INSERT INTO [ECF Log] ([Nº Loja], [DATA MOVIMENTO], [coo], [CCF], [Nº Serie ECF], [Cancelado]) VALUES (695, '" & ontem & "', 6951, 6951, 'TESTE695', 'N'); " &
                          "INSERT INTO [ECF Item Log] ([Nº Loja], [Data Movimento], [COO], [CCF], [Nº Serie ECF], [Código Item], [Quantidade], [Cancelado]) VALUES (695, '" & ontem & "', 6951, 6951, 'TESTE695', 69501, 2, 'N'); " &
                          "UPDATE [Configurações Fechamento Caixa] SET [GeraNFeReclassProd] = '1', [DataNFeInsumo] = NULL; UPDATE [NFe] SET [VersaoLayout] = '4.00'")
        Directory.CreateDirectory("C:/Ms/SelleRioNet/NF-e/Enviar")
        For Each anterior In Directory.GetFiles("C:/Ms/SelleRioNet/NF-e/Enviar", "35????69500000000195*.xml")
            File.Delete(anterior)
        Next
        Dim loja As String = ClasseFuncoesGerais.ConfigLoja
        Dim cnpj As String = Config.ConfigCNPJ
        Try
            Dim cls As New ClasseFuncoesGerais
            Assert.True(cls.ConfiguracaoMrCHEF(True, False))
            Assert.True(Config.Config_Caixa_Gera_NFe_Reclassificacao_Prod)
            ClasseFuncoesGerais.ConfigLoja = "695"
            Config.ConfigCNPJ = "69.500.000/0001-95" ' the store's, as a passed licence check leaves it
            Dim ok As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = New ProcPAF.claProcessosPAF With {.ComCLS = cls}.GeraNfeReclassificacaoProd())
            Assert.True(ok, String.Join(" / ", mensagens))
            Dim ns As New Xml.XmlNamespaceManager(New Xml.NameTable)
            ns.AddNamespace("n", "http://www.portalfiscal.inf.br/nfe")
            Dim nota = Function(numero As Integer)
                           Dim xml As New Xml.XmlDocument
                           xml.Load(Directory.GetFiles("C:/Ms/SelleRioNet/NF-e/Enviar", "35????69500000000195550010000000" & numero & "*.xml").Single())
                           Return xml
                       End Function
            Dim entrada = nota(11), saida = nota(12)
            Assert.Equal("0", entrada.SelectSingleNode("//n:ide/n:tpNF", ns).InnerText)
            Assert.Equal("69500000000195", entrada.SelectSingleNode("//n:dest/n:CNPJ", ns).InnerText)
            Assert.Equal("69502", entrada.SelectSingleNode("//n:det/n:prod/n:cProd", ns).InnerText)
            Assert.Equal("1926", entrada.SelectSingleNode("//n:det/n:prod/n:CFOP", ns).InnerText)
            Assert.Equal(0.5D, CDec(Val(entrada.SelectSingleNode("//n:det/n:prod/n:qCom", ns).InnerText)))
            Assert.Equal("1", saida.SelectSingleNode("//n:ide/n:tpNF", ns).InnerText)
            Assert.Equal("69501", saida.SelectSingleNode("//n:det/n:prod/n:cProd", ns).InnerText)
            Assert.Equal("5926", saida.SelectSingleNode("//n:det/n:prod/n:CFOP", ns).InnerText)
            Assert.Equal(Today, CDate(Ambiente.Consulta("SELECT [DataNFeInsumo] FROM [Configurações Fechamento Caixa]").Rows(0)(0)).Date)
        Finally
            ClasseFuncoesGerais.ConfigLoja = loja
            Config.ConfigCNPJ = cnpj
            Config.Config_Caixa_Gera_NFe_Reclassificacao_Prod = False
            Ambiente.Consulta(limpa & "UPDATE [Configurações Fechamento Caixa] SET [GeraNFeReclassProd] = NULL, [DataNFeInsumo] = NULL; UPDATE [NFe] SET [VersaoLayout] = NULL")
        End Try
    End Sub

    ' The same notes from a sale the till logged locally ([ECF Log Local]), of an ingredient bought
    ' by the box of 6 at 12.00: the entry note prices it by the unit, 2.00
    <Fact>
    Public Sub NotaDeEntradaDosInsumosDoLogLocalPeloPrecoUnitario()
        Dim ontem As String = Today.AddDays(-1).ToString("yyyy-MM-dd")
        Dim limpa As String = "DELETE FROM [Lojas] WHERE [Código Loja] = 695; DELETE FROM [Estoque] WHERE [Código Produto] IN (69501, 69502); DELETE FROM [Composições] WHERE [Código Composto] = 69501; " &
                              "DELETE FROM [ECF Log Local] WHERE [Nº Loja] = 695; DELETE FROM [ECF Item Log Local] WHERE [Nº Loja] = 695; "
        Ambiente.Consulta(limpa &
                          "INSERT INTO [Lojas] ([Código Loja], [NOME LOJA], [Razão Social], [Estado], [Cidade], [CNPJ], [SERIE], [Num_NFe_Atual], [Endereço], [Número], [Bairro], [CEP], [DDD], [Telefone], [Inscrição Estadual]) " &
                          "VALUES (695, 'LOJA 695', 'LOJA 695', 'SP', 'SAO PAULO', '69.500.000/0001-95', '1', '10', 'RUA AUGUSTA', 695, 'CONSOLACAO', '01305-000', '11', '3333-4444', '111.222.333.444'); " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Produto Composto], [Preço Compra], [Dividido por], [Preço Venda], [Imposto], [Tributo], [COD_NCM]) VALUES " &
                          "(69501, 695, 'TESTE COMPOSTO RECLASS', 'UN', 1, 0, NULL, 30, 18, 'T', '21069090'), (69502, 695, 'TESTE INSUMO RECLASS', 'UN', 0, 12, 6, 0, 18, 'T', '04061010'); " &
                          "INSERT INTO [Composições] ([LOJA], [Código Composto], [Código Composição], [Quantidade]) VALUES (695, 69501, 69502, 1); " &
                          "INSERT INTO [ECF Log Local] ([Nº Loja], [DATA MOVIMENTO], [coo], [CCF], [Nº Serie ECF], [Cancelado]) VALUES (695, '" & ontem & "', 6951, 6951, 'TESTE695', 'N'); " &
                          "INSERT INTO [ECF Item Log Local] ([Nº Loja], [Data Movimento], [COO], [CCF], [Nº Serie ECF], [Código Item], [Quantidade], [Cancelado]) VALUES (695, '" & ontem & "', 6951, 6951, 'TESTE695', 69501, 2, 'N'); " &
                          "UPDATE [Configurações Fechamento Caixa] SET [GeraNFeReclassProd] = '1', [DataNFeInsumo] = NULL; UPDATE [NFe] SET [VersaoLayout] = '4.00'")
        Directory.CreateDirectory("C:/Ms/SelleRioNet/NF-e/Enviar")
        For Each anterior In Directory.GetFiles("C:/Ms/SelleRioNet/NF-e/Enviar", "35????69500000000195*.xml")
            File.Delete(anterior)
        Next
        Dim loja As String = ClasseFuncoesGerais.ConfigLoja
        Dim cnpj As String = Config.ConfigCNPJ
        Try
            Dim cls As New ClasseFuncoesGerais
            Assert.True(cls.ConfiguracaoMrCHEF(True, False))
            ClasseFuncoesGerais.ConfigLoja = "695"
            Config.ConfigCNPJ = "69.500.000/0001-95" ' the store's, as a passed licence check leaves it
            Dim ok As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() ok = New ProcPAF.claProcessosPAF With {.ComCLS = cls}.GeraNfeReclassificacaoProd())
            Assert.True(ok, String.Join(" / ", mensagens))
            Dim ns As New Xml.XmlNamespaceManager(New Xml.NameTable)
            ns.AddNamespace("n", "http://www.portalfiscal.inf.br/nfe")
            Dim entrada As New Xml.XmlDocument
            entrada.Load(Directory.GetFiles("C:/Ms/SelleRioNet/NF-e/Enviar", "35????6950000000019555001000000011*.xml").Single())
            Assert.Equal("69502", entrada.SelectSingleNode("//n:det/n:prod/n:cProd", ns).InnerText)
            Assert.Equal(2D, CDec(Val(entrada.SelectSingleNode("//n:det/n:prod/n:vUnCom", ns).InnerText)))
        Finally
            ClasseFuncoesGerais.ConfigLoja = loja
            Config.ConfigCNPJ = cnpj
            Config.Config_Caixa_Gera_NFe_Reclassificacao_Prod = False
            Ambiente.Consulta(limpa & "UPDATE [Configurações Fechamento Caixa] SET [GeraNFeReclassProd] = NULL, [DataNFeInsumo] = NULL; UPDATE [NFe] SET [VersaoLayout] = NULL")
        End Try
    End Sub

End Class
