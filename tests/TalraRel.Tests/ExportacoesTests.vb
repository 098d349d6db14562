Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Manutenção ▸ Exportação ▸ Digitot and Microsiga, behind the licence check: the
''' period is typed on the period screen the menu item opens, the question answered Yes, and the
''' files the export writes for the seeded sales of that period are read back.
''' </summary>
Public Class ExportacoesTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        ' a product the flow meter M7 measures, and one it does not, each sold on two days
        Ambiente.Consulta("INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto], [Preço Venda], [Integracao Digitot], [Medidor Fluxo Digitot], [Código Referência]) VALUES " &
                          "(1, 99151101, 'TESTE J151 CHOPP', 12.5, '1', 'M7', '7891510'), (1, 99151102, 'TESTE J151 PORCAO', 30, '0', NULL, '7891511')")
        For Each dia In {"2019-03-04", "2019-03-05"}
            Ambiente.Consulta("INSERT INTO [Produto] ([Loja], [Código Produto], [Nome Produto], [Nº Cupom], [Data Caixa], [Data Operação], [Data/Hora Venda], [Preço], [Quantidade], [Garçom], [Nº Caixa], [Período], [Composição]) VALUES " &
                              "(1, 99151101, 'TESTE J151 CHOPP', 151, '" & dia & "', '" & dia & "', '" & dia & " 20:15:00', 12.5, 2, 7, 1, '1', 0), " &
                              "(1, 99151102, 'TESTE J151 PORCAO', 151, '" & dia & "', '" & dia & "', '" & dia & " 20:15:00', 30, 1, 7, 1, '1', 0)")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Código Produto] IN (99151101, 99151102)")
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (99151101, 99151102, 99151103)")
        Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Loja] = 151 AND [Código Funcionário] = 99151104")
        Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Loja] = 151 AND [Código Funcionário] = 99151104")
    End Sub

    ''' <summary>The menu item's job, with the period typed on its period screen as the user does.</summary>
    Private Shared Function Exporta(ByVal menu As Action) As List(Of String)
        Return Tela.Abre(Of FRM_Periodo)(
            Sub() menu(),
            Sub(t)
                CType(Tela.Membro(t, "txtData1"), Control).Text = "04/03/2019"
                CType(Tela.Membro(t, "txtData2"), Control).Text = "05/03/2019"
                Cadastros2Tests.Tecla(t, "txtData2_KeyDown", "txtData2", Keys.Enter)
            End Sub)
    End Function

    ' Digitot: the menu of the metered products, and one file a day of what each meter's
    ' products sold (the quantity and value, and what each makes at the menu price)
    <Fact>
    Public Sub DigitotGravaCardapioEArquivoDoDia()
        Dim pasta = Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/Dados/Integracao/Digitot")
        If Directory.Exists(pasta) Then Directory.Delete(pasta, True)
        Dim mensagens = Exporta(Sub() FuncoesDados.frmDigitot())
        Assert.Equal("Arquivo de exportação gerado com sucesso !", mensagens.Last())
        Dim cardapio = File.ReadAllText(Path.Combine(pasta, "Menuitem.txt"))
        Assert.Contains("99151101;TESTE J151 CHOPP;12.50" & vbCrLf, cardapio)
        Assert.DoesNotContain("99151102", cardapio)
        For Each dia In {"20190304.txt", "20190305.txt"}
            Assert.Equal({"M7;99151101;TESTE J151 CHOPP;2;25.00;2;25.00"}, File.ReadAllLines(Path.Combine(pasta, dia)).Where(Function(l) l <> ""))
        Next
    End Sub

    ' Microsiga (model 1): one fixed-width line per sale of the period (its waiter's code
    ' among them), in a file named after the period's first day
    <Fact>
    Public Sub MicrosigaGravaVendasDoPeriodo()
        Dim arquivo = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Dados/Integracao/Microsiga/Vendas040319Cx000No0000Per00.txt")
        If File.Exists(arquivo) Then File.Delete(arquivo)
        Dim mensagens = Exporta(Sub() FuncoesDados.frmMicrosiga())
        ' the question and the result only: no field too long for its width (the waiter's code)
        Assert.Equal(2, mensagens.Count)
        Assert.Equal("Arquivo de exportação gerado com sucesso !", mensagens.Last())
        Dim linhas = File.ReadAllLines(arquivo).Where(Function(l) l <> "").ToArray()
        Assert.Equal(4, linhas.Length)
        Assert.All(linhas, Sub(l) Assert.Equal(337, l.Length))
        Assert.StartsWith("0015104/03/201999151101       TESTE J151 CHOPP", linhas(0))
        Assert.Contains("12.50         000002.000", linhas(0))
        Assert.StartsWith("0015105/03/201999151102       TESTE J151 PORCAO", linhas(3))
    End Sub

    ' Exporta Cadastro de Produtos, copy through the web service: with the service not answering,
    ' the store's products stay as they were
    <Fact>
    Public Sub ProdutosWSSemRespostaMantemProdutosDaLoja()
        Ambiente.Consulta("INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto]) VALUES (151, 99151103, 'TESTE J151 LOJA 151')")
        Dim copiou As Boolean = True
        Tela.Abre(Of FRM_Exporta_Cadastro_Produtos)(
            Sub() FuncoesDados.TelaExportaProduto(),
            Sub(t)
                copiou = CBool(GetType(FRM_Exporta_Cadastro_Produtos).GetMethod("CopiaProdutosWS", Tela.Flags).Invoke(t, {"151"}))
                Tela.Clica(t, "btnFim")
            End Sub)
        Assert.False(copiou)
        Assert.Equal(1, CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Estoque] WHERE [Loja] = 151 AND [Código Produto] = 99151103").Rows(0)(0)))
    End Sub

    ' Exporta Cadastro de Funcionários, copy through the web service: with the service not
    ' answering, the store's employees and their accesses stay as they were
    <Fact>
    Public Sub FuncionariosWSSemRespostaMantemFuncionariosDaLoja()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Loja], [Código Funcionário], [Nome Funcionário]) VALUES (151, 99151104, 'TESTE J151 GARCOM')")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Loja], [Código Funcionário], [Tela]) VALUES (151, 99151104, 'TESTE J151')")
        Dim copiou As New List(Of Boolean)
        Tela.Abre(Of FRM_Exporta_Cadastro_Funcionario)(
            Sub() FuncoesDados.TelaExportaFuncionario(),
            Sub(t)
                For Each copia In {"CopiaFuncionariosWS", "CopiaFuncionariosAcessosWS"}
                    copiou.Add(CBool(GetType(FRM_Exporta_Cadastro_Funcionario).GetMethod(copia, Tela.Flags).Invoke(t, {"151"})))
                Next
                Tela.Clica(t, "btnFim")
            End Sub)
        Assert.Equal({False, False}, copiou.ToArray())
        Assert.Equal(1, CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Funcionários] WHERE [Loja] = 151 AND [Código Funcionário] = 99151104").Rows(0)(0)))
        Assert.Equal(1, CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Funcionários Acesso] WHERE [Loja] = 151 AND [Código Funcionário] = 99151104").Rows(0)(0)))
    End Sub

End Class
