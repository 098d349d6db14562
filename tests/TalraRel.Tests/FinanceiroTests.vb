Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The finance jobs of the Financeiro menu (J-054-119..123), each opened as its menu item opens it,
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

    Private Shared Sub Limpa()
        If IO.File.Exists(Ini) Then IO.File.Delete(Ini)
        Ambiente.Consulta("DELETE FROM [Conciliação de Caixa] WHERE [Operador Abertura] = 'TESTE I31'")
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Código Conta] = " & Conta)
        Ambiente.Consulta("DELETE FROM [Livro Caixa] WHERE [Código Conta] = " & Conta)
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

    ' J-054-119 Financeiro ▸ Calendário Contas a Pagar: a bill due today is paid from a financial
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

    ' A till of an earlier day not yet reconciled holds the payment back with the program's message
    <Fact>
    Public Sub CaixaPendenteDeConciliacaoImpedePagamento()
        Ambiente.Consulta("INSERT INTO [Conciliação de Caixa] ([Data/Hora Abertura], [Loja], [Conciliado], [Operador Abertura]) VALUES (DATEADD(day, -3, GETDATE()), 1, 0, 'TESTE I31')")
        Dim controle = ContaDeLuz()
        Dim mensagens = PagaPeloCalendario(controle)
        Assert.Contains("Existe caixa pendente de conciliação com data anterior a hoje, antes de efetuar o pagamento da conta concilie-o !", mensagens)
        Assert.False(CBool(Ambiente.Consulta("SELECT [Pagamento] FROM [Contas a Pagar] WHERE [N Controle] = " & controle).Rows(0)(0)))
    End Sub

End Class
