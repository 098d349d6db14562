Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Scheduled deliveries (the delivery order scheduled from its payment screen, the
''' delivery map filtered to the scheduled ones) and the receipts of closed registers (
''' Vendas ▸ Visualiza Cupons, with the receipt's NFC-e and online-order data and its NF-e protocol).
''' </summary>
Public Class Entregas4Tests
    Implements IDisposable

    ' a closed register's day
    Private Const Dia As String = "2026-03-10"

    Private ReadOnly programadaLicenca As Boolean
    Private ReadOnly programadaConfig As Boolean

    Public Sub New()
        Tela.Retaguarda()
        ' a passed start on a licence with the scheduled-delivery module
        programadaLicenca = Licenca_Entrega_Programada
        programadaConfig = Config.Config_Entrega_Habilitar_Entrega_Programada
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Licenca_Entrega_Programada = programadaLicenca
        Config.Config_Entrega_Habilitar_Entrega_Programada = programadaConfig
        Ambiente.Consulta("UPDATE [Configurações Entrega] SET [Imprimir Cupom na Expedição] = 0, [Habilitar Entrega Programada] = 0")
        objEP.clearMe()
        ComCLS.FrmVenda = Nothing
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 99481; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = 48; " &
                          "DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] IN (SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE [Código Cliente] = 99481); DELETE FROM [Contas Fechadas] WHERE [Código Cliente] = 99481; " &
                          "DELETE FROM [Entrega Ultimo Pedido] WHERE [Código Cliente] = 99481; DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; " &
                          "DELETE FROM [Movimentação] WHERE [Código Cliente] = 99481 OR [Nº Cupom Entrega] IN (99482, 99483, 99484); DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] = 99484; " &
                          "DELETE FROM [Caixa Local] WHERE [Nº Caixa] = '9484'; DELETE FROM [Recebimentos] WHERE [Nº Caixa] = 9484; DELETE FROM [Estoque] WHERE [Código Produto] = 994811 OR [Nome Produto] = 'TESTE TAXA EP'; " &
                          "DELETE FROM [Caixa] WHERE [Nº Caixa] = 9492; DELETE FROM [Produto] WHERE [Nº Caixa] = 9492; DELETE FROM [ECF LOG] WHERE [nº caixa] = '9492'; DELETE FROM [IntegracaoPedidosOnline] WHERE [CodigoIntegracao] = 9492")
    End Sub

    ' A phone order for a seeded customer, scheduled on its payment screen (Entrega
    ' Programada) for tomorrow with a note, is saved as a scheduled delivery with that hour
    <Fact>
    Public Sub PedidoAgendadoNaEntregaProgramada()
        Licenca_Entrega_Programada = True
        ' the store's setting, which the delivery screen reads again
        Ambiente.Consulta("UPDATE [Configurações Entrega] SET [Habilitar Entrega Programada] = 1")
        Config.Config_Entrega_Habilitar_Entrega_Programada = True
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (99481, 1, '1133349481', 'TESTE EP', 'RUA TESTE', 10, 'TESTE BAIRRO EP', 0)")
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE TAXA EP', 1, 1, 'F', 'UN')")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (994811, 'TESTE BOLO', 80, 1, 0, 'F', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        ComCLS.FrmVenda = "Entrega"
        Config.ConfigGuidUsuario = Guid.NewGuid().ToString()
        Ambiente.Consulta("INSERT INTO [Controle Acesso] ([Código Funcionário], [GUID], [Terminal], [Loja], [PED], [Data/Hora]) VALUES (1, '" & Config.ConfigGuidUsuario & "', " & Config.TerminalNumero & ", 1, 0, GETDATE())")
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -5, GETDATE()), 100, 'TESTE EP', '1', 48)")
        Ambiente.Consulta("UPDATE [Configurações Entrega] SET [Imprimir Cupom na Expedição] = 1")
        Dim combinado = Today.AddDays(1).AddHours(15)
        ' the scheduling screen: the day and hour agreed and a note, confirmed with no deposit
        Dim agendamento As New Timer With {.Interval = 300}
        AddHandler agendamento.Tick, Sub()
                                         For Each a In Application.OpenForms.OfType(Of FRM_Vendas_Entrega_EP_Agendamento)().Where(Function(f) f.Visible).ToList()
                                             agendamento.Stop()
                                             CType(Tela.Membro(a, "txtDataAgenda"), DevExpress.XtraEditors.DateEdit).DateTime = combinado
                                             CType(Tela.Membro(a, "txtInformacao"), Control).Text = "BOLO DE ANIVERSARIO"
                                             Tela.Clica(a, "BtnMenuConfirma")
                                         Next
                                     End Sub
        ' the payment screen: Entrega Programada, then the amount due in cash
        Dim pagamento As New Timer With {.Interval = 300}
        AddHandler pagamento.Tick, Sub()
                                       For Each p In Application.OpenForms.OfType(Of Frm_Vendas_Entrega_Pagamento_2)().Where(Function(f) f.Visible).ToList()
                                           pagamento.Stop()
                                           agendamento.Start()
                                           Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, CType(Tela.Membro(p, "btnEntregaProgramada"), DevExpress.XtraBars.BarItem).Visibility)
                                           Tela.Clica(p, "btnEntregaProgramada")
                                           Dim adiciona = GetType(Frm_Vendas_Entrega_Pagamento_2).GetMethod("AdicionaPgtoGrid", Tela.Flags)
                                           adiciona.Invoke(p, Nothing)
                                           adiciona.Invoke(p, Nothing)
                                           GetType(Frm_Vendas_Entrega_Pagamento_2).GetMethod("FinalizaPgtoEntrega", Tela.Flags).Invoke(p, {False})
                                       Next
                                   End Sub
        pagamento.Start()
        Dim mensagens As List(Of String)
        Try
            mensagens = Tela.Abre(Of FRM_Vendas_Entrega)(Sub() FuncoesDados.FrmVendaEntrega(Nothing, False),
                Sub(t)
                    Try
                        Dim ate = Date.Now.AddSeconds(20)
                        While CType(Tela.Membro(t, "lblOperacoes"), Control).Text <> "Telefone" AndAlso Date.Now < ate
                            Application.DoEvents()
                            Threading.Thread.Sleep(50)
                        End While
                        Digita(t, "1133349481")    ' the customer
                        Digita(t, "994811")        ' code
                        Digita(t, Nothing)         ' quantity 1
                        Digita(t, Nothing)         ' ends the order: the payment screen
                    Finally
                        t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                    End Try
                End Sub)
        Finally
            pagamento.Dispose()
            agendamento.Dispose()
        End Try
        Dim pedido = Ambiente.Consulta("SELECT [Nº Cupom Entrega], [Nº Entrega Programada], [Horario Previsto], [Informacao] FROM [Movimentação] WHERE [Código Cliente] = 99481 AND [Mesa] = -8888")
        Assert.True(pedido.Rows.Count = 1, String.Join(" / ", mensagens))
        Assert.False(IsDBNull(pedido.Rows(0)("Nº Entrega Programada")), String.Join(" / ", mensagens))
        Assert.Equal(1, CInt(pedido.Rows(0)("Nº Entrega Programada")))
        Assert.Equal(combinado, CDate(pedido.Rows(0)("Horario Previsto")))
        Assert.Equal("BOLO DE ANIVERSARIO", CStr(pedido.Rows(0)("Informacao")))
    End Sub

    ' the distributor mode's register closing takes in the deposits of a scheduled order: with
    ' its cash deposit already in the register, its cheque deposit is taken in too
    <Fact>
    Public Sub FechamentoDistribuidorRegistraCadaSinalDoPedido()
        Dim guardados = {CObj(Config.msMODO_SISTEMA), Config.CaixaNumero}
        Config.msMODO_SISTEMA = ModoSistema.WallCenterComDistribuidor
        Config.CaixaNumero = "9484"
        Try
            Ambiente.Consulta("INSERT INTO [Movimentação] ([Nº Cupom Entrega], [Terminal], [Mesa], [Data/Hora]) VALUES (99484, " & Config.TerminalNumero & ", 9484, GETDATE())")
            Ambiente.Consulta("INSERT INTO [Entrega Pagamento] ([Nº Pedido], [Ordenador], [Forma de Pagamento], [Codigo], [Valor], [SinalCaixaFechado]) VALUES (99484, '1', 'DINHEIRO (SINAL)', 1, 20, 0), (99484, '2', 'CHEQUE (SINAL)', 1, 48.73, 0)")
            Ambiente.Consulta("INSERT INTO [Caixa Local] ([Nº Cupom], [Nº Caixa], [Caixa], [Tipo Pagamento], [Valor Total]) VALUES (99484, '9484', 1, 'DINHEIRO', 20)")
            ' (the boxes it shows answered, as the closing's operator does)
            Fiscal3Tests.Mensagens(Sub() objEP.PreparaSinalFechamentoCaixaEP("Incluir"))
        Finally
            Config.msMODO_SISTEMA = CType(guardados(0), ModoSistema) : Config.CaixaNumero = CStr(guardados(1))
        End Try
        Dim recebidos = Ambiente.Consulta("SELECT [Tipo Pagamento], [Valor Total] FROM [Recebimentos] WHERE [Nº Caixa] = 9484")
        Assert.Equal({"CHEQUE|48.73"}, recebidos.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & "|" & CDec(r(1)).ToString("0.00", Globalization.CultureInfo.InvariantCulture)).ToArray())
    End Sub

    ' the scheduling screen's rules: a deposit under the store's minimum (30% of the order) is
    ' refused, then a day already past; a deposit of 30% for tomorrow is taken into the schedule
    <Fact>
    Public Sub AgendamentoRecusaSinalMinimoEDiaPassado()
        Licenca_Entrega_Programada = True
        Config.Config_Entrega_Habilitar_Entrega_Programada = True
        Ambiente.Consulta("UPDATE [Configurações Entrega] SET [EP_SINAL_MINIMO_OBRIGATORIO] = 30")
        Dim agendado As Boolean
        Try
            Dim mensagens = Tela.Abre(Of FRM_Vendas_Entrega_EP_Agendamento)(Sub() agendado = TelaEntregaProgramada_Agendamento("", "99485", "100,00", False, "", ""),
                Sub(t)
                    Dim data = CType(Tela.Membro(t, "txtDataAgenda"), DevExpress.XtraEditors.DateEdit)
                    data.DateTime = Today.AddDays(1).AddHours(10)
                    Tela.Clica(t, "BtnMenuConfirma")
                    ' a deposit of 30,00 in cash, on a day already past
                    CType(Tela.Membro(t, "cbFormaPgto"), ComboBox).SelectedIndex = 0
                    CType(Tela.Membro(t, "txtValor"), Control).Text = "30,00"
                    GetType(FRM_Vendas_Entrega_EP_Agendamento).GetMethod("AdicionaPgtoGrid", Tela.Flags).Invoke(t, Nothing)
                    GetType(FRM_Vendas_Entrega_EP_Agendamento).GetMethod("CalculaTotais", Tela.Flags).Invoke(t, Nothing)
                    data.DateTime = Today.AddDays(-1).AddHours(10)
                    Tela.Clica(t, "BtnMenuConfirma")
                    data.DateTime = Today.AddDays(1).AddHours(10)
                    Tela.Clica(t, "BtnMenuConfirma")
                End Sub)
            Assert.True(mensagens.Count = 2, String.Join(" / ", mensagens))
            Assert.StartsWith(" O valor de sinal informado é menor do que o mínimo configurado!", mensagens(0))
            Assert.Contains("30,00", mensagens(0))
            Assert.Equal("Data da Agendamento é anterior ao dia de Hoje.", mensagens(1))
            Assert.True(agendado, String.Join(" / ", mensagens))
            Assert.Equal(Today.AddDays(1).AddHours(10), CDate(objEP.DataHoraAgendamento))
            Assert.Equal("DINHEIRO", objEP.Sinal(0).FormaPgto)
            Assert.Equal(30D, CDec(objEP.Sinal(0).Valor))
        Finally
            Ambiente.Consulta("UPDATE [Configurações Entrega] SET [EP_SINAL_MINIMO_OBRIGATORIO] = 0")
        End Try
    End Sub

    ' a deposit over the order (150,00 on an order of 100,00) is refused, not taken and scheduled
    <Fact>
    Public Sub AgendamentoRecusaSinalMaiorQueOPedido()
        Licenca_Entrega_Programada = True
        Config.Config_Entrega_Habilitar_Entrega_Programada = True
        Dim agendado As Boolean
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Entrega_EP_Agendamento)(Sub() agendado = TelaEntregaProgramada_Agendamento("", "99485", "100,00", False, "", ""),
            Sub(t)
                CType(Tela.Membro(t, "txtDataAgenda"), DevExpress.XtraEditors.DateEdit).DateTime = Today.AddDays(1).AddHours(10)
                CType(Tela.Membro(t, "cbFormaPgto"), ComboBox).SelectedIndex = 0
                CType(Tela.Membro(t, "txtValor"), Control).Text = "150,00"
                GetType(FRM_Vendas_Entrega_EP_Agendamento).GetMethod("txtValor_KeyDown", Tela.Flags).Invoke(t, {Tela.Membro(t, "txtValor"), New KeyEventArgs(Keys.Enter)})
            End Sub)
        Assert.Equal({"O valor escolhido já ultrapassa o valor do pedido !"}, mensagens)
        Assert.False(agendado)
    End Sub

    ' The delivery map's "Filtrar Entrega Programada" with the filter's agreed period
    ' shows the scheduled order inside it, with its agreed hour and note, not one outside it nor
    ' an order not scheduled
    <Fact>
    Public Sub MapaFiltraEntregasProgramadas()
        Licenca_Entrega_Programada = True
        Config.Config_Entrega_Habilitar_Entrega_Programada = True
        Dim amanha = Today.AddDays(1)
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Nº Cupom Entrega], [Código Cliente], [loja], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Data/Hora], [Encerrado], [Nº Entrega Programada], [Horario Previsto], [Informacao]) VALUES " &
                          "(-8888, 99482, 99481, 1, 601, 'BOLO', 1, 80, 1, GETDATE(), 1, 1, '" & amanha.ToString("yyyy-MM-dd") & " 15:00', 'BOLO DE ANIVERSARIO'), " &
                          "(-8888, 99483, 99481, 1, 601, 'BOLO', 1, 80, 1, GETDATE(), 1, 1, '" & amanha.AddDays(3).ToString("yyyy-MM-dd") & " 15:00', NULL), " &
                          "(-8888, 99484, 99481, 1, 601, 'BOLO', 1, 80, 1, GETDATE(), 1, NULL, NULL, NULL)")
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Bairro]) VALUES (99481, 1, '1133349481', 'TESTE EP', 'TESTE BAIRRO EP')")
        ' the filter screen: the agreed date and hour, from tomorrow 14:00 to 16:00; any other window
        ' that comes up is kept and closed
        Dim avisos As New List(Of String)
        Dim filtro As New Timer With {.Interval = 300}
        AddHandler filtro.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                        If TypeOf f Is FRM_Vendas_Entrega_EP_Filtro_Mapa Then
                                            CType(Tela.Membro(f, "rdnDataHoraCombinada"), RadioButton).Checked = True
                                            CType(Tela.Membro(f, "txtDataInicial"), DevExpress.XtraEditors.DateEdit).Text = amanha.ToString("dd/MM/yyyy") & " 14:00"
                                            CType(Tela.Membro(f, "txtDataFim"), DevExpress.XtraEditors.DateEdit).Text = amanha.ToString("dd/MM/yyyy") & " 16:00"
                                            Tela.Clica(f, "btnMenuFiltrar")
                                        ElseIf Not TypeOf f Is FRM_Vendas_Entrega_Mapa_1024x768 Then
                                            avisos.Add(f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                            f.Close()
                                        End If
                                    Next
                                End Sub
        ComCLS.FrmVenda = "Entrega"
        Dim mapa As New FRM_Vendas_Entrega_Mapa_1024x768
        Try
            filtro.Start()
            Assert.True(mapa.FrmLoad())
            ' the filter of the scheduled deliveries
            CType(Tela.Membro(mapa, "chkEP"), DevExpress.XtraEditors.CheckEdit).Checked = True
            Assert.Empty(avisos)
            Dim pedidos = CType(Tela.Membro(mapa, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim mostrados = Enumerable.Range(0, pedidos.DataRowCount).Select(Function(i) CStr(pedidos.GetRowCellValue(i, "Pedido"))).Where(Function(p) p.StartsWith("9948")).ToList()
            Assert.Equal({"99482"}, mostrados)
            Assert.Contains(amanha.ToString("dd/MM/yyyy"), mapa.Text)
            ' the order focused (as the grid's arrow keys select it): its agreed hour and note
            Assert.True(CBool(GetType(FRM_Vendas_Entrega_Mapa_1024x768).GetMethod("ProdutoSelect", Tela.Flags).Invoke(mapa, Nothing)))
            Assert.Equal(amanha.AddHours(15), CDate(CType(Tela.Membro(mapa, "lblFiltroPesquisa"), Control).Text))
            Assert.Equal("BOLO DE ANIVERSARIO", CType(Tela.Membro(mapa, "txtInformacao"), Control).Text)
        Finally
            filtro.Dispose()
            mapa.Dispose()
        End Try
    End Sub

    ' the prompt's Enter, as the operator presses it on the delivery screen
    Private Shared Sub Digita(ByVal t As FRM_Vendas_Entrega, ByVal texto As String)
        If texto IsNot Nothing Then CType(Tela.Membro(t, "txtInputDado"), Control).Text = texto
        t.AnalisaEnter(False)
        Application.DoEvents()
    End Sub

    ' F2 in a search field of the receipts' screen
    Private Shared Sub Pesquisa(ByVal t As FRM_Visualiza_Cupons)
        GetType(FRM_Visualiza_Cupons).GetMethod("txtDataCaixa_KeyDown", Tela.Flags).Invoke(t, {Tela.Membro(t, "txtDataCaixa"), New KeyEventArgs(Keys.F2)})
        Application.DoEvents()
    End Sub

    ' Vendas ▸ Visualiza Cupons finds a closed register's receipt by day and register
    ' and shows its items, payment, NFC-e and online order; the NF-e protocol typed is saved
    <Fact>
    Public Sub CupomDeCaixaFechadoVisualizado()
        Dim guidNfe = Guid.NewGuid().ToString()
        Ambiente.Consulta("INSERT INTO [IntegracaoPedidosOnline] ([CodigoIntegracao], [Loja], [NomeIntegracao]) VALUES (9492, 1, 'TESTE PEDIDOS ONLINE')")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [Setor], [Operador], [COO], [Valor Total], [Tipo Pagamento], [Sangria], [Repique], [Mesa], [Data Operação], [NFCe], [GuidNFe], [GuidVenda], [CodigoIntegracao], [CodigoExterno], [PagoOnline]) " &
                          "VALUES (1, '" & Dia & "', 9492, 94921, 'NOITE', 'Entrega', 'ADMINISTRADOR', 0, 42, 'DINHEIRO', 0, 0, 0, '" & Dia & " 20:15', 1, '" & guidNfe & "', '" & Guid.NewGuid().ToString() & "', 9492, 'PED-9492', 1)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Nº Caixa], [Nº Cupom], [Período], [Data Caixa], [Composição], [Contador Inteiros]) VALUES (994921, 'TESTE PIZZA CUPOM', 2, 21, 1, 9492, 94921, 'NOITE', '" & Dia & "', 0, 1)")
        Ambiente.Consulta("INSERT INTO [ECF LOG] ([GuidNfe], [NFCe], [CCF], [statusnfce], [chave_nfe], [Num_Serie_NF], [ProtocoloSefaz], [Nº Cupom], [nº caixa], [Data Caixa], [Loja]) " &
                          "VALUES ('" & guidNfe & "', 1, 4921, 1, '35260312345678000190650010000049211000049210', 1, '135260000049210', 94921, '9492', '" & Dia & "', 1)")
        Dim total As Decimal, itens As New List(Of String), pagamentos As New List(Of String)
        Dim chave As String = "", protocoloNFCe As String = "", pedidoOnline As String = "", integracao As String = "", pagoOnline As Boolean
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Cupons)(Sub() TelaVisualizaCupons("CUPONS CAIXA FECHADO", False),
            Sub(t)
                CType(Tela.Membro(t, "txtDataCaixa"), Control).Text = CDate(Dia).ToString("dd/MM/yyyy")
                CType(Tela.Membro(t, "txtCaixa"), Control).Text = "9492"
                Pesquisa(t)
                Dim recibos = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Equal(1, recibos.DataRowCount)
                total = CDec(recibos.GetRowCellValue(0, "Total"))
                recibos.FocusedRowHandle = 0
                Assert.True(CBool(GetType(FRM_Visualiza_Cupons).GetMethod("CupomSelect", Tela.Flags).Invoke(t, Nothing)))
                Dim produtos = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To produtos.DataRowCount - 1
                    itens.Add(CStr(produtos.GetRowCellValue(i, "Nome Produto")))
                Next
                For Each l As ListViewItem In CType(Tela.Membro(t, "lstPagamento"), ListView).Items
                    pagamentos.Add(l.Text)
                Next
                chave = CType(Tela.Membro(t, "txtNFCeChaveAcesso"), Control).Text
                protocoloNFCe = CType(Tela.Membro(t, "txtNFCeProtocolo"), Control).Text
                pedidoOnline = CType(Tela.Membro(t, "txtPedidosOnlineCodigoExterno"), Control).Text
                integracao = CType(Tela.Membro(t, "txtPedidosOnlineIntegracao"), Control).Text
                pagoOnline = CType(Tela.Membro(t, "chkPedidosOnlinePagoOnline"), CheckBox).Checked
                ' the NF-e protocol of the receipt's key, typed and saved
                Assert.Equal("35260312345678000190650010000049211000049210", CType(Tela.Membro(t, "txtChave"), Control).Text)
                CType(Tela.Membro(t, "txtProtocolo"), Control).Text = "335260000000777"
                CType(Tela.Membro(t, "btnGravar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
            End Sub)
        Assert.Equal(42D, total)
        Assert.Equal({"TESTE PIZZA CUPOM"}, itens)
        Assert.Contains(pagamentos, Function(p) p.Contains("DINHEIRO"))
        Assert.Equal("35260312345678000190650010000049211000049210", chave)
        Assert.Equal("135260000049210", protocoloNFCe)
        Assert.Equal("PED-9492", pedidoOnline)
        Assert.Equal("TESTE PEDIDOS ONLINE", integracao)
        Assert.True(pagoOnline)
        Assert.Equal({"Número do protocolo salvo com sucesso !"}, mensagens)
        Assert.Equal("335260000000777", CStr(Ambiente.Consulta("SELECT [Protocolo_NFe] FROM [ECF LOG] WHERE [nº caixa] = '9492'").Rows(0)(0)))
    End Sub

    ' a closed register's receipt is not deleted: Delete on it leaves its rows
    <Fact>
    Public Sub CupomDeCaixaFechadoNaoEliminado()
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [Setor], [COO], [Valor Total], [Tipo Pagamento], [Sangria], [Repique], [Mesa]) VALUES (1, '" & Dia & "', 9492, 94922, 'NOITE', 'Balcão', 0, 15, 'DINHEIRO', 0, 0, 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Nº Caixa], [Nº Cupom], [Período], [Data Caixa], [Composição]) VALUES (994922, 'TESTE SUCO CUPOM', 1, 15, 1, 9492, 94922, 'NOITE', '" & Dia & "', 0)")
        Dim linhas As Integer
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Cupons)(Sub() TelaVisualizaCupons("CUPONS CAIXA FECHADO", False),
            Sub(t)
                CType(Tela.Membro(t, "txtCupom"), Control).Text = "94922"
                Pesquisa(t)
                Dim recibos = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                recibos.FocusedRowHandle = 0
                GetType(FRM_Visualiza_Cupons).GetMethod("GridView2_KeyDown", Tela.Flags).Invoke(t, {recibos, New KeyEventArgs(Keys.Delete)})
                Application.DoEvents()
                linhas = recibos.DataRowCount
            End Sub)
        Assert.Empty(mensagens)
        Assert.Equal(1, linhas)
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Caixa] WHERE [Nº Caixa] = 9492 AND [Nº Cupom] = 94922").Rows.Count)
        Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [Produto] WHERE [Nº Caixa] = 9492 AND [Nº Cupom] = 94922").Rows.Count)
    End Sub

    ' the receipts' search with no criterion asks for one
    <Fact>
    Public Sub PesquisaSemCriterioRecusada()
        Dim linhas As Integer = -1
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Cupons)(Sub() TelaVisualizaCupons("CUPONS CAIXA FECHADO", False),
            Sub(t)
                Pesquisa(t)
                linhas = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount
            End Sub)
        Assert.Equal({"Use algum critério para a pesquisa !"}, mensagens)
        Assert.Equal(0, linhas)
    End Sub

    ' a table search whose paid card carries no receipt number finds the receipt by its table
    <Fact>
    Public Sub PesquisaPorMesaComCartaoSemCupom()
        Ambiente.Consulta("DELETE FROM [Cartões Pagos] WHERE [Cartão] = 9493")
        Ambiente.Consulta("INSERT INTO [Cartões Pagos] ([Cartão], [Loja], [Data Caixa]) VALUES (9493, 1, '" & Dia & "')")
        Ambiente.Consulta("INSERT INTO [Caixa] ([Loja], [Data Caixa], [Nº Caixa], [Nº Cupom], [Período], [Setor], [COO], [Valor Total], [Tipo Pagamento], [Sangria], [Repique], [Mesa]) VALUES (1, '" & Dia & "', 9492, 94923, 'NOITE', 'Mesa', 0, 18, 'DINHEIRO', 0, 0, 9493)")
        Dim cupons As New List(Of String)
        Try
            Dim mensagens = Tela.Abre(Of FRM_Visualiza_Cupons)(Sub() TelaVisualizaCupons("CUPONS CAIXA FECHADO", False),
                Sub(t)
                    CType(Tela.Membro(t, "txtMesaPesquisa"), Control).Text = "9493"
                    Pesquisa(t)
                    Dim recibos = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                    For i = 0 To recibos.DataRowCount - 1
                        cupons.Add(CStr(recibos.GetRowCellValue(i, "Nº Cupom")))
                    Next
                End Sub)
            Assert.Empty(mensagens)
            Assert.Equal({"94923"}, cupons)
        Finally
            Ambiente.Consulta("DELETE FROM [Cartões Pagos] WHERE [Cartão] = 9493")
        End Try
    End Sub

End Class
