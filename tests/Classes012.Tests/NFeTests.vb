Imports System.IO
Imports System.Security.Cryptography.Xml
Imports System.Xml
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class NFeTests

    Private Shared Function Itens() As DataSet
        Dim tabela As New DataTable
        For Each coluna As String In {"Código Produto", "Nome Produto", "Preço", "Imposto", "Tributo", "Quantidade", "Unidade", "Cobrar Serviço",
                                      "ValorTributosFederais", "ValorTributosEstaduais", "ValorTributosMunicipais", "Fonte", "Chave", "COD_NCM", "CFOP", "CST", "CSOSN",
                                      "BC_ICMSST_Entrada", "Valor_ICMSST_Entrada", "PER_REDUCAO_BC_ICMS", "PIS_valor", "PIS", "PIS_Tipo_Calculo", "CST_PIS",
                                      "CST_COFINS", "COFINS_TIPO_CALCULO", "COFINS_VALOR", "COFINS", "valorDesconto", "descontoSocioTorcedor"}
            tabela.Columns.Add(coluna, GetType(Object))
        Next
        ' a taxed pizza (CST 00 at 18%) and a soda under tax substitution (CST 60), PIS/COFINS by rate
        tabela.Rows.Add(601, "PIZZA MUSSARELA", 25D, 18D, "T", 2D, "UN", True, 1.5D, 2D, 0D, "IBPT", "A1", "19059090", "5102", "000", False,
                        0D, 0D, 0D, 0D, 1.65D, "PERCENTUAL", "01", "01", "PERCENTUAL", 0D, 7.6D, 0D, 0D)
        tabela.Rows.Add(602, "REFRIGERANTE LATA", 5.5D, 18D, "F", 3D, "UN", True, 0.5D, 1D, 0D, "IBPT", "A1", "22021000", "5405", "060", False,
                        0D, 0D, 0D, 0D, 1.65D, "PERCENTUAL", "01", "01", "PERCENTUAL", 0D, 7.6D, 0D, 0D)
        Dim ds As New DataSet
        ds.Tables.Add(tabela)
        Return ds
    End Function

    ' the NF-e settings, and the store with what an NF-e asks of it
    Private Shared Sub PreparaLoja(ByVal nomeCertificado As String)
        Ambiente.Consulta("UPDATE [NFe] SET [ImpressaoRetratoDanfe] = 'True', [Homologacao] = 'True', [VersaoEmissor] = '1.72', [VersaoLayout] = '4.00', [NaturezaOp] = 'VENDA', [AssinarXMLNFe] = 'True', [ApresentarTextoLeiOlhoNoImposto_NFe] = 'False', [Serie] = '918'; " &
                          "DELETE FROM [IBGE UF] WHERE [Sigla UF] = 'SP'; DELETE FROM [IBGE Municipio] WHERE [Codigo IBGE] = 3550308; " &
                          "INSERT INTO [IBGE UF] ([Codigo IBGE], [Sigla UF]) VALUES (35, 'SP'); INSERT INTO [IBGE Municipio] ([Codigo IBGE], [Municipio]) VALUES (3550308, 'SAO PAULO'); " &
                          "UPDATE [Lojas] SET [CNPJ] = '12.345.678/0001-95', " & ' the schema's store 1 (SP, SAO PAULO) with what an NF-e asks of it
                          "[Endereço] = 'RUA AUGUSTA', [Número] = 100, [Bairro] = 'CONSOLACAO', [CEP] = '01305-000', [DDD] = '11', [Telefone] = '3333-4444', [Inscrição Estadual] = '111.222.333.444', " &
                          "[SERIE] = '1', [NOMECERTIFICADO] = '" & nomeCertificado & "', [Num_NFe_Atual] = '41' WHERE [Código Loja] = 1")
        ClasseFuncoesGerais.ConfigLoja = "1"
        Config.ConfigEstado = "SP" ' the store's state, as a passed licence check leaves it
    End Sub

    Private Shared Sub RestauraLoja()
        ' the seeded settings row again: its flags at the bit columns' default 0, as the program reads them (a NULL flag stops the next NF-e)
        Ambiente.Consulta("UPDATE [NFe] SET [ImpressaoRetratoDanfe] = 0, [Homologacao] = 0, [VersaoEmissor] = NULL, [VersaoLayout] = NULL, [NaturezaOp] = NULL, [AssinarXMLNFe] = 0, [ApresentarTextoLeiOlhoNoImposto_NFe] = 0, [Serie] = NULL; DELETE FROM [IBGE UF] WHERE [Sigla UF] = 'SP'; DELETE FROM [IBGE Municipio] WHERE [Codigo IBGE] = 3550308; " &
                          "INSERT INTO [IBGE UF] ([Codigo IBGE], [Sigla UF], [NOME UF]) VALUES (35, 'SP', 'SÃO PAULO'); " & ' the schema's seeded state again (the registers' state combos list it)
                          "UPDATE [Lojas] SET [CNPJ] = NULL, [Endereço] = NULL, [Número] = NULL, [Bairro] = NULL, " &
                          "[CEP] = NULL, [DDD] = NULL, [Telefone] = NULL, [Inscrição Estadual] = NULL, [SERIE] = NULL, [NOMECERTIFICADO] = NULL, [Num_NFe_Atual] = NULL WHERE [Código Loja] = 1")
    End Sub

    <Fact>
    Public Sub NFeMontadaAssinadaESalvaParaEnvio()
        Ambiente.Prepara()
        Dim nomeCertificado As String = "CN=RESTAURANTE NFE " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        CertificadoDeTeste.PoeNaLoja(nomeCertificado.Substring(3))
        Try
            PreparaLoja(nomeCertificado)
            Dim cls As New ClasseFuncoesGerais
            Dim chave As String = ""
            Dim emitiu As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() emitiu = cls.EmiteNFe("0", Config.ConexaoDados, "0", "1", "66,50", "JURIDICA", "CLIENTE EXEMPLO LTDA", "98.765.432/0001-10",
                                                                                   "AVENIDA PAULISTA", "1000", "", "BELA VISTA", "01310-100", "SAO PAULO", "11", "5555-6666", "SP", "ISENTO",
                                                                                   Itens(), chave, "cliente@example.com", "", "1", False, "", "1"))
            Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
            Assert.True(emitiu)
            Assert.Equal("42", cls.Retorno1) ' the store's next number

            ' key: UF, year/month, CNPJ, model 55, series, number, emission type, code, check digit (mod 11)
            Assert.Matches("^35\d{4}12345678000195550010000000421\d{9}$", chave)
            Dim soma As Integer = 0
            For i As Integer = 0 To 42
                soma += CInt(chave(42 - i).ToString()) * (2 + i Mod 8)
            Next
            Assert.Equal(If(soma Mod 11 < 2, 0, 11 - soma Mod 11), CInt(chave(43).ToString()))

            Dim xml As New XmlDocument With {.PreserveWhitespace = True}
            xml.Load("C:/Ms/SelleRioNet/NF-e/Enviar/" & chave & ".xml")
            Dim ns As New XmlNamespaceManager(xml.NameTable)
            ns.AddNamespace("n", "http://www.portalfiscal.inf.br/nfe")
            ns.AddNamespace("d", SignedXml.XmlDsigNamespaceUrl)
            Assert.Equal("NFe" & chave, xml.SelectSingleNode("//n:infNFe/@Id", ns).Value)
            Assert.Equal(chave.Substring(43), xml.SelectSingleNode("//n:ide/n:cDV", ns).InnerText)
            Dim itensNota As XmlNodeList = xml.SelectNodes("//n:det", ns)
            Assert.Equal(2, itensNota.Count)
            Assert.Equal("PIZZA MUSSARELA", itensNota(0).SelectSingleNode("n:prod/n:xProd", ns).InnerText)
            Assert.Equal("50.00", itensNota(0).SelectSingleNode("n:prod/n:vProd", ns).InnerText)
            Assert.Equal("9.00", itensNota(0).SelectSingleNode("n:imposto/n:ICMS/n:ICMS00/n:vICMS", ns).InnerText)
            Assert.Equal("16.50", itensNota(1).SelectSingleNode("n:prod/n:vProd", ns).InnerText)
            Assert.Equal("60", itensNota(1).SelectSingleNode("n:imposto/n:ICMS/n:ICMS60/n:CST", ns).InnerText)
            Assert.Equal("66.50", xml.SelectSingleNode("//n:ICMSTot/n:vProd", ns).InnerText)
            Assert.Equal("9.00", xml.SelectSingleNode("//n:ICMSTot/n:vICMS", ns).InnerText)
            Assert.Equal("66.50", xml.SelectSingleNode("//n:ICMSTot/n:vNF", ns).InnerText)
            Assert.Equal("5.00", xml.SelectSingleNode("//n:ICMSTot/n:vTotTrib", ns).InnerText)

            ' signed with the store's certificate, and the signature holds
            Dim assinatura As New SignedXml(xml)
            assinatura.LoadXml(CType(xml.SelectSingleNode("//d:Signature", ns), XmlElement))
            Assert.True(assinatura.CheckSignature())
            Assert.Equal(nomeCertificado, New Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(xml.SelectSingleNode("//d:X509Certificate", ns).InnerText)).Subject)
        Finally
            RestauraLoja()
            CertificadoDeTeste.Remove(nomeCertificado)
        End Try
    End Sub

    ' a sale with a service fee in PED mode: the fee is an item of its own, the fee product 999, with
    ' its own tax estimates (none) and no source or key
    <Fact>
    Public Sub TaxaDeServicoComoItemComSeusTributos()
        Ambiente.Prepara()
        Dim nomeCertificado As String = "CN=RESTAURANTE NFE " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        CertificadoDeTeste.PoeNaLoja(nomeCertificado.Substring(3))
        Dim modo As ModoSistema = Config.msMODO_SISTEMA
        Try
            PreparaLoja(nomeCertificado)
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 999; " &
                              "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Produto], [Preço Venda], [Unidade], [Tributo], [Imposto], [COD_NCM], [CFOP], [CST_CSOSN_Venda], [CSOSN], " &
                              "[PIS], [PIS_valor], [PIS_Tipo_Calculo], [CST_PIS], [CST_COFINS], [COFINS_TIPO_CALCULO], [COFINS], [COFINS_VALOR]) " &
                              "VALUES (999, 1, 'TAXA DE SERVICO', 'TAXA DE SERVICO', 1, 'UN', 'F', 0, 0, '5405', '060', 0, 1.65, 0, 'PERCENTUAL', '01', '01', 'PERCENTUAL', 7.6, 0)")
            Config.msMODO_SISTEMA = ModoSistema.PED
            Dim cls As New ClasseFuncoesGerais
            Dim chave As String = ""
            Dim emitiu As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() emitiu = cls.EmiteNFe("0", Config.ConexaoDados, "6,65", "1", "73,15", "JURIDICA", "CLIENTE EXEMPLO LTDA", "98.765.432/0001-10",
                                                                                   "AVENIDA PAULISTA", "1000", "", "BELA VISTA", "01310-100", "SAO PAULO", "11", "5555-6666", "SP", "ISENTO",
                                                                                   Itens(), chave, "cliente@example.com", "", "1", False, "", "1"))
            Assert.True(mensagens.Count = 0, String.Join(";", mensagens))
            Assert.True(emitiu)
            Dim xml As New XmlDocument
            xml.Load("C:/Ms/SelleRioNet/NF-e/Enviar/" & chave & ".xml")
            Dim ns As New XmlNamespaceManager(xml.NameTable)
            ns.AddNamespace("n", "http://www.portalfiscal.inf.br/nfe")
            Assert.Equal("TAXA DE SERVICO", xml.SelectNodes("//n:det", ns)(2).SelectSingleNode("n:prod/n:xProd", ns).InnerText)
            Assert.Equal("5.00", xml.SelectSingleNode("//n:ICMSTot/n:vTotTrib", ns).InnerText) ' the two items' estimates alone
        Finally
            Config.msMODO_SISTEMA = modo
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = 999")
            RestauraLoja()
            CertificadoDeTeste.Remove(nomeCertificado)
        End Try
    End Sub

End Class
