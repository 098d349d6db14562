Imports System.Data
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The counter sale with NFC-e: the till in PDV mode with NFC-e (as a passed licence check leaves
''' it), a counter sale of two seeded products paid in cash, its note sent through FiscalManager (the
''' stand-in on its default address and folder, with SEFAZ's stand-in behind it), signed with the
''' store's own test certificate.
''' </summary>
Public Class NFCeBalcaoTests
    Implements IDisposable

    Private Const Produto1 As Integer = 992831
    Private Const Produto2 As Integer = 992832
    Private Const Caixa As String = "128"
    Private Const Retornos As String = "C:/Ms/Sellerionet/NFCe/Backup/RET"

    Private ReadOnly nfce As DataRow
    Private ReadOnly loja As DataRow

    Public Sub New()
        Ambiente.Prepara()
        Limpa()
        nfce = Ambiente.Consulta("SELECT [NumeroSerie_NFCe], [NumeroNotaAtual_NFCe], [AssinarXML_NFCe], [Homologacao_NFCe] FROM [NFe]").Rows(0)
        loja = Ambiente.Consulta("SELECT [CNPJ], [IBGE Estado], [DDD], [Telefone], [CEP], [Inscrição Estadual], [Endereço], [Número], [Bairro], [IBGE Cidade], [CRT], [InscricaoMunicipal], [CNAE], [NOMECERTIFICADO] FROM [Lojas] WHERE [Código Loja] = 1").Rows(0)
        ' the products with the fiscal data a note carries (NCM, CFOP, CST 000 taxed at 18%, PIS/COFINS by rate)
        For Each p In {Produto1, Produto2}
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional], [COD_NCM], [CFOP_Venda], [CST_CSOSN_Venda], [CST_PIS], [CST_COFINS], [PIS], [COFINS], [PIS_Tipo_Calculo], [COFINS_TIPO_CALCULO], [PIS_valor], [COFINS_VALOR], [PER_REDUCAO_BC_ICMS], [TIPO_ITEM]) " &
                              "VALUES (" & p & ", 'TESTE NFCE " & p & "', " & If(p = Produto1, "8", "3.5") & ", 1, 18, 'T', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0, 'TESTE SUB28', 0, 0, '21069090', '5102', '000', '01', '01', 1.65, 7.6, 'PERCENTUAL', 'PERCENTUAL', 0, 0, 0, '00')")
        Next
        Ambiente.Consulta("DELETE FROM [CST] WHERE [Codigo] = '000'; INSERT INTO [CST] ([Código CST], [Nome CST], [Codigo], [Origem], [DigitoCST], [Grupo], [CalculoAutomatico], [ObrigatoriedadeAliquota], [ObrigatoriedadeBaseCalculo], [ObrigatoriedadeReducaoBaseCalculo], [OrdemTagXML], [ComporBaseCalculoNota]) VALUES (0, 'TRIBUTADA INTEGRALMENTE', '000', '0', '00', '00', 1, 2, 2, 0, 2, 1)")
        ' the store's data a note's issuer carries (regime normal, CRT 3); its notes signed (FiscalManager sends them as they come), in homologation
        Ambiente.Consulta("UPDATE [Lojas] SET [CNPJ] = '11222333000181', [IBGE Estado] = 35, [DDD] = '11', [Telefone] = '33334444', [CEP] = '01001000', [Inscrição Estadual] = '111111111111', [Endereço] = 'PRACA DA SE', [Número] = '1', [Bairro] = 'SE', [IBGE Cidade] = 3550308, [CRT] = 3, [InscricaoMunicipal] = '1234', [CNAE] = '5611201' WHERE [Código Loja] = 1")
        Ambiente.Consulta("UPDATE [NFe] SET [NumeroSerie_NFCe] = '1', [NumeroNotaAtual_NFCe] = 5, [AssinarXML_NFCe] = 1, [Homologacao_NFCe] = 1")
        If Directory.Exists(Retornos) Then Directory.Delete(Retornos, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Ambiente.Consulta("DELETE FROM [CST] WHERE [Codigo] = '000'")
        Ambiente.Consulta("UPDATE [NFe] SET [NumeroSerie_NFCe] = " & Valor(nfce(0)) & ", [NumeroNotaAtual_NFCe] = " & Valor(nfce(1)) & ", [AssinarXML_NFCe] = " & Valor(nfce(2)) & ", [Homologacao_NFCe] = " & Valor(nfce(3)))
        Ambiente.Consulta("UPDATE [Lojas] SET " & String.Join(", ", loja.Table.Columns.Cast(Of DataColumn)().Select(Function(c) "[" & c.ColumnName & "] = " & Valor(loja(c)))) & " WHERE [Código Loja] = 1")
        Licenca_Office = False
        Config.Licenca_NFCe = False
        Config.CaixaNumero = "1"
        Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})
        ComCLS.FrmVenda = Nothing
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & "); " &
                          "DELETE FROM [Produto] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & "); " &
                          "DELETE FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & "; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [ECF Log Local] WHERE [nº caixa] = '" & Caixa & "'; DELETE FROM [ECF Item Log Local] WHERE [Nº Caixa] = " & Caixa & "; " &
                          "DELETE FROM [Estoque] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")")
    End Sub

    ''' <summary>
    ''' The store's certificate (a self-signed test one, made for this test's store) with its key in
    ''' the user's store (My) as Mono keeps one; returns its name as the stores' register holds it.
    ''' </summary>
    Private Shared Function CertificadoDaLoja() As String
        Dim nome = "LOJA NFCE " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
        CertificadoDeTeste.PoeNaLoja(nome)
        Return "CN=" & nome
    End Function

    ''' <summary>
    ''' Sells both products at the counter (code, Enter for quantity 1), opens the payment with the
    ''' empty Enter and pays 20,00 in cash with Enter on the last field, or as <paramref name="paga"/>
    ''' does on the payment screen; the consumer screen, where the payment asks for it, takes the
    ''' default consumer (F5). A payment still open after <paramref name="espera"/> ticks of its
    ''' screen is closed. Returns the boxes shown.
    ''' </summary>
    Friend Shared Function VendeEPaga(ByVal espera As Integer, Optional ByVal paga As Action(Of Form) = Nothing) As List(Of String)
        ComCLS.FrmVenda = "Balcão"
        Dim pago As Integer
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick, Sub()
                                     For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                         If TypeOf f Is FRM_Pagamento AndAlso CBool(GetType(Form).GetField("shown_raised", Flags).GetValue(f)) Then
                                             pago += 1
                                             If pago = 1 AndAlso paga IsNot Nothing Then
                                                 paga(f)
                                             ElseIf pago = 1 Then
                                                 CType(Membro(f, "txtDinheiro"), Control).Text = "20,00"
                                                 Application.DoEvents()
                                                 ' out of this tick: Mono fires no timer again while its Tick waits in a screen
                                                 f.BeginInvoke(New Action(Sub() f.GetType().GetMethod("txtCortesia_KeyDown", Flags).Invoke(f, {Nothing, New KeyEventArgs(Keys.Enter)})))
                                             ElseIf pago > espera Then
                                                 ' a payment that did not finish keeps its screen (it closes through Fim only)
                                                 f.GetType().GetField("AllowClose", Flags).SetValue(f, True)
                                                 f.Close()
                                             End If
                                         ElseIf TypeOf f Is FRM_Cadastro_Cliente_ECFNFD Then
                                             CType(Membro(f, "btnMenu_Consumidor_Padrao"), DevExpress.XtraBars.BarItem).PerformClick()
                                         End If
                                     Next
                                 End Sub
        Using New FiscalManager.FiscalManager("C:/NFCE/NEW", "http://localhost:9010/", New Sefaz.NotasSefaz("Sefaz"))
            Return Tela.Abre(Of FRM_Vendas_Balcao)(Sub() FuncoesDados.FrmVendaBalcao(Nothing, False),
                Sub(t)
                    Dim digita = Sub(texto As String)
                                     If texto IsNot Nothing Then CType(Membro(t, "txtInputDado"), Control).Text = texto
                                     ' a code's key release looks the product up, as typing it does
                                     If texto <> "" AndAlso CType(Membro(t, "lblOperacoes"), Control).Text = "Código" Then t.GetType().GetMethod("SelecionaProdutoDigitado", Flags).Invoke(t, Nothing)
                                     t.AnalisaEnter(False)
                                     Application.DoEvents()
                                 End Sub
                    ' the screen's load reads the licence record again: its till, as a passed check holds it
                    Config.CaixaNumero = Caixa
                    Try
                        For Each p In {Produto1, Produto2}
                            digita(CStr(p))
                            digita(Nothing)
                        Next
                        relogio.Start()
                        digita("")
                    Finally
                        relogio.Dispose()
                        ' the screen refuses any close but its own Fim
                        t.GetType().GetField("AllowClose", Flags).SetValue(t, True)
                    End Try
                End Sub)
        End Using
    End Function

    ' The NFC-e issued through the library's NotaFiscalNFCe.EmitirNFCe
    ' In PDV mode with NFC-e: the counter sale paid in cash (20,00 on 11,50) gets its note
    ' authorised by SEFAZ through FiscalManager (100), signed with the store's certificate; the note is
    ' in the till's fiscal log, the items left the open table for the sold products under the sale,
    ' and the cash is in the register's receipts
    <Fact>
    Public Sub BalcaoPagoEmDinheiroComNFCeAutorizada()
        Tela.Pdv(Caixa)
        Dim certificado = CertificadoDaLoja()
        Dim mensagens As List(Of String)
        Try
            Ambiente.Consulta("UPDATE [Lojas] SET [NOMECERTIFICADO] = '" & certificado & "' WHERE [Código Loja] = 1")
            mensagens = VendeEPaga(300)
        Finally
            CertificadoDeTeste.Remove(certificado)
        End Try
        Dim diag = String.Join(" / ", mensagens)
        ' FiscalManager's answer to the note: SEFAZ's 100, authorised
        Assert.True(Directory.Exists(Retornos) AndAlso Directory.GetFiles(Retornos).Any(Function(r) File.ReadAllText(r).Contains(">100<")), diag)
        ' the note is in the till's fiscal log under its key, and took the till's next number (6)
        Dim nota = Ambiente.Consulta("SELECT [coo], [chave_nfe], [GuidVenda] FROM [ECF Log Local] WHERE [NFCe] = 1 AND [nº caixa] = '" & Caixa & "'")
        Assert.True(nota.Rows.Count = 1, diag)
        Assert.Equal(6, CInt(nota.Rows(0)("coo")))
        Assert.Equal(6, CInt(Ambiente.Consulta("SELECT [NumeroNotaAtual_NFCe] FROM [NFe]").Rows(0)(0)))
        ' the sale left the open table for the sold products, under the note, and its cash is in the register
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")").Rows.Count)
        Dim vendidos = Ambiente.Consulta("SELECT [GuidVenda] FROM [Produto] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ") AND [Nº Caixa] = " & Caixa)
        Assert.Equal(2, vendidos.Rows.Count)
        Assert.All(vendidos.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(CStr(nota.Rows(0)("GuidVenda")), CStr(r("GuidVenda"))))
        Dim dinheiro = Ambiente.Consulta("SELECT [Valor Total] FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa & " AND [Tipo Pagamento] = 'DINHEIRO'")
        Assert.Equal(11.5D, CDec(dinheiro.Rows(0)(0)))
    End Sub

    ' a note SEFAZ refuses (the store signs none: 297) shows the refusal in the code's own words; the sale stays open on the
    ' counter, unpaid, and the note's number is not used up
    <Fact>
    Public Sub BalcaoComNFCeRecusadaFicaAberto()
        Tela.Pdv(Caixa)
        Ambiente.Consulta("UPDATE [NFe] SET [AssinarXML_NFCe] = 0")
        Dim mensagens = VendeEPaga(60)
        Assert.Contains(mensagens, Function(m) m.Contains("NFCe Rejeitada. Erro 297"))
        Assert.True(Directory.GetFiles(Retornos).Any(Function(r) File.ReadAllText(r).Contains(">297<")))
        Assert.Equal(2, Ambiente.Consulta("SELECT 1 FROM [Movimentação] WHERE [Código Produto] IN (" & Produto1 & "," & Produto2 & ")").Rows.Count)
        Assert.Equal(0, Ambiente.Consulta("SELECT 1 FROM [Recebimentos] WHERE [Nº Caixa] = " & Caixa).Rows.Count)
        Assert.Equal(5, CInt(Ambiente.Consulta("SELECT [NumeroNotaAtual_NFCe] FROM [NFe]").Rows(0)(0)))
    End Sub

End Class
