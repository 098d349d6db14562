Imports System.Windows.Forms
Imports System.Data
Imports Xunit

''' <summary>
''' The rest of the stock and finance jobs: a transfer of stock to another store,
''' the franchise stores' royalty invoices and a quote sent by e-mail, each
''' from the screen's own opener, behind the licence check, on rows the test seeds (store 99341,
''' products 99341001.., customer 99341).
''' </summary>
Public Class Estoque4Tests
    Implements IDisposable

    Private Const Loja As String = "99341"
    Private Const Produto1 As String = "99341001"
    Private Const Produto2 As String = "99341002"
    Private Const Cliente As String = "99341"

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja], [Estado], [Taxa Franquia], [Taxa Propaganda], [AgenciaBancaria], [ContaCorrente]) VALUES (" & Loja & ", 'TESTE ESTOQUE4 FRANQUIA', 'SP', '5', '2,5', '1234', '98765')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] = " & Loja)
        Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Transferencia Estoques] WHERE [Código Produto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [HistoricoMovimentacaoEstoque] WHERE [CodigoProduto] IN (" & Produto1 & ", " & Produto2 & ")")
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Loja] = " & Loja)
        Ambiente.Consulta("DELETE FROM [ControleRemessaDebitoAutomatico] WHERE [CodigoLoja] = " & Loja)
        Ambiente.Consulta("DELETE FROM [ITEM_ORCAMENTO] WHERE [ID_ORCAMENTO] IN (SELECT [ID_ORCAMENTO] FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & ")")
        Ambiente.Consulta("DELETE FROM [DAV_EMITIDOS] WHERE [ID_REFERENCIA] IN (SELECT [ID_ORCAMENTO] FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente & ")")
        Ambiente.Consulta("DELETE FROM [ORCAMENTO] WHERE [Código Cliente] = " & Cliente)
        Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Código Cliente] = " & Cliente)
    End Sub

    ''' <summary>Closes the print previews the jobs show.</summary>
    Private Shared Function FechaVisualizacoes() As Timer
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "PreviewForm" AndAlso x.Visible).ToList()
                                         f.Close()
                                     Next
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    ''' <summary>A text box of the screen given its text and Enter, as the user types it.</summary>
    Private Shared Sub Digita(ByVal frm As Form, ByVal campo As String, ByVal texto As String)
        Dim caixa = CType(Tela.Membro(frm, campo), Control)
        caixa.Text = texto
        frm.GetType().GetMethod(campo & "_KeyDown", Tela.Flags).Invoke(frm, {caixa, New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    Private Shared Function Quantidade(ByVal produto As String, ByVal lojaEstoque As String) As Decimal
        Return CDec(Ambiente.Consulta("SELECT [Quantidade Estoque] FROM [Estoque] WHERE [Código Produto] = " & produto & " AND [Loja] = " & lojaEstoque).Rows(0)(0))
    End Function

    ''' <summary>Opens Produtos ▸ Transferência de Estoque entre Lojas from store 1 to the seeded one and runs the steps.</summary>
    Private Shared Function Transferencia(ByVal passos As Action(Of FRM_Transferencia_Estoques_Lojas)) As List(Of String)
        For Each l In {"1", Loja}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Unidade Compra], [Dividido por], [Preço Compra], [Preço Venda], [Quantidade Estoque], [Produto Composto], [Processado]) " &
                              "VALUES (" & Produto1 & ", " & l & ", 'TESTE ESTOQUE4 FARINHA', 'TESTE ESTOQUE4', 'TESTE ESTOQUE4', 'KG', 'KG', 1, 3, 6, " & If(l = "1", "10", "1") & ", 0, 0)")
        Next
        Tela.Respostas("Deseja encerrar esta tela") = 0
        Return Tela.Abre(Of FRM_Transferencia_Estoques_Lojas)(
            Sub() GetType(FRM_Abertura_Principal).GetMethod("btnMenuProdutoTransferenciaEstoqueLojas_ItemClick", Tela.Flags).Invoke(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), {Nothing, Nothing}),
            Sub(t)
                ' the screen closes only through Fim, with its list empty
                Try
                    Digita(t, "txtLojaOrigem", "1")
                    Digita(t, "txtLojaDestino", Loja)
                    Digita(t, "txtCodigoProduto", Produto1)
                    passos(t)
                Finally
                    Tela.Clica(t, "btnMenuOperacoesCancelamentoTotal")
                    Tela.Clica(t, "btnFim")
                End Try
            End Sub)
    End Function

    ' Produtos ▸ Transferência de Estoque entre Lojas: four of a product's ten in store 1
    ' go to the other store, whose stock rises by them, and the transfer is recorded with its number
    <Fact>
    Public Sub TransferenciaEntreLojasMoveOEstoque()
        Dim visualizacoes = FechaVisualizacoes()
        Dim mensagens = Transferencia(
            Sub(t)
                Assert.Equal("10", CType(Tela.Membro(t, "txtQtdeOrigem"), Control).Text.Split(","c)(0))
                Digita(t, "txtQtdeTransferencia", "4")
                Assert.Equal(1, CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount)
                Tela.Clica(t, "btnMenuOperacoesGravar")
                ' saved, the screen is ready for the next transfer
                Assert.Equal("", CType(Tela.Membro(t, "txtLojaDestino"), Control).Text)
            End Sub)
        visualizacoes.Dispose()
        Assert.Equal("Confirma a gravação desta transferência?", mensagens.First())
        Assert.Equal(6D, Quantidade(Produto1, "1"))
        Assert.Equal(5D, Quantidade(Produto1, Loja))
        Dim registro = Ambiente.Consulta("SELECT [Quantidade], [Loja], [Loja Destino], [Código Transferencia] FROM [Transferencia Estoques] WHERE [Código Produto] = " & Produto1)
        Assert.Equal(1, registro.Rows.Count)
        Assert.Equal(4D, CDec(registro.Rows(0)("Quantidade")))
        Assert.Equal(1, CInt(registro.Rows(0)("Loja")))
        Assert.Equal(Loja, CStr(registro.Rows(0)("Loja Destino")))
        Assert.True(CInt(registro.Rows(0)("Código Transferencia")) > 0)
    End Sub

    ' more than the origin store holds is refused with its message, and nothing moves
    <Fact>
    Public Sub TransferenciaRecusaMaisQueOEstoque()
        Dim mensagens = Transferencia(
            Sub(t)
                Digita(t, "txtQtdeTransferencia", "11")
                Assert.Equal(0, CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount)
            End Sub)
        Assert.Equal("Quantidade superior ao disponível!", mensagens.First())
        Assert.Equal(10D, Quantidade(Produto1, "1"))
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Transferencia Estoques] WHERE [Código Produto] = " & Produto1).Rows.Count)
    End Sub

    ' a negative quantity is refused with its message and never reaches the list, so it cannot
    ' turn the transfer round
    <Fact>
    Public Sub TransferenciaRecusaQuantidadeNegativa()
        ' a row wrongly listed is cancelled, so the screen still closes
        Tela.Respostas("Deseja cancelar a transferência atual") = 0
        Dim mensagens = Transferencia(
            Sub(t)
                Digita(t, "txtQtdeTransferencia", "-4")
                Assert.Equal(0, CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount)
            End Sub)
        Assert.Equal("Quantidade para transferência inválida!", mensagens.First())
        Assert.Equal(10D, Quantidade(Produto1, "1"))
    End Sub

    ''' <summary>Opens the royalty invoice screen as the remittance screen's Gerar Fatura Royalty does, with the seeded store chosen for last month, and presses Incluir.</summary>
    Private Shared Function GeraFaturas(ByVal linhas As List(Of Integer), Optional ByVal propaganda As Boolean = True) As List(Of String)
        Dim inicio = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
        Return Tela.Abre(Of FRM_Gera_Fatura_Royalty)(
            Sub() FuncoesDados.TelaFinanceiroGeraFaturaRoyalty(False, False),
            Sub(t)
                ' what the store selector leaves for the store ticked
                FuncoesDados.TextoSelecaoLojas = "([Loja] = " & Loja & ")"
                t.GetType().GetMethod("PreencheLojaSelecionada", Tela.Flags).Invoke(t, Nothing)
                CType(Tela.Membro(t, "chkTaxaFranquia"), DevExpress.XtraEditors.CheckEdit).Checked = True
                CType(Tela.Membro(t, "chkTaxaPropaganda"), DevExpress.XtraEditors.CheckEdit).Checked = propaganda
                CType(Tela.Membro(t, "dteDataInicio"), DevExpress.XtraEditors.DateEdit).EditValue = inicio
                CType(Tela.Membro(t, "dteDataFim"), DevExpress.XtraEditors.DateEdit).EditValue = inicio.AddMonths(1).AddDays(-1)
                Tela.Clica(t, "btnMenuIncluirRegistro")
                linhas.Add(CType(Tela.Membro(t, "gvFaturas"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount)
            End Sub)
    End Function

    Private Shared Function Faturas() As DataTable
        Return Ambiente.Consulta("SELECT [TipoTaxa], [ValorBruto], [ValorTaxa] FROM [ControleRemessaDebitoAutomatico] WHERE [CodigoLoja] = " & Loja & " ORDER BY [TipoTaxa]")
    End Function

    ' The royalty invoices: a franchise store's sales of last month (its products, not their
    ' parts) give its franchise fee (5 %) and advertising fee (2,5 %) invoices for the remittance;
    ' generated again, the period's invoices are replaced, not doubled
    <Fact>
    Public Sub FaturaRoyaltyDaLojaFranqueada()
        Dim dia = New Date(Today.Year, Today.Month, 10).AddMonths(-1).ToString("yyyy-MM-dd")
        Ambiente.Consulta("INSERT INTO [Produto] ([Loja], [Data Caixa], [Quantidade], [Preço], [Composição]) VALUES (" & Loja & ", '" & dia & "', 2, 100, 0)")
        Ambiente.Consulta("INSERT INTO [Produto] ([Loja], [Data Caixa], [Quantidade], [Preço], [Composição]) VALUES (" & Loja & ", '" & dia & "', 1, 50, 1)")
        Dim linhas As New List(Of Integer)
        Dim mensagens = GeraFaturas(linhas)
        Assert.Empty(mensagens)
        Assert.Equal({2}, linhas.ToArray())
        Dim geradas = Faturas()
        Assert.Equal({200D, 200D}, geradas.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("ValorBruto"))).ToArray())
        Assert.Equal({10D, 5D}, geradas.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("ValorTaxa"))).ToArray())
        ' the same period again: asked, and the store's invoices are generated anew
        mensagens = GeraFaturas(linhas)
        Assert.StartsWith("Existem lojas com faturas geradas para esse período.", mensagens.Single())
        Assert.Equal(2, Faturas().Rows.Count)
    End Sub

    ' generated again for the franchise fee alone: the period's advertising fee invoice stays
    <Fact>
    Public Sub FaturaRoyaltyDeUmaTaxaMantemAOutra()
        Dim dia = New Date(Today.Year, Today.Month, 10).AddMonths(-1).ToString("yyyy-MM-dd")
        Ambiente.Consulta("INSERT INTO [Produto] ([Loja], [Data Caixa], [Quantidade], [Preço], [Composição]) VALUES (" & Loja & ", '" & dia & "', 2, 100, 0)")
        Dim linhas As New List(Of Integer)
        GeraFaturas(linhas)
        Dim mensagens = GeraFaturas(linhas, False)
        Assert.StartsWith("Existem lojas com faturas geradas para esse período.", mensagens.Single())
        Assert.Equal({10D, 5D}, Faturas().Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("ValorTaxa"))).ToArray())
    End Sub

    ' invoices already sent in a remittance are not generated again: refused with the message
    <Fact>
    Public Sub FaturaRoyaltyJaRemetidaNaoEGeradaDeNovo()
        Dim inicio = New Date(Today.Year, Today.Month, 1).AddMonths(-1)
        Ambiente.Consulta("INSERT INTO [ControleRemessaDebitoAutomatico] ([CodigoLoja], [TipoTaxa], [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [RemessaGerada], [Cancelamento]) VALUES (" & Loja & ", 1, 100, 5, '" & inicio.ToString("yyyy-MM-dd") & "', '" & inicio.AddMonths(1).AddDays(-1).ToString("yyyy-MM-dd") & "', 1, 0)")
        Dim linhas As New List(Of Integer)
        Dim mensagens = GeraFaturas(linhas)
        Assert.Equal({"Já existe remessa gerada para faturas dentro desse período. Verifique! "}, mensagens.ToArray())
        Assert.Equal({5D}, Faturas().Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("ValorTaxa"))).ToArray())
    End Sub

    ''' <summary>Puts a settings table's rows back as they were.</summary>
    Private Shared Sub Restaura(ByVal tabela As String, ByVal linhas As DataTable)
        Ambiente.Consulta("DELETE FROM [" & tabela & "]")
        For Each r As DataRow In linhas.Rows
            Dim valores = linhas.Columns.Cast(Of DataColumn)().Select(Function(c) If(IsDBNull(r(c)), "NULL", If(TypeOf r(c) Is Boolean, If(CBool(r(c)), "1", "0"), If(TypeOf r(c) Is Date, "'" & CDate(r(c)).ToString("yyyy-MM-dd HH:mm:ss") & "'", "'" & CStr(r(c)).Replace("'", "''") & "'"))))
            Ambiente.Consulta("INSERT INTO [" & tabela & "] (" & String.Join(", ", linhas.Columns.Cast(Of DataColumn)().Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & String.Join(", ", valores) & ")")
        Next
    End Sub

    ''' <summary>A quote for the seeded customer (e-mail as given), saved, found again and sent by e-mail through an SMTP listener the e-mail settings name; answers the boxes shown and keeps what the listener got.</summary>
    Private Shared Function OrcamentoPorEmail(ByVal email As String, ByRef texto As String) As List(Of String)
        Ambiente.Consulta("INSERT INTO [Clientes] ([Código Cliente], [Loja], [Telefone], [Nome Cliente], [Endereço], [Numero], [Bairro], [Taxa Entrega], [e-mail]) VALUES (" & Cliente & ", 1, '1133993410', 'TESTE ESTOQUE4 CLIENTE', 'RUA TESTE', 10, 'TESTE BAIRRO', 0, '" & email & "')")
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 997 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (997, 'TESTE ESTOQUE4 TAXA', 1, 1, 'F', 'UN')")
        Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos]) " &
                          "VALUES (" & Produto2 & ", 'TESTE ESTOQUE4 BOLO', 10, 1, 0, 'F', 1, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0)")
        Dim configuracao = Ambiente.Consulta("SELECT * FROM [CONFIG_EMAIL]")
        Dim conteudo = Ambiente.Consulta("SELECT * FROM [CONTEUDO_EMAIL]")
        Dim ouvinte As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ouvinte.Start()
        Dim recebido As New Text.StringBuilder
        Dim servidor = ServidorSmtp(ouvinte, recebido)
        ComCLS.FrmVenda = "Orcamento"
        Try
            Ambiente.Consulta("DELETE FROM [CONFIG_EMAIL]")
            Ambiente.Consulta("INSERT INTO [CONFIG_EMAIL] ([SERVIDOR], [REMETENTE], [USUARIO], [SENHA], [PORTA], [SSL], [EnviarCopiaEmailParaCentral]) VALUES ('127.0.0.1', 'TESTE ESTOQUE4 LOJA', 'loja@exemplo.com.br', 'x', " & CType(ouvinte.LocalEndpoint, Net.IPEndPoint).Port & ", 0, 0)")
            Ambiente.Consulta("DELETE FROM [CONTEUDO_EMAIL] WHERE [ID_TIPO] = 1")
            Ambiente.Consulta("INSERT INTO [CONTEUDO_EMAIL] ([ID_TIPO], [SUBJECT], [BODY]) VALUES (1, 'Seu orcamento', 'Segue o orcamento pedido.')")
            Dim mensagens = Tela.Abre(Of FRM_Orcamento)(Sub() FuncoesDados.FrmOrcamento(Nothing),
                Sub(t)
                    Dim digita = Sub(entrada As String)
                                     If entrada IsNot Nothing Then CType(Tela.Membro(t, "txtInputDado"), Control).Text = entrada
                                     t.GetType().GetMethod("AnalisaEnter", Tela.Flags).Invoke(t, Nothing)
                                     Application.DoEvents()
                                 End Sub
                    Try
                        digita("1133993410")
                        digita(Produto2)        ' code
                        digita(Nothing)         ' note type: Venda
                        digita(Nothing)         ' the registered price
                        digita("2")             ' quantity
                        Dim numero = CType(Tela.Membro(t, "lblNumPedido"), Control).Text
                        Tela.Clica(t, "btnMenuGravaOrcamento")
                        t.GetType().GetMethod("PesquisaOrcamento", Tela.Flags).Invoke(t, {CDbl(numero), False})
                        Tela.Clica(t, "btnMenuEnviarEmail")
                        ' the screen closes only through Fim, with no quote on it
                        Tela.Clica(t, "btnMenuGravaOrcamento")
                        Tela.Clica(t, "btnFim")
                    Catch
                        t.GetType().GetField("AllowClose", Tela.Flags).SetValue(t, True)
                        Throw
                    End Try
                End Sub)
            ' the send is over (or never began): the listener's thread ends
            ouvinte.Stop()
            servidor.Join(15000)
            SyncLock recebido
                texto = recebido.ToString()
            End SyncLock
            Return mensagens
        Finally
            ouvinte.Stop()
            Restaura("CONFIG_EMAIL", configuracao)
            Restaura("CONTEUDO_EMAIL", conteudo)
            ComCLS.FrmVenda = Nothing
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Nome Produto] = 'TESTE ESTOQUE4 TAXA'")
        End Try
    End Function

    ' Vendas ▸ Orçamento, Enviar por e-mail: a saved quote, found again, goes to its
    ' customer's e-mail with the quote's text and its items attached, through the SMTP server the
    ' e-mail settings name (this machine)
    <Fact>
    Public Sub OrcamentoEnviadoPorEmail()
        Dim texto As String = ""
        Dim mensagens = OrcamentoPorEmail("cliente@exemplo.com.br", texto)
        Assert.True(mensagens.Contains("Orçamento enviado por e-mail!"), String.Join(" / ", mensagens) & " | " & texto)
        Assert.Contains("<cliente@exemplo.com.br>", texto)
        Assert.Contains("TESTE ESTOQUE4 CLIENTE", texto)
        Assert.Contains(".pdf", texto)
    End Sub

    ' a customer without an e-mail address is told so, and nothing is sent
    <Fact>
    Public Sub OrcamentoSemEmailDoCliente()
        Dim texto As String = ""
        Dim mensagens = OrcamentoPorEmail("", texto)
        Assert.Contains("Cliente não possui e-mail cadastrado!", mensagens)
        Assert.DoesNotContain("Orçamento enviado por e-mail!", mensagens)
        Assert.Equal("", texto)
    End Sub
End Class
