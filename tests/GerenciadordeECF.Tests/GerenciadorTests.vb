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

    ' A licence record whose disk key is not this machine's is refused, and no G-ECF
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
    ' The sale queued for the G-ECF by the library (GravaBancoGECF)
    ' A counter sale the till queues for the G-ECF manager (GravaBancoGECF, command 0001,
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

            ' The manager prints it (GECF_BLL.ImprimirVenda, EcfBLL.Vender) on the ACBr
            ' printer, behind the ECF's auxiliary file and number as the start-up checks leave them
            ' and the state the licence record names
            ClassesMisterChefNet.Configuracoes.Config.ConfigEstado = "SP"
            ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF = "001"
            Directory.CreateDirectory(Path.GetDirectoryName(ClassesMisterChefNet.Configuracoes.Config.arqECFseg.Replace("\", "/")))
            File.WriteAllText(ClassesMisterChefNet.Configuracoes.Config.arqECFseg, "")
            Call New Model.ArquivoAuxiliarEcf With {.NumSerie = "AC0000000000000001", .GrandeTotal = "0", .MD5 = "0"}.RecomporArquivoAuxiliar()
            Call New BLL.GECF_BLL(cls).ImprimirVenda()
            Dim cupom = File.ReadAllText(Directory.GetFiles(".", "*.txt").Single(Function(f) File.ReadAllText(f).Contains("SUCO DE UVA")))
            Assert.Contains("70441 SUCO DE UVA 18,0000 2,000UN x 6,50 = 13,00", cupom)
            Assert.Contains("PAGAMENTO 01 13,00", cupom)
            Assert.Empty(dal.GetComandos())
        Finally
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = -7044; DELETE FROM [Estoque] WHERE [Código Produto] = 70441; " &
                              "DELETE FROM [G-ECF Comandos] WHERE [Nsu] = " & nsu & "; DELETE FROM [G-ECF Pagamentos] WHERE [Nsu] = " & nsu & "; DELETE FROM [G-ECF Dados] WHERE [Nsu] = " & nsu & "; DELETE FROM [GECFCartoes] WHERE [NSU] = " & nsu & "; " &
                              "DELETE FROM [G-ECF Realizados] WHERE [Serie ECF] = 'AC0000000000000001'; DELETE FROM [ECF Log Local] WHERE [Nº Serie ECF] = 'AC0000000000000001'; DELETE FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = 'AC0000000000000001'")
        End Try
    End Sub

    ' And 044's queue: commands other than sales that a till queues for the manager
    ' (GravaBancoGECF) are carried out by the main window's loop on its own ECF, the Bematech
    ' restaurant printer's stand-in: a table transfer (0012) is printed with the tables the till
    ' queued and ends in [G-ECF Realizados] with the ECF's COO; a management report (0002) goes
    ' through the facade's comparison of the ECF's serial with the licence record, absent here, so
    ' it is refused, shown in the status label and stays queued
    <Fact>
    Public Sub ComandosDoCaixaExecutadosNoECFDoGerenciador()
        Dim cls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClassesMisterChefNet.ClasseFuncoesGerais)
        Assert.True(cls.ConfiguracaoMrCHEF(True, False))
        ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = "1"
        ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF = "001"
        Modulo.GetField("configModelo").SetValue(Nothing, "BEMATECH RESTAURANTE")
        Modulo.GetField("configSerie").SetValue(Nothing, "BE091010100011234567")
        Dim transferencia, relatorio As Integer
        Dim conexao = ClassesMisterChefNet.Configuracoes.Config.ConexaoDados
        Try
            Assert.True(cls.GravaBancoGECF(conexao, False, "0012", Now, NumeroInicio:="9641", NumeroFinal:="9642", nsuUsado:=transferencia))
            Assert.True(cls.GravaBancoGECF(conexao, False, "0002", Now, TextoGER:="MESA 12   R$ 45,00", NomeGerencial:="CONFER. DE MESA", Remoto:=False, nsuUsado:=relatorio))
            Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(Gerenciador_de_ECF.FRM_Principal)), Gerenciador_de_ECF.FRM_Principal)
            GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
            GetType(Gerenciador_de_ECF.FRM_Principal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, Nothing)
            principal.Inicia()
            ' the printer's memory (serial, CNPJ, IE, COO, CCF, CRZ, CRO ...) with COO 4321
            File.WriteAllText("BemaFI32.ecf", "BE091010100011234567 00000000000000 ISENTO 4321 0 0 1 0 0 0 0 0 0 0 0 0")
            Dim antes As Integer = If(File.Exists("BemaFI32.txt"), File.ReadAllLines("BemaFI32.txt").Length, 0)
            Ambiente.FechandoMensagens(Sub() principal.ProcessaComandos())

            Assert.Contains("TransferenciaMesa|9641|9642|", File.ReadAllLines("BemaFI32.txt").Skip(antes))
            Dim feito = Ambiente.Consulta("SELECT [Funcao], [COO] FROM [G-ECF Realizados] WHERE [Nsu] = '" & transferencia & "'").Rows.Cast(Of DataRow).Single()
            Assert.Equal("0012", CStr(feito(0)))
            Assert.Equal(4321, CInt(feito(1)))
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [G-ECF Comandos] WHERE [Nsu] = " & transferencia).Rows.Count)

            Assert.StartsWith("Comando 0002 não executado", principal.Controls(0).Text)
            Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [G-ECF Comandos] WHERE [Nsu] = " & relatorio & " AND [Finalizado] = 0").Rows.Count)
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [G-ECF Realizados] WHERE [Nsu] = '" & relatorio & "'").Rows.Count)
            principal.Dispose()
        Finally
            For Each nsu In {transferencia, relatorio}
                Ambiente.Consulta("DELETE FROM [G-ECF Comandos] WHERE [Nsu] = " & nsu & "; DELETE FROM [G-ECF Pagamentos] WHERE [Nsu] = " & nsu & "; DELETE FROM [G-ECF Realizados] WHERE [Nsu] = '" & nsu & "'")
            Next
        End Try
    End Sub

    ' The settings screen saves the printer's model, port and serial and the drawer's model
    ' (GECF_Update_Configuracao, the question answered Yes), and the manager reads them back
    <Fact>
    Public Sub ConfiguracaoGravadaERelida()
        Dim cls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClassesMisterChefNet.ClasseFuncoesGerais)
        Assert.True(cls.ConfiguracaoMrCHEF(True, False))
        Dim anterior = Ambiente.Consulta("SELECT [Modelo ECF], [Porta ECF], [Série Ecf], [Modelo Gaveta] FROM [G-ECF Configurações]").Rows(0)
        Dim tela As New Gerenciador_de_ECF.FRM_Configuracao
        Try
            Dim chama = Function(nome As String) GetType(Gerenciador_de_ECF.FRM_Configuracao).GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
            Assert.True(CBool(chama("abre")))
            Dim campo = Function(nome As String) CType(GetType(Gerenciador_de_ECF.FRM_Configuracao).GetField("_" & nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), Control)
            campo("cbModeloECF").Text = "BEMATECH MP4200"
            campo("cbPortaECF").Text = "COM3"
            campo("txtSerieECF").Text = "5432100987"
            campo("cbModeloGaveta").Text = "BEMATECH"
            Dim gravou As Boolean
            Dim mensagens = Respondendo(Sub() gravou = CBool(chama("atualiza")))
            Assert.True(gravou, String.Join(" / ", mensagens))
            Assert.Contains(mensagens, Function(m) m.Contains("Gravar as configura"))
            Assert.True(CBool(Modulo.GetMethod("retornoConfig").Invoke(Nothing, Nothing)))
            Assert.Equal({"BEMATECH MP4200", "COM3", "5432100987", "BEMATECH"},
                         {"configModelo", "configPorta", "configSerie", "configGaveta"}.Select(Function(n) CStr(Modulo.GetField(n).GetValue(Nothing)).Trim()).ToArray())
        Finally
            tela.Dispose()
            Ambiente.Consulta("UPDATE [G-ECF Configurações] SET [Modelo ECF] = " & Texto(anterior(0)) & ", [Porta ECF] = " & Texto(anterior(1)) & ", [Série Ecf] = " & Texto(anterior(2)) & ", [Modelo Gaveta] = " & Texto(anterior(3)))
        End Try
    End Sub

    ' the COO the G-ECF printed a receipt under goes back to the till's sale (EcfBLL.AtualizarCoo:
    ' GECF_COO_Update on the receipt's payments and fiscal log) and, for a delivery, onto the
    ' order's items with the printer's serial and number (Entrega_Fiscal_Insert_COO)
    <Fact>
    Public Sub CooDoCupomImpressoVoltaAVendaEAEntrega()
        Dim cls = CType(Modulo.GetField("ComCLS").GetValue(Nothing), ClassesMisterChefNet.ClasseFuncoesGerais)
        Assert.True(cls.ConfiguracaoMrCHEF(True, False))
        ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Numero_ECF = "002"
        Ambiente.Consulta("DELETE FROM [Caixa Local] WHERE [Nº Cupom] = 70442; DELETE FROM [ECF Log Local] WHERE [num_cupom] = '70442'; DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = 70443; " &
                          "INSERT INTO [Caixa Local] ([Nº Cupom], [valor total]) VALUES (70442, 13); INSERT INTO [ECF Log Local] ([num_cupom], [Total Documento]) VALUES ('70442', 13); " &
                          "INSERT INTO [Movimentação] ([Mesa], [Nº Cupom Entrega], [Nome Produto], [Quantidade]) VALUES (-7045, 70443, 'PIZZA', 1)")
        Try
            Dim dal As New DAL.EcfLogDAL(cls)
            Assert.True(dal.FinalizaCoo(70442, 4567, "BE0910", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados))
            Assert.Equal(4567, CInt(Ambiente.Consulta("SELECT [coo] FROM [Caixa Local] WHERE [Nº Cupom] = 70442").Rows(0)(0)))
            Dim log = Ambiente.Consulta("SELECT [coo], [Nº Serie ECF], [Nº ECF] FROM [ECF Log Local] WHERE [num_cupom] = '70442'").Rows(0)
            Assert.Equal({"4567", "BE0910", "2"}, {CStr(log(0)), CStr(log(1)), CStr(log(2))})

            Assert.True(dal.EntregaFiscalInsertCOO(70443, 4568, "BE0910", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados))
            Dim item = Ambiente.Consulta("SELECT [COO], [Serie Fiscal], [ECF], [Impresso Fiscal] FROM [Movimentação] WHERE [Nº Cupom Entrega] = 70443").Rows(0)
            Assert.Equal({"4568", "BE0910", "002"}, {CStr(item(0)), CStr(item(1)), CStr(item(2))})
            Assert.False(CBool(item(3)))
        Finally
            Ambiente.Consulta("DELETE FROM [Caixa Local] WHERE [Nº Cupom] = 70442; DELETE FROM [ECF Log Local] WHERE [num_cupom] = '70442'; DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = 70443")
        End Try
    End Sub

    Private Shared Function Texto(ByVal valor As Object) As String
        If IsDBNull(valor) Then Return "NULL"
        Return "'" & CStr(valor).Replace("'", "''") & "'"
    End Function

    ''' <summary>Runs the job answering Yes to its questions and closing its notices; gives their texts.</summary>
    Private Shared Function Respondendo(ByVal acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         Dim todos = Controles(f).ToList()
                                         textos.Add(String.Join(" ", todos.Select(Function(c) c.Text)) & String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         Dim sim = todos.OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Sim"}.Contains(b.Text.Replace("&", "")))
                                         If sim IsNot Nothing Then sim.PerformClick() Else f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    Private Shared Function Controles(ByVal pai As Control) As IEnumerable(Of Control)
        Return pai.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function
End Class
