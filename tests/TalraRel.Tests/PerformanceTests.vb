Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The card screen's performance test (function 008) at the till with NFC-e, on register
''' 56 and cards of its own, with products 1 to 5 of store 1 as the test asks for (sold by fractions),
''' the store's notes as NFCeBalcaoTests sets them and receiving allowed without the products'
''' slip ([Permitir Receber Sem Imprimir Produtos]), which the timer's run does not print.
''' </summary>
Public Class PerformanceTests
    Implements IDisposable

    Private Const Caixa As String = "56"
    Private Const Cartao As Integer = 99561
    Private Const CodigoAmex As Integer = 956

    Private ReadOnly senha As Object
    Private ReadOnly permitir As Object

    ' the store, its notes and the fiscal data a note carries, as NFCeBalcaoTests sets them
    Private ReadOnly balcao As New NFCeBalcaoTests()

    Public Sub New()
        senha = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        permitir = Ambiente.Consulta("SELECT [Permitir Receber Sem Imprimir Produtos] FROM [Configurações Conta]").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("UPDATE [Configurações Conta] SET [Permitir Receber Sem Imprimir Produtos] = '1'")
        Limpa()
        For p = 1 To 5
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = " & p & " AND [Loja] = 1; INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional], [COD_NCM], [CFOP_Venda], [CST_CSOSN_Venda], [CST_PIS], [CST_COFINS], [PIS], [COFINS], [PIS_Tipo_Calculo], [COFINS_TIPO_CALCULO], [PIS_valor], [COFINS_VALOR], [PER_REDUCAO_BC_ICMS], [TIPO_ITEM]) " &
                              "VALUES (" & p & ", 'TESTE PERFORMANCE " & p & "', " & p * 2 & ", 1, 18, 'T', 0, 0, 100, 0, 0, 0, 0, 0, 0, 1, 'UN', 0, 0, 'TESTE SUB56', 0, 0, '21069090', '5102', '000', '01', '01', 1.65, 7.6, 'PERCENTUAL', 'PERCENTUAL', 0, 0, 0, '00')")
        Next
        ' the store's AMEX card, which the test's card payments name
        Ambiente.Consulta("INSERT INTO [Cartões Crédito] ([Código Cartão], [Nome Cartão], [Loja], [Tipo Cartão], [No Dias], [Desconto], [Fechar Data Caixa]) VALUES (" & CodigoAmex & ", 'AMEX', 1, 'DÉBITO', 1, 0, 0)")
        ' the service product (999) the card screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE PERFORMANCE SERVICO', 10, 1, 'F', 'UN')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Nome Produto] LIKE 'TESTE PERFORMANCE%'")
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & Valor(senha) & " WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("UPDATE [Configurações Conta] SET [Permitir Receber Sem Imprimir Produtos] = " & Valor(permitir))
        balcao.Dispose()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [MESA] BETWEEN " & Cartao & " AND " & Cartao + 20 & "; " &
                          "DELETE FROM [Contas Fechadas] WHERE [Mesa] BETWEEN " & Cartao & " AND " & Cartao + 20 & "; " &
                          "DELETE FROM [Caixa] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Cartões Crédito] WHERE [Código Cartão] = " & CodigoAmex & "; " &
                          "DELETE FROM [Produto] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [ECF Log Local] WHERE [nº caixa] = '" & Caixa & "'; DELETE FROM [ECF Item Log Local] WHERE [Nº Caixa] = " & Caixa)
    End Sub

    ' Function 008: the performance test, from the card screen's function 008 with the operator's
    ' password, the first card and products 1 to 5 asked for: its timer sells the five products on
    ' card 99561, closes the account and its payment screen pays it at random in cash or by the AMEX
    ' card, its note authorised, then the same on 99562; Esc ends it. Both sales were received in
    ' the register with their products, and the cards' accounts are closed
    <Fact>
    Public Sub TestePerformanceVendeERecebeOsCartoes()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Cartão"
        Dim certificado = "LOJA PERFORMANCE " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        CertificadoDeTeste.PoeNaLoja(certificado)
        Ambiente.Consulta("UPDATE [Lojas] SET [NOMECERTIFICADO] = 'CN=" & certificado & "' WHERE [Código Loja] = 1")
        Dim limite = Date.Now.AddSeconds(45)
        ' the password (operator 1), the first card (the runtime's InputBox) and, past the limit, a
        ' payment that did not finish (it closes through its Fim only)
        Dim telas As New Timer With {.Interval = 200}
        AddHandler telas.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of FRM_Senha)().Where(Function(x) x.Visible).ToList()
                                       For Each digitado In {"1", "4321"}
                                           Tela.Digita(f, digitado)
                                       Next
                                   Next
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType() Is GetType(Form) AndAlso x.Visible).ToList()
                                       f.Controls.OfType(Of TextBox)().Single().Text = CStr(Cartao)
                                       f.Controls.OfType(Of Button)().Single(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                                   Next
                                   For Each f In Application.OpenForms.OfType(Of FRM_Pagamento)().Where(Function(x) x.Visible AndAlso Date.Now > limite).ToList()
                                       f.GetType().GetField("AllowClose", Flags).SetValue(f, True)
                                       f.Close()
                                   Next
                               End Sub
        Tela.Respostas("Lançar produtos também") = 0
        Dim mensagens As List(Of String)
        Try
            Using New FiscalManager.FiscalManager("C:/NFCE/NEW", "http://localhost:9010/", New Sefaz.NotasSefaz("Sefaz"))
                mensagens = Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
                    Sub(t)
                        Try
                            ' the screen is shown while its load still runs: wait for the card prompt
                            Dim ate = Date.Now.AddSeconds(20)
                            While CType(Membro(t, "lblOperacoes"), Control).Text <> "Cartão" AndAlso Date.Now < ate
                                Application.DoEvents()
                                Threading.Thread.Sleep(50)
                            End While
                            ' the screen's load reads the licence record again: its till, as a passed check holds it
                            Config.CaixaNumero = Caixa
                            telas.Start()
                            CType(Membro(t, "txtInputDado"), Control).Text = "008"
                            t.GetType().GetMethod("AnalisaFuncao", Flags).Invoke(t, Nothing)
                            While Ambiente.Consulta("SELECT 1 FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa).Rows.Count < 2 AndAlso Date.Now < limite.AddSeconds(5)
                                Application.DoEvents()
                                Threading.Thread.Sleep(50)
                            End While
                            t.GetType().GetMethod("AnalisaEsc", Flags).Invoke(t, Nothing)
                        Finally
                            telas.Dispose()
                            t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                        End Try
                    End Sub)
            End Using
        Finally
            CertificadoDeTeste.Remove("CN=" & certificado)
        End Try
        Dim diag = String.Join(" / ", mensagens)
        Dim recebidos = Ambiente.Consulta("SELECT [Tipo Pagamento], [Valor Total] FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa)
        Assert.True(recebidos.Rows.Count >= 2, diag)
        Assert.All(recebidos.Rows.Cast(Of DataRow)(), Sub(r) Assert.True(CDec(r("Valor Total")) > 0 AndAlso {"DINHEIRO", "AMEX"}.Contains(CStr(r("Tipo Pagamento")))))
        Assert.True(CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Produto] WHERE [Nº Caixa] = " & Caixa & " AND [Código Produto] BETWEEN 1 AND 5").Rows(0)(0)) >= 10, diag)
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [MESA] IN (" & Cartao & ", " & Cartao + 1 & ")").Rows.Count)
        Assert.Contains(mensagens, Function(m) m.StartsWith("Total de testes: "))
    End Sub

End Class
