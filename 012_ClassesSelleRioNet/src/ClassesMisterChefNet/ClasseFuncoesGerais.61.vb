' Gathers general helpers for the sales terminal. They launch an external requirement tool, decide
' from the system mode whether printing is allowed, back up and restore a fixed .ini file, append
' text logs under a Logs folder and look up sale GUIDs. The largest part spreads a sale-level
' discount or surcharge over the item rows of a DataTable. RealizaRateioVenda adds helper columns,
' then runs either a loop over split coupons or the single pass RealizaRateioVendaEcf. Both fill
' ImpostoReduzido, group items by reduced rate and Tributo, prorate per group and hand the
' rounding leftovers to further helpers, in that order.
Imports Util.Conversoes.Converters
Imports Util.Texto.Comparar
Imports Util.Texto
Imports Util.Numero
Imports Util.CriptografiaDados
Imports System.IO
Imports Util.Data
Imports Util.BancoDados.Conexao.Acesso
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Util.Boleano
Imports Util.Arquivos.ImportacaoExportacao
Imports AxACTIVEZIPLib
Imports Util.Valores
Imports Util.Formatacao.Mensagens
Imports ClassesMisterChefNet.Configuracoes
Imports System.Transactions
Imports Util

Namespace ClassesMisterChefNet


Partial Public Class ClasseFuncoesGerais

#Region "Membros"


#End Region

    ''' <summary>
    ''' Starts the external tool only when no process with that name is running, passing the three
    ''' values as one command line; the caller blocks until the tool exits.
    ''' </summary>
    Public Sub FechaMesaPendentes(modeloEcf As String, dataMovimento As String, serieEcf As String)
        Dim argumentos As String
        Dim processos As List(Of Process) = Process.GetProcesses().Where(AddressOf FiltraProcessos).ToList()
        Dim processo As Process

        ' Spaces inside each value become '&' so each value stays a single space-separated
        ' argument; e.g. model "A B", date "1 2" and serie "X" give "A&B 1&2 X".
        argumentos = modeloEcf.Replace(" ", "&") & " " & dataMovimento.Replace(" ", "&") & " " & serieEcf.Replace(" ", "&")

        If processos.Count = 0 Then
            ' In G-ECF mode the [G-ECF Ativo] table is emptied and then filled through
            ' GECF_Ativo_Insert with today's date and this machine's name, before the tool starts.
            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [G-ECF Ativo]", False, True, False)
                DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute GECF_Ativo_Insert " & Util.Data.banco(Now.ToShortDateString(), True) & "," & Util.Texto.banco(Config.ConsultaNomePC(), 0, False), False, True, False)
            End If

            ' The tool is looked up in the current working directory; if it is absent nothing is
            ' launched and no error is raised, though the G-ECF table work above has already run.
            If IO.File.Exists(Environment.CurrentDirectory & "\PafEcfRequisitoXLVII.exe") Then
                processo = New Process()
                processo.StartInfo = New ProcessStartInfo(Path.Combine(Environment.CurrentDirectory, "PafEcfRequisitoXLVII.exe"), argumentos)
                processo.Start()
                processo.WaitForExit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' And binds tighter than Or, so Retaguarda, X64, NFe, NFCe, SAT and PedidoCaptura (read from
    ''' ConfigModoSistema, not MODO_SISTEMA) print unconditionally. Pdv and PED print only when
    ''' validarRequisitoPAF is False or BloqueiaImpressaoProducao returns False. For Comanda and
    ''' Terminais a SAT or NFCe license allows printing outright; otherwise the same check applies.
    ''' Or, And and IIf evaluate every operand, so BloqueiaImpressaoProducao is called several times
    ''' whenever validarRequisitoPAF is True, whatever the mode.
    ''' </summary>
    Public Function ValidaImpressao(Optional validarRequisitoPAF As Boolean = True) As Boolean
        If Config.MODO_SISTEMA = ModoSistema.Retaguarda Or
           Config.MODO_SISTEMA = ModoSistema.X64 Or
           Config.MODO_SISTEMA = ModoSistema.NFe Or
           Config.MODO_SISTEMA = ModoSistema.NFCe Or
           Config.MODO_SISTEMA = ModoSistema.SAT Or
           Config.ConfigModoSistema = ModoSistema.PedidoCaptura Or
           Config.MODO_SISTEMA = ModoSistema.Pdv And (Not validarRequisitoPAF Or Not BloqueiaImpressaoProducao()) Or
           Config.MODO_SISTEMA = ModoSistema.PED And (Not validarRequisitoPAF Or Not BloqueiaImpressaoProducao()) Or
           Config.MODO_SISTEMA = ModoSistema.Comanda And IIf(Config.Licenca_SAT Or Config.Licenca_NFCe, True, Not validarRequisitoPAF Or Not BloqueiaImpressaoProducao()) Or
           Config.MODO_SISTEMA = ModoSistema.Terminais And IIf(Config.Licenca_SAT Or Config.Licenca_NFCe, True, Not validarRequisitoPAF Or Not BloqueiaImpressaoProducao()) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Copies the backup into place only when the .ini is missing and the backup exists, so an
    ''' existing .ini is never overwritten; any I/O error is logged through claErro instead of
    ''' reaching the caller.
    ''' </summary>
    Public Shared Sub RestauraBackupArquivoIni()
        Try
            If Not IO.File.Exists("C:\ms\misterchefnet\misterchefnet.ini") AndAlso IO.File.Exists("C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak") Then
                IO.File.Copy("C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak", "C:\ms\misterchefnet\misterchefnet.ini", True)
            End If
        Catch ex As Exception
            Dim erro As claErro
            erro = New claErro()
            erro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the backup from the current .ini; when the .ini is absent, the old backup is kept
    ''' untouched.
    ''' </summary>
    Public Shared Sub CriarBackupArquivoIni()
        Try
            If IO.File.Exists("C:\ms\misterchefnet\misterchefnet.ini") Then
                If IO.File.Exists("C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak") Then
                    IO.File.Delete("C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak")
                End If
                IO.File.Copy("C:\ms\misterchefnet\misterchefnet.ini", "C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak", True)
            End If
        Catch ex As Exception
            Dim erro As claErro
            erro = New claErro()
            erro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one timestamped line per call to LogTopay.log in a Logs folder under the current
    ''' directory, creating the folder on first use.
    ''' </summary>
    Public Sub GravarLogTopay(linha As Integer, texto As String)
        Try
            Dim nomeArquivo, caminhoArquivo As String
            Dim pastaLogs As String = Path.Combine(Environment.CurrentDirectory, "Logs")
            nomeArquivo = "LogTopay.log"
            caminhoArquivo = Path.Combine(pastaLogs, nomeArquivo)

            If Not Directory.Exists(pastaLogs) Then
                Directory.CreateDirectory(pastaLogs)
            End If

            ' FileMode.Append creates the file when missing; FileShare.ReadWrite lets other
            ' handles keep reading or writing it at the same time.
            Using fs As New FileStream(caminhoArquivo, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                Using sw As New StreamWriter(fs)
                    ' The line number is zero-padded to six digits, e.g. 42 is written as 000042.
                    sw.WriteLine("{0} - Linha: {1} - Texto: {2}", DateTime.Now, linha.ToString("000000"), texto)
                End Using
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Any configured model other than G-ECF is returned directly. For G-ECF the model is read from
    ''' the first row of [G-ECF Configurações]. An empty table makes Rows(0) throw, and that error
    ''' is logged and turned into an empty string.
    ''' </summary>
    Public Function VerificaModeloECF() As String
        Try
            If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                Return Config.Config_Perifericos_Modelo_ECF
            End If

            Dim sql As String = "SELECT [Modelo ECF] FROM [G-ECF Configurações]"
            Dim ds As DataSet = RetornaDataSet(Config.ConexaoDadosLocal, sql, Config.TemWEB, True)
            Return ds.Tables(0).Rows(0)("Modelo ECF").ToString()
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, ex.ToString(), True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Writes one block, framed by lines of 200 '=' characters, to a separate file per model named
    ''' LogEcf_ plus the cleaned model text.
    ''' </summary>
    Public Sub GravarLogErroEcf(modeloEcf As String, indiceRetorno As Integer, textoErro As String)
        Try
            Dim nomeArquivo, caminhoArquivo, pastaLogs As String
            Dim frames As StackFrame()
            Dim pilha As New StackTrace()
            ' Frame 0 is this method and frame 1 its caller, so frame 2, the caller's caller, is
            ' logged as the method; with fewer frames that field is left blank.
            frames = pilha.GetFrames()
            pastaLogs = Path.Combine(Environment.CurrentDirectory, "Logs")
            nomeArquivo = String.Format("LogEcf_{0}.log", Util.Texto.LimparTexto(modeloEcf).Trim())
            caminhoArquivo = Path.Combine(pastaLogs, nomeArquivo)

            If Not Directory.Exists(pastaLogs) Then
                Directory.CreateDirectory(pastaLogs)
            End If

            Using fs As New FileStream(caminhoArquivo, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
                Using sw As New StreamWriter(fs)
                    sw.WriteLine(New String("="c, 200))
                    ' {1, 50} right-aligns the cleaned model name in a 50-character field.
                    sw.WriteLine("{0} - Modelo ECF        : {1, 50}", DateTime.Now, Util.Texto.LimparTexto(modeloEcf))
                    sw.WriteLine("{0} - Método            : {1}", DateTime.Now, IIf(frames.Length > 2, frames(2).ToString(), ""))
                    sw.WriteLine("{0} - Número Retorno ECF: {1}", DateTime.Now, indiceRetorno)
                    sw.WriteLine("{0} - TextoErro         : {1}", DateTime.Now, textoErro)
                    sw.WriteLine(New String("="c, 200))
                End Using
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, ex.ToString(), False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the GuidVenda stored for this table number in [Movimentação]; TOP 1 has no ORDER BY,
    ''' so when several rows match, the database decides which one is returned.
    ''' </summary>
    Public Function GetGuidVenda(mesa As Double) As Guid
        Dim dt As DataTable = GetDataTable(Config.ConexaoDados, "Select TOP 1 GuidVenda FROM [Movimentação] WHERE Mesa = " & CStr(mesa) & " ", True)

        ' When there is no row or the value is NULL, a new random Guid is returned, so this
        ' overload never yields Guid.Empty; Guid.Parse throws if the stored text is not a GUID.
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) Then
            Return Guid.Parse(dt.Rows(0)(0).ToString())
        Else
            Return Guid.NewGuid()
        End If
    End Function

    ''' <summary>
    ''' Runs the stored procedure with the formatted coupon number appended; unlike the table-number
    ''' overload, a missing value yields Guid.Empty.
    ''' </summary>
    Public Function GetGuidVendaCupomAbertoBalcao(coo As Integer) As Guid
        Dim dt As DataTable = GetDataTable(Config.ConexaoDadosLocal, "[ObterGuidVendaCupomAberto]" & Util.Numero.banco(CStr(coo), False), True)

        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) Then
            Return Guid.Parse(dt.Rows(0)(0).ToString())
        Else
            Return Guid.Empty
        End If
    End Function

    ''' <summary>
    ''' Entry point for prorating. It reads from the local connection when the terminal is offline,
    ''' adds helper columns, and takes the split path when [Divide Cupom] has rows for this sale,
    ''' otherwise the single pass.
    ''' </summary>
    Public Sub RealizaRateioVenda(ByRef dtPrincipal As DataTable, pValorDesconto As Decimal, pValorSubTotal As Decimal, pValorAcrescimo As Decimal, ecf_OK As Boolean)
        Dim conexao As String
        If TerminalOffLine Then
            conexao = Config.ConexaoDadosLocal
        Else
            conexao = Config.ConexaoDados
        End If

        Dim possuiDivisao As Boolean
        Dim dtCupons As DataTable
        Dim guidVenda As Guid = Guid.Empty
        Dim valorEfetivo As Decimal

        ' Only the first row is read, so dtPrincipal needs at least one row and a GuidVenda column
        ' or this throws.
        If Not IsDBNull(dtPrincipal.Rows(0)("GuidVenda")) Then
            guidVenda = CType(dtPrincipal.Rows(0)("GuidVenda"), Guid)
        End If

        ' DataColumnCollection.Add throws on a duplicate name, so dtPrincipal must not already
        ' contain these helper columns.
        InserirColunasAuxiliares(dtPrincipal)

        dtCupons = New DataTable()
        ' With an empty GuidVenda no query runs, and the empty table means no division.
        If Not guidVenda = Guid.Empty Then
            dtCupons = GetDataTable(conexao, "SELECT * FROM [Divide Cupom] WHERE GuidVenda = " & crtTexto(guidVenda.ToString()), True)
        End If

        possuiDivisao = dtCupons.Rows.Count > 0

        If possuiDivisao Then
            RealizaRateioVendaComDivisao(dtPrincipal, pValorDesconto, pValorSubTotal, pValorAcrescimo, dtCupons, ecf_OK)
        Else
            ' Surcharge minus discount, e.g. surcharge 0 and discount 5 give -5, which the next
            ' step treats as a discount of 5 to spread.
            valorEfetivo = GetValorEfetivo(pValorAcrescimo, pValorDesconto)
            RealizaRateioVendaEcf(dtPrincipal, pValorDesconto, pValorSubTotal, pValorAcrescimo, ecf_OK, valorEfetivo, True)
        End If
    End Sub

    ''' <summary>
    ''' For each split coupon, the coupon's Valor minus the sale subtotal is the amount to spread:
    ''' negative means a discount, positive a surcharge. Each pass rebuilds the groups and shares,
    ''' then recomputes taxes per item and adds them onto the row's running totals.
    ''' </summary>
    Public Sub RealizaRateioVendaComDivisao(ByRef dtPrincipal As DataTable, valorDesconto As Decimal, valorSubTotal As Decimal, valorAcrescimo As Decimal, dtCupons As DataTable, ecf_OK As Boolean)
        Dim dtTotaisPorImposto As DataTable
        Dim guidVenda As Guid
        Dim valorSobraInicial, percentualEfetivo As Decimal
        Dim rateiaDesconto As Boolean
        Dim totalRateio As Decimal
        Dim sobraAliquotas, sobraProdutos, valorEfetivo As Decimal
        Dim baseCalculoCOFINS, baseCalculoICMS, baseCalculoPIS, valorCOFINS, valorICMS, valorItem, valorPIS As Decimal

        For Each cupom As DataRow In dtCupons.Rows
            ' E.g. a coupon worth 30 on a subtotal of 50 gives -20, so a discount of 20 is spread
            ' for this coupon.
            valorEfetivo = CDec(cupom("Valor") - valorSubTotal)
            valorSobraInicial = 0
            rateiaDesconto = valorEfetivo < 0
            guidVenda = GetGuidVenda(dtPrincipal)

            If valorEfetivo < 0 Then
                valorEfetivo = valorEfetivo * -1
            End If

            percentualEfetivo = GetPercentualEfetivo(valorAcrescimo, valorDesconto, valorSubTotal, valorEfetivo)
            IniciaNovasColunas(dtPrincipal)
            dtTotaisPorImposto = AgrupaAliquotas(dtPrincipal)
            totalRateio = SetRateioAliquota(dtTotaisPorImposto, percentualEfetivo, rateiaDesconto)
            sobraAliquotas = AtribuiSobraRateioNasAliqutas(dtTotaisPorImposto, percentualEfetivo, rateiaDesconto, totalRateio, valorEfetivo)
            sobraProdutos = AtribuiSobraRateioNosProdutos(dtTotaisPorImposto, dtPrincipal, sobraAliquotas, rateiaDesconto, valorSobraInicial)

            For Each linha As DataRow In dtPrincipal.Rows
                ' Item value is unit price times QuantidadeCalculo, passed through FormataPreco,
                ' minus DescontoLinha plus Acrescimo; e.g. 2 × 3.50 = 7.00, less 0.50 gives 6.50.
                valorItem = C_decCampo(FormataPreco(CStr(C_decCampo(linha("ValorUnitario").ToString()) * C_decCampo(linha("QuantidadeCalculo").ToString())))) - C_decCampo(linha("DescontoLinha").ToString()) + C_decCampo(linha("Acrescimo").ToString())

                baseCalculoPIS = CalculaValorBaseCalculoPISCOFINSProdutoVendido(CStr(linha("PIS_Tipo_Calculo")), CDec(linha("PIS")), CDec(linha("PIS_valor")), valorItem, CDec(linha("QuantidadeCalculo")))
                baseCalculoCOFINS = CalculaValorBaseCalculoPISCOFINSProdutoVendido(CStr(linha("COFINS_TIPO_CALCULO")), CDec(linha("COFINS")), CDec(linha("COFINS_VALOR")), valorItem, CDec(linha("QuantidadeCalculo")))
                valorPIS = CalculaValorPISCOFINSProdutoVendido(CStr(linha("PIS_Tipo_Calculo")), baseCalculoPIS, CDec(linha("PIS")), CDec(linha("PIS_valor")))
                valorCOFINS = CalculaValorPISCOFINSProdutoVendido(CStr(linha("COFINS_TIPO_CALCULO")), baseCalculoCOFINS, CDec(linha("COFINS")), CDec(linha("COFINS_VALOR")))
                baseCalculoICMS = CalculaBaseCalculoICMSProdutoVendido(CDec(linha("Imposto")), valorItem, ecf_OK, CDec(linha("PER_REDUCAO_BC_ICMS")))
                valorICMS = CalculaValorICMSProdutoVendido(baseCalculoICMS, CDec(linha("ImpostoReduzido")), ecf_OK, CDec(linha("Imposto")))

                ' For VALOR-type PIS the result is assigned rather than added, so it reflects only
                ' the last coupon; other types accumulate across coupons.
                If linha("PIS_Tipo_Calculo") = "VALOR" Then
                    linha("BaseCalculoPIS") = baseCalculoPIS
                    linha("ValorPIS") = valorPIS
                Else
                    linha("BaseCalculoPIS") = C_decCampo(linha("BaseCalculoPIS").ToString()) + baseCalculoPIS
                    linha("ValorPIS") = C_decCampo(linha("ValorPIS").ToString()) + valorPIS
                End If

                If linha("COFINS_TIPO_CALCULO") = "VALOR" Then
                    linha("BaseCalculoCOFINS") = baseCalculoCOFINS
                    linha("ValorCOFINS") = valorCOFINS
                Else
                    linha("BaseCalculoCOFINS") = C_decCampo(linha("BaseCalculoCOFINS").ToString()) + baseCalculoCOFINS
                    linha("ValorCOFINS") = C_decCampo(linha("ValorCOFINS").ToString()) + valorCOFINS
                End If

                ' ICMS, its base and ValorLiquido always accumulate, one addition per coupon.
                linha("ValorICMS") = C_decCampo(linha("ValorICMS").ToString()) + valorICMS
                linha("BaseCalculoICMS") = C_decCampo(linha("BaseCalculoICMS").ToString()) + baseCalculoICMS
                linha("ValorLiquido") = C_decCampo(linha("ValorLiquido").ToString()) + valorItem
            Next
        Next
    End Sub

    ''' <summary>
    ''' Single pass. The sign of valorEfetivo chooses discount (negative) or surcharge, and its
    ''' absolute value becomes a fraction of the subtotal spread by tax group. Leftovers go to
    ''' groups, then products, optionally discount leftovers too, and CalculaValorLiquidoItem runs
    ''' last.
    ''' </summary>
    Public Sub RealizaRateioVendaEcf(ByRef dtPrincipal As DataTable, pValorDesconto As Decimal, pValorSubTotal As Decimal, pValorAcrescimo As Decimal, ECF_OK As Boolean, valorEfetivo As Decimal, processaSobra As Boolean)
        Dim dtTotaisPorImposto As DataTable
        Dim guidVenda As Guid = GetGuidVenda(dtPrincipal)
        Dim percentualEfetivo As Decimal
        Dim rateiaDesconto As Boolean = valorEfetivo < 0

        If valorEfetivo < 0 Then
            valorEfetivo = valorEfetivo * -1
        End If

        percentualEfetivo = GetPercentualEfetivo(pValorAcrescimo, pValorDesconto, pValorSubTotal, valorEfetivo)
        ' IniciaNovasColunas must run before AgrupaAliquotas, because grouping filters on
        ' ImpostoReduzido and sums QuantidadeCalculo, both filled there.
        IniciaNovasColunas(dtPrincipal)
        dtTotaisPorImposto = AgrupaAliquotas(dtPrincipal)

        Dim totalRateio As Decimal = SetRateioAliquota(dtTotaisPorImposto, percentualEfetivo, rateiaDesconto)
        Dim sobraAliquotas As Decimal = AtribuiSobraRateioNasAliqutas(dtTotaisPorImposto, percentualEfetivo, rateiaDesconto, totalRateio, valorEfetivo)
        Dim sobraProdutos As Decimal = AtribuiSobraRateioNosProdutos(dtTotaisPorImposto, dtPrincipal, sobraAliquotas, rateiaDesconto, 0)

        If processaSobra Then
            TrataRateioComSobrasDeDescontos(dtTotaisPorImposto, dtPrincipal, rateiaDesconto)
        End If

        CalculaValorLiquidoItem(dtPrincipal, ECF_OK)
    End Sub

    ''' <summary>
    ''' Builds one row per distinct pair of ImpostoReduzido and Tributo. Its Total sums
    ''' QuantidadeCalculo × ValorUnitario − DescontoCalculoRateio over the matching items, each term
    ''' formatted to 4 decimals. E.g. items 2 × 1.25 and 1 × 3.00 at the same rate give 5.50. The
    ''' two rateio columns stay empty here.
    ''' </summary>
    Private Function AgrupaAliquotas(dtPrincipal As DataTable) As DataTable
        Dim dv As DataView = dtPrincipal.DefaultView
        Dim distintos As Boolean = True
        Dim dtAliquotas, dtTotais As DataTable
        Dim novaLinha, aliquota As DataRow
        Dim linhasAliquota() As DataRow
        Dim total As Decimal
        Dim linhaItem As DataRow
        Dim colunas(1) As String
        colunas(0) = "ImpostoReduzido"
        colunas(1) = "Tributo"

        ' Passing True to ToTable drops repeated pairs, so each rate and Tributo combination
        ' appears once.
        dtAliquotas = dv.ToTable(distintos, colunas)

        dtTotais = New DataTable()
        dtTotais.Columns.Add(New DataColumn("Total", GetType(Decimal)))
        dtTotais.Columns.Add(New DataColumn("Imposto", GetType(Decimal)))
        dtTotais.Columns.Add(New DataColumn("Tributo", GetType(String)))
        dtTotais.Columns.Add(New DataColumn("ValorRateioDesconto", GetType(Decimal)))
        dtTotais.Columns.Add(New DataColumn("ValorRateioAcrescimo", GetType(Decimal)))

        For Each aliquota In dtAliquotas.Rows
            linhasAliquota = dtPrincipal.Select("ImpostoReduzido = " & crtNumero(CStr(aliquota("ImpostoReduzido"))) & " AND Tributo = " & crtTexto(CStr(aliquota("Tributo"))))
            total = 0

            For Each linhaItem In linhasAliquota
                total += FormataCasasDecimais(CStr(linhaItem("QuantidadeCalculo") * linhaItem("ValorUnitario") - linhaItem("DescontoCalculoRateio")), 4)
            Next

            novaLinha = dtTotais.NewRow()
            novaLinha("Total") = total
            novaLinha("Imposto") = C_decCampo(CStr(aliquota("ImpostoReduzido")))
            novaLinha("Tributo") = aliquota("Tributo").ToString()
            dtTotais.Rows.Add(novaLinha)
        Next

        Return dtTotais
    End Function

    ''' <summary>
    ''' The new columns are DBNull on existing rows until IniciaNovasColunas fills them.
    ''' </summary>
    Private Sub InserirColunasAuxiliares(ByRef dtPrincipal As DataTable)
        dtPrincipal.Columns.Add("ImpostoReduzido", GetType(Decimal))
        dtPrincipal.Columns.Add("QuantidadeCalculo", GetType(Decimal))
        dtPrincipal.Columns.Add("DescontoLinha", GetType(Decimal))
    End Sub

    ''' <summary>
    ''' With a base reduction set, ImpostoReduzido = Imposto − Imposto × reduction/100, formatted by
    ''' FormataPreco; e.g. Imposto 18 with reduction 50 gives 9. Without one, the rate is copied as
    ''' is.
    ''' </summary>
    Private Sub IniciaNovasColunas(ByRef dtPrincipal As DataTable)
        For Each linha As DataRow In dtPrincipal.Rows
            If C_decCampo(CStr(linha("PER_REDUCAO_BC_ICMS"))) > 0 Then
                linha("ImpostoReduzido") = FormataPreco(CStr(C_decCampo(CStr(linha("Imposto"))) - C_decCampo(CStr(linha("Imposto"))) * C_decCampo(CStr(linha("PER_REDUCAO_BC_ICMS") / 100))))
            Else
                linha("ImpostoReduzido") = linha("Imposto")
            End If

            CalculaProdutoPromocional(linha, "RateioAcrescimoDesconto")

            ' These are reset on each call, so every coupon pass on the split path starts again
            ' from the original quantity and a zero line discount.
            linha("QuantidadeCalculo") = linha("Quantidade")
            linha("DescontoLinha") = 0
        Next
    End Sub

    ''' <summary>
    ''' Reads the first row's GuidVenda, returning Guid.Empty for an empty table or a NULL value.
    ''' </summary>
    Private Function GetGuidVenda(dtPrincipal As DataTable) As Guid
        If dtPrincipal.Rows.Count > 0 AndAlso Not IsDBNull(dtPrincipal.Rows(0)("GuidVenda")) Then
            Return CType(dtPrincipal.Rows(0)("GuidVenda"), Guid)
        Else
            Return Guid.Empty
        End If
    End Function

    Private Function GetValorEfetivo(pValorAcrescimo As Decimal, pValorDesconto As Decimal) As Decimal
        Return pValorAcrescimo - pValorDesconto
    End Function

    ''' <summary>
    ''' Returns valorEfetivo as a fraction of the subtotal, not a percent: it is multiplied by 100,
    ''' then divided by 100. A zero subtotal throws, since Decimal division by zero raises
    ''' DivideByZeroException.
    ''' </summary>
    Private Function GetPercentualEfetivo(pValorAcrescimo As Decimal, pValorDesconto As Decimal, pValorSubTotal As Decimal, valorEfetivo As Decimal) As Decimal
        Dim modeloEcf As String
        Dim percentual As Decimal

        percentual = 0
        modeloEcf = String.Empty

        ' For G-ECF the model comes from the first configuration row; if none is found the name
        ' stays empty and the 14-decimal branch is used.
        If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
            If ProcuraCampoBD1("Modelo ECF", Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF] FROM [G-ECF Configurações]", False, True) Then
                modeloEcf = Retorno1
            End If
        Else
            modeloEcf = Config.Config_Perifericos_Modelo_ECF
        End If

        ' A model matched by this substring is formatted to 4 decimals at both steps; e.g. 5 over
        ' 30 gives 16.666…, then about 0.1667. Other models keep 14 decimals in the fraction.
        If modeloEcf.ToUpper().Contains("BEMATECH") Then
            percentual = CDec(FormataCasasDecimais(CStr(valorEfetivo / pValorSubTotal * 100), 4))
            percentual = CDec(FormataCasasDecimais(CStr(percentual / 100), 4))
        Else
            percentual = valorEfetivo / pValorSubTotal * 100
            percentual = CDec(FormataCasasDecimais(CStr(percentual / 100), 14))
        End If

        Return percentual
    End Function

    ''' <summary>
    ''' Each group's share is Total × fraction, formatted to 2 decimals and written to the discount
    ''' or surcharge column chosen by rateiaDesconto. E.g. totals 10.00 and 20.00 at 0.1667 give
    ''' about 1.67 and 3.33. The returned sum goes, with valorEfetivo, to
    ''' AtribuiSobraRateioNasAliqutas.
    ''' </summary>
    Private Function SetRateioAliquota(ByRef dtTotaisPorImposto As DataTable, percentualEfetivo As Decimal, rateiaDesconto As Boolean) As Decimal
        Dim totalRateio As Decimal
        totalRateio = 0
        Dim valorTotal, valorRateio As Decimal

        For Each linha As DataRow In dtTotaisPorImposto.Rows
            valorRateio = 0
            valorTotal = C_decCampo(CStr(linha("Total")))
            valorRateio = C_decCampo(FormataCasasDecimais(CStr(valorTotal * percentualEfetivo), 2))

            If rateiaDesconto Then
                linha("ValorRateioDesconto") = valorRateio
            Else
                linha("ValorRateioAcrescimo") = valorRateio
            End If

            totalRateio += valorRateio
        Next

        Return totalRateio
    End Function

    ''' <summary>
    ''' The PAF-ECF requirement tool's process, so FechaMesaPendentes starts it only once.
    ''' </summary>
    Private Function FiltraProcessos(ByVal processo As Process) As Boolean
        ' ProcessName omits the .exe extension, so the bare name is compared, ignoring case.
        Return processo.ProcessName.Equals("PafEcfRequisitoXLVII", StringComparison.OrdinalIgnoreCase)
    End Function

End Class

End Namespace
