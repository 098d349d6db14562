Imports System.IO
Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The fiscal jobs not covered by FiscalTests and Fiscal2Tests: the SPED PIS/COFINS
''' pre-file (report 86), the De Olho no Imposto update, TEF ADM, the Leitura X of the sales
''' screen's fiscal menu, the SAT check and the manual note entry, behind the licence check, on
''' rows the tests seed and remove.
''' </summary>
Public Class Fiscal3Tests
    Implements IDisposable

    Private ReadOnly estadoAntes As String

    Public Sub New()
        Tela.Retaguarda()
        ' the licence's state, as a passed licence check leaves it
        estadoAntes = Config.ConfigEstado
        Config.ConfigEstado = "SP"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Config.ConfigEstado = estadoAntes
        Tela.Fim()
    End Sub

    ' The SPED PIS/COFINS pre-file of February 2013 (report 86's screen) holds the
    ' store's 0000 and the NF-e issued that month as its C100
    <Fact>
    Public Sub SpedPisCofinsDoMes()
        Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [nf-e] = 1 AND [coo] = 93051")
        Ambiente.Consulta("INSERT INTO [ECF Log] ([Nº Loja], [DATA MOVIMENTO], [Data/Hora Emissao], [nf-e], [coo], [Num_Serie_NF], [chave_nfe], [Cancelado], [codigo_cliente], [Total Documento], [Frete], [Seguro], [DESCONTO SUBTOTAL], [BCICMS], [ValorICMS], [ValorPIS], [ValorCOFINS]) " &
                          "VALUES (1, '2013-02-15', '2013-02-15 11:00', 1, 93051, 1, '35130211222333000181550010000930511000930515', 'N', 93001, 40, 0, 0, 0, 40, 7.2, 0.66, 3.04)")
        Dim texto As String = ""
        Try
            Dim mensagens = Tela.Abre(Of FRM_SPED_PIS_COFINS)(Sub() FuncoesDados.TelaGeradorPreSpedPisCofins(False, False),
                Sub(t)
                    CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).EditValue = #2/1/2013#
                    CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).EditValue = #2/28/2013#
                    Tela.Clica(t, "btnMenuGeraSPEDPrePisCofins")
                    texto = If(CType(Tela.Membro(t, "txtSPED"), Control).Text, "")
                End Sub)
            Assert.True(texto.StartsWith("|0000|"), String.Join(" / ", mensagens))
            Assert.Contains("|C100|1|0|93001|55|00|1|93051|35130211222333000181550010000930511000930515|15022013|15022013|40,00|", texto)
        Finally
            Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [nf-e] = 1 AND [coo] = 93051")
        End Try
    End Sub

    ' the pre-file's period with its start after its end: the screen says so and writes nothing
    <Fact>
    Public Sub SpedPisCofinsPeriodoInvertidoRecusado()
        Dim mensagens = Tela.Abre(Of FRM_SPED_PIS_COFINS)(Sub() FuncoesDados.TelaGeradorPreSpedPisCofins(False, False),
            Sub(t)
                CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).EditValue = #3/1/2013#
                CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).EditValue = #2/28/2013#
                Tela.Clica(t, "btnMenuGeraSPEDPrePisCofins")
            End Sub)
        Assert.Equal({"Data início é maior do que a data fim."}, mensagens)
        Assert.False(Directory.Exists("C:/Ms/MisterChefNet/SPED") AndAlso Directory.GetFiles("C:/Ms/MisterChefNet/SPED", "SPED_PREPISCOFINS_LOJA1_01032013_*").Any())
    End Sub

    ''' <summary>
    ''' The message boxes a screen shows that opens, works and closes itself within its Load (so
    ''' Tela.Abre never finds it shown): each is answered with its first button and its text kept.
    ''' </summary>
    Friend Shared Function Mensagens(ByVal abrir As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim caixas As New Timer With {.Interval = 150}
        AddHandler caixas.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                        textos.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                        CType(Tela.Membro(f, "buttons"), Button())(0).PerformClick()
                                    Next
                                End Sub
        caixas.Start()
        Try
            abrir()
        Finally
            caixas.Dispose()
        End Try
        Return textos
    End Function

    ' Manutenção > Atualizar Lei De Olho No Imposto finds on the vendor's FTP site
    ' (www.vendor.example, its stand-in on this machine) a version newer than the table's, downloads
    ' the script of the store's state and runs it: [OlhoNoImpostoNova] holds its rows and version;
    ' run again, the screen says the rates are up to date
    <Fact>
    Public Sub OlhoNoImpostoAtualizadoDoSite()
        Ambiente.Consulta("INSERT INTO [OlhoNoImpostoNova] ([CODIGO], [EX], [NacionalFederal], [Estadual], [Municipal], [VigenciaFim], [Versao]) VALUES (21069090, 0, '10.00', '12.00', '0.00', '31/12/2016', '16.2.A')")
        ' the folder the script is downloaded to, as the install leaves it
        Directory.CreateDirectory(Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Dados"))
        Dim site = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/Ftp/site")
        ' started and stopped off this thread, whose WinForms context the server's tasks would wait on
        Dim ftp = Global.Ftp.Servidor.Iniciar(Path.Combine(Ambiente.Pasta, "ftp107"), 21, "loja", "loja", "FTP_USER", "FTP_PASSWORD", site)
        Dim primeira, segunda As List(Of String)
        Dim tabela As DataTable
        Try
            primeira = Mensagens(Sub() FuncoesDados.TelaAtualizaLeiOlhoNoImposto())
            tabela = Ambiente.Consulta("SELECT [CODIGO], [NacionalFederal], [Versao] FROM [OlhoNoImpostoNova] ORDER BY [CODIGO]")
            segunda = Mensagens(Sub() FuncoesDados.TelaAtualizaLeiOlhoNoImposto())
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
            Ambiente.Consulta("DELETE FROM [OlhoNoImpostoNova]")
        End Try
        Assert.True(primeira.Count = 0, String.Join(" / ", primeira))
        Assert.Equal({19059090, 21069090, 22021000, 22030000}, tabela.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("CODIGO"))))
        Assert.Equal("13.45", tabela.Rows(1)("NacionalFederal"))
        Assert.All(tabela.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("17.1.A", r("Versao")))
        Assert.Equal({"Alíquotas de impostos atualizados, validade até 31/12/2026. Realizar atualização após esta data."}, segunda)
    End Sub

    ' TEF ADM of a sales screen with a DLL TEF (SiTef) chosen in the
    ' settings, as the counter's item hands it on: the operator's password is taken and the SiTef
    ' client library's administrative menu cancels a credit card sale it approved and that was
    ' confirmed (its NSU and amount typed, the cancellation confirmed with Yes): the library holds
    ' the sale cancelled and the cancellation of its amount
    <Fact>
    Public Sub TefAdmCancelaVendaNoCredito()
        Dim tefAntes = Config.ConfiguracaoTefDll
        Dim bandeirasAntes = Config.DtBandeirasCartao
        Dim senha = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        TefSitefTests.Configura("localhost")
        Dim venda = Guid.NewGuid()
        Dim feito As Boolean
        Dim textos As List(Of String)
        Dim nsu As String
        Try
            Dim paga = TefSitefTests.PagaNoCredito(venda, "4703", 25D)
            Assert.True(paga.Item1, String.Join(" / ", paga.Item2))
            nsu = CStr(Ambiente.Consulta("SELECT [NsuHost] FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'").Rows(0)(0))
            Using tela As New Form
                FuncoesDados.ConfirmarTransacaoTefViaDll(True, "", "4703", tela)
                textos = TefSitefTests.Conduz(Sub() feito = FuncoesDados.ProcessarTefViaDll(venda, tela), New Queue(Of String)({"2", nsu, "25,00"}), New Queue(Of String)({"1", "4321"}))
            End Using
        Finally
            TefSitefTests.Restaura()
            Config.ConfiguracaoTefDll = tefAntes
            Config.DtBandeirasCartao = bandeirasAntes
            Ambiente.Consulta("DELETE FROM [PagamentoTefDll] WHERE [GuidVenda] = '" & venda.ToString() & "'")
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(senha), "NULL", "'" & CStr(senha).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        End Try
        Dim diag = String.Join(" / ", textos)
        Assert.True(feito, diag)
        Assert.Contains("Confirma o cancelamento do NSU " & nsu & " de R$ 25,00?", textos)
        Assert.Equal("CANCELADA", TefSitefTests.Transacao(nsu)(3))
        Dim cancelamento = File.ReadAllLines("CliSiTef.txt").Select(Function(l) l.Split(";"c)).Single(Function(c) c(5) = nsu)
        Assert.Equal({"CANCELAMENTO", "25,00", "CONFIRMADA"}, cancelamento.Skip(1).Take(3))
    End Sub

    ' Leitura X from the counter sales screen's fiscal menu (its item hands on to
    ' RelatorioLeituraX) with a Bematech ECF: asked and confirmed, the X reading first checks the
    ' ECF's serial against the licence file, which is absent here: the program refuses with its
    ' own messages and nothing reaches the printer
    <Fact>
    Public Sub LeituraXChecaLicencaENaoImprime()
        Dim modelo = Config.Config_Perifericos_Modelo_ECF, serie = Config.Config_Perifericos_Serie_ECF
        Config.Config_Perifericos_Modelo_ECF = "BEMATECH MP4200"
        Config.Config_Perifericos_Serie_ECF = "BE091010100011234567"
        ComCLS.UsandoECF = True
        Dim antes = If(File.Exists("BemaFI32.txt"), File.ReadAllText("BemaFI32.txt"), "")
        Dim textos As List(Of String)
        Try
            Using entrada As New TextBox
                textos = Mensagens(Sub() FuncoesDados.RelatorioLeituraX(entrada))
            End Using
        Finally
            ComCLS.UsandoECF = False
            Config.Config_Perifericos_Modelo_ECF = modelo
            Config.Config_Perifericos_Serie_ECF = serie
        End Try
        Assert.Equal("Emitir a leitura x ?", textos.First())
        Assert.Contains(textos, Function(m) m.Contains("Arquivo de licença não encontrado"))
        Assert.Equal("Erro ao imprimir leitura x !", textos.Last())
        Assert.Equal(antes, If(File.Exists("BemaFI32.txt"), File.ReadAllText("BemaFI32.txt"), ""))
    End Sub

    ' The SAT check the sales screen selector makes before a sale in SAT mode: the SAT
    ' (the device stand-in, activated as its installation leaves it) answers its operational
    ' status, unblocked, and its serial number becomes the register's fiscal device serial
    <Fact>
    Public Sub ChecagemSatTomaNumeroDeSerie()
        Dim satAntes = Config.ConfiguracoesSat, serieAntes = Config.Config_Perifericos_Serie_ECF
        Dim sat As New ElroTor.ConfiguracaoSat With {.CodigoAtivacao = "12345678", .StringConexao = Config.ConexaoDados, .CaminhoBackupExtratos = "SAT/Backup/", .CaminhoRetorno = "SAT/Retorno/", .VersaoLayout = "0.07"}
        sat.Modelo.NomeDLL = "C:\SAT\SAT.dll"
        Call New ElroTor.SatGenerico(sat.Modelo.NomeDLL).AtivarSAT(New ElroTor.Ativacao With {.NumeroSessao = "999999", .CodigoAtivacao = sat.CodigoAtivacao, .CnpjContribuinte = "11222333000181", .SubComando = 1, .UF = 35})
        Config.ConfiguracoesSat = sat
        Config.Config_Perifericos_Serie_ECF = ""
        Dim serie As String = ""
        Dim textos As List(Of String)
        Try
            Using seletor As New FRM_Seletor_Tela_Vendas
                textos = Mensagens(Sub() GetType(FRM_Seletor_Tela_Vendas).GetMethod("ChecarSAT", Tela.Flags).Invoke(seletor, Nothing))
            End Using
            serie = Config.Config_Perifericos_Serie_ECF
        Finally
            Config.ConfiguracoesSat = satAntes
            Config.Config_Perifericos_Serie_ECF = serieAntes
        End Try
        Assert.Empty(textos)
        Assert.Equal("900000001", serie)
    End Sub

    ' Lançar Nota Manual of the counter sales screen at the till (PDV with NFC-e, on
    ' register 30 opened today): with the operator's password the counter closes for the manual
    ' note block, and the selector's reopening (FrmVendaBalcao with lancamentoManual) opens the
    ' counter for manual notes, its title saying so (the ECF's alert line stays hidden with NFC-e)
    <Fact>
    Public Sub LancarNotaManualAbreBalcaoEmModoManual()
        Const Caixa As String = "30"
        Dim senha = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Ambiente.Consulta("DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa)
        Config.Licenca_NFCe = True
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "PDV"}))
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Licenca_Office = True
        Licenca_TerminalServer = "0"
        Config.CaixaNumero = Caixa
        Ambiente.Consulta("Execute Abertura_Caixa_Inserir '" & Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss") & "', 0, 50, 'ADMINISTRADOR', 1, " & Caixa & ", '" & Config.ConsultaNomePC.Replace("'", "''") & "'")
        Tela.Sessao()
        Dim digitar As New Queue(Of String)({"1", "4321"})
        Dim senhas As New Timer With {.Interval = 200}
        AddHandler senhas.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of FRM_Senha)().Where(Function(x) x.Visible).ToList()
                                        If digitar.Count = 0 Then Return
                                        Tela.Digita(f, digitar.Dequeue())
                                    Next
                                End Sub
        Dim pedida As String = "", titulo As String = ""
        Try
            senhas.Start()
            ComCLS.FrmVenda = "Balcão"
            Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
                Sub(t)
                    Try
                        Tela.Clica(t, "btnMenuLancarNotaManual")
                        pedida = ComCLS.FrmVenda
                    Finally
                        t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                    End Try
                End Sub)
            Assert.True(pedida = "LancamentoManual", pedida & ": " & String.Join(" / ", mensagens))
            mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False, Nothing, True),
                Sub(t)
                    titulo = t.Text
                    t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                End Sub)
            Assert.True(titulo.StartsWith("***Lançamento Manual***"), titulo & ": " & String.Join(" / ", mensagens))
        Finally
            senhas.Dispose()
            ComCLS.FrmVenda = Nothing
            Config.Licenca_NFCe = False
            Config.CaixaNumero = "1"
            Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
            Ambiente.Consulta("DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa)
            Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(senha), "NULL", "'" & CStr(senha).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        End Try
    End Sub

End Class
