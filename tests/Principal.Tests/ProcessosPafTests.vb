Imports System.IO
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

    ' J-069-1: the stock table as a file: its E1 header with the store's CNPJ, an E2 line for the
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

    ' J-069-7: the production-index report of the store (a composed product with its component and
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

    ' J-069-3: the PAF-ECF identification is composed and sent to the ECF as a management report,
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

End Class
