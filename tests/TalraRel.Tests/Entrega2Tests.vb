Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Delivery: a waiting delivery order of a seeded customer dispatched with a seeded
''' driver from the delivery screen.
''' </summary>
Public Class Entrega2Tests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        ' a customer of store 1 and a driver allowed on the sales screens
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega]) VALUES (99902, 1, '1133339902', 'TESTE SAIDA', 'RUA TESTE', 20, 'TESTE BAIRRO', 3)")
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Loja], [Nome Funcionário], [Habilitado]) VALUES (99902, 1, 'MOTOQUEIRO SAIDA', 1)")
        Ambiente.Consulta("INSERT INTO [Funcionários Acesso] ([Código Funcionário], [Loja], [Incluir], [Gravar], [Modulo], [Tela]) VALUES (99902, 1, 1, 1, 'VENDAS', 'VENDAS')")
        ' the delivery fee product (997) the screen asks for
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE TAXA SAIDA', 1, 1, 'F', 'UN')")
        ' its order, closed and waiting under the delivery table
        Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Nº Cupom Entrega], [Código Cliente], [Loja Cliente], [loja], [Código Produto], [Nome Produto], [Quantidade], [Preço], [Contador Inteiros], [Data/Hora], [Data Entrega], [Encerrado], [Situação], [Taxa Entrega]) VALUES " &
                          "(-8888, 99902, 99902, 1, 1, 601, 'PIZZA MUSSARELA', 1, 25, 1, GETDATE(), GETDATE(), 1, 'ENTREGA FECHADA', 3)")
        ' the operator's session on this terminal, as the start leaves it
        Tela.Sessao()
        ' and the open register
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -5, GETDATE()), 100, 'TESTE SAIDA', '1', 292)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = 99902; DELETE FROM [Funcionários] WHERE [Código Funcionário] = 99902; DELETE FROM [Funcionários Acesso] WHERE [Código Funcionário] = 99902; DELETE FROM [Controle Acesso] WHERE [Terminal] = " & Config.TerminalNumero & "; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = 292; DELETE FROM [Estoque] WHERE [Nome Produto] = 'TESTE TAXA SAIDA'; DELETE FROM [Movimentação] WHERE [Nº Cupom Entrega] = 99902 OR [Código Cliente] = 99902; DELETE FROM [pedido] WHERE [Codigo] = 99902")
    End Sub

    ' the prompt's Enter, as the operator presses it on the delivery screen
    Private Shared Sub Digita(ByVal t As FRM_Vendas_Entrega, ByVal texto As String)
        If texto IsNot Nothing Then CType(Tela.Membro(t, "txtInputDado"), Control).Text = texto
        t.AnalisaEnter(False)
        Application.DoEvents()
    End Sub

    ' F5 on the customer's phone finds the waiting order and asks for its driver; the
    ' driver's code sends the order out with him
    <Fact>
    Public Sub SaidaDoEntregador()
        ComCLS.FrmVenda = "Entrega"
        Dim prompt As String = ""
        ' the receipt's customer box asked at dispatch: the default consumer
        Dim consumidor As New Timer With {.Interval = 300}
        AddHandler consumidor.Tick, Sub()
                                        For Each c In Application.OpenForms.OfType(Of FRM_Cadastro_Cliente_ECFNFD)().Where(Function(f) f.Visible).ToList()
                                            Tela.Clica(c, "btnMenu_Consumidor_Padrao")
                                        Next
                                    End Sub
        consumidor.Start()
        Dim mensagens = Tela.Abre(Of FRM_Vendas_Entrega)(Sub() FuncoesDados.FrmVendaEntrega(Nothing, False),
            Sub(t)
                Try
                    Dim ate = Date.Now.AddSeconds(20)
                    While CType(Tela.Membro(t, "lblOperacoes"), Control).Text <> "Telefone" AndAlso Date.Now < ate
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    CType(Tela.Membro(t, "txtInputDado"), Control).Text = "1133339902"
                    t.AnalisaF5(False)
                    Application.DoEvents()
                    prompt = CType(Tela.Membro(t, "lblOperacoes"), Control).Text
                    Digita(t, "99902")
                Finally
                    t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                End Try
            End Sub)
        consumidor.Dispose()
        Assert.True(prompt = "Entregador", prompt & ": " & String.Join(" / ", mensagens))
        Dim saiu = Ambiente.Consulta("SELECT [Nome Funcionário], [Horário Saída] FROM [Movimentação] WHERE [Nº Cupom Entrega] = 99902").Rows(0)
        Assert.True(Not IsDBNull(saiu("Horário Saída")), String.Join(" / ", mensagens))
        Assert.False(IsDBNull(saiu("Nome Funcionário")))
    End Sub


    ' The delivery orders overview lists the waiting order, open, with its customer and
    ' its items
    <Fact>
    Public Sub VisaoGeralDosPedidos()
        Dim mensagens = Tela.Abre(Of FRM_Visualiza_Cupons_Geral)(Sub() Call New FRM_Visualiza_Cupons_Geral().ShowDialog(),
            Sub(t)
                Dim pedidos = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Dim linha = Enumerable.Range(0, pedidos.DataRowCount).Single(Function(i) Convert.ToString(pedidos.GetRowCellValue(i, "Pedido")) = "99902")
                Assert.Equal("ABERTO", CStr(pedidos.GetRowCellValue(linha, "Status")))
                Assert.Equal("TESTE SAIDA", Convert.ToString(pedidos.GetRowCellValue(linha, "Nome Cliente")))
            End Sub)
        Assert.Empty(mensagens)
    End Sub


    ' At the delivery central, Status das Lojas shows each store's last contact of the
    ' capture and the minutes since
    <Fact>
    Public Sub StatusDasLojasNaCentral()
        Ambiente.Consulta("DELETE FROM [Status CE] WHERE [Config Loja] = 99292; DELETE FROM [Lojas] WHERE [Código Loja] = 99292")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja]) VALUES (99292, 'TESTE LOJA CAPTURA'); INSERT INTO [Status CE] ([Config Loja], [Data/Hora]) VALUES (99292, DATEADD(minute, -10, GETDATE()))")
        Config.Config_Entrega_Central_de_Entrega_Central = True
        Try
            Dim mensagens = Tela.Abre(Of Frm_Status_Captura)(Sub() FuncoesDados.StatusCapturaCE(True),
                Sub(t)
                    Try
                        Dim lojas = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                        Dim linha = Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) Convert.ToString(lojas.GetRowCellValue(i, "Nº Loja")) = "99292")
                        Assert.Equal("TESTE LOJA CAPTURA", CStr(lojas.GetRowCellValue(linha, "Nome Loja")))
                        Assert.InRange(CInt(lojas.GetRowCellValue(linha, "Tempo")), 9, 11)
                    Finally
                        t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                    End Try
                End Sub)
            Assert.Empty(mensagens)
        Finally
            Config.Config_Entrega_Central_de_Entrega_Central = False
            Ambiente.Consulta("DELETE FROM [Status CE] WHERE [Config Loja] = 99292; DELETE FROM [Lojas] WHERE [Código Loja] = 99292")
        End Try
    End Sub


    ' The smaller delivery map (the sales map of the delivery screen) lists the order
    ' waiting under the delivery table, with its customer
    <Fact>
    Public Sub MapaMenorMostraPedidoEmEspera()
        Dim mapa As New FRM_Vendas_Entrega_Mapa
        Try
            CType(Tela.Membro(mapa, "txtClienteMapa"), Control).Text = "0"
            Dim carregado As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() carregado = mapa.PageLoad())
            Assert.True(carregado, String.Join(" / ", mensagens))
            Dim pedido = CType(Tela.Membro(mapa, "ListaPedidos"), ListView).Items.Cast(Of ListViewItem)().Single(Function(l) l.Text = "99902")
            Assert.Equal("TESTE SAIDA", pedido.SubItems(2).Text)
        Finally
            ' its clock stops as its own closing stops it: left ticking on a screen never shown,
            ' it sets the time label from a pool thread, beside the painting of the screens after it
            Tela.ParaRelogios(mapa)
            mapa.Dispose()
        End Try
    End Sub

    ' Recebimento por Entregador: the driver's code lists his orders, each with the amount to
    ' collect; an order with no fee or discount is not given those of the order before it
    <Fact>
    Public Sub RecebimentoDoEntregadorValorPorPedido()
        Ambiente.Consulta("INSERT INTO [pedido] ([Codigo], [Loja], [Código Cliente], [Subtotal], [Taxa Entrega], [Desconto], [SubtotalCupom], [Forma Pagamento]) VALUES " &
                          "(99902, 1, 1, 50, '5', 2, 50, 'DINHEIRO'), (99902, 1, 2, 30, NULL, NULL, 30, 'DINHEIRO')")
        Dim valores As New Dictionary(Of Integer, Decimal)
        Dim mensagens = Tela.Abre(Of FRM_Recebimento_Motoqueiro)(Sub() FuncoesDados.TelaRec_Entregador(""),
            Sub(t)
                CType(Tela.Membro(t, "txtCodigo"), Control).Text = "99902"
                t.GetType().GetMethod("BuscaEntregador", Tela.Flags).Invoke(t, Nothing)
                Dim vista = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To vista.DataRowCount - 1
                    valores(CInt(vista.GetRowCellValue(i, "Código Cliente"))) = CDec(vista.GetRowCellValue(i, "Subtotal"))
                Next
            End Sub)
        Assert.True(valores.Count = 2, String.Join(" / ", mensagens))
        Assert.Equal(30D, valores(2))
    End Sub

End Class

''' <summary>
''' Cashier: the register's reconciliation, from its pending list.
''' </summary>
Public Class Entrega2CaixaTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Config.CaixaNumero = "294"
        Config.ConfigUsuarioNomeProvisorio = "TESTE RETIRADA"
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
        Config.CaixaNumero = "1"
        Config.ConfigUsuarioNomeProvisorio = "ADMINISTRADOR"
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Conciliação de Caixa] WHERE [Nº Fechamento] = 92930; DELETE FROM [Recebimentos] WHERE [Nº Fechamento] = 92930 OR [Nº Caixa] = 294 OR [Operador] = 'TESTE RETIRADA'; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = 294; DELETE FROM [Sangrias Local] WHERE [Nº Caixa] = 294; DELETE FROM [Caixa XML Enviado] WHERE [Loja] = 929")
    End Sub

    ' the withdrawal screen (Caixa ▸ Retirada, past its password) with a value typed for cash and
    ' Continua pressed; its reason box answered
    Private Shared Function Retirada(ByVal valor As Decimal) As List(Of String)
        Ambiente.Consulta("INSERT INTO [Abertura Caixa] ([Data/Hora Abertura], [Troco], [Operador Abertura], [Período Abertura], [Nº Caixa]) VALUES (DATEADD(minute, -5, GETDATE()), 100, 'TESTE RETIRADA', '1', 294)")
        Dim motivo As New Timer With {.Interval = 300}
        AddHandler motivo.Tick, Sub()
                                    For Each m In Application.OpenForms.OfType(Of FRM_Motivo_Padrao)().Where(Function(f) f.Visible).ToList()
                                        CType(Tela.Membro(m, "txtMotivo"), Control).Text = "TESTE RETIRADA"
                                        GetType(FRM_Motivo_Padrao).GetMethod("EnterInput", Tela.Flags).Invoke(m, Nothing)
                                    Next
                                End Sub
        motivo.Start()
        Try
            Return Tela.Abre(Of FRM_Retirada_Caixa)(Sub() Call New FRM_Retirada_Caixa().ShowDialog(),
                Sub(t)
                    Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                    Dim dinheiro = Enumerable.Range(0, grade.DataRowCount).Single(Function(i) grade.GetRowCellDisplayText(i, "Tipo Pagamento") = "DINHEIRO")
                    grade.SetRowCellValue(dinheiro, "Valor", valor)
                    grade.UpdateCurrentRow()
                    Tela.Membro(t, "btnContinua").PerformClick()
                End Sub)
        Finally
            motivo.Dispose()
        End Try
    End Function

    ' A withdrawal in cash, within what the register holds, is recorded against the register
    <Fact>
    Public Sub RetiradaDentroDoSaldo()
        Dim mensagens = Retirada(30D)
        Assert.Contains(mensagens, Function(m) m.StartsWith("Operação realizada"))
        Dim linha = Ambiente.Consulta("SELECT [Tipo Pagamento], [Valor] FROM [Sangrias Local] WHERE [Nº Caixa] = 294").Rows.Cast(Of DataRow).Single()
        Assert.Equal("DINHEIRO", CStr(linha("Tipo Pagamento")))
        Assert.Equal(30D, CDec(linha("Valor")))
    End Sub

    ' more than the register holds in cash (its float of 100) is refused and nothing is taken
    <Fact>
    Public Sub RetiradaAcimaDoSaldoRecusada()
        Dim mensagens = Retirada(130D)
        Assert.Contains(mensagens, Function(m) m.StartsWith("Valor em (dinheiro) não disponível no caixa"))
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Sangrias Local] WHERE [Nº Caixa] = 294").Rows.Count)
    End Sub

    ' Financeiro ▸ Conciliação de Caixa lists the closing still to reconcile; Enter on it
    ' opens its payments, and closing them reconciles it
    <Fact>
    Public Sub ConciliacaoDoFechamentoPendente()
        Ambiente.Consulta("INSERT INTO [Conciliação de Caixa] ([Data/Hora Abertura], [Loja], [Período], [Operador Abertura], [Operador Fechamento], [Data/Hora Fechamento], [Nº Fechamento], [Nº Caixa], [Valor Banco Dados], [Valor Apurado], [Valor Apurado Original], [Conciliado], [Tipo Pagamento], [Código Conta], [Credor], [Plano Contas 1], [Plano Contas 2], [Data Vencimento]) VALUES " &
                          "(DATEADD(hour, -8, GETDATE()), 1, '1', 'TESTE CONCILIA', 'TESTE CONCILIA', DATEADD(hour, -1, GETDATE()), 92930, 293, 50, 50, 50, 0, 'DINHEIRO', 1, 'TESTE CREDOR', 'RECEITAS', 'VENDAS', GETDATE())")
        Dim listado As Boolean = False
        Dim conciliacao As New Timer With {.Interval = 300}
        AddHandler conciliacao.Tick, Sub()
                                         For Each c In Application.OpenForms.OfType(Of FRM_Conciliacao_Caixa)().Where(Function(f) f.Visible).ToList()
                                             conciliacao.Stop()
                                             Tela.Clica(c, "btnMenuFecha")
                                             If c.Visible Then c.Close()
                                         Next
                                     End Sub
        conciliacao.Start()
        Dim mensagens = Tela.Abre(Of FRM_Conciliacoes_Pendentes)(Sub() Call New FRM_Conciliacoes_Pendentes().ShowDialog(),
            Sub(t)
                Dim pendentes = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                Dim linha = Enumerable.Range(0, pendentes.DataRowCount).Single(Function(i) Convert.ToString(pendentes.GetRowCellValue(i, "Nº Fechamento")) = "92930")
                listado = True
                pendentes.FocusedRowHandle = linha
                GetType(FRM_Conciliacoes_Pendentes).GetMethod("SelecionaArquivo", Tela.Flags).Invoke(t, Nothing)
            End Sub)
        conciliacao.Dispose()
        Assert.True(listado)
        Dim conciliado = Ambiente.Consulta("SELECT [Conciliado] FROM [Conciliação de Caixa] WHERE [Nº Fechamento] = 92930").Rows(0)
        Assert.True(CBool(conciliado("Conciliado")), String.Join(" / ", mensagens))
        ' the cash found goes to the receipts of that closing
        Dim recebido = Ambiente.Consulta("SELECT [Tipo Pagamento], [Valor Total] FROM [Recebimentos] WHERE [Nº Fechamento] = 92930").Rows.Cast(Of DataRow).Single()
        Assert.Equal("DINHEIRO", CStr(recebido("Tipo Pagamento")))
        Assert.Equal(50D, CDec(recebido("Valor Total")))
    End Sub

    ' Manutenção ▸ Reenvio de Arquivo XML, from a past day typed in its box, forgets the
    ' store's registers sent from that day on (sent again at the next opening), not those before
    <Fact>
    Public Sub ReenvioXmlAPartirDoDia()
        Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), FRM_Abertura_Principal)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
        GetType(FRM_Abertura_Principal).GetProperty("menu1", Tela.Flags).SetValue(principal, New MenuPAF.TaldaviaMenuFiscal)
        GetType(FRM_Abertura_Principal).GetMethod("InitializeComponent", Tela.Flags).Invoke(principal, Nothing)
        principal.Show()
        GetType(FRM_Abertura_Principal).GetMethod("FRM_Abertura_Principal_Load", Tela.Flags).Invoke(principal, {principal, EventArgs.Empty})
        ' a store of its own, whose registers were sent on two days
        ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "929"
        Ambiente.Consulta("INSERT INTO [Caixa XML Enviado] ([Data], [Loja], [Weekly]) VALUES ('2001-05-10', 929, 0), ('2001-05-20', 929, 0)")
        ' the date box (the runtime's InputBox: a text box and OK)
        Dim data As New Timer With {.Interval = 300}
        AddHandler data.Tick, Sub()
                                  For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType() Is GetType(Form) AndAlso x.Visible).ToList()
                                      data.Stop()
                                      f.Controls.OfType(Of TextBox)().Single().Text = "15/05/2001"
                                      f.Controls.OfType(Of Button)().Single(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                                  Next
                              End Sub
        Dim mensagens As New List(Of String)
        Dim caixas As New Timer With {.Interval = 150}
        AddHandler caixas.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                        mensagens.Add(CStr(Tela.Membro(f, "msgbox_text")))
                                        CType(Tela.Membro(f, "buttons"), Button())(0).PerformClick()
                                    Next
                                End Sub
        Try
            data.Start()
            caixas.Start()
            Tela.Clica(principal, "btnMenuManutencaoReenvioXML")
        Finally
            data.Dispose()
            caixas.Dispose()
            CType(Tela.Membro(principal, "Timer1"), Timer).Dispose()
            principal.Dispose()
            ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja = "1"
        End Try
        Assert.Contains(mensagens, Function(m) m.StartsWith("Período ajustado"))
        Dim ficaram = Ambiente.Consulta("SELECT [Data] FROM [Caixa XML Enviado] WHERE [Loja] = 929").Rows.Cast(Of DataRow).Single()
        Assert.Equal(New Date(2001, 5, 10), CDate(ficaram("Data")))
    End Sub


    ' Manutenção ▸ Importação ▸ Fechamentos starts the importer program; where it is not
    ' installed the launch stops with its own message
    <Fact>
    Public Sub ImportacaoSemOPrograma()
        Dim iniciou As Boolean = True
        Dim mensagens = Ambiente.FechandoMensagens(Sub() iniciou = FuncoesDados.TelaImportaFechamento(False))
        Assert.False(iniciou)
        Assert.Contains(mensagens, Function(m) m.Contains("Importacao.exe"" executavel de importação não foi encontrado"))
    End Sub

End Class
