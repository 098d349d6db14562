Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The finance jobs of the Financeiro menu, each opened as its menu item opens it,
''' behind the licence check, on a financial account, bills and receipts the test seeds.
''' </summary>
Public Class FinanceiroTests
    Implements IDisposable

    Private Const Conta As String = "9131"
    Private Const NomeConta As String = "TESTE I31 BANCO"
    Private Const Credor As String = "TESTE I31 ENERGIA"

    Public Sub New()
        Tela.Retaguarda()
        Config.CaixaNumero = "1"
        ' the store works with the financial control (accounts and cash book)
        Config.Config_Financeiro_Usar_Controle_Financeiro = True
        Limpa()
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Nome Conta], [Loja], [Agencia], [Conta Corrente], [Codigobanco]) VALUES (" & Conta & ", '" & NomeConta & "', 1, '1234', '56789', 1)")
        Ambiente.Consulta("INSERT INTO [Livro Caixa] ([Controle], [Código Conta], [Loja], [Data Lançamento], [Data Emissão], [Entrada], [Saida], [Saldo], [Histórico1], [Deletado]) VALUES (1, " & Conta & ", 1, DATEADD(day, -10, GETDATE()), DATEADD(day, -10, GETDATE()), 500, 0, 500, 'SALDO INICIAL', 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.Config_Financeiro_Usar_Controle_Financeiro = False
        Tela.Fim()
    End Sub

    Private Shared ReadOnly Ini As String = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/SelleRioNet/Sellerionet.ini")

    Private Const LojaFranquia As String = "9131"
    Private Const ContaDestino As String = "9132"

    Private Shared Sub Limpa()
        If IO.File.Exists(Ini) Then IO.File.Delete(Ini)
        Ambiente.Consulta("DELETE FROM [ControleRemessaDebitoAutomatico] WHERE [CodigoLoja] = " & LojaFranquia)
        Ambiente.Consulta("DELETE FROM [Recebimentos] WHERE [Conta Depósito] = " & Conta & " OR [N Controle] IN (913101, 913102)")
        Ambiente.Consulta("DELETE FROM [Lojas] WHERE [Código Loja] = " & LojaFranquia)
        Ambiente.Consulta("DELETE FROM [BancosBacen] WHERE [Codigo] = 913")
        Ambiente.Consulta("DELETE FROM [Formas de Pagamento] WHERE [Nome Forma Pagamento] = 'DEBITO AUTOMATICO' AND [Código Forma Pagamento] = 9131")
        Ambiente.Consulta("UPDATE [Lojas] SET [Central] = 0 WHERE [Código Loja] = 1")
        Ambiente.Consulta("DELETE FROM [Produto] WHERE [Nome Produto] = 'TESTE I31 PIZZA'")
        Ambiente.Consulta("DELETE FROM [Recebimentos] WHERE [Tipo Pagamento] = 'BOLETO' AND [Plano Contas 2] = 'ROYALT FRANQUIA'")
        Ambiente.Consulta("DELETE FROM [Conciliação de Caixa] WHERE [Operador Abertura] = 'TESTE I31'")
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Código Conta] IN (" & Conta & ", " & ContaDestino & ")")
        Ambiente.Consulta("DELETE FROM [Livro Caixa] WHERE [Código Conta] IN (" & Conta & ", " & ContaDestino & ")")
        Ambiente.Consulta("DELETE FROM [Contas a Pagar] WHERE [Credor] = '" & Credor & "'")
    End Sub

    Private Shared Sub Escreve(ByVal o As Object, ByVal nome As String, ByVal texto As String)
        CType(Tela.Membro(o, nome), Control).Text = texto
    End Sub

    ''' <summary>Runs the steps on a screen the job opens modal over the first, once it shows.</summary>
    Friend Shared Function Conduz(Of F As Form)(ByVal passos As Action(Of F)) As Timer
        Dim relogio As New Timer With {.Interval = 150}
        AddHandler relogio.Tick, Sub()
                                     Dim tela = Application.OpenForms.OfType(Of F)().FirstOrDefault()
                                     If tela Is Nothing OrElse Not tela.Visible Then Return
                                     relogio.Stop()
                                     passos(tela)
                                 End Sub
        relogio.Start()
        Return relogio
    End Function

    Private Shared Function ContaDeLuz() As Integer
        Ambiente.Consulta("INSERT INTO [Contas a Pagar] ([Loja], [Credor], [Valor], [Data Vencimento], [Data Emissão], [N Documento], [Histórico1], [Plano de Contas], [Plano de Contas2], [Pagamento], [Deletado]) " &
                          "VALUES (1, '" & Credor & "', 80, CAST(GETDATE() AS date), CAST(GETDATE() AS date), '7788', 'CONTA DE LUZ', 'DESPESAS', 'ENERGIA', 0, 0)")
        Return CInt(Ambiente.Consulta("SELECT [N Controle] FROM [Contas a Pagar] WHERE [Credor] = '" & Credor & "'").Rows(0)(0))
    End Function

    ''' <summary>Opens the payables calendar, lists today's bills and pays the bill from the account.</summary>
    Private Shared Function PagaPeloCalendario(ByVal controle As Integer) As List(Of String)
        Dim pagamento As Timer = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Calendario_Contas)(
            Sub()
                Dim frm As New FRM_Calendario_Contas
                frm.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "btnFiltrar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    If CInt(grade.GetRowCellValue(i, "N Controle")) = controle Then grade.FocusedRowHandle = i
                Next
                Assert.Equal(controle, CInt(grade.GetRowCellValue(grade.FocusedRowHandle, "N Controle")))
                pagamento = Conduz(Of FRM_Pagamento_Conta)(
                    Sub(p)
                        Dim contas = CType(Tela.Membro(p, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                        For i = 0 To contas.DataRowCount - 1
                            If CInt(contas.GetRowCellValue(i, "Código")) = CInt(Conta) Then contas.FocusedRowHandle = i
                        Next
                        ' the account double-clicked
                        GetType(FRM_Pagamento_Conta).GetMethod("GridView1_DoubleClick", Tela.Flags).Invoke(p, {contas, EventArgs.Empty})
                        Escreve(p, "txtDataPagamento", Today.ToShortDateString())
                        Tela.Clica(p, "btnPagamento")
                    End Sub)
                Tela.Clica(t, "btnMenuCompensar")
            End Sub)
        pagamento.Dispose()
        Return mensagens
    End Function

    ' Financeiro ▸ Calendário Contas a Pagar: a bill due today is paid from a financial
    ' account; it is marked paid and the payment is in the account's cash book
    <Fact>
    Public Sub ContaPagaPeloCalendarioEntraNoLivroCaixa()
        ' the store pays without first reconciling earlier tills ([Financeiro] Pendencia=0)
        IO.File.WriteAllLines(Ini, {"[Financeiro]", "Pendencia=0"})
        Dim controle = ContaDeLuz()
        Dim mensagens = PagaPeloCalendario(controle)
        Assert.Equal({"Utilizar a conta (" & NomeConta & ") para realizar este pagamento ?"}, mensagens.ToArray())
        Dim paga = Ambiente.Consulta("SELECT [Pagamento], [Valor Pagamento] FROM [Contas a Pagar] WHERE [N Controle] = " & controle)
        Assert.True(CBool(paga.Rows(0)("Pagamento")))
        Dim livro = Ambiente.Consulta("SELECT [Saida], [Histórico1], [N Controle] FROM [Livro Caixa] WHERE [Código Conta] = " & Conta & " AND [Saida] > 0")
        Assert.Equal(1, livro.Rows.Count)
        Assert.Equal(80D, CDec(livro.Rows(0)("Saida")))
        Assert.Equal("CONTA DE LUZ", CStr(livro.Rows(0)("Histórico1")))
    End Sub

    ' Financeiro ▸ Calendário Contas a Pagar: the screen opens on today's dates and lists the bill
    ' due today without a filter being asked for
    <Fact>
    Public Sub CalendarioAbreComContasDeHoje()
        Dim controle = ContaDeLuz()
        Dim listadas As New List(Of Integer)
        Tela.Abre(Of FRM_Calendario_Contas)(
            Sub()
                Dim frm As New FRM_Calendario_Contas
                frm.ShowDialog()
            End Sub,
            Sub(t)
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    listadas.Add(CInt(grade.GetRowCellValue(i, "N Controle")))
                Next
            End Sub)
        Assert.Contains(controle, listadas)
    End Sub

    ' A till of an earlier day not yet reconciled holds the payment back with the program's message
    <Fact>
    Public Sub CaixaPendenteDeConciliacaoImpedePagamento()
        Ambiente.Consulta("INSERT INTO [Conciliação de Caixa] ([Data/Hora Abertura], [Loja], [Conciliado], [Operador Abertura]) VALUES (DATEADD(day, -3, GETDATE()), 1, 0, 'TESTE I31')")
        Dim controle = ContaDeLuz()
        Dim mensagens = PagaPeloCalendario(controle)
        Assert.Contains("Existe caixa pendente de conciliação com data anterior a hoje, antes de efetuar o pagamento da conta concilie-o !", mensagens)
        Assert.False(CBool(Ambiente.Consulta("SELECT [Pagamento] FROM [Contas a Pagar] WHERE [N Controle] = " & controle).Rows(0)(0)))
    End Sub

    ' Financeiro ▸ Débito Automático: the store's royalty invoice goes into a FEBRABAN
    ' remittance file for the chosen account (header A, detail E, file control J, trailer Z) and is marked sent
    <Fact>
    Public Sub RemessaDeDebitoAutomaticoTemCabecalhoDetalhesERodape()
        ' the head office (central store) sends the franchise stores' debits
        Ambiente.Consulta("UPDATE [Lojas] SET [Central] = 1 WHERE [Código Loja] = 1")
        Ambiente.Consulta("INSERT INTO [Lojas] ([Código Loja], [Nome Loja], [Razão Social], [Estado], [UF], [E-mail], [ReceberEmail]) VALUES (" & LojaFranquia & ", 'TESTE I31 FRANQUIA', 'TESTE I31 FRANQUIA LTDA', 'SP', 'SP', 'franquia@localhost', 'False')")
        Ambiente.Consulta("INSERT INTO [BancosBacen] ([Codigo], [Descricao]) VALUES (913, 'TESTE I31 BANCO')")
        Ambiente.Consulta("UPDATE [Contas Financeiras] SET [Codigobanco] = 913, [CodigoConvenio] = '12345', [DigitoConvenio] = '6', [DigitoVerificadorContaCorrente] = '0', [NomeFavorecido] = 'LOJA 1 LTDA', [CpfCnpj] = '11222333000181', [DebitoAutomatico] = 1 WHERE [Código Conta] = " & Conta)
        Ambiente.Consulta("INSERT INTO [Formas de Pagamento] ([Código Forma Pagamento], [Nome Forma Pagamento], [Loja], [Conta p/ Depósito], [Plano de Contas 1], [Plano de Contas 2]) VALUES (9131, 'DEBITO AUTOMATICO', 1, " & Conta & ", 'RECEITAS', 'ROYALTIES')")
        Dim vencimento = Today.AddDays(14)
        Ambiente.Consulta("INSERT INTO [ControleRemessaDebitoAutomatico] ([CodigoLoja], [TipoTaxa], [ValorBruto], [ValorTaxa], [DataInicial], [DataFinal], [DataVencimento], [Agencia], [ContaCorrente], [RemessaGerada]) " &
                          "VALUES (" & LojaFranquia & ", 1, 10000, 500, '2026-11-01', '2026-11-30', '" & vencimento.ToString("yyyy-MM-dd") & "', '4321', '99887-1', 0)")
        Dim pasta = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Retaguarda/Remessa")
        If IO.Directory.Exists(pasta) Then IO.Directory.Delete(pasta, True)
        Dim escolha As Timer = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Gera_Remessa_Debito_Automatico)(
            Sub() FuncoesDados.TelaFinanceiroDebitoAutomatico(False, False),
            Sub(t)
                escolha = Conduz(Of FRM_Lista_de_Itens_Cadastrados)(
                    Sub(l)
                        Dim contas = CType(Tela.Membro(l, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                        For i = 0 To contas.DataRowCount - 1
                            If CInt(contas.GetRowCellValue(i, "CodigoConta")) = CInt(Conta) Then contas.FocusedRowHandle = i
                        Next
                        GetType(FRM_Lista_de_Itens_Cadastrados).GetMethod("GridView2_DoubleClick", Tela.Flags).Invoke(l, {contas, EventArgs.Empty})
                    End Sub)
                Tela.Clica(t, "btnMenuPesquisarContaFinanceira")
                Assert.Equal(NomeConta, CType(Tela.Membro(t, "txtNomeBanco"), Control).Text)
                Tela.Clica(t, "btnGeraArquivo")
            End Sub)
        escolha.Dispose()
        Assert.Equal({"Arquivo de Remessa de Débito Automático gerado com sucesso!"}, mensagens.ToArray())
        Dim arquivos = IO.Directory.GetFiles(pasta, "DebitoAutomatico*.rem")
        Assert.Equal(1, arquivos.Length)
        Dim linhas = IO.File.ReadAllLines(arquivos(0), Text.Encoding.GetEncoding("ISO8859-1"))
        Assert.Equal({"A", "E", "J", "Z"}, linhas.Select(Function(l) l.Substring(0, 1)).ToArray())
        Assert.True(linhas.All(Function(l) l.Length = 150), String.Join("|", linhas))
        ' the store's branch and account, the due date and the value in cents
        Assert.Contains("4321", linhas(1))
        Assert.Contains(vencimento.ToString("yyyyMMdd"), linhas(1))
        Assert.Contains("000000000050000", linhas(1))
        Assert.True(CBool(Ambiente.Consulta("SELECT [RemessaGerada] FROM [ControleRemessaDebitoAutomatico] WHERE [CodigoLoja] = " & LojaFranquia).Rows(0)(0)))
    End Sub

    ' Financeiro ▸ Calendário Recebimentos ▸ Compensar Débito Automático: the bank's return
    ' file pays the store's debit; Confirmar enters it in the cash book once, and Confirmar
    ' again on the same row is refused as already compensated
    <Fact>
    Public Sub DebitoAutomaticoCompensadoUmaVez()
        Ambiente.Consulta("UPDATE [Lojas] SET [Central] = 1 WHERE [Código Loja] = 1")
        Ambiente.Consulta("INSERT INTO [Recebimentos] ([N Controle], [Loja], [Tipo Pagamento], [Data Vencimento], [Valor Total], [Taxa], [Valor Líquido], [Conta Depósito], [Nome Conta], [Data Caixa], [Nº Caixa], [Nº Fechamento], [Cartão], [Ticket], [Data/Hora Abertura], [Plano Contas 1], [Plano Contas 2], [Compensado], [NumeroDocumentoDebitoAutomatico]) " &
                          "VALUES (913103, 1, 'DEBITO AUTOMATICO', CAST(GETDATE() AS date), 50, 0, 50, " & Conta & ", '" & NomeConta & "', CAST(GETDATE() AS date), 1, 7, 0, 0, GETDATE(), 'RECEITAS', 'ROYALTIES', 0, 9131)")
        ' the return file: header A (return, bank 913, file 000001), the debit F paid (code 00) with the document in the company's field, trailer Z
        Dim dia = Today.ToString("yyyyMMdd")
        Dim pasta = IO.Path.Combine(Ambiente.Pasta, "C:/Ms/Misterchefnet/Retaguarda/RetornoBanco")
        IO.Directory.CreateDirectory(pasta)
        Dim arquivo = IO.Path.Combine(pasta, "i31-RetornoDebito.rem")
        IO.File.WriteAllLines(arquivo, {
            ("A2" & "12345".PadRight(20) & "LOJA 1 LTDA".PadRight(20) & "913" & "TESTE I31 BANCO".PadRight(20) & dia & "000001" & "04" & "DEBITO AUTOMATICO".PadRight(17)).PadRight(150),
            "F" & "9131".PadRight(25) & "4321" & "99887-1".PadRight(14) & dia & "000000000005000" & "00" & "9131".PadRight(60) & "".PadRight(20) & "0",
            ("Z" & "000003" & "00000000000005000").PadRight(150)})
        Dim escolha As Timer = Nothing, compensacao As Timer = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Calendario_Recebimento)(
            Sub()
                Dim newFRM As New FRM_Calendario_Recebimento
                newFRM.ShowDialog()
            End Sub,
            Sub(t)
                compensacao = Conduz(Of FRM_Compensa_Debito_Automatico)(
                    Sub(c)
                        ' the file chosen in the open dialog
                        escolha = RelatoriosTests.SalvandoComo(arquivo)
                        CType(Tela.Membro(c, "btnArquivo"), Button).PerformClick()
                        Tela.Clica(c, "btnMenuConfirmar")
                        Tela.Clica(c, "btnMenuConfirmar")
                        c.Close()
                    End Sub)
                Tela.Clica(t, "btnMenuCompensarDebitoAutomatico")
            End Sub)
        compensacao.Dispose()
        escolha?.Dispose()
        Assert.Equal({"Confirmar Compensação?", "Registro já compensado!"}, mensagens.ToArray())
        Assert.True(CBool(Ambiente.Consulta("SELECT [Compensado] FROM [Recebimentos] WHERE [N Controle] = 913103").Rows(0)(0)))
        Dim livro = Ambiente.Consulta("SELECT [Entrada] FROM [Livro Caixa] WHERE [Código Conta] = " & Conta & " AND [Entrada] = 50")
        Assert.Equal(1, livro.Rows.Count)
    End Sub

    ' Financeiro ▸ Livro Caixa: a withdrawal marked as a transfer goes out of one account
    ' and into the account chosen as its destination
    <Fact>
    Public Sub TransferenciaEntreContasNoLivroCaixa()
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Nome Conta], [Loja]) VALUES (" & ContaDestino & ", 'TESTE I31 POUPANCA', 1)")
        Dim destino As Timer = Nothing
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Livro_Caixa)(
            Sub() FuncoesDados.TelaCadastroLivroCaixa(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "cbNomeConta"), ComboBox).SelectedValue = CInt(Conta)
                Escreve(t, "txtDataLancamento", Today.ToShortDateString())
                Escreve(t, "txtDataEmissao", Today.ToShortDateString())
                Escreve(t, "txtDataEmissaoNovo", Today.ToShortDateString())
                Escreve(t, "txtEntrada", "")
                Escreve(t, "txtSaida", "100,00")
                Escreve(t, "txtHistorico1", "TRANSFERENCIA POUPANCA")
                Escreve(t, "txtPlanoContas1", "TRANSFERENCIAS")
                Escreve(t, "txtPlanoContas2", "POUPANCA")
                CType(Tela.Membro(t, "chkTransferencia"), CheckBox).Checked = True
                destino = Conduz(Of FRM_Cadastro_Livro_Caixa_Transferencia)(
                    Sub(d)
                        CType(Tela.Membro(d, "cbNomeContaDestino"), ComboBox).SelectedValue = CInt(ContaDestino)
                        GetType(FRM_Cadastro_Livro_Caixa_Transferencia).GetMethod("FinalizaEscolha", Tela.Flags).Invoke(d, Nothing)
                    End Sub)
                Tela.Clica(t, "btnMenuNovo")
            End Sub)
        destino.Dispose()
        Assert.Equal({"Inserir registro ?", "Deseja cadastrar mais fichas ?"}, mensagens.ToArray())
        Dim livro = Ambiente.Consulta("SELECT [Código Conta], [Entrada], [Saida], [Histórico1] FROM [Livro Caixa] WHERE [Código Conta] IN (" & Conta & ", " & ContaDestino & ") AND [Histórico1] = 'TRANSFERENCIA POUPANCA' ORDER BY [Código Conta]")
        Assert.Equal(2, livro.Rows.Count)
        Assert.Equal(100D, CDec(livro.Rows(0)("Saida")))
        Assert.Equal(100D, CDec(livro.Rows(1)("Entrada")))
    End Sub

    ' Financeiro ▸ Calendário Recebimentos: cash cannot be compensated (the program says
    ' so); a cheque due today is compensated, marked so, and enters its deposit account's cash book
    <Fact>
    Public Sub RecebimentoCompensadoEntraNoLivroCaixa()
        For Each r In {New String() {"913101", "DINHEIRO"}, New String() {"913102", "CHEQUE"}}
            Ambiente.Consulta("INSERT INTO [Recebimentos] ([N Controle], [Loja], [Tipo Pagamento], [Data Vencimento], [Valor Total], [Taxa], [Valor Líquido], [Conta Depósito], [Nome Conta], [Data Caixa], [Nº Caixa], [Nº Fechamento], [Cartão], [Ticket], [Data/Hora Abertura], [Plano Contas 1], [Plano Contas 2], [Compensado]) " &
                              "VALUES (" & r(0) & ", 1, '" & r(1) & "', CAST(GETDATE() AS date), 50, 0, 50, " & Conta & ", '" & NomeConta & "', CAST(GETDATE() AS date), 1, 7, 0, 0, GETDATE(), 'RECEITAS', 'VENDAS', 0)")
        Next
        Dim mensagens = Tela.Abre(Of FRM_Calendario_Recebimento)(
            Sub()
                Dim newFRM As New FRM_Calendario_Recebimento
                newFRM.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "btnFiltrar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                For Each controle In {913101, 913102}
                    Dim grade = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                    For i = 0 To grade.DataRowCount - 1
                        If CInt(grade.GetRowCellValue(i, "N Controle")) = controle Then grade.FocusedRowHandle = i
                    Next
                    Assert.Equal(controle, CInt(grade.GetRowCellValue(grade.FocusedRowHandle, "N Controle")))
                    Tela.Clica(t, "btnMenuCompensar")
                Next
            End Sub)
        Assert.Equal({"Este recebimento nao pode ser modificado !", "Compensar ?"}, mensagens.ToArray())
        Dim compensados = Ambiente.Consulta("SELECT [Compensado] FROM [Recebimentos] WHERE [N Controle] IN (913101, 913102) ORDER BY [N Controle]")
        Assert.Equal({False, True}, compensados.Rows.Cast(Of DataRow)().Select(Function(r) CBool(r(0))).ToArray())
        Dim livro = Ambiente.Consulta("SELECT [Entrada] FROM [Livro Caixa] WHERE [Código Conta] = " & Conta & " AND [Entrada] = 50")
        Assert.Equal(1, livro.Rows.Count)
    End Sub

    ' Financeiro ▸ Calendário Recebimentos ▸ Compensar Marcados: two cheques due today,
    ' marked in the list, are compensated together and the program says so
    <Fact>
    Public Sub RecebimentosMarcadosCompensadosComAviso()
        For Each r In {"913101", "913102"}
            Ambiente.Consulta("INSERT INTO [Recebimentos] ([N Controle], [Loja], [Tipo Pagamento], [Data Vencimento], [Valor Total], [Taxa], [Valor Líquido], [Conta Depósito], [Nome Conta], [Data Caixa], [Nº Caixa], [Nº Fechamento], [Cartão], [Ticket], [Data/Hora Abertura], [Plano Contas 1], [Plano Contas 2], [Compensado]) " &
                              "VALUES (" & r & ", 1, 'CHEQUE', CAST(GETDATE() AS date), 50, 0, 50, " & Conta & ", '" & NomeConta & "', CAST(GETDATE() AS date), 1, 7, 0, 0, GETDATE(), 'RECEITAS', 'VENDAS', 0)")
        Next
        Dim mensagens = Tela.Abre(Of FRM_Calendario_Recebimento)(
            Sub()
                Dim newFRM As New FRM_Calendario_Recebimento
                newFRM.ShowDialog()
            End Sub,
            Sub(t)
                CType(Tela.Membro(t, "btnFiltrar"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                Dim grade = CType(Tela.Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                For i = 0 To grade.DataRowCount - 1
                    If {913101, 913102}.Contains(CInt(grade.GetRowCellValue(i, "N Controle"))) Then grade.SetRowCellValue(i, "Marcar", True)
                Next
                Tela.Clica(t, "btnMenuCompensarMarcados")
            End Sub)
        Assert.Equal({"Registros compensados com sucesso !"}, mensagens.ToArray())
        Dim compensados = Ambiente.Consulta("SELECT [Compensado] FROM [Recebimentos] WHERE [N Controle] IN (913101, 913102) ORDER BY [N Controle]")
        Assert.Equal({True, True}, compensados.Rows.Cast(Of DataRow)().Select(Function(r) CBool(r(0))).ToArray())
    End Sub

    ' Royalty bank slips (report 8, Taxa de Franquia ▸ Imprime Boleto): the slip for the
    ' store's fees goes to CobreBemX, whose licence (the vendor's file for the bank account) cannot
    ' be had, so the job ends with the program's own message and records no receivable
    <Fact>
    Public Sub BoletoDeRoyaltyRecusadoSemLicencaDoCobreBemX()
        Licenca_Multilojas = True
        Licenca_Multilojas_QTDE = 10
        Ambiente.Consulta("INSERT INTO [Produto] ([Código Produto], [Nome Produto], [Quantidade], [Preço], [Loja], [Data Caixa], [Composição]) VALUES (993108, 'TESTE I31 PIZZA', 2, 20, 1, '2026-10-09', 0)")
        Try
            Dim mensagens = Tela.Abre(Of FRM_RelatorioTaxaFranquia)(
                Sub()
                    Dim lista As New FRM_Relatorios
                    lista.Show()
                    Try
                        Dim relatorios = CType(Tela.Membro(lista, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                        relatorios.FocusedRowHandle = Enumerable.Range(0, relatorios.DataRowCount).First(Function(i) relatorios.GetRowCellDisplayText(i, "Numero Relatorio") = "8")
                        Tela.Clica(lista, "btnMenuOperacoesSeleciona")
                    Finally
                        lista.Close()
                    End Try
                End Sub,
                Sub(t)
                    Dim lojas = CType(Tela.Membro(t, "GridView5"), DevExpress.XtraGrid.Views.Grid.GridView)
                    lojas.SetRowCellValue(Enumerable.Range(0, lojas.DataRowCount).Single(Function(i) lojas.GetRowCellDisplayText(i, "Código Loja") = "1"), "Marcar", True)
                    CType(Tela.Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).DateTime = CDate("2026-10-09")
                    CType(Tela.Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).DateTime = CDate("2026-10-09")
                    CType(Tela.Membro(t, "btFiltrar"), Control).GetType().GetMethod("PerformClick").Invoke(Tela.Membro(t, "btFiltrar"), Nothing)
                    Assert.True(CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView).DataRowCount > 0)
                    Tela.Clica(t, "btnMenuImprimeBoleto")
                End Sub)
            Assert.Equal({"Licença do CobreBemX inválida: C:\Ms\MisterChefNet\Boletos\12345678000190-341-175.conf", "Erro ao gerar boleto da loja LOJA 1"}, mensagens.ToArray())
            Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Recebimentos] WHERE [Tipo Pagamento] = 'BOLETO' AND [Plano Contas 2] = 'ROYALT FRANQUIA'").Rows.Count)
        Finally
            Licenca_Multilojas = False
        End Try
    End Sub

End Class
