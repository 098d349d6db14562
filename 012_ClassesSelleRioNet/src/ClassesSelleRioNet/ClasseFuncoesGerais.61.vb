' General sale-support routines for a point-of-sale system, mostly working against SQL Server
' through shared helpers such as GetDataTable and values held in Config. They cover: reversing a
' fiscal coupon into cancellation records; totalling payments; spreading surcharges for fractioned
' items; recording who holds a file lock; storing and reading loyalty-program data; toggling
' foreign-key constraints; and mapping a CFOP to an operation code. Several routines write results
' into class-level state (Config.CupomPgto, DescontoTrocaFidelidade, PontosResgate) rather than
' returning them, so callers must read that state after the call. Most routines log exceptions
' through cErro.GravaLogErro instead of passing them up.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Classes
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Sub/Funcao"

    ''' <summary>
    ''' Turns a coupon identified by COOUsado into cancellation records: the coupon header, each
    ''' item, and any service or payment-difference amount as a commission entry. It then generates
    ''' a new coupon number. Any helper returning False aborts the rest, including the new number.
    ''' </summary>
    Public Sub GravarCupomCancelado(ByVal COOUsado As String, ByVal NomeCliente As String, ByVal cancelamento As Boolean, ByVal mesa As String, ByVal guidVenda As String, ByVal dinheiro As String, ByVal cheque As String, ByVal cartao As String, ByVal ticket As String, ByVal contraVale As String, ByVal assinada As String, ByVal cortesia As String, ByVal sinal As String, ByVal subtotal As String, ByVal desconto As String)

        Dim sql As String = ""
        Dim TabelaCupom As DataTable = Nothing
        Dim TabelaItemCupom As DataTable = Nothing


        ' The Do loop never repeats; every path leaves through Exit Do or Exit Sub, so it serves
        ' only as a block that a blank COOUsado can skip entirely.
        Do
            If COOUsado = "" Then Exit Do

            ' The coupon is looked up by its number together with the configured ECF serial, so
            ' equal numbers from different printers are not mixed.
            sql = String.Format("Execute SelecionaInformacoesCupom {0}, '{1}'", COOUsado, Config.Config_Perifericos_Serie_ECF)
            TabelaCupom = GetDataTable(Config.ConexaoDadosLocal, sql, True)
            If TabelaCupom.Rows.Count > 0 Then
                ' The header becomes one cancellation record built from the coupon's value, store
                ' and date, with the reason text fixed and the payment form fixed as DINHEIRO.
                If ContaInserirCancelamento(Config.ConexaoDadosLocal, Config.CupomPgto, mesa, Config.ConfigUsuarioNome, Config.ConfigPeriodo, "", "ERRO NO RECEBIMENTO DA CONTA", "", TabelaCupom.Rows(0).Item("Valor"), "", TabelaCupom.Rows(0).Item("Nº Loja"), "", Date.Now, TabelaCupom.Rows(0).Item("Data"), True, Config.CaixaNumero, "DINHEIRO", True, COOUsado, FrmVenda, TabelaCupom.Rows(0).Item("Nº Loja"), NomeCliente, guidVenda, TabelaCupom.Rows(0).Item("Nº Serie ECF"), Nothing, "", False, "") = False Then Exit Sub
            End If

            sql = String.Format("Execute SelecionaInformacoesItemCupom {0}, '{1}'", COOUsado, Config.Config_Perifericos_Serie_ECF)
            TabelaItemCupom = GetDataTable(Config.ConexaoDadosLocal, sql, True)
            If TabelaItemCupom.Rows.Count > 0 Then
                ' Items are read separately; when the header query returned no row, items are
                ' still scanned for commission entries.
                For ii1 As Integer = 0 To TabelaItemCupom.Rows.Count - 1
                    ' Rows whose item code is 999 or 997 are not recorded as products; they fall
                    ' to the ElseIf branch below.
                    If Not TabelaItemCupom.Rows(ii1).Item("Código Item") = 999 And Not TabelaItemCupom.Rows(ii1).Item("Código Item") = 997 Then
                        ' The Rows.Count = 0 test short-circuits, so ProdutoInserirCancelamento is
                        ' skipped rather than reading Rows(0) of an empty header table.
                        If TabelaCupom.Rows.Count = 0 OrElse ProdutoInserirCancelamento(Config.ConexaoDadosLocal, mesa, Config.ConfigUsuarioCodigo, TabelaItemCupom.Rows(ii1).Item("Código Item"), TabelaItemCupom.Rows(ii1).Item("Nome Item"), TabelaItemCupom.Rows(ii1).Item("Quantidade"), TabelaItemCupom.Rows(ii1).Item("Valor Unitario"), TabelaItemCupom.Rows(ii1).Item("Data"), 0, "CUPOM CANCELADO", 0, "", "", Config.ConfigPeriodo, Config.ConfigUsuarioNome, "ERRO NO RECEBIMENTO DA CONTA", TabelaCupom.Rows(0).Item("Nº Loja"), "", Date.Now, TabelaItemCupom.Rows(ii1).Item("Data"), Config.CupomPgto, True, TabelaItemCupom.Rows(ii1).Item("Numero Item"), False, guidVenda, Nothing, "", "") = False Then Exit Sub
                    ElseIf Config.Config_Vendas_GravarServicoComoProduto = True Or TabelaItemCupom.Rows(ii1).Item("Código Item") = 997 Then
                        ' The commission amount is the item's unit price times its quantity.
                        If Not ComissaoPagamentoInsert(Config.ConexaoDadosLocal, FrmVenda, Config.ConfigUsuarioCodigo, Now, Config.CupomPgto, TabelaItemCupom.Rows(ii1).Item("Valor Unitario") * TabelaItemCupom.Rows(ii1).Item("Quantidade"), Config.ConfigUsuarioNome, False, mesa, False, Nothing, guidVenda, cancelamento) Then Exit Sub
                    End If
                Next
                'insert
                If Not Config.Config_Vendas_GravarServicoComoProduto And ErroCupomTotalizado Then
                    ' Amount paid beyond the net total: with dinheiro 50, cartao 30, every other
                    ' payment 0, subtotal 75 and desconto 5, the result is 80 - 70 = 10.
                    Dim vlrCupom As Decimal = CalculaTotalPago(dinheiro, cheque, cartao, ticket, contraVale, assinada, cortesia, sinal) - C_decCampo(C_decCampo(subtotal) - C_decCampo(desconto))
                    If Not ComissaoPagamentoInsert(Config.ConexaoDadosLocal, FrmVenda, Config.ConfigUsuarioCodigo, Now, Config.CupomPgto, FormataPreco(vlrCupom), Config.ConfigUsuarioNome, False, mesa, False, Nothing, guidVenda, cancelamento) Then Exit Sub
                End If
            End If


            ' Runs after the records are written; the sequential number read into Retorno1 becomes
            ' the next Config.CupomPgto, and a failure leaves the old number in place.
            If Not ProcuraCampos1("Nº Cupom Atual", Config.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                MsgBox("Ocorreu um erro ao gerar nº de cupom !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            Else
                Config.CupomPgto = Retorno1
                Exit Sub
            End If


        Loop
    End Sub

    ''' <summary>
    ''' Sums every payment field as Decimal; the down payment (sinal) counts only when scheduled
    ''' delivery is enabled. If a conversion throws, the error is logged and the partial total
    ''' reached so far is returned.
    ''' </summary>
    Public Function CalculaTotalPago(ByVal dinheiro As String, ByVal cheque As String, ByVal cartao As String, ByVal ticket As String, ByVal contraVale As String, ByVal assinada As String, ByVal cortesia As String, sinal As String) As Decimal
        Dim total As Decimal
        Try
            total = C_decCampo(dinheiro) + C_decCampo(cheque) + C_decCampo(cartao) + C_decCampo(ticket) + C_decCampo(contraVale) + C_decCampo(assinada) + C_decCampo(cortesia)

            If Config.Config_Entrega_Habilitar_Entrega_Programada Then
                total = total + C_decCampo(sinal)
            End If

        Catch x As Exception
            cErro.GravaLogErro(x, Me, "", False)
        End Try

        Return total

    End Function

    ''' <summary>
    ''' When fractions are charged at the highest price, loads the fractioned items of one sale
    ''' group and lets ProdutoFracionado work out each item's share of the difference. It then
    ''' writes every positive share back to the movement rows.
    ''' </summary>
    Public Sub AtualizaAcrescimoFracionado(ByVal guidVenda As String, ByVal contadorInteiro As Integer, ByVal maiorPreco As Decimal)

        If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = False Then Exit Sub

        Dim sql As New Text.StringBuilder
        sql.AppendFormat("GetProdutosFracionados {0},{1}", crtTextoNullo(guidVenda), crtTextoNullo(contadorInteiro))
        Dim dt As DataTable
        dt = GetDataTable(Config.ConexaoDados, sql.ToString, True)

        Dim lista As New List(Of ProdutoFracionado)

        For Each rdr As DataRow In dt.Rows
            ' Promotional pricing is applied to each row before its price fields are copied into
            ' the ProdutoFracionado.
            CalculaProdutoPromocional(rdr, "ClassesFuncoesGerais")
            Dim p As New ProdutoFracionado(maiorPreco, rdr("Código Produto"), rdr("Nome Produto"), rdr("Quantidade"),
                                           rdr("Preço"), rdr("Observação"), rdr("Preço Original"), rdr("Contador Unico"))
            lista.Add(p)
        Next

        ' CalcularSobraFracionado fills AcrescimoFracionado on the list items in place; only those
        ' values are used afterwards.
        ProdutoFracionado.CalcularSobraFracionado(lista, maiorPreco)

        For Each pf As ProdutoFracionado In lista
            If pf.AcrescimoFracionado > 0 Then

                ' The same StringBuilder is reused, so it must be cleared before each UPDATE is
                ' built.
                sql.Clear()
                ' The surcharge is both stored in its own column and added onto SubTotalItem,
                ' matched by sale GUID and the item's unique counter.
                sql.AppendFormat("UPDATE [MOVIMENTAÇÃO] SET AcrescimoFracionado = {0}, SubTotalItem = SubTotalItem + {0} WHERE [GuidVenda] = {1} AND [Contador Unico] = {2} ",
                                crtNumeroNullo(pf.AcrescimoFracionado), crtTextoNullo(guidVenda), pf.ContadorInteiro)
                DBUtil.QueryExecuteBD(Config.ConexaoDados, sql.ToString, Config.TemWEB, True, False)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Tags every movement row of one table and whole-item group with a common fraction id, taken
    ''' as the highest unique counter in that group.
    ''' </summary>
    Public Sub SetIdProdutosFracionados(ByVal mesa As Integer, ByVal contadorInteiro As Integer)

        Try
            ' ISNULL turns an empty group into 0, which the id > 0 test below treats as nothing to
            ' update.
            Dim sql As String = String.Format("SELECT ISNULL(max([contador unico]), 0) AS contador FROM [Movimentação] " &
                                   " WHERE [Mesa] = {0} AND [contador INTEIROS]= {1}",
                                   crtNumero(mesa.ToString),
                                   crtNumero(contadorInteiro.ToString))

            Dim dt As DataTable = GetDataTable(Config.ConexaoDados, sql, True)

            Dim id As Integer = 0

            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    id = C_intCampo(dt.Rows(0).Item(0).ToString)
                End If
            End If

            If id > 0 Then
                sql = String.Format("UPDATE [Movimentação] SET [id_fracao] = {0} WHERE [Mesa] = {1} AND [contador INTEIROS]= {2}",
                                    id, mesa, contadorInteiro)
                If Not InserirAtualizaRegistro(Config.ConexaoDados, sql, Config.TemWEB) Then
                    ' Thrown only to reach the Catch below, so a failed update is logged and never
                    ' reaches the caller.
                    Throw New Exception("Erro ao atualizar Id fração")
                End If
            End If

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the handle.exe utility on the given file and appends the name of each process found
    ''' holding it to Logs\logNFCe.log under the current directory.
    ''' </summary>
    Public Sub LogArquivoEmUso(ByVal nomeArquivo As String)

        Dim pattern As String
        Dim output As String
        Dim pidProcess As String
        Dim processHandler As New Process()

        processHandler.StartInfo.FileName = "handle.exe"
        processHandler.StartInfo.Arguments = """" + nomeArquivo + """" + Convert.ToString(" /accepteula")
        processHandler.StartInfo.UseShellExecute = False
        processHandler.StartInfo.RedirectStandardOutput = True
        processHandler.StartInfo.CreateNoWindow = True
        processHandler.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        processHandler.Start()
        ' Standard output is read to the end before WaitForExit; waiting first could block once
        ' the redirected output buffer fills.
        output = processHandler.StandardOutput.ReadToEnd
        processHandler.WaitForExit()
        processHandler.Dispose()

        ' Captures the digits that follow "pid:" in the tool's output, one match per locking
        ' process.
        pattern = "(?<=\s+pid:\s+)\b(\d+)\b(?=\s+)"
        For Each verrouille As Match In Regex.Matches(output, pattern)
            Using processo As Process = Diagnostics.Process.GetProcessById(Integer.Parse(verrouille.Value))
            pidProcess = String.Format("{0} - Processo: {1}", DateTime.Now, processo.ProcessName) + Environment.NewLine
            pidProcess &= "Texto do processo: " & processo.ToString()
            File.AppendAllText(Path.Combine(Environment.CurrentDirectory, "Logs", "logNFCe.log"), pidProcess)
            End Using
        Next

    End Sub

    ''' <summary>
    ''' Stores the loyalty-web token, network name and ids in the local database. The UPDATE has no
    ''' WHERE clause, so it applies to every row of ConfiguracoesFidelidadeWEB.
    ''' </summary>
    Public Sub GravaDadosFidelidadeWeb(ByVal tokenServico As String, ByVal redeNome As String, ByVal dominioId As Integer, lojaId As Integer)


        Try

            Using con As New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
            Dim com As SqlClient.SqlCommand = con.CreateCommand
            con.Open()

            com.CommandType = CommandType.Text
            com.CommandText = "UPDATE [ConfiguracoesFidelidadeWEB] SET [TokenServico] = @TokenServico, [RedeNome] = @RedeNome, [DominioId] = @DominioId, [LojaIdFidelidade] = @LojaId"

            Dim arm As SqlClient.SqlParameter = New SqlClient.SqlParameter("@TokenServico", SqlDbType.VarChar)
            arm.Value = tokenServico
            com.Parameters.Add(arm)

            arm = New SqlClient.SqlParameter("@RedeNome", SqlDbType.VarChar)
            arm.Value = redeNome
            com.Parameters.Add(arm)

            arm = New SqlClient.SqlParameter("@DominioId", SqlDbType.Int)
            ' A zero id is stored as NULL rather than 0; the same rule applies to the store id
            ' below.
            arm.Value = IIf(dominioId = 0, DBNull.Value, dominioId)
            com.Parameters.Add(arm)

            arm = New SqlClient.SqlParameter("@LojaId", SqlDbType.Int)
            arm.Value = IIf(lojaId = 0, DBNull.Value, lojaId)
            com.Parameters.Add(arm)

            com.ExecuteNonQuery()
            com.Parameters.Clear()

            con.Close()
            End Using

        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try


    End Sub

    ''' <summary>
    ''' Switches every foreign key in the connected database on or off, one ALTER TABLE per
    ''' constraint listed in INFORMATION_SCHEMA.
    ''' </summary>
    Public Sub HabilitarDesabilitarConstraintTabela(ByVal habilitar As Boolean, ByRef con As claConnection)

        Dim comando As String = ""

        comando = "SELECT Constraint_Name, Constraint_Type, Table_Name FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS WHERE Constraint_Type = 'FOREIGN KEY' ORDER BY Table_Name"

        Dim dt As DataTable = con.GetDataTable(comando)

        For Each r As DataRow In dt.Rows
            If habilitar Then
                ' WITH CHECK CHECK re-enables the key and also validates existing rows, so
                ' enabling fails on a constraint whose data no longer satisfy it.
                comando = "ALTER TABLE [" & r("Table_Name").ToString() & "] WITH CHECK CHECK CONSTRAINT [" & r("Constraint_Name").ToString() & "]"
            Else
                comando = "ALTER TABLE [" & r("Table_Name").ToString() & "] NOCHECK CONSTRAINT [" & r("Constraint_Name").ToString() & "]"
            End If

            con.ExecutaComando(comando)

        Next

    End Sub

    ''' <summary>
    ''' Returns True only when the local EstadosCv0909 table has a row for the state whose
    ''' ConvenioAtivo reads as true. A missing row, a NULL value, a null DataSet or any error gives
    ''' False.
    ''' </summary>
    Function ChecarEstadoCV0909(ByVal UF As String) As Boolean
        Dim CV0909 As Boolean

        Dim dsConfiguracao As New DataSet
        Dim UFret As String

        ' The connection string is built from the local server settings with pooling turned off.
        Dim str As String = "data source=" & Config.ServidorDadosLocal & ";database=" & Config.BancoDadosLocal & "; UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
        Try
            ' Single quotes in UF are doubled so the value stays inside the SQL string literal.
            dsConfiguracao = RetornaDataSet(str, "SELECT [UF],[ConvenioAtivo] FROM [EstadosCv0909] WHERE UF = '" & Replace(UF, "'", "''") & "'", False, False)
            If dsConfiguracao Is Nothing Then
                Return False
            End If
            If dsConfiguracao.Tables(0).Rows.Count > 0 Then

                If Not IsDBNull(dsConfiguracao.Tables(0).Rows(0).Item("UF")) Then
                    UFret = dsConfiguracao.Tables(0).Rows(0).Item("UF").ToString
                End If

                If Not IsDBNull(dsConfiguracao.Tables(0).Rows(0).Item("ConvenioAtivo")) Then
                    ' The column value goes through its string form, for example "True", and is
                    ' converted implicitly to Boolean.
                    CV0909 = dsConfiguracao.Tables(0).Rows(0).Item("ConvenioAtivo").ToString
                End If

            End If
            dsConfiguracao.Dispose()
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
        If CV0909 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when at least one payment of the sale is linked by Nsu to an ECF command whose printing
    ''' is blocked.
    ''' </summary>
    Function RecebimentoIniciado(ByVal guidVendaGravar As Guid) As Boolean

        Dim sql As String = String.Format("SELECT COUNT(*) AS TemPagamento FROM [G-Ecf Comandos] C INNER JOIN  " &
            "[G-Ecf Pagamentos] P ON C.[Nsu] = P.[Nsu] WHERE P.[GuidVenda] = '{0}' AND C.[ImpressaoBloqueada] = 1", guidVendaGravar)

        Dim dt As DataTable = GetDataTable(Config.ConexaoDados, sql, True)

        If C_intCampo(dt.Rows(0).Item("TemPagamento").ToString) > 0 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Reads the loyalty redemption for a sale and sets DescontoTrocaFidelidade and PontosResgate.
    ''' The discount is computed on the sale total minus the combo discount.
    ''' </summary>
    Sub VerificaOfertaFidelidade(guidVenda As Guid, descontoCombo As Decimal)

        Try

            If Not Config.Config_Fidelidade_FidelidadeWeb Then
                Exit Sub
            End If

            Dim valorVenda As Decimal = 0
            Dim cmd As System.Data.SqlClient.SqlCommand
            Dim con As System.Data.SqlClient.SqlConnection
            Dim dr As System.Data.SqlClient.SqlDataReader


            con = New SqlClient.SqlConnection(Config.ConexaoDados)
            cmd = con.CreateCommand
            con.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "OfertaFidelidadeWebResgateSelect"

            Dim param As System.Data.SqlClient.SqlParameter = New System.Data.SqlClient.SqlParameter("@GuidVenda", guidVenda)
            cmd.Parameters.Add(param)

            ' Using con closes the connection even when the reader throws; the explicit Close
            ' below is then redundant.
            Using con
            dr = cmd.ExecuteReader()
            Using dr
            While dr.Read()

                ' Rows with an empty point total leave the discount unchanged, but PontosResgate
                ' is still overwritten, so the last row read decides it.
                If dr("TotalPontoTroca").ToString <> "" Then

                    valorVenda = FormataPreco(FormataPreco(dr("TotalVenda")) - Convert.ToDouble(descontoCombo))

                    ' The base is kept at least 0.01, so a combo discount that covers the whole
                    ' sale still leaves a positive value for the percentage.
                    If valorVenda <= 0.0 Then
                        valorVenda = 0.01
                    End If

                    If C_decCampo(dr("TotalDescontoTroca")) > 0 Then
                        ' A percentage takes precedence over a fixed value: with TotalVenda 100,
                        ' descontoCombo 20 and TotalDescontoTroca 10, the base is 80 and the
                        ' discount is 8.
                        DescontoTrocaFidelidade = FormataPreco(Convert.ToDouble(valorVenda) * FormataPreco(dr("TotalDescontoTroca")) / 100)
                    ElseIf C_decCampo(dr("TotalValorTroca").ToString) > 0 Then
                        DescontoTrocaFidelidade = FormataPreco(dr("TotalValorTroca"))
                    End If

                End If

                PontosResgate = C_intCampo(dr("TotalPontoTroca").ToString)

            End While
            End Using

            con.Close()
            End Using

        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "Erro ao calcular desconto do fidelidade web - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString & ";ERRO", True)
        End Try


    End Sub

    ''' <summary>
    ''' Uses the same stored procedure as VerificaOfertaFidelidade but sets only PontosResgate,
    ''' taking the value of the last row read.
    ''' </summary>
    Sub VerificaPontoFidelidade(guidVenda As Guid)

        Try

            If Not Config.Config_Fidelidade_FidelidadeWeb Then
                Exit Sub
            End If

            Dim valorVenda As Decimal = 0
            Dim cmd As System.Data.SqlClient.SqlCommand
            Dim con As System.Data.SqlClient.SqlConnection
            Dim dr As System.Data.SqlClient.SqlDataReader

            con = New SqlClient.SqlConnection(Config.ConexaoDados)
            cmd = con.CreateCommand
            con.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "OfertaFidelidadeWebResgateSelect"

            Dim param As System.Data.SqlClient.SqlParameter = New System.Data.SqlClient.SqlParameter("@GuidVenda", guidVenda)
            cmd.Parameters.Add(param)

            Using con
            dr = cmd.ExecuteReader()
            Using dr
            While dr.Read()
                PontosResgate = C_intCampo(dr("TotalPontoTroca").ToString)
            End While
            End Using

            con.Close()
            End Using

        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "Erro ao calcular desconto do fidelidade web - Motivo: " & ex.Message & " - Tempo:" & DateTime.Now.Subtract(DateTime.Now).ToString & ";ERRO", True)
        End Try


    End Sub

    ''' <summary>
    ''' Retorna o Conteudo que sera Gravado no Banco de dados Sql Server.
    ''' </summary>
    ''' <param name="cfop">Codigo da CFOP</param>
    ''' <returns>COnteudo a ser considerado para gravação no banco</returns>
    Function RetornaIdentificacaoOperacaoNFe(ByVal cfop As String) As String
        Dim iniCfop As String = String.Empty

        ' Null or blank input falls back to "1", the same as an unrecognised first digit.
        If String.IsNullOrWhiteSpace(cfop) Then
            iniCfop = "1"
        Else
            ' Only the first digit matters: "6102" gives "2", "3101" gives "3" and "5102" gives
            ' "1".
            Select Case cfop.Substring(0, 1)
                Case "2", "6"
                    iniCfop = "2"
                Case "3", "7"
                    iniCfop = "3"
                Case Else
                    iniCfop = "1"
            End Select
        End If

        Return iniCfop
    End Function

#End Region

End Class
End Namespace
