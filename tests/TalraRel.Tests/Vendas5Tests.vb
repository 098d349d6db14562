Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Sales (J-054-48, J-054-76): the touch counter sale and the happy-hour bonus items of a table,
''' on products of store 1 the tests seed, behind the licence check of a till with NFC-e.
''' </summary>
Public Class Vendas5Tests
    Implements IDisposable

    Private Const Produto1 As Integer = 992851
    Private Const Produto2 As Integer = 992852
    Private Const Caixa As String = "57"

    Public Sub New()
        Tela.Retaguarda()
        ComCLS.FrmVenda = ""
        Limpa()
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional]) " &
                              "VALUES (" & p & ", 'TESTE VENDAS5 " & p & "', " & If(p = Produto1, "8", "3.5") & ", 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0, 'TESTE SUB57', 0, 0)")
        Next
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & "); " &
                          "DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.Licenca_NFCe = False
        Config.CaixaNumero = "1"
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        ComCLS.FrmVenda = Nothing
        ComCLS.UsandoECF = False
        ComCLS.UsandoTouch = False
        Tela.Fim()
    End Sub

    ' the till as a passed licence check with NFC-e starts it (mInicio "PDV"), on register 57
    ' opened today, with the operator's session on this terminal
    Private Shared Sub Pdv()
        Config.Licenca_NFCe = True
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "PDV"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        Licenca_TerminalServer = "0"
        Config.ConfigUsuarioCodigo = "1"
        Config.ConfigUsuarioNome = "ADMINISTRADOR"
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        Config.CaixaNumero = Caixa
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 50, 'ADMINISTRADOR', 1, " & Caixa & ", '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        Config.ConfigGuidUsuario = Guid.NewGuid().ToString()
        Ambiente.Consulta("DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Terminal], [Loja], [PED], [Data/Hora]) VALUES (1, '" & Config.ConfigGuidUsuario & "', " & Config.TerminalNumero & ", 1, 0, GETDATE())")
    End Sub

    ' J-054-48: the selector's "Balcão Touch" opens the touch screen; two product buttons pressed
    ' put both products on the counter sale of this terminal
    <Fact>
    Public Sub BalcaoTouchVendeProdutos()
        Pdv()
        ComCLS.FrmVenda = "Balcão Touch"
        ComCLS.UsandoTouch = True
        Dim itens As Integer = -1
        Dim mensagens = Tela.Abre(Of Frm_Balcao_Touch)(Sub() FuncoesDados.FrmVendaScreen(Nothing),
            Sub(t)
                Try
                    For Each p In {Produto1, Produto2}
                        Dim botao = CType(Membro(t, "btnProduto1"), Control)
                        botao.Tag = CStr(p)
                        t.GetType().GetMethod("btnProduto1_Click", Flags).Invoke(t, {botao, EventArgs.Empty})
                        Application.DoEvents()
                    Next
                    itens = CType(Membro(t, "lstProduto"), ListView).Items.Count
                Finally
                    t.GetType().GetField("AllowClose2", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.True(itens = 2, itens & ": " & String.Join(" / ", mensagens))
        Dim linhas = Ambiente.Consulta("SELECT [Código Produto] FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") AND [MESA] = " & -CInt(Config.TerminalNumero) & " ORDER BY [Código Produto]")
        Assert.Equal({CDbl(Produto1), CDbl(Produto2)}, linhas.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))))
    End Sub

End Class
