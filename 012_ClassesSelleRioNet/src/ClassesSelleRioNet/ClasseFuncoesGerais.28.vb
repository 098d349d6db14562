' Builds positional "Execute <procedure> a,b,c" command strings for several tasks and returns True
' only when the database helper reports success. The tasks are inserting a client, closing an
' account and changing its table's status, finishing a delivery order, and recording or cancelling
' a courier's departure and return. Each argument is run through a formatting helper and appended
' in the exact order of the procedure's parameter list. Exceptions are caught inside each function
' and shown to the user, so callers only see False. NumeroContaUpdate runs NumeroStatusUpdate
' after its own update succeeds. A private routine spreads the price gap of fractional items
' across the rows of a DataTable.
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports Util.FuncoesGerais
Imports Util.FuncoesTextBox
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Configuracoes.Config
Imports ClassesSelleRioNet.Configuracoes.Outros
Imports System.Management
Imports ClassesSelleRioNet.BancoDados.Util

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais


        ''' <summary>
        ''' Insere um novo cliente na base de dados retornando true se OK
        ''' </summary>
        Public Overloads Function ClienteInsert(ByVal strConn As String, ByVal TemWEB As Boolean, ByVal Nome As String, ByVal Operador As String, ByVal Endereco As String,
                                      ByVal Bairro As String, ByVal Cidade As String, ByVal Estado As String, ByVal CEP As String, ByVal DDD As String,
                                      ByVal Telefone As String, ByVal Fax As String, ByVal Email As String, ByVal RG As String, ByVal CPF As String,
                                      ByVal CartaoCredito As String, ByVal NoCartaoCredito As String, ByVal ChequeSemFundo As Boolean, ByVal DataNascimento As String,
                                      ByVal TipoCliente As String, MalaDireta As Boolean, ByVal Observacao As String, ByVal Fidelidade As Boolean, ByVal Homem As Boolean,
                                      ByVal NaoAceitarPendura As Boolean, ByVal TaxaEntrega As String, ByVal WWW As String, ByVal Desconto As String, ByVal LimitePendura As String,
                                      ByVal Loja As String, ByVal CNPJ As String, ByVal IE As String, ByVal GUID As String, ByVal CodigoExterno As String, ByVal Obs_Bloqueio As String,
                                      ByVal Especial As Boolean, ByVal TextoSugestao As String, ByVal CodSegurancaCartao As String, ByVal ValidadeCartao As String,
                                      ByVal Midia As String, ByVal Moradia As String, ByVal ContadorCEP As String, Atualizado As Boolean, Novo As Boolean, CNPJEmpresa As String,
                                      Empresa As String, CodigoSetorEmpresa As String, SetorEmpresa As String, CodigoTipoFuncionaro As String, TipoFuncionario As String, Codigo As String,
                                       Cracha As String) As Boolean
            ' The command is built by appending one argument at a time, so its final text depends
            ' on every parameter below.
            Dim strInsert As String

            ' Stays False unless the database call succeeds, including when an exception is thrown
            ' while building or running the command.
            Dim TemInserido As Boolean = False
            Try
                ' Arguments are positional, so inserting, removing or reordering a line below
                ' shifts every later value into the wrong procedure parameter.
                strInsert = "Execute Clientes_Inserir_Registro "
                strInsert = strInsert + Formata_Texto_Dados(Nome)
                strInsert = strInsert + "," + Formata_Texto_Dados(Operador)
                strInsert = strInsert + "," + Formata_Texto_Dados(Endereco)
                strInsert = strInsert + "," + Formata_Texto_Dados(Bairro)
                strInsert = strInsert + "," + Formata_Texto_Dados(Cidade)
                strInsert = strInsert + "," + Formata_Texto_Dados(Estado)
                strInsert = strInsert + "," + Formata_Texto_Dados(CEP)
                strInsert = strInsert + "," + Formata_Texto_Dados(DDD)
                strInsert = strInsert + "," + Formata_Texto_Dados(Telefone)
                strInsert = strInsert + "," + Formata_Texto_Dados(Fax)
                ' Email is the only text field that goes through the _Minusculo formatter instead
                ' of Formata_Texto_Dados.
                strInsert = strInsert + "," + Formata_Texto_Dados_Minusculo(Email)
                strInsert = strInsert + "," + Formata_Texto_Dados(RG)
                strInsert = strInsert + "," + Formata_Texto_Dados(CPF)
                strInsert = strInsert + "," + Formata_Texto_Dados(CartaoCredito)
                strInsert = strInsert + "," + Formata_Texto_Dados(NoCartaoCredito)
                strInsert = strInsert + "," & Formata_Booelano_Dados(ChequeSemFundo)
                ' The birth date goes through a date formatter, not a text one, so it must be a
                ' value that formatter accepts.
                strInsert = strInsert + "," + Formata_Data_Dados_ST(DataNascimento)
                strInsert = strInsert + "," + Formata_Texto_Dados(TipoCliente)
                strInsert = strInsert + "," & Formata_Booelano_Dados(MalaDireta)
                strInsert = strInsert + "," + Formata_Texto_Dados(Observacao)
                strInsert = strInsert + "," & Formata_Booelano_Dados(Fidelidade)
                strInsert = strInsert + "," & Formata_Booelano_Dados(Homem)
                strInsert = strInsert + "," & Formata_Booelano_Dados(NaoAceitarPendura)
                strInsert = strInsert + "," + Formata_Numerico_Dados(TaxaEntrega)
                strInsert = strInsert + "," + Formata_Texto_Dados(WWW)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Desconto)
                strInsert = strInsert + "," + Formata_Numerico_Dados(LimitePendura)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Loja)
                strInsert = strInsert + "," + Formata_Texto_Dados(CNPJ)
                strInsert = strInsert + "," + Formata_Texto_Dados(IE)
                strInsert = strInsert + "," + Formata_Texto_Dados(GUID)
                strInsert = strInsert + "," + Formata_Texto_Dados(CodigoExterno)
                strInsert = strInsert + "," + Formata_Texto_Dados(Obs_Bloqueio)
                ' A constant False fills the slot after Obs_Bloqueio. No parameter feeds it, so
                ' every insert sends False there.
                strInsert = strInsert + "," & Formata_Booelano_Dados(False)
                strInsert = strInsert + "," & Formata_Booelano_Dados(Especial)
                strInsert = strInsert + "," + Formata_Texto_Dados(TextoSugestao)
                strInsert = strInsert + "," + Formata_Texto_Dados(CodSegurancaCartao)
                strInsert = strInsert + "," + Formata_Texto_Dados(ValidadeCartao)
                strInsert = strInsert + "," + Formata_Texto_Dados(Midia)
                strInsert = strInsert + "," + Formata_Texto_Dados(Moradia)
                ' ContadorCEP, CodigoSetorEmpresa, CodigoTipoFuncionaro and Codigo use the _Nulo_
                ' numeric formatter, unlike TaxaEntrega, Desconto, LimitePendura and Loja above.
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(ContadorCEP)
                strInsert = strInsert + "," & Formata_Booelano_Dados(Atualizado)
                strInsert = strInsert + "," & Formata_Booelano_Dados(Novo)
                strInsert = strInsert + "," + Formata_Texto_Dados(CNPJEmpresa)
                strInsert = strInsert + "," + Formata_Texto_Dados(Empresa)
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(CodigoSetorEmpresa)
                strInsert = strInsert + "," + Formata_Texto_Dados(SetorEmpresa)
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(CodigoTipoFuncionaro)
                strInsert = strInsert + "," + Formata_Texto_Dados(TipoFuncionario)
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(Codigo)
                strInsert = strInsert + "," + Formata_Texto_Dados(Cracha)


                ' InserirAtualizaRegistro both runs the command and decides the result. The Else
                ' branch only leaves the Try with the flag still False.
                If InserirAtualizaRegistro(strConn, strInsert, TemWEB) Then
                    TemInserido = True
                Else
                    TemInserido = False
                    Exit Try
                End If


            Catch ex As Exception
                ' A failure is reported twice, once as a user message and once through
                ' MontaInsertErro, and the function still returns False.
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
            Return TemInserido
        End Function

        ''' <summary>
        ''' Saves the closing data of an account (Contas_Fechadas_Update) and then changes the
        ''' table's status. It returns True only when both commands succeed.
        ''' </summary>
        Public Function NumeroContaUpdate(ByVal StringConexao As String,
                                            ByVal Cupom As String, ByVal mEsa As String, ByVal Operador As String, _
                                            ByVal Periodo As String, ByVal ValorDesconto As String, _
                                            ByVal OperadorDesconto As String, ByVal ExpliqueDesconto As String, _
                                            arzCliente As String, ByVal arzStatus As String, ByVal ValidadorDesconto As String, ByVal taxaEntrega As Decimal, ByVal valorDescontoCombo As Decimal,
                                            ByVal valorDescontoFidelidade As Decimal, Optional ByVal TemWeb As Boolean = False) As Boolean
            Dim TemAtualizado As Boolean = False
            Try
                ' ValorDesconto arrives as text and is converted implicitly for the subtraction,
                ' so it keeps only the discount not covered by combo and loyalty. For example,
                ' "10" minus (3 + 2) gives 5. If combo plus loyalty equals the whole discount, the
                ' result is 0 and the Else branch below is taken.
                ValorDesconto = ValorDesconto - (valorDescontoCombo + valorDescontoFidelidade)
                Dim spUpdtContas As String = "Execute Contas_Fechadas_Update "
                spUpdtContas += crtNumero(Cupom)
                spUpdtContas += "," + crtTexto(mEsa)
                ' The closing time is taken from the clock when this line runs, not from any
                ' parameter.
                spUpdtContas += "," + crtdtHora(Now)
                spUpdtContas += "," + crtTexto(Operador)
                spUpdtContas += "," + crtTexto(Periodo)
                spUpdtContas += "," + crtNumero(ValorDesconto)
                ' The operator, explanation and validator are sent only when a positive manual
                ' discount remains. Otherwise those three slots get Nullo. arzCliente is sent in
                ' both branches, so the argument count never changes.
                If CDbl2(ValorDesconto) > 0 Then
                    spUpdtContas += "," + crtTexto(OperadorDesconto)
                    spUpdtContas += "," + crtTexto(ExpliqueDesconto)
                    spUpdtContas += "," + crtNumeroNullo(arzCliente)
                    ' The validator goes through crtTextoTP with 3 as its second argument, unlike
                    ' the other text fields.
                    spUpdtContas += "," + crtTextoTP(ValidadorDesconto, 3)
                Else
                    spUpdtContas += "," + crtTexto(Nullo)
                    spUpdtContas += "," + crtTexto(Nullo)
                    spUpdtContas += "," + crtNumeroNullo(arzCliente)
                    spUpdtContas += "," + crtTexto(Nullo)
                End If
                ' The combo discount, delivery fee and loyalty discount are always sent as
                ' separate values, after the four discount-related slots.
                spUpdtContas += "," & crtNumero(CStr(valorDescontoCombo))
                spUpdtContas += "," & crtNumero(CStr(taxaEntrega))
                spUpdtContas += "," & crtNumero(CStr(valorDescontoFidelidade))

                ' The fourth argument True is passed here and in NumeroStatusUpdate, but not in
                ' EntregaRealizaSaida.
                If Not DBUtil.QueryExecuteBD(StringConexao, spUpdtContas, TemWeb, True) Then
                    MsgBox("Ocorreu um erro ao atualizar os dados do cupom !", MsgBoxStyle.Critical, paf_nome)
                    Exit Try
                End If

                ' The status change runs only after the account update has succeeded. A failure
                ' here still returns False, but the account update has already been executed by
                ' then.
                If Not NumeroStatusUpdate(StringConexao, mEsa, arzStatus, TemWeb) Then
                    MsgBox("Ocorreu um erro ao atualizar o status !", MsgBoxStyle.Critical, paf_nome)
                    Exit Try
                End If

                TemAtualizado = True
            Catch ex As Exception
                ' Exceptions only show their message, so the function falls through and returns
                ' False.
                MsgBox(ex.Message)
            End Try
            Return TemAtualizado
        End Function

        ''' <summary>
        ''' Runs Muda_Situacao_Mesa with the new status and the table. It also reads NumeroConta_COO
        ''' and Config_Perifericos_Serie_ECF from shared state, so those must already hold the right
        ''' values for this account before the call.
        ''' </summary>
        Public Function NumeroStatusUpdate(StringConexao As String, mEsa As String, arzStatus As String,
                                           Optional TemWeb As Boolean = False) As Boolean
            Dim TemAtualizado As Boolean = False
            Try
                Dim strSinc As String = "Execute Muda_Situacao_Mesa "
                strSinc += crtTexto(arzStatus)
                strSinc += "," + crtTexto(mEsa)
                strSinc += "," + crtTexto(NumeroConta_COO)
                strSinc += "," + crtTexto(Config_Perifericos_Serie_ECF)

                ' The result is exactly the Boolean returned by QueryExecuteBD. An exception
                ' leaves it False.
                If DBUtil.QueryExecuteBD(StringConexao, strSinc, TemWeb, True) Then
                    TemAtualizado = True
                Else
                    TemAtualizado = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Return TemAtualizado
        End Function


        ''' <summary>
        ''' Sends the closing of a delivery order to Finaliza_Entrega, including the delivery and
        ''' expected times, one amount per payment type, change amounts and two flags.
        ''' </summary>
        Public Function FechaPedidoDelivery(ByVal Conn As String, ByVal Mesa As String, ByVal DataEntrega As String, ByVal RetiradaBalcao As Boolean, ByVal HorarioPrevisto As String, ByVal Cupom As String, ByVal Dinheiro As String, ByVal Cheque As String, ByVal Cartao As String, ByVal Ticket As String, ByVal ContraVale As String, ByVal Assinada As String, ByVal Cortesia As String, ByVal TrocoDinheiro As String, ByVal TrocoTicket As String, ByVal JogaRepique As Boolean, ByVal JaPerguntou As Boolean, ByVal LjPedido As String, ByVal nCentral As String, Optional ByVal TemWeb As Boolean = False) As Boolean
            Dim strInsert As String

            Dim TemInserido As Boolean = False
            Try
                strInsert = "Execute Finaliza_Entrega "
                ' Mesa uses the plain numeric formatter, while Cupom, LjPedido and nCentral below
                ' use the _Nulo_ variant.
                strInsert = strInsert + Formata_Numerico_Dados(Mesa)
                ' Both times go through the date-time formatter, so DataEntrega and
                ' HorarioPrevisto must be text that formatter accepts.
                strInsert = strInsert + "," + Formata_DataHora_Dados_ST(DataEntrega)
                strInsert = strInsert + "," & Formata_Booelano_Dados(RetiradaBalcao)
                strInsert = strInsert + "," + Formata_DataHora_Dados_ST(HorarioPrevisto)
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(Cupom)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Dinheiro)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Cheque)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Cartao)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Ticket)
                strInsert = strInsert + "," + Formata_Numerico_Dados(ContraVale)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Assinada)
                strInsert = strInsert + "," + Formata_Numerico_Dados(Cortesia)
                strInsert = strInsert + "," + Formata_Numerico_Dados(TrocoDinheiro)
                strInsert = strInsert + "," + Formata_Numerico_Dados(TrocoTicket)
                strInsert = strInsert + "," & Formata_Booelano_Dados(JogaRepique)
                strInsert = strInsert + "," & Formata_Booelano_Dados(JaPerguntou)
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(LjPedido)
                strInsert = strInsert + "," + Formata_Numerico_Nulo_Dados(nCentral)

                ' Success depends only on InserirAtualizaRegistro. Errors are reported through
                ' MontaMsgErro and MontaInsertErro and give False.
                If InserirAtualizaRegistro(Conn, strInsert, TemWeb) Then
                    TemInserido = True
                Else
                    TemInserido = False
                    Exit Try
                End If


            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
            Return TemInserido
        End Function

        ''' <summary>
        ''' Records a courier leaving with an order through Saida_Entregador. The departure hour is
        ''' sent only when AtualizarHora is True.
        ''' </summary>
        Public Function EntregaRealizaSaida(ByVal StringConexao As String, ByVal NumeroCupom As String, _
                                            ByVal Entregador As String, ByVal AtualizarHora As Boolean, _
                                            ByVal TempoEstimado As String, ByVal HoraSaida As String, Optional TemWEB As Boolean = False) As Boolean
            Dim Inserido As Boolean = False

            Try

                Dim StrBanco As String = ""

                StrBanco += "Execute Saida_Entregador "
                StrBanco += C_numCampo(NumeroCupom, False)            'Num_Cupom
                StrBanco += "," + C_strCampo(Entregador, False)       'Entregador
                If AtualizarHora Then
                    StrBanco += "," + C_hourCampo(HoraSaida)          'Ultima_Hora
                Else
                    ' Without AtualizarHora the hour slot gets the number 0 instead of a time, so
                    ' the argument count stays the same.
                    StrBanco += "," + C_numCampo(0, False)          'Ultima_Hora
                End If
                StrBanco += "," + C_numCampo(TempoEstimado, False)    'Tempo_Estimado  

                ' The result is QueryExecuteBD's return value. An exception is shown in a message
                ' box and gives False.
                If DBUtil.QueryExecuteBD(StringConexao, StrBanco, TemWEB) Then
                    Inserido = True
                Else
                    Inserido = False
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Return Inserido
        End Function

        ''' <summary>
        ''' Marks a courier's return for an order, stamped with the current time. It always uses
        ''' Config.ConexaoDados instead of a connection passed in by the caller.
        ''' </summary>
        Public Function EntradaEntregador(ByVal Pedido As String) As Boolean
            Dim TemInserido As Boolean = False
            Try
                Dim spIns As String = "Execute Entrada_Entregador "
                spIns += Formata_Numerico_Dados(Pedido)
                spIns += "," + Formata_DataHora_Dados_ST(Now)

                If InserirAtualizaRegistro(Config.ConexaoDados, spIns) Then
                    TemInserido = True
                Else
                    TemInserido = False
                    Exit Try
                End If
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
            Return TemInserido
        End Function

        ''' <summary>
        ''' Runs Cancela_Saida_Entregador for a single order number. Failures give False, and
        ''' exceptions are also reported through MontaMsgErro and MontaInsertErro.
        ''' </summary>
        Public Function CancelaSaidaEntregador(ByVal Conn As String, ByVal Pedido As String) As Boolean
            Dim Inserido As Boolean = False

            Try
                Dim StrBanco As String = "Execute Cancela_Saida_Entregador "
                StrBanco += Formata_Numerico_Dados(Pedido)

                If InserirAtualizaRegistro(Conn, StrBanco) Then
                    Inserido = True
                Else
                    Inserido = False
                    Exit Try
                End If


            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
            Return Inserido
        End Function

        ''' <summary>
        ''' Walks the item rows in order and numbers them in "Contador Inteiros". Each whole item
        ''' gets its own number. Consecutive fraction rows ("1/3" true) share one number and one
        ''' IdFracao until their quantities add up to one item. The table is changed in place and
        ''' needs the columns "Contador Inteiros", "1/3", "Contador", "IdFracao", "Preço",
        ''' "Quantidade", "Preço Atual" and "AcrescimoFracionado".
        ''' </summary>
        Private Sub SetFracionadoMaiorValor(ByRef dt As DataTable)
            Dim AcrescimoFracionado As Decimal = 0
            Dim contador As Integer
            Dim valorDecimal As Decimal = 0
            Dim contadorInteiros As Integer = 1
            Dim PrimeiraExecucao As Boolean = True
            Dim acrescimoSomado As Decimal = 0
            Dim frac As Decimal = 0

            contador = 0
            contadorInteiros = 1


            For i As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(i)("Contador Inteiros") = contadorInteiros
                ' A row is treated as whole, and gets its own number, when the configuration is
                ' off, "1/3" is DBNull or "1/3" is False.
                If Not Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior OrElse IsDBNull(dt.Rows(i)("1/3")) OrElse Not CBool(dt.Rows(i)("1/3")) Then
                    contadorInteiros += 1
                    Continue For
                End If

                ' The group's IdFracao comes from the "Contador" of its first fraction row. It is
                ' read again only after a group closes.
                If PrimeiraExecucao Then
                    contador = dt.Rows(i)("Contador")
                    PrimeiraExecucao = False
                End If

                dt.Rows(i)("Contador Inteiros") = contadorInteiros
                dt.Rows(i)("IdFracao") = contador
                valorDecimal = CDec(dt.Rows(i)("Preço"))
                AcrescimoFracionado = 0
                Dim QTD As Decimal = 0
                QTD = dt.Rows(i)("Quantidade")
                Dim prVenda As Decimal = 0
                prVenda = dt.Rows(i)("Preço Atual")
                Dim precoTotalInteiro As Decimal = 0
                Dim prVendaTotal As Decimal = 0

                ' When the row's "Preço" exceeds its "Preço Atual", the difference times the
                ' quantity becomes the surcharge. For example, 40 and 30 with quantity 0,5 give 20
                ' − 15 = 5.
                precoTotalInteiro = valorDecimal * QTD
                prVendaTotal = prVenda * QTD
                If (precoTotalInteiro > prVendaTotal) Then
                    AcrescimoFracionado = Me.C_decCampo(FormataPreco((precoTotalInteiro - prVendaTotal).ToString))
                End If

                dt.Rows(i)("AcrescimoFracionado") = AcrescimoFracionado

                ' The running total adds surcharge plus current price times quantity, which comes
                ' to the higher of the two prices times the quantity. In the example that is 5 +
                ' 15 = 20.
                acrescimoSomado = acrescimoSomado + (AcrescimoFracionado + C_decCampo(FormataPreco(prVenda * QTD)))
                frac += QTD
                ' A group closes once the summed quantities come to 1 at two decimals, so
                ' rounded parts such as three thirds of 0,333 (0,999) still close it. Until then,
                ' every following fraction row keeps adding to the same group and the same
                ' IdFracao.
                If Math.Round(frac, 2) >= 1 Then
                    ' If the group's total is still below the closing row's "Preço", that row
                    ' absorbs the gap. For three rows of 0,333 at 30, each adds 9,99, the total is
                    ' 29,97, and the last row gets an extra 0,03.
                    If (acrescimoSomado < valorDecimal) Then
                        dt.Rows(i)("AcrescimoFracionado") += (valorDecimal - acrescimoSomado)

                    End If
                    ' Resetting these values starts a new group with a new IdFracao and the next
                    ' integer number. A group that never reaches 1 before the last row gets no
                    ' top-up.
                    acrescimoSomado = 0
                    frac = 0
                    PrimeiraExecucao = True
                    contadorInteiros += 1
                End If

            Next

        End Sub


    End Class
End Namespace
