Imports System.Data.SqlClient
Imports ClassesMisterChefNet.FidelidadeWebClasses

''' <summary>
''' Web loyalty on the sale screens: the customer's CPF, the balance and the points of the sale
''' on the loyalty service (FidelidadeWebService), the offers redeemed in the sale and the resend
''' queue for what the service did not take.
''' </summary>
Public Module FidelidadeWeb

    Public Class SaldoFidelidade
        Public FalhaComunicacao As Boolean
        Public ConsultarSaldoResult As RetornoSaldo
    End Class

    Public Class RetornoSaldo
        Public Objeto As New ClienteSaldo
    End Class

    Public Class ClienteSaldo
        Public Cpf As String
        Public Ponto As New PontoSaldo
    End Class

    Public Class PontoSaldo
        Public PontosAtuais As Integer
    End Class

    Public saldoCliente As New SaldoFidelidade
    Public SaldoImpresso As Boolean
    Public DescontoZerado As Boolean
    Public listaOfertasFidelidade As New List(Of ItensFidelidadeOferta)

    Private Function Servico() As FidelidadeWebService.FidelidadeClient
        Return New FidelidadeWebService.FidelidadeClient(New System.ServiceModel.BasicHttpBinding(), New System.ServiceModel.EndpointAddress(Config.Config_Fidelidade_EnderecoServico))
    End Function

    Private Function Executa(conexao As String, procedimento As String, ParamArray parametros() As Object) As Boolean
        Try
            Using con As New SqlConnection(conexao), cmd As SqlCommand = con.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = procedimento
                For i As Integer = 0 To parametros.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(CStr(parametros(i)), parametros(i + 1))
                Next
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A new sale (no items yet, not a closing) asks the customer's identification when none is
    ''' known; with a CPF that collects points the balance is read.
    ''' </summary>
    Public Sub TrataCpfFidelidade(guidVenda As String, modoContingencia As Boolean, quantidadeItens As Integer, fechamento As Boolean, exibeCpfNoCupomFiscal As Boolean)
        If Not (Config.Licenca_FidelidadeWeb And Config.Config_Fidelidade_FidelidadeWeb) Then Exit Sub
        If String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) And quantidadeItens = 0 And Not fechamento Then
            TelaProcuraClienteECFNFD(ComCLS.UsandoTouch, False, modoContingencia, "FidelidadeWeb", , , exibeCpfNoCupomFiscal)
        End If
        If Not String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) And ClienteEcfNfe.PontosFidelidade Then
            CarregarPontoFidelidade(ClienteEcfNfe.CPF, False)
        End If
    End Sub

    ''' <summary>
    ''' The CPF the open sale was identified with.
    ''' </summary>
    Public Sub GetCpfClienteFidelidade(guidVenda As String)
        Try
            Using con As New SqlConnection(Config.ConexaoDados), cmd As SqlCommand = con.CreateCommand
                cmd.CommandText = "SELECT TOP 1 [CPFCNPJ] FROM [Movimentação] WHERE [guidVenda] = @GuidVenda AND [CPFCNPJ] <> ''"
                cmd.Parameters.AddWithValue("@GuidVenda", guidVenda)
                con.Open()
                Dim cpf As Object = cmd.ExecuteScalar()
                If cpf IsNot Nothing AndAlso Not IsDBNull(cpf) Then ClienteEcfNfe.CPF = CStr(cpf)
            End Using
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the customer's balance from the service; an unreachable service leaves
    ''' FalhaComunicacao set.
    ''' </summary>
    Public Sub CarregarPontoFidelidade(cpf As String, Optional exibirMensagem As Boolean = True)
        saldoCliente = New SaldoFidelidade
        Try
            Dim saldo As FidelidadeWebService.SaldoDTO = Servico().ConsultaSaldo(cpf, Config.Config_Fidelidade_TokenServico)
            saldoCliente.ConsultarSaldoResult = New RetornoSaldo
            saldoCliente.ConsultarSaldoResult.Objeto.Cpf = cpf
            If saldo IsNot Nothing Then saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais = saldo.SaldoAtual
        Catch ex As Exception
            saldoCliente.FalhaComunicacao = True
            If exibirMensagem Then MsgBox("Falha de comunicação com o Fidelidade Web !", MsgBoxStyle.Exclamation, Config.paf_nome)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the balance of the sale's customer, or of the customer identified here.
    ''' </summary>
    Public Sub ConsultaPontosFidelidade(imprimir As Boolean, cpf As String, exibirMensagem As Boolean)
        If String.IsNullOrWhiteSpace(cpf) Then cpf = ClienteEcfNfe.CPF
        If String.IsNullOrWhiteSpace(cpf) Then
            TelaProcuraClienteECFNFD(ComCLS.UsandoTouch, False, False, "FidelidadeWeb")
            cpf = ClienteEcfNfe.CPF
        End If
        If String.IsNullOrWhiteSpace(cpf) Then Exit Sub
        CarregarPontoFidelidade(cpf, exibirMensagem)
        If saldoCliente.ConsultarSaldoResult IsNot Nothing Then
            MsgBox("CPF: " & cpf & vbCrLf & "Saldo de Pontos: " & saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais, MsgBoxStyle.Information, Config.paf_nome)
        End If
    End Sub

    ''' <summary>
    ''' Points of a purchase: the value times the conversion factor, doubled in the customer's
    ''' birthday week when so configured.
    ''' </summary>
    Public Sub CalcularPontosGanhos(valorCompra As Decimal)
        Dim pontos As Decimal = valorCompra * Config.Config_Fidelidade_FatorConversaoPontoCompra
        Dim nascimento As Date
        If Config.Config_Fidelidade_PontoDobroSemanaAniversario AndAlso Date.TryParse(ClienteEcfNfe.DataNascimento, nascimento) Then
            Dim inicioSemana As Date = Today.AddDays(-Today.DayOfWeek)
            Dim aniversario As Date = New Date(Today.Year, nascimento.Month, If(nascimento.Month = 2 And nascimento.Day = 29 And Not Date.IsLeapYear(Today.Year), 28, nascimento.Day))
            If aniversario >= inicioSemana And aniversario < inicioSemana.AddDays(7) Then pontos *= 2
        End If
        ComCLS.PontosGanhos = CInt(Math.Floor(If(pontos < 0, 0, pontos)))
    End Sub

    ''' <summary>
    ''' Sends the sale's points to the service; what it does not take goes to the resend queue.
    ''' </summary>
    Public Sub TrataPontoFidelidade(documento As String, guidVenda As Guid, dataVenda As Date)
        If Not (Config.Licenca_FidelidadeWeb And Config.Config_Fidelidade_FidelidadeWeb) Then Exit Sub
        If String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Or Not ClienteEcfNfe.PontosFidelidade Or ComCLS.PontosGanhos <= 0 Then Exit Sub
        Dim ponto As New FidelidadeWebService.PontoFidelidadeDTO With {.Cpf = ClienteEcfNfe.CPF, .GuidVenda = guidVenda, .DataVenda = dataVenda,
            .DataValidade = dataVenda.AddDays(Config.Config_Fidelidade_ExpiracaoPonto), .IdentificacaoDocumento = documento,
            .QuantidadePonto = ComCLS.PontosGanhos, .StatusPonto = FidelidadeWebService.StatusPonto.Compra}
        Dim recebido As Boolean = False
        Try
            recebido = Servico().RecebePonto(ponto, Config.Config_Fidelidade_TokenServico)
        Catch ex As Exception
        End Try
        If Not recebido Then GravarFilaReenvio(ClienteEcfNfe.CPF, documento, guidVenda, dataVenda, DateTime.Now, "", TipoLancamentoEnum.Compra, ComCLS.PontosGanhos)
    End Sub

    Public Function GravarFilaReenvio(identificacao As String, documento As String, guidVenda As Guid, dataVenda As Date, dataLancamento As Date, motivo As String, tipoLancamento As TipoLancamentoEnum, pontos As Integer) As Boolean
        Return Executa(Config.ConexaoDadosLocal, "FidelidadeWebFilaReenvioInsert", "@LojaId", Config.Config_Fidelidade_LojaId, "@Identificacao", If(identificacao, ""),
                       "@Documento", If(documento, ""), "@GuidVenda", guidVenda, "@DataVenda", dataVenda, "@DataLancamento", dataLancamento,
                       "@Motivo", If(motivo, ""), "@TipoLancamento", CInt(tipoLancamento), "@Pontos", pontos)
    End Function

    ''' <summary>
    ''' Reverses the points of a cancelled sale on the service.
    ''' </summary>
    Public Function EstornoPontoFidelidade(guidVenda As Guid, identificacao As String) As TipoRetornoEnum
        Try
            Dim cliente As FidelidadeWebService.FidelidadeClient = Servico()
            If cliente.VerificaPontoSeEstaResgatado(guidVenda, Config.Config_Fidelidade_TokenServico) Then Return TipoRetornoEnum.EstornarLancamento_Falha_PontosJaResgatado
            If cliente.CancelaPonto(guidVenda, Config.Config_Fidelidade_TokenServico) Then Return TipoRetornoEnum.EstornarLancamento_Sucesso
            Return TipoRetornoEnum.EstornarLancamento_Falha_NaoPossuiPontosLancados
        Catch ex As Exception
            Return TipoRetornoEnum.ResgatarPontoFalha_VendaMigradaFilaEnvio
        End Try
    End Function

    Public Function VerificarPermissao(cpf As String, exibirMensagem As Boolean) As Boolean
        If Not (Config.Licenca_FidelidadeWeb And Config.Config_Fidelidade_FidelidadeWeb) Then Return False
        If String.IsNullOrWhiteSpace(cpf) Or Not ClienteEcfNfe.PontosFidelidade Then
            If exibirMensagem Then MsgBox("Cliente não identificado no Fidelidade Web !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lists the store's offers in force that the balance covers (on the payment screen only the
    ''' discount offers) and keeps those the operator picks. Earlier redemptions of the sale are
    ''' undone first, which DescontoZerado tells the callers.
    ''' </summary>
    Public Function AbrirTelaSelecaoOfertaFidelidade(exibirMensagem As Boolean, guidVenda As Guid, totalVenda As String, Optional pagamento As Boolean = False) As Boolean
        listaOfertasFidelidade = New List(Of ItensFidelidadeOferta)
        DescontoZerado = False
        If ComCLS.PontosResgate > 0 Then
            FidelidadeWebResgateDelete(guidVenda, False)
            DescontoZerado = True
        End If
        CarregarPontoFidelidade(ClienteEcfNfe.CPF, exibirMensagem)
        If saldoCliente.ConsultarSaldoResult Is Nothing Then Return False
        Dim saldo As Integer = saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais
        Dim ofertas As New List(Of ItensFidelidadeOferta)
        Try
            Using con As New SqlConnection(Config.ConexaoDados), cmd As SqlCommand = con.CreateCommand
                cmd.CommandText = "SELECT * FROM [FidelidadeOferta] WHERE [CodigoLoja] = @CodigoLoja AND [PontoTroca] <= @Saldo AND @Hoje BETWEEN [DataInicioOferta] AND [DataFimOferta]" &
                    If(pagamento, " AND [CodigoProduto] = 0", "") & " ORDER BY [PontoTroca]"
                cmd.Parameters.AddWithValue("@CodigoLoja", ComCLS.C_intCampo(Config.NumeroLojaIni))
                cmd.Parameters.AddWithValue("@Saldo", saldo)
                cmd.Parameters.AddWithValue("@Hoje", Today)
                con.Open()
                Using dr As SqlDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        ofertas.Add(New ItensFidelidadeOferta With {.ID = CType(dr("ID"), Guid), .CodigoProduto = ComCLS.C_decCampo(dr("CodigoProduto").ToString), .DescricaoOferta = dr("DescricaoOferta").ToString,
                            .PontoTroca = ComCLS.C_intCampo(dr("PontoTroca").ToString), .DescontoTroca = ComCLS.C_decCampo(dr("DescontoTroca").ToString), .ValorTroca = ComCLS.C_decCampo(dr("ValorTroca").ToString),
                            .TipoOferta = ComCLS.C_intCampo(dr("TipoOferta").ToString), .CodigoLoja = ComCLS.C_intCampo(dr("CodigoLoja").ToString)})
                    End While
                End Using
            End Using
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
        If ofertas.Count = 0 Then
            If exibirMensagem Then MsgBox("Nenhuma oferta disponível para o saldo de " & saldo & " pontos !", MsgBoxStyle.Information, Config.paf_nome)
            Return False
        End If
        Using tela As New Form With {.Text = "Ofertas Fidelidade Web - Saldo: " & saldo & " pontos", .StartPosition = FormStartPosition.CenterScreen, .Width = 520, .Height = 360}
            Dim lista As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            Dim botao As New Button With {.Text = "Confirmar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            For Each oferta As ItensFidelidadeOferta In ofertas
                lista.Items.Add(oferta.DescricaoOferta & " - " & oferta.PontoTroca & " pontos")
            Next
            tela.Controls.Add(lista)
            tela.Controls.Add(botao)
            tela.AcceptButton = botao
            If tela.ShowDialog() <> DialogResult.OK Then Return False
            Dim pontos As Integer = 0
            For Each indice As Integer In lista.CheckedIndices
                pontos += ofertas(indice).PontoTroca
                If pontos > saldo Then
                    MsgBox("Saldo de pontos insuficiente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    listaOfertasFidelidade.Clear()
                    Return False
                End If
                listaOfertasFidelidade.Add(ofertas(indice))
            Next
        End Using
        Return listaOfertasFidelidade.Count > 0
    End Function

    Public Function FidelidadeWebResgateInsert(guidVenda As Guid, idOferta As Guid, contador As Integer, pontoTroca As Integer, descontoTroca As Decimal, valorTroca As Decimal) As Boolean
        Return Executa(Config.ConexaoDados, "OfertaFidelidadeWebResgateInsert", "@GuidVenda", guidVenda, "@IdOferta", idOferta, "@Contador", contador,
                       "@PontoTroca", pontoTroca, "@DescontoTroca", descontoTroca, "@ValorTroca", valorTroca)
    End Function

    ''' <summary>
    ''' Undoes the sale's redemptions (counter 0: all of them) as the core library's item delete does.
    ''' </summary>
    Public Sub FidelidadeWebResgateDelete(guidVenda As Guid, Optional pedido As Boolean = False)
        If Executa(Config.ConexaoDados, "OfertaFidelidadeWebResgateDelete", "@GuidVenda", guidVenda.ToString, "@Contador", 0, "@Pedido", pedido) Then
            ComCLS.ZerarDescontoFidelidade(guidVenda)
        End If
    End Sub

    ''' <summary>
    ''' Before the receipt: the points redeemed in the sale must still be on the customer's balance.
    ''' </summary>
    Public Function ValidarTrocaFidelidade(guidVenda As Guid) As Boolean
        ComCLS.VerificaPontoFidelidade(guidVenda)
        If ComCLS.PontosResgate <= 0 Then Return True
        CarregarPontoFidelidade(ClienteEcfNfe.CPF, False)
        If saldoCliente.FalhaComunicacao Or saldoCliente.ConsultarSaldoResult Is Nothing Then
            MsgBox("Falha de comunicação com o Fidelidade Web. Não foi possível validar a troca de pontos !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If
        If saldoCliente.ConsultarSaldoResult.Objeto.Ponto.PontosAtuais < ComCLS.PontosResgate Then
            MsgBox("Saldo de pontos insuficiente para a troca !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False
        End If
        Return True
    End Function

    Public Function InserirFidelidadeOferta(oferta As ItensFidelidadeOferta) As Boolean
        Try
            Using con As New SqlConnection(Config.ConexaoDados), cmd As SqlCommand = con.CreateCommand
                cmd.CommandText = "INSERT INTO [FidelidadeOferta] ([ID], [CodigoProduto], [DescricaoOferta], [PontoTroca], [DataInicioOferta], [DataFimOferta], [DescontoTroca], [ValorTroca], [TipoOferta], [CodigoLoja]) " &
                    "VALUES (@ID, @CodigoProduto, @DescricaoOferta, @PontoTroca, @DataInicioOferta, @DataFimOferta, @DescontoTroca, @ValorTroca, @TipoOferta, @CodigoLoja)"
                cmd.Parameters.AddWithValue("@ID", oferta.ID)
                cmd.Parameters.AddWithValue("@CodigoProduto", oferta.CodigoProduto)
                cmd.Parameters.AddWithValue("@DescricaoOferta", If(oferta.DescricaoOferta, ""))
                cmd.Parameters.AddWithValue("@PontoTroca", oferta.PontoTroca)
                cmd.Parameters.AddWithValue("@DataInicioOferta", oferta.DataInicioOferta)
                cmd.Parameters.AddWithValue("@DataFimOferta", oferta.DataFimOferta)
                cmd.Parameters.AddWithValue("@DescontoTroca", oferta.DescontoTroca)
                cmd.Parameters.AddWithValue("@ValorTroca", oferta.ValorTroca)
                cmd.Parameters.AddWithValue("@TipoOferta", oferta.TipoOferta)
                cmd.Parameters.AddWithValue("@CodigoLoja", oferta.CodigoLoja)
                con.Open()
                Return cmd.ExecuteNonQuery() > 0
            End Using
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Public Function InserirFidelidadeMensagem(mensagem As FidelidadeMensagem) As Boolean
        Try
            Using con As New SqlConnection(Config.ConexaoDados), cmd As SqlCommand = con.CreateCommand
                cmd.CommandText = "INSERT INTO [FidelidadeMensagemSaldo] ([PrimeiraParteMensagem], [SegundaParteMensagem], [TerceiraParteMensagem], [MensagemRodape], [CodigoLoja]) " &
                    "VALUES (@PrimeiraParteMensagem, @SegundaParteMensagem, @TerceiraParteMensagem, @MensagemRodape, @CodigoLoja)"
                cmd.Parameters.AddWithValue("@PrimeiraParteMensagem", If(mensagem.PrimeiraParteMensagem, ""))
                cmd.Parameters.AddWithValue("@SegundaParteMensagem", If(mensagem.SegundaParteMensagem, ""))
                cmd.Parameters.AddWithValue("@TerceiraParteMensagem", If(mensagem.TerceiraParteMensagem, ""))
                cmd.Parameters.AddWithValue("@MensagemRodape", If(mensagem.MensagemRodape, ""))
                cmd.Parameters.AddWithValue("@CodigoLoja", mensagem.CodigoLoja)
                con.Open()
                Return cmd.ExecuteNonQuery() > 0
            End Using
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

End Module
