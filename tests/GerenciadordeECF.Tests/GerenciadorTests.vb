Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The G-ECF manager (044): its licence record (Modulo.licenca) and, behind the start-up checks,
''' the main window's queue of [G-ECF Comandos], which it takes for this PC only.
''' </summary>
Public Class GerenciadorTests

    Private Shared ReadOnly Modulo As Type = GetType(Gerenciador_de_ECF.FRM_Principal).Assembly.GetType("Gerenciador_de_ECF.Modulo")

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ' J-044-3: a licence record whose disk key is not this machine's is refused, and no G-ECF
    ' licence is taken from it
    <Fact>
    Public Sub LicencaDeOutraMaquinaRecusada()
        Dim aceita As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = CBool(Modulo.GetMethod("licenca").Invoke(Nothing, {New String("9"c, 3000), Nothing})))
        Assert.False(aceita)
        Assert.Contains(mensagens, Function(m) m.Contains("chave de segurança 1"))
        Assert.False(CBool(Modulo.GetField("temGecf").GetValue(Nothing)))
    End Sub

    ' the main window as its constructor leaves it once the checks have passed: the queue of
    ' another PC is left alone, and an empty queue for this one ends the run quietly
    <Fact>
    Public Sub FilaDeOutroComputadorNaoETomada()
        Ambiente.Consulta("DELETE FROM [G-ECF Comandos] WHERE [Nsu] = 9044; INSERT INTO [G-ECF Comandos] ([Nsu], [Funcao], [Servidor G-ECF], [Finalizado]) VALUES (9044, '0001', 'OUTRO-PC', 0)")
        Try
            Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(Gerenciador_de_ECF.FRM_Principal)), Gerenciador_de_ECF.FRM_Principal)
            GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
            GetType(Gerenciador_de_ECF.FRM_Principal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, Nothing)
            principal.Inicia()
            Dim status = principal.Controls(0).Text
            Assert.Empty(Ambiente.FechandoMensagens(Sub() principal.ProcessaComandos()))
            Assert.Equal(status, principal.Controls(0).Text)
            Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [G-ECF Comandos] WHERE [Nsu] = 9044 AND [Finalizado] = 0").Rows.Count)
            principal.Dispose()
        Finally
            Ambiente.Consulta("DELETE FROM [G-ECF Comandos] WHERE [Nsu] = 9044")
        End Try
    End Sub
    ' J-044-1: a counter sale the till queues for the G-ECF manager (GravaBancoGECF, command 0001,
    ' its items from [Movimentação]) is what the manager's loop takes for this PC: the command, the
    ' payment and the item as GECF_BLL reads them before it prints
    <Fact>
    Public Sub VendaEnfileiradaLidaPeloGerenciador()
        Dim cls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClassesMisterChefNet.ClasseFuncoesGerais)
        Assert.True(cls.ConfiguracaoMrCHEF(True, False))
        ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = "1"
        Dim loja = CInt(ClassesMisterChefNet.Configuracoes.Config.NumeroLojaIni)
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = -7044; DELETE FROM [Estoque] WHERE [Código Produto] = 70441; " &
                          "INSERT INTO [Movimentação] ([Mesa], [Código Produto], [Nome Produto], [Preço Original], [Preço], [Imposto], [Tributo], [Quantidade], [Contador Inteiros], [1/3], [Impresso Fiscal], [Data/Hora]) " &
                          "VALUES (-7044, 70441, 'SUCO DE UVA', 6.5, 6.5, 18, 'T', 2, 1, 0, 0, GETDATE()); " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Texto Fiscal], [Unidade], [Imposto], [Tributo]) VALUES (70441, " & loja & ", 'SUCO DE UVA', 'SUCO DE UVA', 'UN', 18, 'T')")
        Dim nsu As Integer = 0
        Try
            Assert.True(cls.GravaBancoGECF(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, False, "0001", Now, , "", ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, False, False, False, "13,00", , , , , , , , False, "-7044", , , , , "Balcao", , , , , , , , , , , , , , , , nsu))
            Dim dal As New DAL.GECF_DAL(cls)
            Dim comando = dal.GetComandos().Single()
            Assert.Equal(nsu, comando.Nsu)
            Dim venda = dal.GetVenda(comando.Nsu, loja).Single()
            Assert.Equal(13D, venda.Dinheiro)
            Assert.Equal(-7044, venda.Mesa)
            Dim item = venda.Produtos.Single()
            Assert.Equal("SUCO DE UVA", item.TextoFiscal)
            Assert.Equal(2D, item.Quantidade)
            Assert.Equal(6.5D, item.Preco)
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = -7044; DELETE FROM [Estoque] WHERE [Código Produto] = 70441; " &
                              "DELETE FROM [G-ECF Comandos] WHERE [Nsu] = " & nsu & "; DELETE FROM [G-ECF Pagamentos] WHERE [Nsu] = " & nsu & "; DELETE FROM [G-ECF Dados] WHERE [Nsu] = " & nsu & "; DELETE FROM [GECFCartoes] WHERE [NSU] = " & nsu)
        End Try
    End Sub
End Class
