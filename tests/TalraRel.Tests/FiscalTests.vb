Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The fiscal jobs on store 1's NFC-e settings and rows the tests seed, put back
''' after each test.
''' </summary>
Public Class FiscalTests
    Implements IDisposable

    Private ReadOnly nfceAntes As DataRow
    Private ReadOnly licencaAntes As String()

    Public Sub New()
        Tela.Retaguarda()
        licencaAntes = {Config.ConfigEstado, Config.ConfigCNPJ, Config.ConfigIE, Config.ConfigProprietarioLicenca, Config.ConfigCidade, Config.ConfigEndereco, Config.ConfigNumero, Config.ConfigCEP}
        ' the licence's state, as a passed licence check leaves it
        Config.ConfigEstado = "SP"
        nfceAntes = Ambiente.Consulta("SELECT [NumeroSerie_NFCe], [NumeroNotaAtual_NFCe], [AssinarXML_NFCe], [Homologacao_NFCe] FROM [NFe]").Rows(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ambiente.Consulta("UPDATE [NFe] SET [NumeroSerie_NFCe] = " & Valor(nfceAntes(0)) & ", [NumeroNotaAtual_NFCe] = " & Valor(nfceAntes(1)) & ", [AssinarXML_NFCe] = " & Valor(nfceAntes(2)) & ", [Homologacao_NFCe] = " & Valor(nfceAntes(3)))
        Config.ConfigEstado = licencaAntes(0) : Config.ConfigCNPJ = licencaAntes(1) : Config.ConfigIE = licencaAntes(2) : Config.ConfigProprietarioLicenca = licencaAntes(3)
        Config.ConfigCidade = licencaAntes(4) : Config.ConfigEndereco = licencaAntes(5) : Config.ConfigNumero = licencaAntes(6) : Config.ConfigCEP = licencaAntes(7)
        Tela.Fim()
    End Sub

    ' The numbers voided through the library's NotaFiscalNFCe.InutilizarNotasNFCe
    ' Numbers 7 to 9 of NFC-e series 1 voided from the voiding screen (the touch
    ' counter's Caixa menu opener): FiscalManager (the stand-in on its default address and
    ' folder) answers SEFAZ's 102, the screen says so and the current number is moved past them
    <Fact>
    Public Sub InutilizacaoNFCeRespondida102()
        Ambiente.Consulta("UPDATE [NFe] SET [NumeroSerie_NFCe] = '1', [NumeroNotaAtual_NFCe] = 5, [AssinarXML_NFCe] = 0, [Homologacao_NFCe] = 1")
        ' the store's CNPJ and state code, which the request carries
        Dim lojaAntes = Ambiente.Consulta("SELECT [CNPJ], [IBGE Estado] FROM [Lojas] WHERE [Código Loja] = 1").Rows(0)
        Ambiente.Consulta("UPDATE [Lojas] SET [CNPJ] = '11222333000181', [IBGE Estado] = 35 WHERE [Código Loja] = 1")
        Dim retornos = "C:/Ms/Sellerionet/NFCe/Backup/RET"
        If Directory.Exists(retornos) Then Directory.Delete(retornos, True)
        ' SEFAZ's notes of a store of its own: the counter sales of other tests authorise numbers of
        ' the same series in the shared one
        Dim notas = "SefazInutilizacao"
        If Directory.Exists(notas) Then Directory.Delete(notas, True)
        Dim mensagens As List(Of String)
        Try
            Using New FiscalManager.FiscalManager("C:/NFCE/NEW", "http://localhost:9010/", New Sefaz.NotasSefaz(notas))
                mensagens = Tela.Abre(Of FRM_Inutilizacao_Notas_NFCe)(Sub() FuncoesDados.TelaInutilizarNotasNFCe(),
                    Sub(t)
                        CType(Membro(t, "txtNumeroInicial"), Control).Text = "7"
                        CType(Membro(t, "txtNumeroFinal"), Control).Text = "9"
                        CType(Membro(t, "txtMotivoInutilizacao"), Control).Text = "SALTO NA NUMERACAO"
                        t.GetType().GetMethod("txtMotivoInutilizacao_KeyDown", Flags).Invoke(t, {Nothing, New KeyEventArgs(Keys.Enter)})
                    End Sub)
            End Using
        Finally
            Ambiente.Consulta("UPDATE [Lojas] SET [CNPJ] = " & Valor(lojaAntes(0)) & ", [IBGE Estado] = " & Valor(lojaAntes(1)) & " WHERE [Código Loja] = 1")
        End Try
        Assert.True(mensagens.Contains("Notas inutilizadas com sucesso."), String.Join(" / ", mensagens))
        ' the voiding's answer among the returns FiscalManager kept (a note left pending by an
        ' earlier sale may have its own beside it)
        Assert.Contains(Directory.GetFiles(retornos), Function(f) File.ReadAllText(f).Contains("102"))
        Assert.Equal(9, CInt(Ambiente.Consulta("SELECT [NumeroNotaAtual_NFCe] FROM [NFe]").Rows(0)(0)))
    End Sub

    ' the range without its reason: the screen says so and sends nothing
    <Fact>
    Public Sub InutilizacaoSemMotivoRecusada()
        Dim mensagens = Tela.Abre(Of FRM_Inutilizacao_Notas_NFCe)(Sub() FuncoesDados.TelaInutilizarNotasNFCe(),
            Sub(t)
                CType(Membro(t, "txtNumeroInicial"), Control).Text = "7"
                CType(Membro(t, "txtNumeroFinal"), Control).Text = "9"
                t.GetType().GetMethod("txtMotivoInutilizacao_KeyDown", Flags).Invoke(t, {Nothing, New KeyEventArgs(Keys.Enter)})
            End Sub)
        Assert.Equal({"Motivo da inutilização em branco !"}, mensagens)
    End Sub

    ' An NF-e the NF-e screen logged, found by its number on the query screen (as its
    ' menu item opens it once the operator's password is taken) and cancelled from its row with
    ' the operator's reason: the note is cancelled in the till's log and the list reloaded
    <Fact>
    Public Sub NFeConsultadaECancelada()
        Const guid As String = "9a0c3e2a-0b6f-4f0e-9d6a-93043000a001"
        Ambiente.Consulta("DELETE FROM [ECF Log Local] WHERE [nf-e] = 1 AND [coo] = 93043")
        Ambiente.Consulta("INSERT INTO [ECF Log Local] ([Nº Loja], [DATA MOVIMENTO], [Data/Hora Emissao], [nf-e], [coo], [Num_Serie_NF], [chave_nfe], [Cancelado], [codigo_cliente], [CPF/CNPJ], [Total Documento], [GuidNFe], [TipoNota]) " &
                          "VALUES (1, CONVERT(date, GETDATE()), GETDATE(), 1, 93043, 1, '35261211222333000181550010000930431000930439', 'N', 93001, '11444777000161', 25, '" & guid & "', 9301)")
        Config.ConfigDataCaixa = Today.ToShortDateString()
        Config.ConfigUsuarioNomeProvisorio = "ADMINISTRADOR"
        Dim achadas As Integer = -1
        Dim justificativa = Justifica()
        Try
            Dim mensagens = Tela.Abre(Of FRM_Consulta_NFe)(Sub() Call New FRM_Consulta_NFe().ShowDialog(),
                Sub(t)
                    CType(Membro(t, "txtNumNFe"), Control).Text = "93043"
                    CType(Membro(t, "btFiltrar"), Button).PerformClick()
                    Dim grade = CType(Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView)
                    achadas = grade.DataRowCount
                    grade.FocusedRowHandle = 0
                    t.GetType().GetMethod("GridView1_DoubleClick", Flags).Invoke(t, {Nothing, EventArgs.Empty})
                End Sub)
            Assert.True(achadas = 1, String.Join(" / ", mensagens))
            Dim nota = Ambiente.Consulta("SELECT [Cancelado], [Justificativa_Cancelamento] FROM [ECF Log Local] WHERE [nf-e] = 1 AND [coo] = 93043").Rows(0)
            Assert.True(CStr(nota(0)) = "S", String.Join(" / ", mensagens))
            Assert.Equal("CLIENTE DESISTIU DA COMPRA", CStr(nota(1)))
            Assert.Contains("Nenhum registro encontrado !", mensagens)
        Finally
            justificativa.Dispose()
            Ambiente.Consulta("DELETE FROM [ECF Log Local] WHERE [nf-e] = 1 AND [coo] = 93043")
        End Try
    End Sub

    ' An NF-e cancelled from its row whose two signed-account charges of one customer, the second
    ' saved without a credit (Entrada NULL): each gives back its own amount, 50 - 20 from the
    ' first entry on and 30 from the second on
    <Fact>
    Public Sub NFeCanceladaEstornaCadaAssinada()
        Const guid As String = "9a0c3e2a-0b6f-4f0e-9d6a-93044000a001"
        Ambiente.Consulta("DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = 93002")
        Ambiente.Consulta("INSERT INTO [Conta Corrente Assinada] ([Código Cliente], [Loja], [Entrada], [Saida], [Saldo], [GuidNfe]) VALUES (93002, 1, 20, 50, 0, '" & guid & "'), (93002, 1, NULL, 30, 0, '" & guid & "')")
        Ambiente.Consulta("UPDATE [Conta Corrente Assinada] SET [N Controle] = [CONTROLE] WHERE [Código Cliente] = 93002")
        Ambiente.Consulta("DELETE FROM [ECF Log Local] WHERE [nf-e] = 1 AND [coo] = 93044")
        Ambiente.Consulta("INSERT INTO [ECF Log Local] ([Nº Loja], [DATA MOVIMENTO], [Data/Hora Emissao], [nf-e], [coo], [Num_Serie_NF], [chave_nfe], [Cancelado], [codigo_cliente], [CPF/CNPJ], [Total Documento], [GuidNFe], [TipoNota]) " &
                          "VALUES (1, CONVERT(date, GETDATE()), GETDATE(), 1, 93044, 1, '35261211222333000181550010000930441000930449', 'N', 93002, '11444777000161', 80, '" & guid & "', 9301)")
        Config.ConfigDataCaixa = Today.ToShortDateString()
        Config.ConfigUsuarioNomeProvisorio = "ADMINISTRADOR"
        Dim justificativa = Justifica()
        Try
            Tela.Abre(Of FRM_Consulta_NFe)(Sub() Call New FRM_Consulta_NFe().ShowDialog(),
                Sub(t)
                    CType(Membro(t, "txtNumNFe"), Control).Text = "93044"
                    CType(Membro(t, "btFiltrar"), Button).PerformClick()
                    CType(Membro(t, "GridView1"), DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = 0
                    t.GetType().GetMethod("GridView1_DoubleClick", Flags).Invoke(t, {Nothing, EventArgs.Empty})
                End Sub)
            Dim saldos = Ambiente.Consulta("SELECT [Saldo] FROM [Conta Corrente Assinada] WHERE [Código Cliente] = 93002 ORDER BY [CONTROLE]")
            Assert.Equal(30D, CDec(saldos.Rows(0)(0)))
            Assert.Equal(60D, CDec(saldos.Rows(1)(0)))
        Finally
            justificativa.Dispose()
            Ambiente.Consulta("DELETE FROM [ECF Log Local] WHERE [nf-e] = 1 AND [coo] = 93044")
            Ambiente.Consulta("DELETE FROM [Conta Corrente Assinada] WHERE [Código Cliente] = 93002")
        End Try
    End Sub

    ' The SINTEGRA file of February 2013 (report 35's screen) for the store: its
    ' heading records (10, 11) and its closing one (90) with the store's CNPJ
    ' Written by ProcPAF's Frm_Vendas_Periodo (FrmSintegra), as the screen hands it on
    <Fact>
    Public Sub SintegraDoMes()
        ' the licence holder's data, as a passed licence check leaves it
        Config.ConfigProprietarioLicenca = "LOJA 1 LTDA"
        Config.ConfigCidade = "SAO PAULO"
        Config.ConfigEndereco = "RUA DA LOJA"
        Config.ConfigNumero = "100"
        Config.ConfigCEP = "01002000"
        Dim linhas = SintegraDe(2013, 2)
        Dim cnpj = "11222333000181"
        Assert.True(linhas.Length > 0 AndAlso linhas(0).StartsWith("10" & cnpj), String.Join(" | ", linhas))
        Assert.Contains(linhas, Function(l) l.StartsWith("11"))
        Assert.Contains(linhas, Function(l) l.StartsWith("90" & cnpj))
    End Sub

    ' The SINTEGRA file of March 2013 for a printer whose first reduction Z falls in it (no
    ' earlier reduction, so no starting COO): the day's 60A line is still written
    <Fact>
    Public Sub SintegraPrimeiraReducaoComSeu60A()
        Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTE93710'")
        Ambiente.Consulta("INSERT INTO [Mapa Resumo] ([Nº Serie ECF], [Nº ECF], [Data Movimento], [Nº Loja], [CRZ], [COO], [CRO], [Venda Bruta], [Totalizador Geral], [TP 01], [Tipo TP 01], " & BasesTP & ") " &
                          "VALUES ('TESTE93710', 93, '2013-03-05', 1, 1, 20, 1, '10', 10, '18', 'T', 10" & String.Concat(Enumerable.Repeat(", 0", 20)) & ")")
        Try
            Dim linhas = SintegraDe(2013, 3)
            Assert.Contains(linhas, Function(l) l.StartsWith("60A20130305" & "TESTE93710".PadRight(20) & "1800000000001000"))
        Finally
            Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTE93710'")
        End Try
    End Sub

    ' Two receipts of one day on one printer, two items each: the day's 60I lines come
    ' receipt by receipt
    <Fact>
    Public Sub SintegraItensPorCupom()
        Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTE93711'; DELETE FROM [ECF Item Log] WHERE [Nº Serie ECF] = 'TESTE93711'")
        For Each reducao In {"'2013-03-04', 1, 100", "'2013-03-05', 2, 110"}
            Ambiente.Consulta("INSERT INTO [Mapa Resumo] ([Nº Serie ECF], [Nº ECF], [Data Movimento], [CRZ], [COO], [Nº Loja], [CRO], [Venda Bruta], [Totalizador Geral], " & BasesTP & ") " &
                              "VALUES ('TESTE93711', 94, " & reducao & ", 1, 1, '0', 0" & String.Concat(Enumerable.Repeat(", 0", 21)) & ")")
        Next
        For Each item In {"101, 1, 93711, 'ESFIHA'", "101, 2, 93712, 'SUCO'", "102, 1, 93711, 'ESFIHA'", "102, 2, 93712, 'SUCO'"}
            Ambiente.Consulta("INSERT INTO [ECF Item Log] ([Nº Serie ECF], [Data Movimento], [Nº Loja], [COO], [Numero Item], [Código Item], [Nome Item], [Unidade], [Quantidade], [Valor Unitario], [Valor Liquido], [Aliquota], [Tributo], [Cancelado], [Cupom Fiscal], [PED]) " &
                              "VALUES ('TESTE93711', '2013-03-05', 1, " & item & ", 'UN', 1, 2.5, 2.5, 18, 'T', 'N', 1, 0)")
        Next
        Try
            Dim linhas = SintegraDe(2013, 3)
            Dim coos = linhas.Where(Function(l) l.StartsWith("60I20130305TESTE93711")).Select(Function(l) l.Substring(33, 6)).ToArray()
            Assert.Equal({"000101", "000101", "000102", "000102"}, coos)
        Finally
            Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'TESTE93711'; DELETE FROM [ECF Item Log] WHERE [Nº Serie ECF] = 'TESTE93711'")
        End Try
    End Sub

    ' a reduction's 16 tax bases and the totals of its 60A lines for ST, exempt, non-taxed,
    ' cancelled and discounts (21 columns)
    Private Shared ReadOnly BasesTP As String = String.Join(", ", Enumerable.Range(1, 16).Select(Function(n) "[Base Calculo TP " & n.ToString("00") & "]")) &
        ", [Totalizador de Substituicao Tributaria de ICMS], [Totalizador de Insencao de ICMS], [Totalizador de Nao Incidencia de ICMS], [Totalizador de Cancelamentos em ICMS], [Totalizador de Descontos em ICMS]"

    ' answers the cancellation's justification screen, once it is shown
    Private Shared Function Justifica() As Timer
        Dim justificativa As New Timer With {.Interval = 200}
        AddHandler justificativa.Tick, Sub()
                                           For Each tela In Application.OpenForms.OfType(Of FRM_Cancelamento_NFe)().Where(Function(f) f.Visible).ToList()
                                               CType(Membro(tela, "txtJustificativa"), TextBox).Text = "cliente desistiu da compra"
                                               CType(Membro(tela, "btnMenuSeleciona"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                           Next
                                       End Sub
        justificativa.Start()
        Return justificativa
    End Function

    ' The SINTEGRA file of a month as report 35's screen writes it, line by line, for the
    ' store's CNPJ and IE (the licence holder's data, as a passed licence check leaves it)
    Private Function SintegraDe(ano As Integer, mes As Integer) As String()
        Config.ConfigCNPJ = "11222333000181"
        Config.ConfigIE = "110042490114"
        Dim texto As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Sintegra)(Sub() FuncoesDados.TelaGeradorSintegra(False, False),
            Sub(t)
                CType(Membro(t, "txtAno"), NumericUpDown).Value = ano
                CType(Membro(t, "txtMes"), NumericUpDown).Value = mes
                Clica(t, "btnMenuGeraTxtSintegra")
                texto = If(CType(Membro(t, "rTxtSintegra"), Control).Text, "")
            End Sub)
        Assert.True(texto.StartsWith("10"), String.Join(" / ", mensagens) & " | " & texto)
        Return texto.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' The SPED Fiscal file of February 2013 (report 85's screen, profile A as it
    ' opens) holds the store's 0000 and the NF-e the screen issued that month as its C100
    ' Written by ProcPAF's Frm_Vendas_Periodo (FrmEFD), as the screen hands it on
    <Fact>
    Public Sub SpedFiscalDoMesComC100()
        Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [nf-e] = 1 AND [coo] = 93042")
        Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [nf-e] = 1 AND [coo] = 93042")
        Ambiente.Consulta("INSERT INTO [ECF Log] ([Nº Loja], [DATA MOVIMENTO], [Data/Hora Emissao], [nf-e], [coo], [Num_Serie_NF], [chave_nfe], [Cancelado], [codigo_cliente], [Total Documento], [Frete], [Seguro], [DESCONTO SUBTOTAL], [BCICMS], [ValorICMS], [ValorPIS], [ValorCOFINS]) " &
                          "VALUES (1, '2013-02-14', '2013-02-14 10:30', 1, 93042, 1, '35130211222333000181550010000930421000930428', 'N', 93001, 25, 0, 0, 0, 25, 4.5, 0.41, 1.9)")
        Dim texto As String = ""
        Try
            Dim mensagens = Tela.Abre(Of FRM_SPED)(Sub() FuncoesDados.TelaGeradorSped(False, False),
                Sub(t)
                    CType(Membro(t, "txtDataInicio"), DevExpress.XtraEditors.DateEdit).EditValue = #2/1/2013#
                    CType(Membro(t, "txtDataFim"), DevExpress.XtraEditors.DateEdit).EditValue = #2/28/2013#
                    Clica(t, "btnMenuGeraTxtSped")
                    texto = If(CType(Membro(t, "txtSped"), Control).Text, "")
                End Sub)
            Assert.True(texto.StartsWith("|0000|"), String.Join(" / ", mensagens))
            Assert.Contains("|C100|1|0|93001|55|00|1|93042|35130211222333000181550010000930421000930428|14022013|14022013|25,00|", texto)
            Assert.Contains("|9900|C100|1|", texto)
        Finally
            Ambiente.Consulta("DELETE FROM [ECF Log] WHERE [nf-e] = 1 AND [coo] = 93042")
        End Try
    End Sub

End Class
