Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports TorneVan
Imports Xunit

''' <summary>
''' Jobs of the ECF library's facade (ClassesFiscais, the model as first argument) on a Bematech
''' MP4200 (the BemaFI32.dll stand-in, its memory in BemaFI32.ecf and its print log in BemaFI32.txt
''' in the working folder). A job whose facade first checks the printer's serial against the
''' licence (serieCompara) is run from behind that check, on the back-end the facade hands it to.
''' </summary>
Public Class ClassesFiscaisTests
    Private Const Modelo As String = "BEMATECH MP4200"
    Private ReadOnly ecf As ClassesFiscais
    Private ReadOnly bema As ClassesBematech

    Public Sub New()
        Ambiente.Prepara()
        Assert.True(New ClasseFuncoesGerais().ConfiguracaoMrCHEF(True, False))
        ecf = New ClassesFiscais
        bema = Singleton(Of ClassesBematech).Instance()
    End Sub

    ''' <summary>
    ''' The printer's memory: serial, CNPJ, IE, COO, CCF, CRZ, CRO, GNF, CER, GT, cancelled (cents),
    ''' subtotal, paid, fiscal flags ...
    ''' </summary>
    Private Function Memoria() As Long()
        If Not File.Exists("BemaFI32.ecf") Then Return New Long(15) {}
        Return File.ReadAllText("BemaFI32.ecf").Split(" "c).Select(Function(x) If(IsNumeric(x), CLng(x), 0L)).ToArray()
    End Function

    ''' <summary>The print log's lines written while the job ran.</summary>
    Private Function Imprimindo(ByVal job As Action) As String()
        Dim antes As Integer = If(File.Exists("BemaFI32.txt"), File.ReadAllLines("BemaFI32.txt").Length, 0)
        Assert.Empty(Ambiente.FechandoMensagens(Sub() job()))
        ' the stand-in makes its print log at its first print
        If Not File.Exists("BemaFI32.txt") Then Return New String() {}
        Return File.ReadAllLines("BemaFI32.txt").Skip(antes).ToArray()
    End Function

    Private Sub AbreCupomComItens(ByVal itens As Integer)
        Assert.True(bema.BematechAbreCupomECF("", "SP", "BE091010100011234567", "", False, False, False))
        For i As Integer = 1 To itens
            Assert.True(bema.BematechImprimeItemECF("000123", "REFRIGERANTE LATA", "1800", "I", "2", "2", "4,50", "$", "0", False, "UN", False, "SP", "BE091010100011234567", False, False))
        Next
    End Sub

    ' With the driver: the printer is prepared (the driver's BemaFI32.ini), its port
    ' opened, the truncation programmed and the driver closed
    <Fact>
    Public Sub ImpressoraPreparadaAbertaEFechada()
        Dim impresso = Imprimindo(Sub()
                                    Assert.True(ecf.CarregaDLLECF(Modelo, "SP", "", ""))
                                    Assert.True(ecf.AbrePortaECF(Modelo, ""))
                                    Assert.True(ecf.ProgramaTruncamento(Modelo))
                                    Assert.True(ecf.FechaDriverECF(Modelo))
                                End Sub)
        Assert.Empty(impresso)
        Assert.Equal("C:\Bematech\", Config.LeDadoArquivoIni("Sistema", "Path", "", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini"))
        Assert.True(Directory.Exists("C:/Bematech"))
    End Sub

    ' The printer answers it is on, its CNPJ and IE, its clock agrees with the
    ' PC's; its serial is then checked against the licence, absent here, and refused
    <Fact>
    Public Sub IdentidadeLidaESerieConferidaComALicenca()
        ' the printer's memory with a CNPJ of the test's own, the one before put back after
        Dim anterior = If(File.Exists("BemaFI32.ecf"), File.ReadAllText("BemaFI32.ecf"), Nothing)
        File.WriteAllText("BemaFI32.ecf", "BE091010100011234567 11222333000181 110042490114 0 0 0 1 0 0 0 0 0 0 0 0 0" & vbLf)
        Try
            Assert.True(ecf.ValidaLigadoECF(Modelo, False))
            Dim memoria = File.ReadAllText("BemaFI32.ecf").Split(" "c)
            Assert.Equal(memoria(1), ecf.CNPJMFD(Modelo))
            Assert.True(ecf.dataCompara(Modelo))
            Dim aceita As Boolean = True
            Dim mensagens = Ambiente.FechandoMensagens(Sub() aceita = ecf.serieCompara(Modelo, False, "SP", True))
            Assert.False(aceita)
            Assert.NotEmpty(mensagens)
        Finally
            If anterior Is Nothing Then File.Delete("BemaFI32.ecf") Else File.WriteAllText("BemaFI32.ecf", anterior)
        End Try
    End Sub

    ' At start-up a receipt left open on the printer is cancelled
    <Fact>
    Public Sub CupomDeixadoAbertoECancelado()
        AbreCupomComItens(1)
        Dim antes = Memoria()
        Assert.Equal(1L, antes(13) And 1)
        Dim impresso = Imprimindo(Sub() Assert.True(ecf.ChecaCuponsAbertos(Modelo)))
        Assert.Contains(impresso, Function(l) l.StartsWith("CancelaCupom|"))
        Dim depois = Memoria()
        Assert.Equal(0L, depois(13) And 1)
        Assert.Equal(antes(10) + 900, depois(10))
    End Sub

    ' An item cancelled on the open receipt is marked cancelled in the till's item log
    <Fact>
    Public Sub ItemCanceladoNoCupomENoLog()
        AbreCupomComItens(2)
        Dim coo As Long = Memoria()(3)
        Ambiente.Consulta("DELETE FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = 'TESTE063CANC'; " &
                          "INSERT INTO [ECF Item Log Local] ([Nº Serie ECF], [Nº ECF], [COO], [Numero Item], [Nome Item], [Cancelado]) VALUES " &
                          "('TESTE063CANC', 1, " & coo & ", 1, 'REFRIGERANTE LATA', 'N'), ('TESTE063CANC', 1, " & coo & ", 2, 'REFRIGERANTE LATA', 'N')")
        Try
            Dim impresso = Imprimindo(Sub() Assert.True(ecf.CancelaItemECF(Modelo, "002", "1", "1", True, Config.ConexaoDados, "TESTE063CANC", "1")))
            Assert.Contains("CancelaItem|002||", impresso)
            Dim cancelados = Ambiente.Consulta("SELECT [Numero Item], [Cancelado] FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = 'TESTE063CANC' ORDER BY [Numero Item]").Rows
            Assert.Equal({"N", "S"}, cancelados.Cast(Of DataRow).Select(Function(r) CStr(r("Cancelado"))).ToArray())
        Finally
            Ambiente.Consulta("DELETE FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = 'TESTE063CANC'")
            ecf.ChecaCuponsAbertos(Modelo)
        End Try
    End Sub

    ' On the restaurant printer a table's items are registered in the printer, the table
    ' is moved to another, whose receipt opens with those items and is paid; the menu is printed
    <Fact>
    Public Sub MesaNaImpressoraDeRestaurante()
        Const Restaurante As String = "BEMATECH RESTAURANTE"
        Dim antes = Memoria()
        Dim impresso = Imprimindo(Sub()
                                      Assert.True(bema.BematechImprimeItemECFRestaurante("9621", "000123", "REFRIGERANTE LATA", "1800", "I", "2", "2", "4,50", "$", "0", False, False, "SP", "BE091010100011234567"))
                                      Assert.True(bema.BematechImprimeItemECFRestaurante("9621", "000124", "AGUA MINERAL", "1800", "I", "1", "2", "3,00", "$", "0", False, False, "SP", "BE091010100011234567"))
                                      Assert.True(ecf.TransfereMesaTotalECFRestaurante(Restaurante, "9621", "9622"))
                                      Assert.True(ecf.AbreCupomECF_R(Restaurante, "9622", "", "SP", "BE091010100011234567", False))
                                      Assert.True(bema.BematechTotalizaECF("0", False, False, False))
                                      Assert.True(bema.BematechFormaPagamentoECF("Dinheiro", "20,00"))
                                      Assert.True(bema.BematechFechaCupomECF(""))
                                      Assert.True(ecf.CardapioECFRestaurante(Restaurante))
                                  End Sub)
        Assert.Contains("TransferenciaMesa|9621|9622|", impresso)
        Assert.Contains(impresso, Function(l) l.StartsWith("AbreCupomRestaurante|9622|"))
        Assert.Equal(antes(9) + 1200, Memoria()(9))
        Assert.Equal("Cardapio|||", impresso.Last())
    End Sub

    ' A change voucher (contra-vale) printed as a linked non-fiscal receipt
    <Fact>
    Public Sub ContraValeImpresso()
        Dim antes = Memoria()
        Dim impresso = Imprimindo(Sub() Assert.True(ecf.ContraValeImprimeECF(Modelo, "Dinheiro", "5,00", "20,00", False, Config.ConexaoDados, "", "", "1", "1", "1", "SP", False)))
        Assert.Contains(impresso, Function(l) l.StartsWith("AbreVinculado|"))
        Assert.Contains(impresso, Function(l) l.StartsWith("FechaVinculado|"))
        Assert.Equal(antes(7) + 1, Memoria()(7))
    End Sub

    ' A management report of free text, as the facade prints it once its checks
    ' (date, the serial against the licence, grand total) have passed: its lines, then the report
    ' closed
    <Fact>
    Public Sub RelatorioGerencialImpresso()
        Dim impresso = Imprimindo(Sub()
                                      Assert.True(bema.BematechImprimeRelatorioGerencialECF("MESAS EM ABERTO" & vbCrLf & "MESA 12   R$ 45,00", False))
                                      Assert.True(bema.BematechFechaRelatorioGerencialECF(False))
                                  End Sub)
        Dim texto = String.Join(vbLf, impresso)
        Assert.StartsWith("Gerencial|", impresso(0))
        Assert.Contains("MESA 12   R$ 45,00", texto)
        Assert.StartsWith("FechaGerencial|", impresso.Last())
    End Sub

    ' The fiscal memory's reading of a period of dates, as the facade hands it on once the
    ' serial has passed its check against the licence
    <Fact>
    Public Sub LeituraDaMemoriaFiscalPorData()
        Dim antes = Memoria()
        Dim impresso = Imprimindo(Sub() Assert.True(bema.BematechLeituraMemoriaDataECF("01/11/2026", "30/11/2026", False, False)))
        Assert.Single(impresso)
        Assert.StartsWith("LeituraMemoriaFiscalData|01/11/2026|30/11/2026|", impresso(0))
        Assert.Equal(antes(3) + 1, Memoria()(3))
    End Sub

    ' The drawer is opened (and its opening recorded for the operator and register), its
    ' state read, and the paper cut
    <Fact>
    Public Sub GavetaEGuilhotina()
        Dim operador = Config.ConfigUsuarioNome, caixa = Config.CaixaNumero
        Config.ConfigUsuarioNome = "TESTE GAVETA063"
        Config.CaixaNumero = "7"
        Ambiente.Consulta("DELETE FROM [Abertura Gaveta] WHERE [Operador] = 'TESTE GAVETA063'")
        Try
            Dim impresso = Imprimindo(Sub()
                                        Assert.True(ecf.AbreGavetaECF(Modelo, False))
                                        Assert.True(ecf.GavetaValidaEstado(Modelo))
                                        Assert.True(ecf.AcionaGuilhotinaECF(Modelo))
                                    End Sub)
            Assert.Equal({"AcionaGaveta|||", "AcionaGuilhotina|"}, impresso.Select(Function(l) If(l.StartsWith("AcionaGuilhotina|"), "AcionaGuilhotina|", l)).ToArray())
            Assert.Equal(7, CInt(Ambiente.Consulta("SELECT [Nº Caixa] FROM [Abertura Gaveta] WHERE [Operador] = 'TESTE GAVETA063'").Rows.Cast(Of DataRow).Single()(0)))
        Finally
            Config.ConfigUsuarioNome = operador
            Config.CaixaNumero = caixa
            Ambiente.Consulta("DELETE FROM [Abertura Gaveta] WHERE [Operador] = 'TESTE GAVETA063'")
        End Try
    End Sub

    ' The PAF-ECF sales file of a period for one ECF (R01 from the ECF and the PAF's
    ' register, R04 a fiscal receipt of the ECF's log, R05 its item from the till's log), written under C:\Ms\SelleRioNet\PAF
    <Fact>
    Public Sub ArquivoDeVendasDoPeriodo()
        Const Serie As String = "BE0914TESTE063140"
        Dim limpa = Sub() Ambiente.Consulta("DELETE FROM [ECFs] WHERE [Serie ECF] = '" & Serie & "'; DELETE FROM [CAD_PAFECF] WHERE [NomeComercial] = 'DESENVOLVEDORA TESTE'; DELETE FROM [ECF Log] WHERE [Nº Serie ECF] = '" & Serie & "'; DELETE FROM [ECF Item Log Local] WHERE [Nº Serie ECF] = '" & Serie & "'")
        limpa()
        Ambiente.Consulta("INSERT INTO [ECFs] ([Serie ECF], [Numero ECF], [Nº Caixa], [Modelo ECF], [Marca ECF], [Tipo ECF], [Versao do SB], [DATA/HORA INSTALACAO SB], [MFAdicional], [NumeroOrdemUsuario], [Cnpj], [IE]) VALUES ('" & Serie & "', 1, 63, 'MP-4000 TH FI', 'BEMATECH', 'ECF-IF', '01.00.01', '2026-01-02 10:00', '', 1, '11222333000181', '111111111111'); " &
                          "INSERT INTO [CAD_PAFECF] ([NomeComercial], [CNPJ], [MD5PrincipalExe]) VALUES ('DESENVOLVEDORA TESTE', '11222333000181', 'ABC'); " &
                          "INSERT INTO [ECF Log] ([Nº Serie ECF], [Nº ECF], [nº caixa], [Nº Loja], [coo], [CCF], [DATA MOVIMENTO], [Data/Hora Emissao], [cupom fiscal], [PED], [cnfm], [Cancelado], [SUBTOTAL DOCUMENTO], [DESCONTO SUBTOTAL], [Tipo Desconto], [Acrescimo Subtotal], [Tipo Acrescimo], [Total Documento], [Cancelamento Acrescimo], [Ordem Aplicacao Desconto/Acrescimo], [Nome Adquirente], [CPF/CNPJ], [GNF], [Dinheiro], [Cheque], [Cartao], [Ticket], [Contra Vale], [Assinada], [Cortesia]) VALUES ('" & Serie & "', 1, '63', 1, 1234, 56, '2026-11-10', '2026-11-10 12:00', 1, 0, 0, 'N', 9, 0, 'V', 0, 'V', 9, 0, 'D', '', '', 0, 9, 0, 0, 0, 0, 0, 0); " &
                          "INSERT INTO [ECF Item Log Local] ([Nº Serie ECF], [Nº ECF], [Nº Caixa], [Nº Loja], [COO], [CCF], [Data Movimento], [Cupom Fiscal], [Numero Item], [Código Item], [Nome Item], [Quantidade], [Unidade], [Valor Unitario], [Desconto], [Acrescimo], [Valor Liquido], [Aliquota], [Tributo], [Cancelado], [Quantidade Cancelada], [Valor Cancelado], [Cancelamento Acrescimo], [Decimal Quantidade], [Decimal Valor]) VALUES ('" & Serie & "', 1, 63, 1, 1234, 56, '2026-11-10', 1, 1, 123, 'REFRIGERANTE LATA', 2, 'UN', 4.5, 0, 0, 9, 18, 'T', 'N', 0, 0, 0, 2, 2)")
        Dim pasta = "C:/Ms/SelleRioNet/PAF"
        If Directory.Exists(pasta) Then Directory.Delete(pasta, True)
        Try
            Dim gerou As Boolean
            Dim mensagens = Ambiente.FechandoMensagens(Sub() gerou = ecf.ArquivoVendaECF(Serie, "1", "01/11/2026", "30/11/2026", "1", Config.ConexaoDados, Config.ConexaoDados, False, "63"))
            Assert.True(gerou, String.Join(" | ", mensagens))
            Dim linhas = File.ReadAllLines(Directory.GetFiles(pasta).Single())
            Assert.StartsWith("R01" & Serie, linhas(0))
            Assert.Contains(linhas, Function(l) l.StartsWith("R04" & Serie) AndAlso l.Contains("001234"))
            Assert.Contains(linhas, Function(l) l.StartsWith("R05" & Serie) AndAlso l.Contains("REFRIGERANTE LATA"))
        Finally
            limpa()
        End Try
    End Sub

    ' Elgin, SiTef: the first copy takes as many lines as the first count of the cut list (028
    ' values), whatever commas the receipt text holds
    <Fact>
    Public Sub ElginSeparaVinculadoContaAsLinhasPelaListaDeCorte()
        Dim separado As String = Nothing
        Assert.Empty(Ambiente.FechandoMensagens(Sub() separado = New ClassesElgin().SeparaVinculado("2,3", "A" & vbCrLf & "B" & vbCrLf & "C" & vbCrLf & "D" & vbCrLf & "E" & vbCrLf)))
        Assert.Equal("A" & vbCrLf & "B" & vbCrLf, separado)
    End Sub

    ' The gross of the last Z counts all 22 totalizers from position 335, the 22nd
    ' (at 635, after six separating commas) too
    <Fact>
    Public Sub ValorBrutoDaUltimaZContaO22oTotalizador()
        Dim r = (Space(334) & New String("0"c, 224) & "," & String.Join(",", Enumerable.Repeat(New String("0"c, 14), 5)) & ",00000000012345,").PadRight(1278)
        Assert.Equal(123.45, CDbl(ecf.ValorBrutoECF("SWEDA MFD", r)), 2)
        Assert.Equal(123.45, CDbl(ecf.ValorBrutoECF("ELGIN LOGGER", r)), 2)
        Assert.Equal(123.45, CDbl(ecf.ValorBrutoECF("BEMATECH MP4200", r)), 2)
    End Sub

    ' A model name no case knows is refused, not reported as read or done
    <Fact>
    Public Sub ModeloDesconhecidoRecusado()
        Const Outro As String = "MODELO DESCONHECIDO"
        Assert.False(ecf.ChecaCCFECF(Outro, True))
        Assert.False(ecf.OperacoesNaoFiscalNumeroECF(Outro, True))
        Assert.False(ecf.CreditoDebitoNumeroECF(Outro, True))
        Assert.False(ecf.RelatorioGerencialNumeroECF(Outro, True))
        Assert.False(ecf.UltimoItemVendidoECF(Outro))
        Assert.False(ecf.ValidaDiaECF(Outro))
        Assert.False(ecf.PeriodoInicializaECF(Outro, "0", False))
        Assert.False(ecf.ChecaCERECF(Outro, "X", True))
        Assert.False(ecf.RetornaDadosUltimaZ(Outro, "1"))
        Assert.Equal("", ecf.FormaAliquotaECF(Outro, "18,00", "T"))
        Assert.False(ecf.LeituraDataHoraGravacaoUsuarioSWBasicoMFAdicional(Outro))
        Assert.False(ecf.LeituraVersaoFirmwareMFD(Outro))
    End Sub

    ' Without the till's log (comTempECF off) a printed receipt is reported done
    <Fact>
    Public Sub RecebimentoSemLogConcluido()
        Assert.True(ecf.LogECF(Modelo, False, "5,00", "", Config.ConexaoDados, "", "1", "1", "1"))
    End Sub

    ' The printer's rates: each listed once among the valid ones, the preparation reported done
    <Fact>
    Public Sub AliquotasPreparadasUmaVezCada()
        Dim ok As Boolean
        Assert.Empty(Ambiente.FechandoMensagens(Sub() ok = ecf.PreparaAliquotaECF(Modelo, "1800,1200", "SP", False, "", Config.ConexaoDados, "", "1", "1", "1")))
        Assert.True(ok)
        Assert.Equal({"18,00", "12,00"}, ecf.ComCLS.ListaAliquotasValidasECF)
    End Sub

End Class
