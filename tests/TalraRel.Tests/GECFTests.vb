Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' G-ECF mode: a till whose ECF is the G-ECF manager's (044, on this PC) queues its fiscal
''' commands for it (the payment's GravaBancoGECF, 063's ClasseGECF), and the manager's loop, built
''' behind its licence check as GerenciadorTests builds it, carries them out on the ECF's stand-in.
''' The till is NFCeBalcaoTests' (its products and register), without NFC-e; in G-ECF mode its
''' counter opens no receipt (the sales selector does not offer it), so the sale is a table's bill.
''' </summary>
Public Class GECFTests
    Implements IDisposable

    Private Const Caixa As String = "128"
    Private Const Serie As String = "AC0000000000000001"
    Private Const Mesa As Integer = 977

    Private ReadOnly balcao As New NFCeBalcaoTests()
    Private ReadOnly configuracao As DataRow
    ' what the till's ECF settings and auxiliary file were before, put back after
    Private ReadOnly serieAntes As String = Config.ConfigSerieECF, numeroAntes As String = Config.Config_Perifericos_Numero_ECF, estadoAntes As String = Config.ConfigEstado
    Private ReadOnly auxiliarAntes As String
    Private ReadOnly modulo As Type = GetType(Gerenciador_de_ECF.FRM_Principal).Assembly.GetType("Gerenciador_de_ECF.Modulo")

    Public Sub New()
        configuracao = Ambiente.Consulta("SELECT [Modelo ECF], [Porta ECF], [Série Ecf] FROM [G-ECF Configurações]").Rows(0)
        Ambiente.Consulta("DELETE FROM [G-ECF Comandos]; DELETE FROM [G-ECF Pagamentos]; DELETE FROM [G-ECF Dados]; DELETE FROM [GECFCartoes]")
        Tela.Pdv(Caixa)
        Config.Licenca_NFCe = False
        Config.Licenca_SAT = False
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "PDV"}))
        Config.Config_Perifericos_Modelo_ECF = "G-ECF"
        ComCLS.UsandoECF = True
        ' as the till's ECF check leaves it in G-ECF mode (Frm_Checagem_ECF checks no printer)
        FuncoesDados.ECF_OK = True
        FuncoesDados.ecf_TerminouChecagem = True
        ' the ECF's auxiliary file and number, as the start-up checks of this PC leave them
        Config.ConfigEstado = "SP"
        Config.Config_Perifericos_Numero_ECF = "001"
        Directory.CreateDirectory(Path.GetDirectoryName(Config.arqECFseg.Replace("\", "/")))
        auxiliarAntes = If(File.Exists(Config.arqECFseg), File.ReadAllText(Config.arqECFseg), Nothing)
        File.WriteAllText(Config.arqECFseg, "")
        Call New Model.ArquivoAuxiliarEcf With {.NumSerie = Serie, .GrandeTotal = "0", .MD5 = "0"}.RecomporArquivoAuxiliar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ComCLS.UsandoECF = False
        FuncoesDados.ECF_OK = False
        FuncoesDados.ecf_TerminouChecagem = False
        Config.Config_Perifericos_Modelo_ECF = ""
        Config.ConfigSerieECF = serieAntes
        Config.Config_Perifericos_Numero_ECF = numeroAntes
        Config.ConfigEstado = estadoAntes
        If auxiliarAntes Is Nothing Then File.Delete(Config.arqECFseg) Else File.WriteAllText(Config.arqECFseg, auxiliarAntes)
        Ambiente.Consulta("DELETE FROM [G-ECF Comandos]; DELETE FROM [G-ECF Pagamentos]; DELETE FROM [G-ECF Dados]; DELETE FROM [GECFCartoes]; DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa & "; " &
                          "DELETE FROM [G-ECF Realizados] WHERE [Serie ECF] = '" & Serie & "'; DELETE FROM [ECF Log Local] WHERE [Nº Serie ECF] = '" & Serie & "'; DELETE FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = '" & Serie & "'; " &
                          "UPDATE [G-ECF Configurações] SET [Modelo ECF] = " & Valor(configuracao(0)) & ", [Porta ECF] = " & Valor(configuracao(1)) & ", [Série Ecf] = " & Valor(configuracao(2)))
        balcao.Dispose()
    End Sub

    ''' <summary>
    ''' Pays table <see cref="Mesa"/>, holding NFCeBalcaoTests' two products, at the till's payment
    ''' screen (FuncoesDados.TelaPagamento for a table) with 20,00 in cash and Enter on the last
    ''' field, its boxes answered with their first button. Returns the boxes' texts.
    ''' </summary>
    Private Shared Function PagaMesa() As List(Of String)
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa & "; " &
                          "INSERT INTO [Movimentação] ([Mesa], [Código Produto], [Nome Produto], [Preço Original], [Preço], [Imposto], [Tributo], [Quantidade], [Contador Inteiros], [1/3], [Impresso Fiscal], [Data/Hora], [Loja], [Encerrado]) VALUES " &
                          "(" & Mesa & ", 992831, 'TESTE NFCE 992831', 8, 8, 18, 'T', 1, 1, 0, 0, GETDATE(), 1, 0), (" & Mesa & ", 992832, 'TESTE NFCE 992832', 3.5, 3.5, 18, 'T', 1, 2, 0, 0, GETDATE(), 1, 0)")
        ComCLS.FrmVenda = "Cartão"
        Dim mensagens As New List(Of String)
        Dim vezes As Integer
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                         If f.GetType().Name = "MessageBoxForm" Then
                                             mensagens.Add(CStr(Membro(f, "msgbox_text")))
                                             CType(Membro(f, "buttons"), Button())(0).PerformClick()
                                         ElseIf TypeOf f Is FRM_Cadastro_Cliente_ECFNFD Then
                                             ' the consumer screen the payment asks for: the default consumer (F5)
                                             CType(Membro(f, "btnMenu_Consumidor_Padrao"), DevExpress.XtraBars.BarItem).PerformClick()
                                         ElseIf TypeOf f Is FRM_Pagamento AndAlso CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(f)) Then
                                             vezes += 1
                                             If vezes = 1 Then
                                                 CType(Membro(f, "txtDinheiro"), Control).Text = "20,00"
                                                 Application.DoEvents()
                                                 ' out of this tick, so that this timer answers the payment's boxes
                                                 f.BeginInvoke(New Action(Sub() f.GetType().GetMethod("txtCortesia_KeyDown", Flags).Invoke(f, {Nothing, New KeyEventArgs(Keys.Enter)})))
                                             ElseIf vezes > 50 Then
                                                 mensagens.Add("pagamento aberto após 5 s")
                                                 f.GetType().GetField("AllowClose", Flags).SetValue(f, True)
                                                 f.Close()
                                             End If
                                         End If
                                     Next
                                 End Sub
        relogio.Start()
        Try
            FuncoesDados.TelaPagamento(CStr(Mesa), "11,50", "0,00", "0,00", "11,50", "1", "Cartão " & Mesa)
        Finally
            relogio.Dispose()
        End Try
        Return mensagens
    End Function

    ''' <summary>
    ''' The manager's main window as its constructor leaves it once its licence and start-up checks
    ''' have passed: its settings read, its timer on.
    ''' </summary>
    Private Function Gerenciador() As Gerenciador_de_ECF.FRM_Principal
        Assert.True(CBool(modulo.GetMethod("retornoConfig").Invoke(Nothing, Nothing)), "retornoConfig")
        Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(Gerenciador_de_ECF.FRM_Principal)), Gerenciador_de_ECF.FRM_Principal)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
        GetType(Gerenciador_de_ECF.FRM_Principal).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, Nothing)
        principal.Inicia()
        Return principal
    End Function

    ' In G-ECF mode: the till's table bill, paid in cash, is queued for the
    ' manager (FinallyPagamento's GravaBancoGECF, 0001) and the manager's loop prints it on the ECF
    ' and ends it ([G-ECF Realizados] with the COO and the ECF's series); then a command other than
    ' a sale, the ECF's CNPJ the till asks for (0018; the management report and the cancellation
    ' first compare the ECF's serial with the licence record, which no test has), goes the same way
    ' and the till answers with the CNPJ the manager read
    <Fact>
    Public Sub VendaImpressaPeloGerenciador()
        Ambiente.Consulta("UPDATE [G-ECF Configurações] SET [Modelo ECF] = 'BEMATECH MP4200', [Porta ECF] = 'COM1', [Série Ecf] = '" & Serie & "'")
        Dim diag = "boxes: " & String.Join(" / ", PagaMesa())
        Dim fila = Ambiente.Consulta("SELECT [Nsu] FROM [G-ECF Comandos] WHERE [Funcao] = '0001' AND [Finalizado] = 0 AND [Servidor G-ECF] = '" & Config.ConsultaNomePC().Replace("'", "''") & "'")
        Assert.True(fila.Rows.Count = 1, diag)
        Dim nsu = CInt(fila.Rows(0)(0))

        Dim inicio = Date.Now.AddSeconds(-1)
        Dim status As String, cnpj As String
        ' the manager's ECF memory (serial, CNPJ, IE, COO ...), for the command that follows the sale
        Dim memoria = If(File.Exists("BemaFI32.ecf"), File.ReadAllText("BemaFI32.ecf"), Nothing)
        File.WriteAllText("BemaFI32.ecf", "BE091010100011234567 11222333000181 ISENTO 4321 0 0 1 0 0 0 0 0 0 0 0 0")
        Try
            Using principal = Gerenciador()
                principal.ProcessaComandos()
                status = principal.Controls(0).Text
                ' then the till asks its ECF's CNPJ (ClasseGECF, 0018) and waits while the manager's
                ' timer carries the command out on its ECF
                cnpj = FuncoesDados.UsarECF.CNPJMFD("G-ECF")
            End Using
        Finally
            If memoria Is Nothing Then File.Delete("BemaFI32.ecf") Else File.WriteAllText("BemaFI32.ecf", memoria)
        End Try
        ' the coupon the ECF's stand-in wrote
        Dim cupom = String.Concat(Directory.GetFiles(".", "*.txt").Where(Function(f) File.GetLastWriteTime(f) >= inicio).Select(Function(f) File.ReadAllText(f)))
        Assert.True(cupom.Contains("992831  18,00000000 1,000UN x 8,00 = 8,00") AndAlso cupom.Contains("992832  18,00000000 1,000UN x 3,50 = 3,50") AndAlso cupom.Contains("PAGAMENTO 01 20,00"), status & ": " & cupom)
        Assert.Empty(Ambiente.Consulta("SELECT 1 FROM [G-ECF Comandos] WHERE [Nsu] = " & nsu).Rows)
        Dim feito = Ambiente.Consulta("SELECT [Serie ECF], [COO] FROM [G-ECF Realizados] WHERE [Nsu] = '" & nsu & "' AND [Funcao] = '0001'")
        Assert.True(feito.Rows.Count = 1, cupom)
        Assert.Equal(Serie, CStr(feito.Rows(0)(0)))
        Assert.Contains("COO:" & CInt(feito.Rows(0)(1)).ToString("000000"), cupom)
        Assert.Equal("11222333000181", cnpj)
        Assert.Equal(4321, CInt(Ambiente.Consulta("SELECT [COO] FROM [G-ECF Realizados] WHERE [Funcao] = '0018' AND [Serie ECF] = '" & Serie & "'").Rows.Cast(Of DataRow).Single()(0)))
    End Sub

    ' with the manager's settings blank (no printer named in [G-ECF Configurações]), the payment's
    ' G-ECF check (ChecaCCFECF's ValidaGECF) shows its message and nothing is queued
    <Fact>
    Public Sub SemConfiguracaoDoGECFAvisaENaoEnfileira()
        Ambiente.Consulta("UPDATE [G-ECF Configurações] SET [Modelo ECF] = NULL")
        Dim mensagens = PagaMesa()
        Assert.Contains(mensagens, Function(m) m.Contains("G-ECF") AndAlso m.Contains("não está configurado"))
        Assert.Empty(Ambiente.Consulta("SELECT 1 FROM [G-ECF Comandos]").Rows)
    End Sub

    ' with the manager's settings blank, the touch screen's bill closure (Fecha Conta) of a card
    ' on a till whose G-ECF issues NFC-e records the closure, then its G-ECF check refuses: the
    ' closure is undone, so the card is not left closed in [Contas Fechadas] with nothing issued
    <Fact>
    Public Sub ContaTouchSemGECFNaoFicaFechada()
        Ambiente.Consulta("UPDATE [G-ECF Configurações] SET [Modelo ECF] = NULL")
        ' the service product (999) the card screen needs, where the store lacks it
        Ambiente.Consulta("IF NOT EXISTS (SELECT 1 FROM [Estoque] WHERE [Código Produto] = 999 AND [Loja] = 1) INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Tributo], [Unidade]) VALUES (999, 'TESTE GECF SERVICO', 10, 1, 'F', 'UN')")
        Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa & "; DELETE FROM [Movimentação] WHERE [Mesa] = " & Mesa & "; " &
                          "INSERT INTO [Movimentação] ([Mesa], [Código Produto], [Nome Produto], [Preço Original], [Preço], [Imposto], [Tributo], [Quantidade], [Contador Inteiros], [1/3], [Impresso Fiscal], [Data/Hora], [Loja], [Encerrado]) VALUES " &
                          "(" & Mesa & ", 992831, 'TESTE NFCE 992831', 8, 8, 18, 'T', 1, 1, 0, 0, GETDATE(), 1, 1)")
        ComCLS.UsandoECF = False
        ComCLS.FrmVenda = "Cartão"
        ComCLS.UsandoTouch = True
        Dim fechou As Boolean = True, fechadas As Integer = -1
        Dim mensagens As List(Of String)
        Try
            mensagens = Tela.Abre(Of Frm_Balcao_Touch)(Sub() FuncoesDados.FrmVendaScreen(Nothing),
                Sub(t)
                    Try
                        CType(Membro(t, "txtMesa"), Control).Text = CStr(Mesa)
                        t.GetType().GetMethod("EntraNaMesa", Flags).Invoke(t, {False, False})
                        ' the NFC-e flag a passed licence check leaves (the screen's load reads the record again)
                        Config.Licenca_NFCe = True
                        fechou = CBool(t.GetType().GetMethod("FrmConferencia", Flags).Invoke(t, Nothing))
                    Finally
                        t.GetType().GetField("AllowClose2", Flags).SetValue(t, True)
                    End Try
                End Sub)
            fechadas = Ambiente.Consulta("SELECT 1 FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa).Rows.Count
        Finally
            ComCLS.UsandoTouch = False
            Config.Licenca_NFCe = False
            Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Mesa] = " & Mesa & "; DELETE FROM [Contas Canceladas] WHERE [Mesa] = " & Mesa & "; " &
                              "DELETE FROM [Estoque] WHERE [Código Produto] = 999 AND [Nome Produto] = 'TESTE GECF SERVICO'")
        End Try
        Dim diag = String.Join(" / ", mensagens)
        Assert.False(fechou, diag)
        Assert.True(fechadas = 0, fechadas & ": " & diag)
    End Sub

End Class
