Imports System.Data
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Sales: the sales selector, behind the licence check of a plain back office.
''' </summary>
Public Class Vendas4Tests
    Implements IDisposable

    Private Const Produto1 As Integer = 992841
    Private Const Produto2 As Integer = 992842
    Private Const Caixa As String = "48"
    Private Const Origem As Integer = 9481
    Private Const Destino As Integer = 9482

    Public Sub New()
        Tela.Retaguarda()
        ComCLS.FrmVenda = ""
        Limpa()
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional]) " &
                              "VALUES (" & p & ", 'TESTE VENDAS4 " & p & "', " & If(p = Produto1, "8", "3.5") & ", 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0, 'TESTE SUB48', 0, 0)")
        Next
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR [MESA] IN (" & Origem & "," & Destino & "); " &
                          "DELETE FROM [Transferencia Mesa] WHERE [Mesa Origem] IN ('" & Origem & "','" & Destino & "'); " &
                          "DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Subgrupos Desconto] WHERE [DESCONTO] = 9948; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") OR ([Código Produto] = 999 AND [Nome Produto] = 'TESTE SERVICO')")
    End Sub

    ' the counter sale (the selector's "Balcão") with both products on it, then the steps
    Private Shared Function Balcao(ByVal passos As Action(Of FRM_Vendas_Balcao)) As List(Of String)
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão"
        Return Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
            Sub(t)
                Try
                    For Each p In {Produto1, Produto2}
                        Lanca(t, p)
                    Next
                    passos(t)
                Finally
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
    End Function

    ' one unit of the product on the counter sale: its code, Enter, and Enter on the quantity
    Private Shared Sub Lanca(ByVal t As FRM_Vendas_Balcao, ByVal produto As Integer)
        CType(Membro(t, "txtInputDado"), Control).Text = CStr(produto)
        t.GetType().GetMethod("SelecionaProdutoDigitado", Flags).Invoke(t, Nothing)
        t.AnalisaEnter(False)
        Application.DoEvents()
        t.AnalisaEnter(False)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_MesaNFD = False
        Config.Licenca_NFCe = False
        Config.CaixaNumero = "1"
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        ComCLS.FrmVenda = Nothing
        ComCLS.CodigoDesconto = ""
        ComCLS.UsandoECF = False
        FuncoesDados.ClienteEcfNfe = New ClienteEcf()
        ComCLS.DescontoNormal = 0
        Tela.Fim()
    End Sub

    ' Vendas ▸ Seletor de Vendas (the selector as the menu item opens it) lists the
    ' screens the licence holds; in PDV mode a screen the licence lacks is refused with its message
    ' and none opens
    <Fact>
    Public Sub SeletorListaTelasERecusaSemLicenca()
        Licenca_MesaNFD = True
        Dim telas As New List(Of String)
        Dim mensagens = Tela.Abre(Of FRM_Seletor_Tela_Vendas)(Sub() FuncoesDados.TelaSeletorVenda(False, Nothing, False, Nothing),
            Sub(t)
                telas.AddRange(CType(Membro(t, "lstFuncao"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                Config.msMODO_SISTEMA = ModoSistema.PDV
                Assert.False(t.TelaVerificaEscolhida("Balcão", True, Nothing))
            End Sub)
        Assert.Contains("Mesa", telas)
        Assert.DoesNotContain("Balcão", telas)
        Assert.Contains("Sua licença de uso não possui o módulo Balcão habilitado !", mensagens)
        Assert.Equal("", ComCLS.FrmVenda)
    End Sub

    ' The standard discount (X1) the sale screens apply: 10 % of a 25,00 sale gives
    ' 2,50; with no reason the screen refuses with its message, with one it hands the amount back
    <Fact>
    Public Sub DescontoPadraoValidado()
        ComCLS.CodigoDesconto = "X1"
        Dim aceito As Boolean
        Dim reais As String = ""
        ' the OK button, as the operator taps it
        Dim ok = Sub(t As FRM_Desconto)
                     t.GetType().GetMethod("sbtOk_Click", Flags).Invoke(t, {Membro(t, "sbtOk"), EventArgs.Empty})
                     Application.DoEvents()
                 End Sub
        Dim mensagens = Tela.Abre(Of FRM_Desconto)(Sub() aceito = FuncoesDados.ValidaTipoDesconto("928", "25,00"),
            Sub(t)
                CType(Membro(t, "txtPorcentagem"), Control).Text = "10"
                reais = CType(Membro(t, "txtReais"), Control).Text
                ok(t)
                Assert.True(t.Visible)
                CType(Membro(t, "txtMotivo"), Control).Text = "TESTE CLIENTE"
                ok(t)
            End Sub)
        Assert.Equal("2,50", reais)
        Assert.Equal({"Coloque um motivo para esse desconto !"}, mensagens)
        Assert.True(aceito)
        Assert.Equal(2.5D, CDec(ComCLS.DescontoNormal))
        Assert.Equal("TESTE CLIENTE", ComCLS.ExpliqueDesconto)
    End Sub

    ' The standard discount given in reais, as the keypad enters it: 10,00 of a 300,00
    ' sale is 3,33 %, and the discount handed back is still the 10,00 typed
    <Fact>
    Public Sub DescontoEmReaisMantemValorDigitado()
        ComCLS.CodigoDesconto = "X1"
        Dim aceito As Boolean
        Dim reais As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Desconto)(Sub() aceito = FuncoesDados.ValidaTipoDesconto("928", "300,00"),
            Sub(t)
                CType(Membro(t, "txtReais"), Control).Text = "10,00"
                t.GetType().GetMethod("PorcentoDesconto", Flags).Invoke(t, Nothing)
                reais = CType(Membro(t, "txtReais"), Control).Text
                CType(Membro(t, "txtMotivo"), Control).Text = "TESTE CLIENTE"
                t.GetType().GetMethod("sbtOk_Click", Flags).Invoke(t, {Membro(t, "sbtOk"), EventArgs.Empty})
                Application.DoEvents()
            End Sub)
        Assert.Equal("10,00", reais)
        Assert.True(aceito, String.Join(" / ", mensagens))
        Assert.Equal(10D, CDec(ComCLS.DescontoNormal))
    End Sub

    ' A registered discount of 10 % on the subgroup of a table's items, where the discount also
    ' holds a row with no subgroup (listed first): 10 % of the 8,00 item is 0,80
    <Fact>
    Public Sub DescontoPorSubgrupoIgnoraSubgrupoNulo()
        Ambiente.Consulta("INSERT INTO [Subgrupos Desconto] ([DESCONTO], [Subgrupo]) VALUES (9948, NULL), (9948, 'TESTE SUB48')")
        Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Loja Cliente], [Encerrado]) VALUES (" & Origem & ", " & Produto1 & ", 'TESTE VENDAS4', 1, 8, 1, 1, 0)")
        ComCLS.ValorDesconto = "10"
        Dim aceito As Boolean
        Dim mensagens = Ambiente.FechandoMensagens(Sub() aceito = FuncoesDados.ValidaSubgrupoDesconto(CStr(Origem), "9948", "1"))
        Assert.True(aceito, String.Join(" / ", mensagens))
        Assert.Equal(0.8D, CDec(ComCLS.DescontoObtido))
    End Sub

    ' The discount dialog's "zero the discount" chosen by an operator whose only right is
    ' another screen's: the right to zero it is not his, so the password screen is asked for
    <Fact>
    Public Sub ZeraDescontoSemODireitoPedeSenha()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja]) VALUES (9948, 'TESTE VENDAS4 GARCOM', 1); " &
                          "INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Tela], [Modulo], [Loja], [Incluir], [Gravar], [Excluir], [Visualizar]) VALUES (9948, 'BAIRROS', 'RETAGUARDA', 1, 1, 1, 1, 1)")
        Config.ConfigUsuarioCodigo = "9948"
        Dim senha As Boolean
        Dim fecha As New Timer With {.Interval = 150}
        AddHandler fecha.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible AndAlso (TypeOf x Is FRM_Senha OrElse TypeOf x Is frmTecladoCodigo)).ToList()
                                       senha = True
                                       f.Close()
                                   Next
                               End Sub
        Dim aceito As Boolean
        Try
            fecha.Start()
            Dim mensagens = Tela.Abre(Of FRM_Desconto_Seleciona_Tipo)(Sub() aceito = FuncoesDados.TelaEscolheDesconto("25,00", False),
                Sub(t) CType(Membro(t, "btnZeraDesconto"), DevExpress.XtraEditors.SimpleButton).PerformClick())
            Assert.Empty(mensagens)
        Finally
            fecha.Dispose()
            Config.ConfigUsuarioCodigo = "1"
            Ambiente.Consulta("DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 9948; DELETE FROM [Funcionários] WHERE [Código Funcionário] = 9948")
        End Try
        Assert.True(senha)
        Assert.False(aceito)
    End Sub

    ' The counter sale's "−" (cancel the last item) with no row chosen on the list: the
    ' last item leaves the sale, the first stays
    <Fact>
    Public Sub BalcaoCancelaUltimoItem()
        Dim itens, antes As Integer
        Dim mensagens = Balcao(Sub(t)
                                   antes = Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")").Rows.Count
                                   t.GetType().GetMethod("AnalisaMenos", Flags).Invoke(t, {False, True})
                                   Application.DoEvents()
                                   itens = CType(Membro(t, "lstProduto"), ListView).Items.Cast(Of ListViewItem)().Count(Function(i) i.Text <> "" AndAlso i.ImageIndex <> 3)
                               End Sub)
        Dim movimento = Ambiente.Consulta("SELECT [Código Produto] FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")")
        Assert.Equal(2, antes)
        Assert.True(movimento.Rows.Count = 1, movimento.Rows.Count & ": " & String.Join(" / ", mensagens))
        Assert.Equal(CDbl(Produto1), CDbl(movimento.Rows(0)(0)))
        Assert.Equal(1, itens)
    End Sub

    ' The counter sale's maximum quantity counts what the sale already holds: with a maximum
    ' of 2, a second unit of the first product is sold and a third is refused with the warning
    <Fact>
    Public Sub BalcaoRecusaQuantidadeAlemDaMaximaJaLancada()
        Ambiente.Consulta("UPDATE [Estoque] SET [Quantidade Venda] = 2 WHERE [Código Produto] = " & Produto1)
        Dim mensagens = Balcao(Sub(t)
                                   For vez = 1 To 2
                                       Lanca(t, Produto1)
                                   Next
                               End Sub)
        Dim soma = Ambiente.Consulta("SELECT SUM([Quantidade]) FROM [Movimentação] WHERE [Código Produto] = " & Produto1)
        Assert.True(CDbl(soma.Rows(0)(0)) = 2, soma.Rows(0)(0).ToString() & ": " & String.Join(" / ", mensagens))
        Assert.Contains(mensagens, Function(m) m.Contains("Quantidade lançada supera a quantidade máxima permitida."))
    End Sub

    ' The same maximum on a shortcut key that sells without a quantity: with a maximum of 1 and
    ' one unit already on the sale, the key's default unit is refused with the warning
    <Fact>
    Public Sub BalcaoAtalhoSemQuantidadeRecusaAlemDaMaxima()
        Ambiente.Consulta("UPDATE [Estoque] SET [Quantidade Venda] = 1, [Tecla Terminal] = 'Q' WHERE [Código Produto] = " & Produto1)
        Dim mensagens = Balcao(Sub(t)
                                   Config.Config_Vendas_Atalho_Sem_Quantidade = True
                                   Try
                                       t.GetType().GetMethod("AnalisaTeclaAtalho", Flags).Invoke(t, {"Q"})
                                       Application.DoEvents()
                                   Finally
                                       Config.Config_Vendas_Atalho_Sem_Quantidade = False
                                   End Try
                               End Sub)
        Dim soma = Ambiente.Consulta("SELECT SUM([Quantidade]) FROM [Movimentação] WHERE [Código Produto] = " & Produto1)
        Assert.True(CDbl(soma.Rows(0)(0)) = 1, soma.Rows(0)(0).ToString() & ": " & String.Join(" / ", mensagens))
        Assert.Contains(mensagens, Function(m) m.Contains("Quantidade lançada supera a quantidade máxima permitida."))
    End Sub

    ' At the table screen, the table's number, Transferência (F7), the destination and
    ' Enter open the transfer screen; "Transfere" (all items) and OK, confirmed, move both items
    <Fact>
    Public Sub MesaTransferidaPelaTelaDeTransferencia()
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Movimentação] ([MESA], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Valor Desconto], [Contador Inteiros], [Numero Sequencia], [Terminal], [Loja Cliente], [Operador], [Impresso], [Encerrado], [Situação], [1/3], [Cobrar Serviço], [Código Adicional], [Data/Hora]) " &
                              "VALUES (" & Origem & ", " & p & ", 'TESTE VENDAS4 " & p & "', 1, 10, 0, " & (p - Produto1 + 1) & ", 1, " & Config.TerminalNumero & ", 1, 'ADMINISTRADOR', 1, 1, 'MESA ABERTA', 0, 1, 0, GETDATE())")
        Next
        ' the service product (999) the table screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE SERVICO', 10, 1, 'F', 'UN')")
        ComCLS.FrmVenda = "Mesa"
        Assert.True(ComCLS.ConfiguracaoMrCHEF(True, False))
        Config.ConfigGuidUsuario = Guid.NewGuid().ToString()
        Ambiente.Consulta("INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Terminal], [Loja], [PED], [Data/Hora]) VALUES (1, '" & Config.ConfigGuidUsuario & "', " & Config.TerminalNumero & ", 1, 0, GETDATE())")
        Dim abriu As String = ""
        Dim transferencia As Form = Nothing
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.OfType(Of FRM_Vendas_Transferencias)().Where(Function(x) x.Visible).ToList()
                                         relogio.Stop()
                                         abriu = f.Text
                                         transferencia = f
                                         f.GetType().GetMethod("btnTransfere_Click", Flags).Invoke(f, {Nothing, EventArgs.Empty})
                                         f.GetType().GetMethod("btnOK_Touch_Click", Flags).Invoke(f, {Nothing, EventArgs.Empty})
                                         Application.DoEvents()
                                         If f.Visible Then f.Close()
                                     Next
                                 End Sub
        Dim prompt As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Cartao_Consumo)(Sub() FuncoesDados.FrmVendaCartao(Nothing, False),
            Sub(t)
                Try
                    Dim ate = Date.Now.AddSeconds(20)
                    While CType(Membro(t, "lblOperacoes"), Control).Text <> "Mesa" AndAlso Date.Now < ate
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    CType(Membro(t, "txtInputDado"), Control).Text = CStr(Origem)
                    Tela.Clica(t, "btnMenuTransferencia")
                    prompt = CType(Membro(t, "lblOperacoes"), Control).Text
                    CType(Membro(t, "txtInputDado"), Control).Text = CStr(Destino)
                    relogio.Start()
                    t.AnalisaEnter(False)
                    Application.DoEvents()
                Finally
                    relogio.Dispose()
                    ' the transfer screen, which its opener leaves undisposed, disposed on this thread
                    If transferencia IsNot Nothing Then transferencia.Dispose()
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.Equal("Transferir para", prompt)
        Assert.True(abriu <> "", String.Join(" / ", mensagens))
        Assert.Contains("Transferir da mesa " & Origem & " para a mesa " & Destino & " ?", mensagens)
        Dim naOrigem = Ambiente.Consulta("SELECT [Código Produto], [Quantidade] FROM [Movimentação] WHERE [MESA] = " & Origem)
        Assert.True(naOrigem.Rows.Count = 0, String.Join(";", naOrigem.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "x" & r(1))) & ": " & String.Join(" / ", mensagens))
        Assert.Equal(2, Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [MESA] = " & Destino).Rows.Count)
    End Sub

    ' The table screen's "Mensagem p/ Ponto de Produção" (its opener, with the table,
    ' attendant and register): the kitchen chosen, a message sent; the kitchen printer's slip is in
    ' the spool with the point, the table and the text
    <Fact>
    Public Sub MensagemImpressaNaCozinha()
        Dim spool = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/Spool")
        Dim antes = IO.Directory.GetFiles(spool)
        Dim mensagens = Tela.Abre(Of FRM_Envio_MSG_Ponto_Producao)(Sub() FuncoesDados.TelaMsgPontoProducao(Origem, "ADMINISTRADOR", Caixa),
            Sub(t)
                Dim lista = CType(Membro(t, "ListViewImpressoras"), ListView)
                lista.Items(lista.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "COZINHA").Index).Selected = True
                CType(Membro(t, "txtMsg"), Control).Text = "TESTE SEM CEBOLA NA MESA"
                t.GetType().GetMethod("btnEnviar_Touch_Click", Flags).Invoke(t, {Nothing, EventArgs.Empty})
                Application.DoEvents()
            End Sub)
        Assert.Contains("Mensagem enviada com sucesso.", mensagens)
        Dim impressos = IO.Directory.GetFiles(spool).Except(antes).ToList()
        Assert.True(impressos.Count = 1, String.Join(" / ", mensagens))
        Dim texto = IO.File.ReadAllText(impressos(0), Text.Encoding.Default)
        Assert.Contains("COZINHA", texto)
        Assert.Contains("MESA: " & Origem, texto)
        Assert.Contains("TESTE SEM CEBOLA NA MESA", texto)
    End Sub

    ' a message with no production point chosen is refused with its message, and nothing is printed
    <Fact>
    Public Sub MensagemSemPontoRecusada()
        Dim spool = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/Spool")
        Dim antes = IO.Directory.GetFiles(spool)
        Dim mensagens = Tela.Abre(Of FRM_Envio_MSG_Ponto_Producao)(Sub() FuncoesDados.TelaMsgPontoProducao(Origem, "ADMINISTRADOR", Caixa),
            Sub(t)
                CType(Membro(t, "ListViewImpressoras"), ListView).SelectedItems.Clear()
                CType(Membro(t, "txtMsg"), Control).Text = "TESTE"
                t.GetType().GetMethod("btnEnviar_Touch_Click", Flags).Invoke(t, {Nothing, EventArgs.Empty})
                Application.DoEvents()
            End Sub)
        Assert.Equal({"Selecione um ponto de produção."}, mensagens)
        Assert.Empty(IO.Directory.GetFiles(spool).Except(antes))
    End Sub

    ' The counter sale's Operações ▸ Identifica Consumidor before the receipt opens (a
    ' till with its ECF): an invalid CPF is refused with its message, a valid one identifies the
    ' consumer of the sale
    <Fact>
    Public Sub BalcaoIdentificaConsumidor()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Balcão"
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.OfType(Of FRM_Cadastro_Cliente_ECFNFD)().Where(Function(x) x.Visible).ToList()
                                         relogio.Stop()
                                         Dim continua = Sub() f.GetType().GetMethod("btnMenu_Continua_ItemClick", Flags).Invoke(f, {Nothing, Nothing})
                                         CType(Membro(f, "txtCPF"), Control).Text = "12345678900"
                                         continua()
                                         CType(Membro(f, "txtCPF"), Control).Text = "52998224725"
                                         continua()
                                         If f.Visible Then f.Close()
                                     Next
                                 End Sub
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
            Sub(t)
                Try
                    ComCLS.UsandoECF = True
                    relogio.Start()
                    Tela.Clica(t, "btnMenuConsumidorIdentifica")
                Finally
                    relogio.Dispose()
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.Contains("CPF Inválido. Verifique os valores digitados!", mensagens)
        Assert.Equal("52998224725", FuncoesDados.ClienteEcfNfe.CPF)
    End Sub

    ' Identifica Consumidor: the birth day chosen first stays when the month is then chosen
    <Fact>
    Public Sub IdentificaConsumidorMantemDiaAoEscolherMes()
        Dim dia As Object = Nothing
        Tela.Abre(Of FRM_Cadastro_Cliente_ECFNFD)(
            Sub()
                Dim identifica As New FRM_Cadastro_Cliente_ECFNFD
                identifica.ShowDialog()
            End Sub,
            Sub(f)
                Dim dias = CType(Membro(f, "cboDia"), ComboBox)
                dias.SelectedIndex = 0
                CType(Membro(f, "cboMes"), ComboBox).SelectedIndex = 3
                dia = dias.SelectedItem
                ' the screen closes only once allowed, as its own way out allows it
                f.GetType().GetField("allowClose", Flags).SetValue(f, True)
            End Sub)
        Assert.Equal(1, CInt(dia))
    End Sub

    ' The selector's "Contingência" (the counter sale in emergency mode): both products
    ' sold are the counter's items in [Movimentação]; extra change, not offered in emergency mode,
    ' is refused with its message
    <Fact>
    Public Sub ContingenciaVendeERecusaTrocoExtra()
        Tela.Pdv(Caixa)
        ComCLS.FrmVenda = "Contingência"
        ' the manual-invoice pad the configuration numbers (its last number), whose next number the
        ' emergency sale takes, confirmed on its screen
        Dim bnf = Ambiente.Consulta("SELECT ISNULL([Numero Fim BNF], 0), ISNULL([Serie BNF], ''), ISNULL([Subserie BNF], ''), (SELECT ISNULL(MAX([Nº BNF Atual]), 0) FROM [Nº BNF Atual]) FROM [Configurações Geral]").Rows(0)
        Ambiente.Consulta("UPDATE [Configurações Geral] SET [Numero Fim BNF] = 999999999, [Serie BNF] = 'D', [Subserie BNF] = '1'")
        Dim nota As String = ""
        Dim notas As New List(Of Form)
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.OfType(Of FRM_Nota_Fiscal_Identificacao)().Where(Function(x) x.Visible AndAlso CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(x))).ToList()
                                         relogio.Stop()
                                         nota = CType(Membro(f, "txtNumeroBNF"), Control).Text
                                         notas.Add(f)
                                         Tela.Clica(f, "btnMenuOk")
                                         relogio.Start()
                                     Next
                                 End Sub
        Dim contingencia As Boolean
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, True),
            Sub(t)
                Try
                    relogio.Start()
                    contingencia = t.ModoContingencia
                    For Each p In {Produto1, Produto2}
                        CType(Membro(t, "txtInputDado"), Control).Text = CStr(p)
                        t.GetType().GetMethod("SelecionaProdutoDigitado", Flags).Invoke(t, Nothing)
                        t.AnalisaEnter(False)
                        Application.DoEvents()
                        t.AnalisaEnter(False)
                        Application.DoEvents()
                    Next
                    Tela.Clica(t, "btnMenuTroco_Extra")
                Finally
                    relogio.Dispose()
                    ' the pad's screens, which their opener leaves undisposed, disposed on this thread
                    notas.ForEach(Sub(f) f.Dispose())
                    Ambiente.Consulta("UPDATE [Configurações Geral] SET [Numero Fim BNF] = " & CInt(bnf(0)) & ", [Serie BNF] = NULLIF('" & CStr(bnf(1)) & "', ''), [Subserie BNF] = NULLIF('" & CStr(bnf(2)) & "', ''); DELETE FROM [Nº BNF Atual] WHERE [Nº BNF Atual] > " & CLng(bnf(3)))
                    t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                End Try
            End Sub)
        Assert.True(contingencia)
        Assert.True(nota <> "", String.Join(" / ", mensagens))
        Assert.Contains("Operação não disponível para o modo emergencial!", mensagens)
        Dim movimento = Ambiente.Consulta("SELECT [Código Produto] FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")")
        Assert.True(movimento.Rows.Count = 2, String.Join(" / ", mensagens))
    End Sub

End Class
