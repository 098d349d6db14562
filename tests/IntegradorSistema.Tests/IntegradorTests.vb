Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The exports of frmPrincipal as its buttons run them: the period window answered with the
''' seeded day (3 Feb 2001), the question answered Sim, the closing message read. The form takes
''' the program's lock file, so one form serves the three jobs, in order.
''' </summary>
Public Class IntegradorTests
    Private Shared form As IntegradorSistema.frmPrincipal

    Private Shared Function Controle(Of T)(ByVal nome As String) As T
        Return CType(GetType(IntegradorSistema.frmPrincipal).GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form), T)
    End Function

    Private Shared Function Formulario() As IntegradorSistema.frmPrincipal
        Ambiente.Prepara()
        If form Is Nothing Then
            Ambiente.Consulta("DELETE FROM [Produto] WHERE [Código Produto] = 990501; DELETE FROM [Estoque] WHERE [Código Produto] = 990501; " &
                "DELETE FROM [Conciliação de Caixa] WHERE [Tipo Pagamento] = 'DINHEIRO 050'; DELETE FROM [mega_a] WHERE [codigo_loja] = 1; DELETE FROM [mega_b] WHERE [extenso] = 'DINHEIRO 050'; " &
                "INSERT INTO [Estoque] ([Loja], [Código Produto], [Código Referência]) VALUES (1, 990501, '7890001'); " &
                "INSERT INTO [Produto] ([Loja], [Código Produto], [Nome Produto], [Nº Cupom], [Data Caixa], [Data Operação], [Data/Hora Venda], [Preço], [Quantidade], [Garçom], [Nº Caixa], [Composição]) " &
                "VALUES (1, 990501, 'PRODUTO 050', 501, '2001-02-03', '2001-02-03', '2001-02-03 12:30:00', 12.5, 2, 7, 1, 0); " &
                "INSERT INTO [Conciliação de Caixa] ([Loja], [Data/Hora Abertura], [Data Vencimento], [Valor Apurado], [Tipo Pagamento]) VALUES (1, '2001-02-03 10:00:00', '2001-02-03', 30, 'DINHEIRO 050'); " &
                "INSERT INTO [mega_a] ([codigo_loja], [codigo_cliente], [codigo_filial], [centro_custo]) VALUES (1, 'CLI50', 'FIL5', 'CC5'); " &
                "INSERT INTO [mega_b] ([extenso], [formadepagamento], [codtipodedocumento], [codconddepagamento], [classe]) VALUES ('DINHEIRO 050', 'DIN', 1, 0, '101')")
            form = New IntegradorSistema.frmPrincipal()
            form.Show()
            Application.DoEvents()
        End If
        Return form
    End Function

    ''' <summary>
    ''' Clicks Gerar and answers what it opens: the period (the seeded day, OK), the question
    ''' (Sim); the other messages are closed and their texts returned.
    ''' </summary>
    Private Shared Function Gerar() As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot form).ToList()
                    If TypeOf f Is Util.Periodo Then
                        For Each nome As String In {"dtpInicio", "dtpFim"}
                            CType(GetType(Util.Periodo).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), DateTimePicker).Value = New Date(2001, 2, 3)
                        Next
                        f.AcceptButton.PerformClick()
                        Continue For
                    End If
                    Dim sim As Boolean = Todos(f).OfType(Of Button).Any(Function(b) b.Text = "Yes" OrElse b.Text = "Sim")
                    textos.Add(String.Join(" ", Todos(f).Select(Function(c) c.Text)) & String.Join("|", f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))))
                    If sim Then f.DialogResult = DialogResult.Yes Else f.Close()
                Next
            End Sub
        relogio.Start()
        Try
            Controle(Of Button)("btnGerar").PerformClick()
        Finally
            relogio.Dispose()
        End Try
        Return textos
    End Function

    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    Private Shared Function Arquivo(ByVal pasta As String, ByVal nome As String) As String
        Dim caminho As String = Path.Combine(Ambiente.Pasta, "C:/Ms/MisterChefNet/Integrador", pasta, nome)
        Assert.True(File.Exists(caminho), caminho)
        Return File.ReadAllText(caminho)
    End Function

    ' Microsiga, model 1: the seeded sale's line (coupon, day, product, price, quantity, waiter)
    <Fact>
    Public Sub Microsiga_GravaVendaDoPeriodo()
        Formulario()
        Controle(Of RadioButton)("rbtMicrosiga").Checked = True
        Controle(Of ComboBox)("cbxModeloMicrosiga").Text = "1"
        Dim textos As List(Of String) = Gerar()
        Assert.Contains(textos, Function(t) t.Contains("Vendas_03-02-01.txt) foi gerado com sucesso"))
        Dim linha As String = Arquivo("Microsiga", "Vendas_03-02-01.txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Single(Function(l) l.Contains("PRODUTO 050"))
        Assert.StartsWith("0050103/02/2001990501", linha)
        Assert.Contains("12.50", linha)
        Assert.Contains("000002.000", linha)
    End Sub

    ' Mega: the store's receivable for the day's closing of a payment type Mega knows
    <Fact>
    Public Sub Mega_GravaReceberDoPeriodo()
        Formulario()
        Controle(Of RadioButton)("rbtMega").Checked = True
        Dim textos As List(Of String) = Gerar()
        Assert.Contains(textos, Function(t) t.Contains("03-02-01.txt) foi gerado com sucesso"))
        Dim texto As String = Arquivo("Mega", "03-02-01.txt")
        Assert.Contains("CLI50;DIN;00101030201;03022001;", texto)
        Assert.Contains("!CC5;107003;1;", texto)
    End Sub

    ' Fortes is offered but not available
    <Fact>
    Public Sub Fortes_NaoDisponivel()
        Formulario()
        Controle(Of RadioButton)("rbtFortes").Checked = True
        Assert.Contains(Gerar(), Function(t) t.Contains("Opção não disponível!"))
    End Sub
End Class
