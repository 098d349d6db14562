Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The jobs of the tools program (019, Frm_Ferramentas) through its own routines and menu items,
''' on the main window as it stands after its start (its designer, the settings read, no
''' multi-store licence), for a store of the tests' own (991) on the SQL Server stand-in.
''' </summary>
Public Class FerramentasTests
    Private Const Loja As String = "991"
    Private Shared ReadOnly Funcoes As Type = GetType(Frm_Ferramentas).Assembly.GetType("Ferramentas.Frm_FuncoesFerramentas")

    Public Sub New()
        Ambiente.Prepara()
        ' what the start leaves: the settings read (SelecionaCarregaConfig, then CarregaInicio's
        ' ConfiguracaoMrCHEF), and the store the tests work on
        Assert.True(CBool(Funcoes.GetMethod("SelecionaCarregaConfig").Invoke(Nothing, Nothing)))
        Assert.True(ComCLS().ConfiguracaoMrCHEF(True, False))
        ClasseFuncoesGerais.ConfigLoja = Loja
    End Sub

    ' Banco de Dados › Zerar Estoque zeroes the store's stock
    <Fact>
    Public Sub ZerarEstoqueZeraALoja()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; " &
                          "INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto], [Quantidade Estoque]) VALUES (" & Loja & ", 990001, 'TESTE A', 12), (" & Loja & ", 990002, 'TESTE B', -3.5)")
        Using tela = NovaTela()
            Dim mensagens = Respondendo(Sub() Assert.True(CBool(Chama(tela, "ZeraEstoque"))))
            Assert.Contains(mensagens, Function(m) m.Contains("Estoque zerado com sucesso"))
        End Using
        Dim linhas = Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Loja] = " & Loja)
        Assert.Equal(2, linhas.Rows.Count)
        Assert.All(linhas.Rows.Cast(Of DataRow), Sub(l) Assert.Equal(0D, CDec(l(0))))
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Loja] = " & Loja)
    End Sub

    ' Importar › Excel › Produtos › Importar Planilha reads the [Estoque] sheet through
    ' Excel; a row it refuses (no product name) rolls the whole import back, so the
    ' products it deleted at the start are still there (the import replaces every product, group
    ' and unit, so it runs on the DRAVEDEX copy of the schema)
    <Fact>
    Public Sub PlanilhaComLinhaRecusadaDesfazAImportacao()
        Consulta("DRAVEDEX", "DELETE FROM [Estoque] WHERE [Código Produto] = 990199; INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto]) VALUES (" & Loja & ", 990199, 'JA CADASTRADO')")
        Dim arquivo = Path.Combine(Ambiente.Pasta, "Planilha Estoque.xlsx")
        Planilha(arquivo, {"Código Produto", "Nome Produto", "Unidade", "Grupo", "SubGrupo", "Preço", "Local", "Tributo", "Imposto", "Loja"},
                 {"990101", "", "UN", "GRUPO PLANILHA", "SUB PLANILHA", "12,5", "COZINHA", "T", "7", Loja})
        Dim servidor = Config.ConexaoDados
        Config.ConexaoDados = servidor.Replace("database=MISTERCHEFNET", "database=DRAVEDEX")
        Try
            Using tela = NovaTela()
                Dim importou As Boolean = True
                Dim mensagens = Respondendo(Sub() importou = CBool(Chama(tela, "ImportaPlanilha", arquivo)))
                Assert.False(importou)
                Assert.Contains(mensagens, Function(m) m.Contains("[Nome Produto] não pode ser vazio") AndAlso m.Contains("B2"))
            End Using
            Assert.Equal("JA CADASTRADO", CStr(Consulta("DRAVEDEX", "SELECT [Nome Produto] FROM [Estoque] WHERE [Código Produto] = 990199").Rows(0)(0)).Trim())
        Finally
            Config.ConexaoDados = servidor
            Consulta("DRAVEDEX", "DELETE FROM [Estoque] WHERE [Código Produto] = 990199")
        End Try
    End Sub

    ' Importar Planilha puts each product row of the sheet into [Estoque], every value
    ' in its field (the procedure's later fields too: purchase tax, pocket text), and rebuilds the
    ' groups and units from them
    <Fact>
    Public Sub PlanilhaImportadaNoEstoque()
        Dim arquivo = Path.Combine(Ambiente.Pasta, "Planilha Estoque.xlsx")
        Planilha(arquivo, {"Código Produto", "Nome Produto", "Unidade", "Grupo", "SubGrupo", "Preço", "Local", "Tributo", "Imposto", "Loja"},
                 {"990102", "PRODUTO DA PLANILHA NOVO", "KG", "GRUPO PLANILHA", "SUB PLANILHA", "12,5", "cozinha", "T", "7", Loja})
        Dim servidor = Config.ConexaoDados
        Config.ConexaoDados = servidor.Replace("database=MISTERCHEFNET", "database=DRAVEDEX")
        Try
            Using tela = NovaTela()
                Dim importou As Boolean = False
                Dim mensagens = Respondendo(Sub() importou = CBool(Chama(tela, "ImportaPlanilha", arquivo)))
                Assert.True(importou, String.Join(" / ", mensagens))
                Assert.Contains(mensagens, Function(m) m.Contains("Produtos importados com sucesso"))
            End Using
            Dim produto = Consulta("DRAVEDEX", "SELECT [Nome Produto], [Unidade], [Grupo], [Preço Venda], [Local Impressão], [Tributo], [Imposto], [Tributo Compra], [Texto Botao Pocket], [Operador] FROM [Estoque] WHERE [Código Produto] = 990102 AND [Loja] = " & Loja).Rows(0)
            Assert.Equal({"PRODUTO DA PLANILHA NOVO", "KG", "GRUPO PLANILHA", "COZINHA", "T", "I", "PRODUTO DA PLANILHA", "FERRAMENTAS"},
                         {produto(0), produto(1), produto(2), produto(4), produto(5), produto(7), produto(8), produto(9)}.Select(Function(v) CStr(v).Trim()).ToArray())
            Assert.Equal(12.5D, CDec(produto(3)))
            Assert.Equal(7D, CDec(produto(6)))
            Assert.Equal(1, CInt(Consulta("DRAVEDEX", "SELECT COUNT(*) FROM [Unidades] WHERE [Unidade] = 'KG'").Rows(0)(0)))
            Assert.Equal(2, CInt(Consulta("DRAVEDEX", "SELECT COUNT(*) FROM [Grupo Subgrupo] WHERE [Loja] = " & Loja).Rows(0)(0)))
        Finally
            Config.ConexaoDados = servidor
            Consulta("DRAVEDEX", "DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [Grupo Subgrupo] WHERE [Loja] = " & Loja & "; DELETE FROM [Unidades] WHERE [Unidade] = 'KG'")
        End Try
    End Sub

    ' The earlier import routine (ImportaPlanilhaOld) answers False when the database refuses a
    ' product row (the same product twice in the sheet), not True as if it had imported
    <Fact>
    Public Sub PlanilhaAntigaComProdutoRecusadoNaoImporta()
        Dim arquivo = Path.Combine(Ambiente.Pasta, "Planilha Estoque.xlsx")
        Planilha(arquivo, {"Código Produto", "Nome Produto", "Unidade", "Grupo", "SubGrupo", "Preço", "Local", "Tributo", "Imposto", "Loja"},
                 {"990103", "PRODUTO REPETIDO", "UN", "GRUPO PLANILHA", "SUB PLANILHA", "5", "COZINHA", "T", "7", Loja}, vezes:=2)
        Dim servidor = Config.ConexaoDadosLocal
        Config.ConexaoDadosLocal = servidor.Replace("database=MISTERCHEFNET", "database=DRAVEDEX")
        Try
            Using tela = NovaTela()
                Dim importou As Boolean = True
                Dim mensagens = Respondendo(Sub() importou = CBool(Chama(tela, "ImportaPlanilhaOld", arquivo)))
                Assert.False(importou, String.Join(" / ", mensagens))
            End Using
        Finally
            Config.ConexaoDadosLocal = servidor
            Consulta("DRAVEDEX", "DELETE FROM [Estoque] WHERE [Loja] = " & Loja)
        End Try
    End Sub

    ' A workbook without the [Estoque] sheet is refused before anything is imported
    <Fact>
    Public Sub PlanilhaSemAbaEstoqueRecusada()
        Dim arquivo = Path.Combine(Ambiente.Pasta, "Outra.xlsx")
        Planilha(arquivo, {"Código Produto"}, {"1"}, "Plan1")
        Dim servidor = Config.ConexaoDados
        Config.ConexaoDados = servidor.Replace("database=MISTERCHEFNET", "database=DRAVEDEX")
        Try
            Using tela = NovaTela()
                Dim mensagens = Respondendo(Sub() Assert.False(CBool(Chama(tela, "ImportaPlanilha", arquivo))))
                Assert.Contains(mensagens, Function(m) m.Contains("planilha [Estoque]"))
            End Using
        Finally
            Config.ConexaoDados = servidor
        End Try
    End Sub

    ' Úteis › Encerra Aplicativos ends the processes of the named program
    <Fact>
    Public Sub EncerraAplicativosFechaOProcesso()
        ' a program of the tests' own name, so that no other process of the machine is ended
        Dim programa = Path.Combine(Ambiente.Pasta, "ferram_teste")
        File.Copy("/bin/sleep", programa, True)
        Executa("chmod", "+x """ & programa & """")
        Using processo = Process.Start(New ProcessStartInfo(programa, "60") With {.UseShellExecute = False})
            Using tela = NovaTela()
                Assert.True(CBool(Chama(tela, "FechaAplicativos", "ferram_teste", "")))
            End Using
            Assert.True(processo.WaitForExit(5000))
        End Using
    End Sub

    ' Telas › Produtos › Bloquear / Desbloquear set the product screen's lock flag
    <Fact>
    Public Sub BloqueioDaTelaDeProdutos()
        Using tela = NovaTela()
            Respondendo(Sub() Item(tela, "btnMenuTelaProdutosBloquear").PerformClick())
            Assert.True(CBool(Ambiente.Consulta("SELECT [Bloqueia Produto] FROM [Configurações Controles]").Rows(0)(0)))
            Respondendo(Sub() Item(tela, "btnMenuTelaProdutosDesbloquear").PerformClick())
            Assert.False(CBool(Ambiente.Consulta("SELECT [Bloqueia Produto] FROM [Configurações Controles]").Rows(0)(0)))
        End Using
    End Sub

    ' Ajustar Produtos Peltebex gives the store's products the Peltebex tax set for it
    <Fact>
    Public Sub ProdutosPeltebexRecebemOImpostoDaLoja()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [ConfiguracaoImpostoWelsaren] WHERE [CodigoLoja] = " & Loja & "; " &
                          "INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto], [Imposto]) VALUES (" & Loja & ", 990201, 'TESTE PELTEBEX', 0); " &
                          "INSERT INTO [ConfiguracaoImpostoWelsaren] ([Imposto], [CodigoLoja]) VALUES (3.65, " & Loja & ")")
        Try
            Using tela = NovaTela()
                Respondendo(Sub() Assert.True(CBool(Chama(tela, "AjustaProdutoPeltebex"))))
            End Using
            Assert.Equal(3.65D, CDec(Ambiente.Consulta("SELECT [Imposto] FROM [Estoque] WHERE [Loja] = " & Loja).Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [ConfiguracaoImpostoWelsaren] WHERE [CodigoLoja] = " & Loja)
        End Try
    End Sub

    ' The NFC-e keystore generator finds the private key's alias in the A1 certificate
    <Fact>
    Public Sub AliasDoCertificadoA1()
        Dim pfx = Path.Combine(Ambiente.Pasta, "certificado.pfx")
        Dim chave = Path.Combine(Ambiente.Pasta, "certificado.pem")
        Executa("openssl", "req -x509 -newkey rsa:2048 -nodes -days 2 -subj /CN=LOJA991 -keyout """ & chave & """ -out """ & chave & """")
        Executa("openssl", "pkcs12 -export -in """ & chave & """ -name loja991 -passout pass:1234 -out """ & pfx & """")
        Assert.Equal("loja991", New GeradorJKS().ObterAliasPFX(pfx, "1234"))
    End Sub

    ' ECF › Checar Venda Bruta › Ativar / Desativar switch the gross-sales check
    <Fact>
    Public Sub ChecagemDeVendaBrutaLigaEDesliga()
        Dim antes = Ambiente.Consulta("SELECT [Checar Venda Bruta] FROM [Configurações Periféricos]").Rows(0)(0)
        Try
            Using tela = NovaTela()
                Respondendo(Sub() Item(tela, "btnMenuECFVBAtivar").PerformClick())
                Assert.True(CBool(Ambiente.Consulta("SELECT [Checar Venda Bruta] FROM [Configurações Periféricos]").Rows(0)(0)))
                Respondendo(Sub() Item(tela, "btnMenuECFVBDesativar").PerformClick())
                Assert.False(CBool(Ambiente.Consulta("SELECT [Checar Venda Bruta] FROM [Configurações Periféricos]").Rows(0)(0)))
            End Using
        Finally
            If Not IsDBNull(antes) Then Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Checar Venda Bruta] = " & If(CBool(antes), 1, 0))
        End Try
    End Sub

    ' Banco de Dados › Zerar Controle de Abertura empties the till-opening control (on the
    ' DRAVEDEX copy, as it clears the whole table)
    <Fact>
    Public Sub ZerarControleDeAbertura()
        Consulta("DRAVEDEX", "INSERT INTO [Abertura Controle] DEFAULT VALUES")
        Dim local = Config.ConexaoDadosLocal
        Config.ConexaoDadosLocal = local.Replace("database=MISTERCHEFNET", "database=DRAVEDEX")
        Try
            Using tela = NovaTela()
                Dim mensagens = Respondendo(Sub() Item(tela, "btnMenuZerarControleAbertura").PerformClick())
                Assert.Contains(mensagens, Function(m) m.Contains("Controle de abertura de caixa zerado"))
            End Using
            Assert.Equal(0, CInt(Consulta("DRAVEDEX", "SELECT COUNT(*) FROM [Abertura Controle]").Rows(0)(0)))
        Finally
            Config.ConexaoDadosLocal = local
        End Try
    End Sub

    ' NFC-e › Alterar Ambiente writes the chosen settings into FiscalManager's
    ' properties (changing the line it has, adding the one it lacks) and marks the NFC-e
    ' environment as homologation in [NFe]
    <Fact>
    Public Sub AmbienteDoFiscalManagerAlterado()
        Dim arquivo = Path.Combine(Ambiente.Pasta, "C:/NFCE/app/fiscalManager.properties")
        Directory.CreateDirectory(Path.GetDirectoryName(arquivo))
        File.WriteAllLines(arquivo, {"# FiscalManager", "NFCE_AMBIENTE=1", "UF=SP"})
        Dim antes = Ambiente.Consulta("SELECT [Homologacao_NFCe] FROM [NFe]").Rows(0)(0)
        Try
            Respondendo(Sub() HelperConfigFM.AlterarConfiguracoes(New List(Of ConfiguracaoAmbienteNFCe) From {
                New ConfiguracaoAmbienteNFCe With {.Configuracao = "NFCE_AMBIENTE", .Valor = "2"},
                New ConfiguracaoAmbienteNFCe With {.Configuracao = "NFCE_URL", .Valor = "http://localhost:9010"}}))
            Assert.Equal({"# FiscalManager", "NFCE_AMBIENTE=2", "UF=SP", "NFCE_URL=http://localhost:9010"}, File.ReadAllLines(arquivo))
            Assert.True(CBool(Ambiente.Consulta("SELECT [Homologacao_NFCe] FROM [NFe]").Rows(0)(0)))
        Finally
            Ambiente.Consulta("UPDATE [NFe] SET [Homologacao_NFCe] = " & If(IsDBNull(antes), "NULL", If(CBool(antes), "1", "0")))
        End Try
    End Sub

    ' Vincula Planos de Contas links the account a product names second to the one it
    ' names first
    <Fact>
    Public Sub PlanosDeContasVinculados()
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [Plano de Contas] WHERE [Nome Conta] IN ('CONTA A 991', 'CONTA B 991'); " &
                          "INSERT INTO [Estoque] ([Loja], [Código Produto], [Nome Produto], [Plano de Contas], [Plano de Contas2]) VALUES (" & Loja & ", 990301, 'TESTE PLANO', 'CONTA A 991', 'CONTA B 991'); " &
                          "INSERT INTO [Plano de Contas] ([Nome Conta], [Código Conta]) VALUES ('CONTA A 991', 99101), ('CONTA B 991', 99102)")
        Try
            Using tela = NovaTela()
                Dim mensagens = Respondendo(Sub() Item(tela, "btnMenuDefine_vinculo_Plano_Contas").PerformClick())
                Assert.Contains(mensagens, Function(m) m.Contains("Plano de contas vinculado com sucesso"))
            End Using
            Assert.Equal(99101D, CDec(Ambiente.Consulta("SELECT [Plano 1] FROM [Plano de Contas] WHERE [Nome Conta] = 'CONTA B 991'").Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Loja] = " & Loja & "; DELETE FROM [Plano de Contas] WHERE [Nome Conta] IN ('CONTA A 991', 'CONTA B 991')")
        End Try
    End Sub

    ' Alterar Taxa de Entrega gives every client the fee typed in the value screen (on the
    ' DRAVEDEX copy, as it changes every client)
    <Fact>
    Public Sub TaxaDeEntregaDeTodosOsClientes()
        Consulta("DRAVEDEX", "DELETE FROM [Clientes] WHERE [Código Cliente] = 990401; INSERT INTO [Clientes] ([Código Cliente], [Nome], [Taxa Entrega]) VALUES (990401, 'CLIENTE TAXA', 2)")
        Dim servidor = Config.ConexaoDados
        Config.ConexaoDados = servidor.Replace("database=MISTERCHEFNET", "database=DRAVEDEX")
        ' the value screen, as a user types the fee and continues
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each valor In Application.OpenForms.OfType(Of FRM_Valor)().ToList()
                                         CType(GetType(FRM_Valor).GetProperty("txtValor", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(valor), Control).Text = "7,50"
                                         CType(GetType(FRM_Valor).GetProperty("btnMenuContinuar", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(valor), DevExpress.XtraBars.BarItem).PerformClick()
                                     Next
                                 End Sub
        relogio.Start()
        Try
            Using tela = NovaTela()
                Dim mensagens = Respondendo(Sub() Item(tela, "btnMenuManutencaoAlterarTaxaEntrega").PerformClick())
                Assert.Contains(mensagens, Function(m) m.Contains("Operação realizada com sucesso"))
            End Using
            Assert.Equal(7.5D, CDec(Consulta("DRAVEDEX", "SELECT [Taxa Entrega] FROM [Clientes] WHERE [Código Cliente] = 990401").Rows(0)(0)))
        Finally
            relogio.Dispose()
            Config.ConexaoDados = servidor
            Consulta("DRAVEDEX", "DELETE FROM [Clientes] WHERE [Código Cliente] = 990401")
        End Try
    End Sub

    ' Peltebex › Configurar Imposto records the tax of the chosen store
    <Fact>
    Public Sub ImpostoPeltebexDaLojaGravado()
        Ambiente.Consulta("DELETE FROM [ConfiguracaoImpostoWelsaren] WHERE [CodigoLoja] = " & Loja & "; DELETE FROM [Lojas] WHERE [Código Loja] = " & Loja & "; " &
                          "INSERT INTO [Lojas] ([Código Loja], [NOME LOJA]) VALUES (" & Loja & ", 'LOJA TESTE')")
        Try
            Using tela As New Frm_CadastroImposto
                tela.Show()
                Dim cboLoja = CType(GetType(Frm_CadastroImposto).GetProperty("cboLoja", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), ComboBox)
                cboLoja.SelectedValue = CInt(Loja)
                CType(GetType(Frm_CadastroImposto).GetProperty("txtImposto", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), Control).Text = "4,25"
                Respondendo(Sub() CType(GetType(Frm_CadastroImposto).GetProperty("btnMenuGravar", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), DevExpress.XtraBars.BarItem).PerformClick())
            End Using
            Assert.Equal(4.25D, CDec(Ambiente.Consulta("SELECT [Imposto] FROM [ConfiguracaoImpostoWelsaren] WHERE [CodigoLoja] = " & Loja).Rows(0)(0)))
        Finally
            Ambiente.Consulta("DELETE FROM [ConfiguracaoImpostoWelsaren] WHERE [CodigoLoja] = " & Loja & "; DELETE FROM [Lojas] WHERE [Código Loja] = " & Loja)
        End Try
    End Sub

    ' ECF › Ajustar Horário de Verão › Pririro (the Bematech printer) switches the
    ' printer's daylight-saving flag (fiscal flag 4) each time it is run
    ' The ECF library's AlteraHoraVeraoECF on the Bematech stand-in
    <Fact>
    Public Sub HorarioDeVeraoNoECFBematech()
        Dim flags = Function() If(File.Exists("BemaFI32.ecf"), CInt(File.ReadAllText("BemaFI32.ecf").Split(" "c)(13)), 0)
        Dim antes = flags() And 4
        Using tela = NovaTela()
            ' the fiscal-printer classes the form makes with itself
            Dim ecf = GetType(Frm_Ferramentas).GetField("UsarECF", BindingFlags.Instance Or BindingFlags.NonPublic)
            ecf.SetValue(tela, Activator.CreateInstance(ecf.FieldType))
            Dim mensagens = Respondendo(Sub() Item(tela, "btnMenuECFAjustaHoraVeraoPririro").PerformClick())
            Assert.Contains(mensagens, Function(m) m.Contains("Horário de verão ajustado no ECF Bematech"))
            Assert.Equal(4 - antes, flags() And 4)
            Respondendo(Sub() Item(tela, "btnMenuECFAjustaHoraVeraoPririro").PerformClick())
            Assert.Equal(antes, flags() And 4)
        End Using
    End Sub

    ' Suporte › Visita Mensal Master opens the technician's login through the
    ' consultasmaster service (the address misterchefnet.ini gives): it shows the support
    ' database's version, and a password that database's user does not have is refused
    <Fact>
    Public Sub VisitaMensalRecusaSenhaErrada()
        Consulta("MASTERNET", "DELETE FROM [Versão Master]; DELETE FROM [Usuarios] WHERE [Login] = 'tecnico991'; " &
                 "INSERT INTO [Versão Master] ([Versao]) VALUES ('Versão 9.91'); " &
                 "INSERT INTO [Usuarios] ([Nome Funcionário], [Login], [Senha], [Empresa], [Tecnico]) VALUES ('TECNICO 991', 'tecnico991', 'segredo', 991, 1)")
        ' (a port of its own, as other test projects start the service on 8731)
        File.AppendAllLines(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Misterchefnet.ini"), {"[ConsultasMaster]", "URL=http://127.0.0.1:8736/consultasmaster.asmx"})
        ' the service's client as the program makes it at its start, from that setting
        Funcoes.GetField("OpenWeb").SetValue(Nothing, Activator.CreateInstance(Funcoes.GetField("OpenWeb").FieldType))
        Dim servico = ConsultasMaster.Servico.Iniciar("http://127.0.0.1:8736/", "localhost", Path.Combine(Ambiente.Pasta, "emails"))
        Try
            Using tela = NovaTela()
                Respondendo(Sub() Item(tela, "btnMenuVisitaMensalMaster").PerformClick())
                Using login = Application.OpenForms.OfType(Of FRM_Password_TELSAREX)().Single()
                    Assert.Equal("Versão 9.91", Campo(Of Control)(login, "lblRodaPe").Text)
                    Campo(Of Control)(login, "txtUsuario").Text = "tecnico991"
                    Campo(Of Control)(login, "txtSenha").Text = "outra"
                    Dim mensagens = Respondendo(Sub() Campo(Of Button)(login, "btnOK").PerformClick())
                    Assert.Contains(mensagens, Function(m) m.Contains("Acesso negado"))
                    login.Close()
                End Using
            End Using
        Finally
            servico.Stop()
            Consulta("MASTERNET", "DELETE FROM [Usuarios] WHERE [Login] = 'tecnico991'; DELETE FROM [Versão Master]")
        End Try
    End Sub

    ' ---------- helpers ----------

    Private Shared Function Campo(Of T)(ByVal tela As Form, ByVal nome As String) As T
        Return CType(tela.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(tela), T)
    End Function

    ' the main window as its constructor leaves it after the licence check: its designer only
    Private Shared Function NovaTela() As Frm_Ferramentas
        Dim f = CType(FormatterServices.GetUninitializedObject(GetType(Frm_Ferramentas)), Frm_Ferramentas)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(f, Nothing)
        GetType(Frm_Ferramentas).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
        Return f
    End Function

    Private Shared Function Chama(ByVal tela As Frm_Ferramentas, ByVal nome As String, ByVal ParamArray argumentos As Object()) As Object
        Return GetType(Frm_Ferramentas).GetMethod(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(tela, argumentos)
    End Function

    Private Shared Function Item(ByVal tela As Frm_Ferramentas, ByVal nome As String) As DevExpress.XtraBars.BarItem
        Return CType(GetType(Frm_Ferramentas).GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), DevExpress.XtraBars.BarItem)
    End Function

    Private Shared Function ComCLS() As ClasseFuncoesGerais
        Return CType(Funcoes.GetField("ComCLS").GetValue(Nothing), ClasseFuncoesGerais)
    End Function

    ''' <summary>
    ''' Runs acao and answers each message box it shows as a user would (Yes, else OK); returns
    ''' their texts.
    ''' </summary>
    Private Shared Function Respondendo(ByVal acao As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                         textos.Add(String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                                         Dim botoes = f.Controls.OfType(Of Button)().ToList()
                                         Dim botao = If(botoes.FirstOrDefault(Function(b) {"Yes", "Sim"}.Contains(b.Text.Replace("&", ""))), botoes.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK"))
                                         If botao IsNot Nothing Then botao.PerformClick() Else f.Close()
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

    Private Shared Function Consulta(ByVal banco As String, ByVal sql As String) As DataTable
        Dim tabela As New DataTable
        Using da As New SqlClient.SqlDataAdapter(sql, "data source=localhost;database=" & banco & "; UID=sa; pwd=" & Ambiente.Senha & ";Pooling = false")
            da.Fill(tabela)
        End Using
        Return tabela
    End Function

    Private Shared Sub Executa(ByVal programa As String, ByVal argumentos As String)
        Using p = Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardError = True})
            p.StandardError.ReadToEnd()
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    ''' <summary>
    ''' A made-up .xlsx workbook with one sheet: a header row and one row of text cells (vezes
    ''' times over).
    ''' </summary>
    Private Shared Sub Planilha(ByVal arquivo As String, ByVal cabecalho As String(), ByVal linha As String(), Optional ByVal aba As String = "Estoque", Optional ByVal vezes As Integer = 1)
        Dim celulas = Function(n As Integer, valores As String()) "<row r=""" & n & """>" &
            String.Concat(valores.Select(Function(v, i) "<c r=""" & ChrW(AscW("A"c) + i) & n & """ t=""inlineStr""><is><t>" & Security.SecurityElement.Escape(v) & "</t></is></c>")) & "</row>"
        Dim partes As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<?xml version=""1.0"" encoding=""UTF-8""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<?xml version=""1.0"" encoding=""UTF-8""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""" & aba & """ sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", "<?xml version=""1.0"" encoding=""UTF-8""?><worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" & celulas(1, cabecalho) & String.Concat(Enumerable.Range(2, vezes).Select(Function(n) celulas(n, linha))) & "</sheetData></worksheet>"}}
        File.Delete(arquivo)
        Using zip = ZipFile.Open(arquivo, ZipArchiveMode.Create)
            For Each parte In partes
                Using escritor As New StreamWriter(zip.CreateEntry(parte.Key).Open())
                    escritor.Write(parte.Value)
                End Using
            Next
        End Using
    End Sub

End Class
