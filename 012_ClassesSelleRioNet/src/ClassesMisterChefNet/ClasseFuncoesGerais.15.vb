' Table and card operations for a point of sale. They allocate an attendant's tablita number to a
' table, validate a card number, check a table's consumption against a credit limit or a
' current-account balance, group and ungroup tables, and record and print a closed account. The
' lookup helpers leave their results in the shared Retorno1..Retorno4 fields, so each method reads
' them right after the call that filled them, and the next call replaces them. The Boolean
' functions start from False and return False on a failed check, usually after a message box. On
' an exception they report the message and also return False. Database work is SQL text built by
' joining values passed through the Formata_* and crt* formatters, mostly stored procedure calls.
Imports ClassesMisterChefNet.BancoDados
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports EmissorEletronico
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports System.Net.Mail
Imports System.Web.Script.Serialization
Imports RalreTix.Models

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Inside NumeroContaInsert, its optional parameters of the same names hide OperadorDesconto
    ''' and ValidadorDesconto, so that method uses the arguments and not these fields. The caller
    ''' must set NumeroInteiro and NumeroSequencia before Agrupar_Mesa_Cartao, which sends them to
    ''' the grouping procedure. ConsultaLimiteDisponivel and ConsultaSaldoDisponivel put their
    ''' outcome in MENSAGEM_ERRO when Alerta is off.
    ''' </summary>
    Public OperadorDesconto, ValidadorDesconto, NumeroInteiro, NumeroSequencia, MENSAGEM_ERRO As String

    ''' <summary>
    ''' Decides whether a table can go ahead with a tablita. It returns True at once when the table
    ''' already has one. Otherwise it takes the attendant's next number from his range, saves it as
    ''' his current tablita and asks the user to confirm. After an allocation that returns True,
    ''' Retorno1 holds the new number. AdicionaTablita asks for an extra tablita on a table that
    ''' already has one.
    ''' </summary>
    Public Function ProcuraTablitaAtendente(ByVal strConn As String, ByVal Mesa As String, ByVal Atendente As String, ByVal Loja As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal AdicionaTablita As Boolean = False) As Boolean
        ProcuraTablitaAtendente = False
        Try

            ' Reads into Retorno1 the tablita of the table's most recent movement, the row with
            ' the highest [Contador Inteiros].
            If Not (ProcuraCampoBD1("Tablita", strConn, "SELECT Tablita FROM Movimentação WHERE Mesa = " & Formata_Numerico_Dados(Mesa) & " ORDER BY [Contador Inteiros] DESC", TemWEB, True)) Then
                ProcuraTablitaAtendente = False
                Exit Function
            End If

            ' Without AdicionaTablita, a nonzero tablita means the table is already covered, and a
            ' zero one falls through to allocation. With AdicionaTablita, the table must already
            ' have a tablita and the user must agree to add another.
            If AdicionaTablita = False Then
                If CDbl2(Retorno1) > 0 Then
                    ProcuraTablitaAtendente = True
                    Exit Function
                End If
            Else
                If CDbl2(Retorno1) = 0 Then
                    MontaMsgBox("Esta mesa ainda nao foi aberta para adicionar outra tablita !", CStr(2), Configuracoes.Config.paf_nome)
                    Exit Function
                Else
                    If MontaMsgBox("Colocar mais uma tablita nesta mesa ?", CStr(4), Configuracoes.Config.paf_nome) = vbNo Then
                        ProcuraTablitaAtendente = False
                        Exit Function
                    End If
                End If
            End If

            ' Loads the attendant's settings for this store into Retorno1..Retorno4: enabled flag,
            ' range start, range end and current number.
            If Not ProcuraCampoBD5("Tablita", "Tablita Início", "Tablita Fim", "Tablita Atual", "", strConn, "Execute Controle_Tablita_Seleciona_Funcionario " & Formata_Numerico_Dados(Atendente) & "," & Formata_Numerico_Dados(Loja), TemWEB) Then
                ProcuraTablitaAtendente = False
                Exit Function
            End If

            If Not CBoolMister(Retorno1) Then
                MontaMsgBox("Funcionario nao habilitado para usar tablita !", CStr(2), Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Start and end both zero means no range was assigned to the attendant.
            If CDbl2(Retorno2) = 0 And CDbl2(Retorno3) = 0 Then
                MontaMsgBox("Este atendente nao possui tablitas !", CStr(2), Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The next number is the current number plus one, and it may equal the range end but
            ' not pass it. With an end of 150, a current 149 gives 150, while a current 150 is
            ' refused as exhausted.
            If (CDbl2(Retorno4) + 1) > CDbl2(Retorno3) Then
                MontaMsgBox("Tablitas do atendente esgotadas, solicite novas ao gerente !", CStr(2), Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' The number is written to the employee record before the user confirms it. Retorno1
            ' is then overwritten with it, so both the prompt and the caller see the new value.
            If Not AtualizaTablitaAtendente(strConn, Atendente, CStr(CDbl2(Retorno4) + 1), Loja, TemWEB) Then
                ProcuraTablitaAtendente = False
                Exit Function
            Else
                Retorno1 = CStr(CDbl2(Retorno4) + 1)
            End If

            If MontaMsgBox("Tablita atual: " & Retorno1 & vbCr & "Confere ?", CStr(5), Configuracoes.Config.paf_nome) = vbYes Then
                ProcuraTablitaAtendente = True
            Else
                ' On refusal the previous current number, Retorno4, is written back so the number
                ' is not used up. The result is False whether or not that write succeeds.
                If AtualizaTablitaAtendente(strConn, Atendente, Retorno4, Loja, TemWEB) Then
                    ProcuraTablitaAtendente = False
                    Exit Function
                End If
                ProcuraTablitaAtendente = False
            End If
        Catch ex As Exception
            ' Any exception is shown and logged, and the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function


    Public Function AtualizaTablitaAtendente(ByVal strConn As String, ByVal Atendente As String, ByVal Tablita As String, ByVal Loja As String, ByVal TemWEB As Boolean) As Boolean
        AtualizaTablitaAtendente = False
        Try

            ' The result mirrors InserirAtualizaRegistro. The row is matched on both employee code
            ' and store, so the same code in another store is left unchanged.
            If InserirAtualizaRegistro(strConn, "UPDATE Funcionários SET [Tablita Atual] = " & Formata_Numerico_Dados(Tablita) & " WHERE [Código Funcionário] = " & Formata_Numerico_Dados(Atendente) & " AND Loja = " & Formata_Numerico_Dados(Loja), TemWEB) Then
                AtualizaTablitaAtendente = True
            Else
                AtualizaTablitaAtendente = False
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    Public Function LocalizaAtendenteMesa(ByVal Mesa As String) As Boolean
        LocalizaAtendenteMesa = False
        Try
            ' Asks for the table's last attendant in the configured store. Unlike the tablita
            ' methods, it always uses the main data connection and non-web mode.
            Dim SQLCliente As String = "Execute Vendas_Seleciona_Ultimo_Atendente " & Formata_Numerico_Dados(Mesa) & "," & Formata_Numerico_Dados(ConfigLoja)
            ' True only when the lookup of Garçom and Nome Funcionário succeeds.
            If (ProcuraCampos("Garçom", "Nome Funcionário", "", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, SQLCliente, False)) Then LocalizaAtendenteMesa = True Else Return False
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Runs the card checks in order and stops at the first failure, showing its message. The
    ''' result is True only when every check that is enabled passes.
    ''' </summary>
    Public Function Verifica_Cartao_Valido(ByVal NumeroCartao As String) As Boolean
        Verifica_Cartao_Valido = False

        Try
            If CDbl2(NumeroCartao) = 0 Then
                MontaMsgBox("Cartão zero não é permitido!", CStr(2), Configuracoes.Config.paf_nome)
                Verifica_Cartao_Valido = False
                Exit Function
            End If

            ' The range check applies only when a final number is configured, and both bounds are
            ' inclusive. With a range of 1 to 500, card 500 passes and card 501 fails.
            If CDbl2(Configuracoes.Config.Config_Cartao_Numeracao_Final) > 0 Then
                If CDbl2(NumeroCartao) < CDbl2(Configuracoes.Config.Config_Cartao_Numeracao_Inicial) Or CDbl2(NumeroCartao) > CDbl2(Configuracoes.Config.Config_Cartao_Numeracao_Final) Then
                    MontaMsgBox("Cartão fora da numeração permitida!", CStr(2), Configuracoes.Config.paf_nome)
                    Verifica_Cartao_Valido = False
                    Exit Function
                End If
            End If

            If ValidaNumeroBloqueado(Configuracoes.Config.ConexaoDados, NumeroCartao) Then
                MontaMsgBox("Cartão bloqueado!", CStr(2), Configuracoes.Config.paf_nome)
                Verifica_Cartao_Valido = False
                Exit Function
            End If

            ' Cards that were already paid are refused only when the store blocks cards after a
            ' sale.
            If Configuracoes.Config.Config_Cartao_Bloquear_Apos_Venda Then
                If ValidaNumeroPago(Configuracoes.Config.ConexaoDados, NumeroCartao) Then
                    MontaMsgBox("Cartão já utilizado !", CStr(2), Configuracoes.Config.paf_nome)
                    Verifica_Cartao_Valido = False
                    Exit Function
                End If
            End If

            ' Either of these settings requires the card to have been generated beforehand.
            If Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes Or Configuracoes.Config.Config_Cartao_Cadastro_Portaria Then
                If Not ConsultaMesaGerada(Configuracoes.Config.ConexaoDados, NumeroCartao) Then
                    MontaMsgBox("Cartão " & NumeroCartao & " não foi gerado!", CStr(2), Configuracoes.Config.paf_nome)
                    Verifica_Cartao_Valido = False
                    Exit Function
                End If

                ' ConsultaMesaGerada leaves the card's release flag in Retorno1. That flag is
                ' enforced only when micro-terminal validation is on.
                Dim cartao_valido As Boolean = CBoolMister(Retorno1)

                If Configuracoes.Config.Config_Cartao_Validar_Cartao_Micro_Terminal Then

                    If Not cartao_valido Then
                        MontaMsgBox("Cartão não liberado para o uso!", CStr(2), Configuracoes.Config.paf_nome)
                        Verifica_Cartao_Valido = False
                        Exit Function
                    End If

                End If

            End If

            Verifica_Cartao_Valido = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Checks that the table's subtotal plus the new amount stays within ValorLimite. A limit of
    ''' zero means no limit and returns True without reading the subtotal. Reaching the limit
    ''' exactly passes: limit 100, consumed 80 and entry 20 give 100, which is allowed. An entry of
    ''' 30 gives 110, which is refused with 20 shown as available.
    ''' </summary>
    Public Function ConsultaLimiteDisponivel(ByVal Mesa As String, ByVal ValorLancamento As String, ByVal ValorLimite As String, ByVal Alerta As Boolean, ByVal CobraMaiorPreco As Boolean) As Boolean
        ConsultaLimiteDisponivel = False

        Try
            Dim _cons As String
            If CDbl2(ValorLimite) = 0 Then
                ConsultaLimiteDisponivel = True
                Exit Function
            End If

            ' SubtotalNumeroRetorno leaves the table's subtotal in Retorno1, and it is copied
            ' straight away.
            If SubtotalNumeroRetorno(Mesa, CobraMaiorPreco) Then
                _cons = Retorno1
            Else
                Return False
            End If

            ' valor lancamento é o valor que será lançado sobre o limite de crédito da Conta Corrente
            If CDbl2(_cons) + CDbl2(ValorLancamento) > CDbl2(ValorLimite) Then

                ' With Alerta the user sees the remaining room; without it only MENSAGEM_ERRO is
                ' set, for a caller that reports on its own. Either way the result is False.
                If Alerta Then
                    MontaMsgBox(FrmVenda & " sem limite..." & vbCr & "Disponível até R$ " & FormataPreco(CDbl2(ValorLimite) - CDbl2(_cons)), CStr(2), Configuracoes.Config.paf_nome)
                Else
                    MENSAGEM_ERRO = "Excede limite !"
                End If
                Exit Function
            End If

            ConsultaLimiteDisponivel = True
        Catch ex As Exception
            KeyBloqueado(False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Compares what the table would owe with the client's current-account balance. With Consulta
    ''' it only reports the available amount and returns True. Otherwise it returns False when
    ''' subtotal plus service charge plus the new entry exceeds the balance.
    ''' </summary>
    Public Function ConsultaSaldoDisponivel(ByVal Mesa As String, ByVal ValorLancamento As String, ByVal Cliente As String, ByVal Loja As String, ByVal Alerta As Boolean, ByVal CobraDezPorcentoProduto As Boolean, ByVal Consulta As Boolean, ByVal CobraMaiorPreco As Boolean, ByVal ValorDezPorcento As String, ByVal ConfigDezPorcento As Boolean) As Boolean
        ConsultaSaldoDisponivel = False

        Try
            Dim _cons As String
            Dim _txservico As String

            ' The subtotal is copied before CalculaTX_SERVICO runs, because that call recomputes
            ' the subtotal into Retorno1 and then replaces it with the charge.
            If SubtotalNumeroRetorno(Mesa, CobraMaiorPreco) Then
                _cons = Retorno1
            Else
                Return False
            End If

            If ConfigDezPorcento Then 'So calcula se o estabelecimento usar.
                'Seleciona a taxa de serviço

                If CalculaTX_SERVICO(Mesa, CobraMaiorPreco, ValorDezPorcento) Then
                    _txservico = Retorno1
                Else
                    Return False
                End If

                ' ValorDezPorcento is a fraction, so an entry of 50 with 0.1 becomes 55 before the
                ' balance check.
                If CobraDezPorcentoProduto Then
                    ValorLancamento = CDbl2(ValorLancamento) + CDbl2(CDbl2(ValorDezPorcento) * CDbl2(ValorLancamento))
                End If
            End If

            'Seleciona saldo de conta corrente
            Dim _saldo As String
            Dim Combo As Boolean = False 'Parte do Combo

            ' A failed balance lookup counts as a zero balance, so any positive total then exceeds
            ' it.
            If Not ContaCorrenteProcuraSaldo(Configuracoes.Config.ConexaoDados, Cliente, Loja, Combo) Then
                _saldo = 0
            Else
                _saldo = Retorno1
            End If

            ' In consult mode, balance 200, subtotal 120, charge 12 and DescontoCombo 0 give 68
            ' available. In silent mode that figure goes into MENSAGEM_ERRO as the message text.
            If Consulta Then
                Dim _Retorno5 As String = CDbl2(_saldo) - CDbl2(_cons) - CDbl2(_txservico) + DescontoCombo 'Somo o desconto do combo porque o valor do combo inteiro discontou a conta inteira , mas o desconto do combo esta aplicado a uma unica mesa, assim , temos que credita-lo para cada mesa que foi aplicada combo.
                If Alerta Then
                    MontaMsgBox("Saldo disponível de R$ " & FormataPreco(_Retorno5), CStr(2), Configuracoes.Config.paf_nome)
                Else
                    MENSAGEM_ERRO = _Retorno5
                End If
            Else
                'Verifica se o que está sendo lançado casa com o saldo disponível
                If CDbl2(CDbl2(_cons) + CDbl2(_txservico) + CDbl2(ValorLancamento)) > CDbl2(_saldo) Then

                    ' This branch is reached when the total passes the balance. For example,
                    ' balance 200, subtotal 150, charge 15 and entry 40 give 205, which is refused
                    ' with 35 shown as available.
                    If Alerta Then
                        MontaMsgBox("Saldo insuficiente..." & vbCr & "Disponível até R$ " & FormataPreco(CDbl2(_saldo) - CDbl2(_cons) - CDbl2(_txservico)), CStr(2), Configuracoes.Config.paf_nome)
                    Else
                        MENSAGEM_ERRO = "Excede Saldo  !"
                    End If
                    Exit Function
                End If
            End If

            ConsultaSaldoDisponivel = True
        Catch ex As Exception
            KeyBloqueado(False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Groups MesaAgrupada under MesaPrincipal through Agrupamento_Inserir. It records the user
    ''' name and the NumeroInteiro and NumeroSequencia fields, which the caller sets beforehand. The
    ''' main table must be open; otherwise the result is False and nothing is written.
    ''' </summary>
    Public Function Agrupar_Mesa_Cartao(ByVal Conn As String, ByVal MesaPrincipal As String, ByVal MesaAgrupada As String) As Boolean
        Agrupar_Mesa_Cartao = False
        Try
            If Not ValidaNumeroAberto(Conn, MesaPrincipal) Then
                Return False
            End If
            Dim trans As String
            trans = "Execute Agrupamento_Inserir "
            trans = trans & Formata_Numerico_Dados(MesaPrincipal)
            trans = trans & "," & Formata_Numerico_Dados(MesaAgrupada)
            trans = trans & "," & Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            trans = trans & "," & Formata_Numerico_Dados(NumeroInteiro)
            trans = trans & "," & Formata_Numerico_Dados(NumeroSequencia)
            If InserirAtualizaRegistro(Conn, trans, False) = False Then
                Agrupar_Mesa_Cartao = False
                Exit Function
            End If
            Agrupar_Mesa_Cartao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reverses a grouping through Agrupamento_Desagrupar with the same pair of tables and the user
    ''' name. Unlike grouping, it does not check that the main table is open.
    ''' </summary>
    Public Function Desagrupar_Mesa_Cartao(ByVal strconn As String, ByVal MesaPrincipal As String, ByVal MesaAgrupada As String) As Boolean
        Desagrupar_Mesa_Cartao = False
        Try
            Dim trans As String = ""
            trans = trans & "Execute Agrupamento_Desagrupar "
            trans = trans & Formata_Numerico_Dados(MesaPrincipal)
            trans = trans & "," & Formata_Numerico_Dados(MesaAgrupada)
            trans = trans & "," & Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            If InserirAtualizaRegistro(strconn, trans, False) = False Then
                Desagrupar_Mesa_Cartao = False
                Exit Function
            End If
            Desagrupar_Mesa_Cartao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the provisional user code and name held in the shared configuration.
    ''' </summary>
    Public Sub LimpaUsuariosProvisorios()
        Try
            Configuracoes.Config.ConfigUsuarioCodigoProvisorio = ""
            Configuracoes.Config.ConfigUsuarioNomeProvisorio = ""
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns PrecoProduto exactly as passed; the product code and quantity do not change the
    ''' result.
    ''' </summary>
    Public Function Calcula_Preco_Produto(ByVal CodigoProduto As String, ByVal PrecoProduto As String, ByVal QtdeVenda As String) As String
        Calcula_Preco_Produto = ""
        Try
            Calcula_Preco_Produto = PrecoProduto
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes a table's account in up to three steps. It may first move the account to the closing
    ''' operator. Unless ContaClose is set, it then draws a coupon number and the table's sequence,
    ''' records the closed account with its discounts and updates the coupon status. Finally, when
    ''' Imprime is set, it prints the account. It returns True once every enabled step succeeds.
    ''' ECF_OK is passed by reference to the printing call, so the caller sees its outcome.
    ''' </summary>
    Public Function NumeroContaInsert(ByVal StringConexao As String, ByVal mEsa As String, ByVal itemPeople As String, _
                                       ByVal Desconto As String, ByVal SemServico As Boolean, ByVal OperadorFechamento As String, _
                                       ByVal emConsumo As String, ByVal FormasPgto As String, ByVal Imprime As Boolean, _
                                       Optional ByVal ContaClose As Boolean = False, Optional ByVal Rotina As String = "", Optional ByVal arqINI As String = "", _
                                       Optional ByVal OperadorDesconto As String = "", Optional ByVal ExpliqueDesconto As String = "", Optional ByVal Operador As String = "", _
                                       Optional ByVal Codigo As String = "", Optional ByVal Situacao As String = "", Optional ByVal TaxaEntrega As String = "", _
                                       Optional ByVal Terminal As String = "", Optional ByVal EntregarMesa As String = "", Optional ByVal Estado As String = "", _
                                       Optional ByRef ECF_OK As Boolean = False, Optional ByVal CupomSenhaExpandido As Boolean = False, _
                                       Optional ByVal nCentral As String = "", _
                                       Optional ByVal Cliente As String = "", Optional ByVal Endereco As String = "", Optional ByVal Bairro As String = "", _
                                       Optional ByVal Telefone As String = "", Optional ByVal CampoLivre As String = "", Optional ByVal EntregaRetiradaBalcao As Boolean = False, _
                                       Optional ByVal newEntrega As Boolean = False, Optional ByVal ComBNF As Boolean = False, Optional ByVal ValidadorDesconto As String = "",
                                       Optional ByVal numeroEndereco As String = "",
                                       Optional ByVal complementoEndereco As String = "",
                                       Optional ByVal SrvSemConsumacao As Decimal = 0,
                                       Optional ByVal DataHoraAgendamento As String = "",
                                       Optional ByVal InformacaoEP As String = "",
                                       Optional ByVal srvComConsumacao As Decimal = 0,
                                       Optional ByVal descontoCombo As Decimal = 0,
                                       Optional ByVal objConta As Conta = Nothing,
                                       Optional ByVal descontoFidelidade As Decimal = 0) As Boolean
        NumeroContaInsert = False

        Try
            ' The operator change happens only when it is configured and OperadorFechamento is
            ' numeric. If it fails, the close stops before any coupon is drawn.
            If Configuracoes.Config.Config_Conta_Fechar_Para_Operador Then
                If IsNumeric(OperadorFechamento) Then
                    Dim InsereControle As String
                    InsereControle = "Execute Fechamento_Conta_Mudar_Operador "
                    InsereControle &= Util.Conversoes.Converters.crtTexto(mEsa)
                    InsereControle &= "," & Util.Conversoes.Converters.crtTexto(OperadorFechamento)

                    If Not DBUtil.QueryExecuteBD(StringConexao, InsereControle, False, True, False) Then
                        NumeroContaInsert = False
                        Exit Function
                    End If
                End If
            End If

            Dim NumeroCupom As String
            Dim Sequencia As String
            Dim InsereControle_ As String

            If Not ContaClose Then 'Não é um pedido

                ' Numero_Cupom_Gera_Sequencial returns the next coupon number in Retorno1.
                If Not ProcuraCampos1("Nº Cupom Atual", StringConexao, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                    MsgBox("Ocorreu um erro ao gerar nº de cupom !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                ' An offline terminal marks its coupon with a leading minus, so 123 becomes -123.
                ' CupomPgto and CupomPeople keep the coupon for later steps, including the
                ' scheduled-delivery mark below.
                If TerminalOffLine Then
                    NumeroCupom = "-" & Retorno1
                    Configuracoes.Config.CupomPgto = "-" & Retorno1
                    Configuracoes.Config.CupomPeople = itemPeople
                Else
                    NumeroCupom = Retorno1
                    Configuracoes.Config.CupomPgto = Retorno1
                    Configuracoes.Config.CupomPeople = itemPeople
                End If

                If ProcuraCampoBD1("Sequencia", StringConexao, "Execute Seleciona_Sequencia_Mesa " & crtNumero(mEsa), False, True) Then
                    Sequencia = Retorno1
                Else
                    MsgBox("Ocorreu um erro ao selecioar nº de sequência !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                'Subtrai o desconto de combo
                Desconto -= (descontoCombo + descontoFidelidade)

                ' Desconto has just been reduced by the combo and loyalty discounts, which are
                ' also passed as separate arguments. A total discount of 15 with combo 5 and
                ' loyalty 3 sends 7, 5 and 3. The arguments are positional, so their order must
                ' match the procedure's parameter list.
                InsereControle_ = "Execute Fechamento_Conta_Mesa_Cartao "
                InsereControle_ &= Util.Conversoes.Converters.crtNumero(NumeroCupom)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(mEsa)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(Operador)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(Configuracoes.Config.ConfigPeriodo)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(itemPeople)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtNumero(Desconto)
                InsereControle_ &= "," & crtBooleano(SemServico)
                InsereControle_ &= "," & crtBooleano(Imprime)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtNumeroNullo(Sequencia)
                ' The discount's author and explanation are sent only when some discount remains;
                ' otherwise Nullo takes their place. Codigo is sent in both cases.
                If CDbl2(Desconto) <> 0 Then
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(OperadorDesconto)
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(ExpliqueDesconto)
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtNumeroNullo(Codigo)
                Else
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(Nullo)
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(Nullo)
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtNumeroNullo(Codigo)
                End If
                InsereControle_ &= "," & Util.Conversoes.Converters.crtNumeroNullo(ConfigLoja)
                InsereControle_ &= "," & Util.Conversoes.Converters.crtNumeroNullo(nCentral)
                ' ValidadorDesconto is likewise sent only with a nonzero remaining discount.
                If CDbl2(Desconto) <> 0 Then
                    InsereControle_ &= "," & crtTextoTP(ValidadorDesconto, 3, False)
                Else
                    InsereControle_ &= "," & Util.Conversoes.Converters.crtTexto(Nullo)
                End If
                InsereControle_ &= "," & crtNumero(descontoCombo)
                InsereControle_ &= "," & crtNumeroNullo(TaxaEntrega)
                InsereControle_ &= "," & crtNumero(descontoFidelidade)

                If Not DBUtil.QueryExecuteBD(StringConexao, InsereControle_, False, True, False) Then
                    MsgBox("Erro ao inserir o registro de conta fechada !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If
                ' The status change runs only after the closed-account record is written. If it
                ' fails, the result is False even though the record is already stored.
                If Not NumeroStatusUpdate(StringConexao, mEsa, Situacao, False) Then
                    MsgBox("Erro ao mudar situação do cupom !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

            End If

            ' With an ECF in restaurant mode, the account prints only when product conference
            ' printing is enabled; otherwise control jumps straight to success. Without restaurant
            ' mode, or without an ECF, the account always prints.
            If Imprime Then
                If UsandoECF Then
                    If Configuracoes.Config.Config_Perifericos_ECF_Restaurante Then
                        If Configuracoes.Config.Config_Perifericos_Imprimir_Conferencia_Produtos Then
                            GoTo AquiImprime
                        Else
                            GoTo AquiNaoImprime
                        End If
                    Else
                        If Configuracoes.Config.Config_Perifericos_Imprimir_Conferencia_Produtos Then
                            GoTo AquiImprime
                        Else
                            GoTo AquiImprime
                        End If
                    End If
                End If
AquiImprime:
                Dim Local As String
                ' Entrega sales print at the ENTREGAS location, and all others at CAIXA.
                Select Case FrmVenda
                    Case "Entrega"
                        Local = "ENTREGAS"
                    Case Else
                        Local = "CAIXA"
                End Select

                ' A scheduled delivery is marked only when both the date and the EP information
                ' are non-blank. The mark uses the coupon in Config.CupomPgto; when ContaClose
                ' skipped coupon generation, that value is whatever an earlier call left there.
                If Trim(DataHoraAgendamento) <> "" And Trim(InformacaoEP) <> "" Then
                    Call MarcaEntregaProgramada(InformacaoEP, DataHoraAgendamento, Configuracoes.Config.CupomPgto, mEsa)
                End If

                ' A print failure returns False even though the account was already recorded.
                If Not ContaNumeroImprime(StringConexao, mEsa, FrmVenda, Local, arqINI, Rotina, emConsumo, FormasPgto, Operador,
                                          TaxaEntrega, Terminal, EntregarMesa, Estado, ECF_OK, CupomSenhaExpandido, Cliente,
                                          Endereco, Bairro, Telefone, CampoLivre, EntregaRetiradaBalcao, newEntrega, ComBNF,
                                          False, numeroEndereco, complementoEndereco, SrvSemConsumacao, srvComConsumacao, descontoCombo, objConta, True, SemServico, False, Nothing) Then
                    Return False
                End If
            End If
AquiNaoImprime:
            NumeroContaInsert = True
        Catch ex As Exception
            ' Exceptions are logged through cErro, and the result stays False.
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function


    ''' <summary>
    ''' The service charge of the table in Retorno1: its subtotal (as SubtotalNumeroRetorno
    ''' counts it) times ValorDezPorcento, a fraction (0.1 for ten percent).
    ''' </summary>
    Public Function CalculaTX_SERVICO(ByVal Mesa As String, ByVal CobraMaiorPreco As Boolean, ByVal ValorDezPorcento As String) As Boolean
        CalculaTX_SERVICO = False
        Try
            ' The subtotal is recomputed here rather than taken from the caller, and it arrives in
            ' Retorno1.
            If Not SubtotalNumeroRetorno(Mesa, CobraMaiorPreco) Then Exit Function
            ' The charge replaces the subtotal in Retorno1, after passing through FormataPreco and
            ' being converted back to a number. A subtotal of 120 with 0.1 gives 12.
            Retorno1 = CDbl2(FormataPreco(CDbl2(Retorno1) * CDbl2(ValorDezPorcento)))
            CalculaTX_SERVICO = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
End Namespace
