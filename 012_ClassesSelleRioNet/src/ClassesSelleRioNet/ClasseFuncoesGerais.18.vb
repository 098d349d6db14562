#Region "Imports..."

Imports ClassesSelleRioNet.BancoDados.Util.DBUtil
Imports System.Web
Imports System.Management
Imports System.ServiceProcess
Imports System.Data.Common
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.Configuracoes.Config
Imports SelleRioNet.Helpers
Imports SegurancaSelleRio
Imports System.Deployment.Application
Imports ClassesSelleRioNet.DTO
Imports ElroTor
Imports System.IO.Compression
Imports Util.Conversoes.Converters
#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Variáveis"

#End Region


#Region "Método de Fechamento de Caixa Funções"

    '/////////////////////////////////////////////////////////////////////////////////////////////
    '   Calculadora
    '/////////////////////////////////////////////////////////////////////////////////////////////

    ''' <summary>
    ''' Imprime a calculadora de troco
    ''' </summary>
    ''' <param name="TextoCalculadora">Texto do formulário de cálculo</param>
    ''' <returns>Boolean, True se conseguiu imprimir ou false se não consiguiu</returns>
    Public Function ImprimeCalculadora(ByVal TextoCalculadora As String, ByVal PontoProducao As String, ByVal ArquivoINI As String) As Boolean

        ' Starts with the printer header. An empty header means the INI could not be read, and
        ' nothing is printed.
        Dim TextoImpresso As String

        'arquivo spool
        Dim NomeArquivoSpool As String
        Dim NomeArquivoSpoolNumeros As String
        Dim ImpressoraServidor As String
        ' The spool name is the PC name joined directly to the control number. For example,
        ' "CAIXA1" and "0005" give C:\Ms\Spool\CAIXA10005.txt, or \\server\Spool\CAIXA10005.txt
        ' when Maquina names another machine.
        Dim NomePC As String

        ' Any exit before the end, and any exception, leaves the result False.
        Try

            'Monta o cabeçalho para as impressoras
            TextoImpresso = MontaCabecalhoArquivoImpressao(ArquivoINI, PontoProducao, TerminalNumero)

            'Carrega fonte a ser usada
            CarregaFonteImpressao(ConexaoDadosLocal, PontoProducao, ArquivoINI, TerminalNumero)

            'Verifica se deu problema na montagem do cabeçalho
            If TextoImpresso = "" Then

                'aviso ao usuario
                MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PontoProducao, 3, "Erro de impressora")

                'sai da função
                Exit Function

            End If

            'monta o cupom
            TextoImpresso += Expandido & "====================" & PulaLinhaImpressao
            ' Pads the title to 20 columns to line up with the 20-character rule lines above and
            ' below.
            TextoImpresso += Expandido & Util.Conversoes.Converters.Formata_Texto_Fixo("CALCULADORA", 20, 2) & PulaLinhaImpressao
            TextoImpresso += Expandido & "====================" & PulaLinhaImpressao
            TextoImpresso += Expandido & TextoCalculadora & PulaLinhaImpressao

            'Adiciona o avanço ao final do cupom
            TextoImpresso += "997" & LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI) & PulaLinhaImpressao

            'verifica se imprime acessória de corte
            Dim Val As String = LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)

            ' Only the exact value "1" adds the cut line. The INI default "0" leaves it out.
            If Val = "1" Then
                'pega o caracter de corte da impressora
                If Not ProcuraCampos1("Corte Parcial", ConexaoDadosLocal, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                    ' Returns False without writing any spool file.
                    MontaMsgBox("Erro ao carregar o caracter de corte.", 3, paf_nome)
                    Exit Function
                End If
                'coloca no texto a acessoria de corte
                Dim TextoCorte As String = Retorno1
                ' Retorno1 holds the cut character just loaded by ProcuraCampos1, so nothing may
                ' call another lookup between the two.
                TextoImpresso += "998" & TextoCorte & PulaLinhaImpressao

            End If

            'Adiciona o comando final de corte ao final do cupom
            TextoImpresso += "999"


            'Atribui o nome do pc para controle do nome do arquivo
            NomePC = ConsultaNomePC()

            'Verifica se tem que imprimir na rede ou no servidor
            ImpressoraServidor = LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", ConsultaNomePC, ArquivoINI)

            'Cria o arquivo para impressão
            NomeArquivoSpoolNumeros = ControleImpressaoRetornaNumero(NomePC)

            'atribui o nome do arquivo a ser gerado, dependendo da impressoras
            If Trim(UCase(ImpressoraServidor)) = ConsultaNomePC() Then

                'Atribui o nome padrão para arquivos de spool de impressão
                NomeArquivoSpool = "C:\Ms\Spool\" & NomePC & NomeArquivoSpoolNumeros & ".txt"
            Else

                'Atribui o nome padrão para arquivos de spool de impressão
                NomeArquivoSpool = "\\" & ImpressoraServidor & "\Spool\" & NomePC & NomeArquivoSpoolNumeros & ".txt"
            End If

            'Depois de montado o cupom é realizada a impressão
            If ValidaImpressao(True) Then


                'Acha uma maneira de gravar e imprimir
                If Not Util.FileIO.Grava_Arquivo_Texto(NomeArquivoSpool, TextoImpresso) Then
                    ' Returns False. The message names the machine whose spool folder was
                    ' targeted.
                    MsgBox("Erro ao tentar imprimir no computador: " & ImpressoraServidor & vbCr & MENSAGEM_ERRO, vbCritical, paf_nome)
                    Exit Function
                End If

            End If

            'Linha de retorno
            ImprimeCalculadora = True

        Catch Ex As Exception

            ' The error is shown and also recorded. The result stays False.
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)

        End Try

    End Function

    'verifica se o produto lançado foi vendido fracionado ou não
    Public Function VerificaVendaFracionada(ByVal Qtde As String) As Boolean
        VerificaVendaFracionada = False

        Try

            ' Returns True only when Qtde has no fractional part. For example, "2" gives True and
            ' "1,5" under a comma-decimal culture gives False. Parsing follows the current
            ' culture.
            If CType(Qtde, Double) - CType(Int(Qtde), Double) = 0 Then

                VerificaVendaFracionada = True
                Exit Function

            Else

                VerificaVendaFracionada = False

            End If

        Catch Ex As Exception

            ' Non-numeric Qtde throws here. The keyboard call and logging run, and the result
            ' stays False.
            KeyBloqueado(False)
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)

        End Try

    End Function

#End Region


#Region "Verificações de Movimentação"

    ''' <summary>
    ''' Returns False if the count query fails, the user answers No, or an exception occurs. In
    ''' background mode any successful query returns True, even with open orders.
    ''' </summary>
    Public Function ValidaMovimentoAberto(ByVal Conn As String, Optional ByVal ModoBackGround As Boolean = False) As Boolean

        Dim aviso As String

        Try
            'verifica se existem pedidos de mesas, balcão ou entregas em aberto
            If Not CampoOptional(Conn, "Execute Fechamento_Caixa_Verifica_Movimento_Em_Aberto", False, True, "Mesas", "Balcao", "Entregas") Then
                ' A failed count query blocks closing instead of assuming no open orders.
                ValidaMovimentoAberto = False
                Exit Function
            End If

            'verifica se algum dos retornos deu mais que 0
            If CDbl2(Retorno1) = 0 And CDbl2(Retorno2) = 0 And CDbl2(Retorno3) = 0 Then

                'nao existem pedidos que impeçam o término do dia
                ValidaMovimentoAberto = True
                Exit Function

            End If

            'monta a lista de problemas
            If CDbl2(Retorno1) > 0 Then

                ' Example with Mesas 2, Balcao 1, Entregas 3 and Retorno4 0: aviso becomes "MESA,
                ' BALCAO e ENTREGA". With Entregas 0 it becomes "MESA e BALCAO".
                aviso = "MESA"

            End If

            If CDbl2(Retorno2) > 0 Then

                ' aviso starts as Nothing, and VB compares Nothing equal to "", so this test also
                ' catches the first item added. The first item is spelled BALCÃO, later ones
                ' BALCAO.
                If aviso = "" Then

                    'vai ficar somente balcão
                    aviso = "BALCÃO"

                ElseIf CDbl2(Retorno3) > 0 Then

                    'já tem ao menos um problema
                    aviso &= ", BALCAO"

                ElseIf CDbl2(Retorno4) > 0 Then

                    'já tem ao menos um problema
                    aviso &= ", BALCAO"

                Else

                    'já tem ao menos um problema
                    aviso &= " e BALCAO"

                End If

            End If

            If CDbl2(Retorno3) > 0 Then

                If aviso = "" Then

                    'vai ficar somente entrega
                    aviso = "ENTREGA"

                ElseIf CDbl2(Retorno4) > 0 Then

                    'já tem ao menos um problema
                    aviso &= ", ENTREGA"

                Else

                    'já tem ao menos um problema
                    aviso &= " e ENTREGA"

                End If

            End If


            'retorno4 é entrega em espera
            If CDbl2(Retorno4) > 0 Then

                If aviso = "" Then

                    'vai ficar somente entrega em espera
                    aviso = "ENTREGA EM ESPERA"

                Else

                    'já tem ao menos um problema
                    aviso &= " e ENTREGA EM ESPERA"

                End If

            End If


            'Necessário somente no feixamento manual
            If ModoBackGround = False Then
                If MsgBox("Existem pedidos de " & aviso & " em aberto, continuar mesmo assim ?", vbQuestion + vbYesNo, paf_nome) = vbYes Then

                    'retorno para continuar
                    ValidaMovimentoAberto = True
                    Exit Function

                Else

                    'retorno para parar
                    ValidaMovimentoAberto = False
                    Exit Function

                End If

            Else
                ' Background closing never prompts, so open orders do not stop it.
                ValidaMovimentoAberto = True
            End If

        Catch ex As Exception
            ' Any exception shows its message and returns False, which blocks closing.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when nothing is pending, when the user keeps the orders, or when the delete
    ''' succeeds. Returns False when the count or the delete fails, or on an exception.
    ''' </summary>
    Public Function ValidaDeliveryPendente(ByVal StringConexao As String) As Boolean

        Try
            'verifica se existem pedidos de entrega pendentes ainda sem cupom de entrega
            'positivo pergunta se devem ser eliminados
            If Not CampoOptional(StringConexao, "SELECT COUNT(DISTINCT([Código Cliente])) as [Pedido Pendente] FROM [Movimentação] WHERE [Impresso Pendente] = 1 AND [Nº Cupom Entrega] IS NULL", False, True, "Pedido Pendente") Then
                ValidaDeliveryPendente = False
                Exit Function
            End If

            'verifica se o retorno deu mais que 0
            If CDbl2(Retorno1) = 0 Then
                ValidaDeliveryPendente = True
                Exit Function
            End If

            ' Retorno1 counts distinct customers, not rows, so one customer with several pending
            ' items is shown as 1.
            If MsgBox("Existem pedidos (" & Retorno1 & ") de entrega em espera, deseja eliminá-los ?", vbQuestion + vbYesNo, paf_nome) = vbNo Then
                ValidaDeliveryPendente = True
                Exit Function
            End If

            ' Uses the same filter as the count, so every pending row of those customers is
            ' removed, not just one per customer.
            If QueryExecuteBD(StringConexao, "DELETE FROM [Movimentação] WHERE [Impresso Pendente] = 1 AND [Nº Cupom Entrega] IS NULL", False, True, False) Then
                ValidaDeliveryPendente = True
            Else
                ValidaDeliveryPendente = False
            End If

        Catch ex As Exception
            ' Any exception returns False.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region


#Region "Inserts"


    Public Function ConciliacaoInsert(ByVal StrLocal As String, ByVal StrRemoto As String, _
                                 ByVal DataAbertura As String, ByVal OperadorAb As String, _
                                 ByVal TipoPagamento As String, ByVal ValorApurado As String, _
                                 ByVal Loja As String, ByVal ValorBD As String, _
                                 ByVal Cartao As Boolean, ByVal Ticket As Boolean, _
                                 ByVal OpFechamento As String, ByVal DataHora_Fechamento As String, _
                                 ByVal Periodo As String, ByVal Conciliado As Boolean, _
                                 ByVal TemWEB As Boolean, ByVal Local As Boolean, _
                                 ByVal Operador As String, ByVal Fechamento As String, _
                                 ByVal Caixa As String, _
                                 Optional ByVal cancelamentoPedidoVenda As Boolean = False, _
                                 Optional ByVal codigoPedidoVenda As Integer = 0) As Boolean
        Try
            Dim INS As String
            ' These three are filled only from Retorno1 to Retorno3 after a successful
            ' ProcuraContaDeposito.
            Dim ContaDeposito As String
            Dim Credor As String
            Dim Agencia As String

            ' Arguments are positional, so their order must match the procedure's parameter list
            ' exactly. Insert or remove one only together with the procedure.
            INS = "Execute Fechamento_Inserir_Conciliacao "

            'Data Abertura
            INS &= Util.Conversoes.Converters.Formata_DataHora_Dados_ST(DataAbertura)

            'Caixa
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Caixa)

            'Operador Abertura
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(OperadorAb)

            'Situação do pedido de venda
            If cancelamentoPedidoVenda And Not codigoPedidoVenda = 0 Then
                ' A cancellation text is used only when the flag is set and the code is nonzero.
                ' For example, TipoPagamento "DINHEIRO" with code 15 gives "CANCELADO DINHEIRO -
                ' Ref. Pedido de Venda 15".
                INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados("CANCELADO " + TipoPagamento + " - Ref. Pedido de Venda " + codigoPedidoVenda.ToString)
            Else
                'Tipo Pagamento
                INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(TipoPagamento)
            End If
            'Valor Cupom
            INS &= "," & Util.Conversoes.Converters.Formata_Numerico_Dados(ValorApurado)

            'Loja
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Loja)

            'Valor Dinheiro
            INS &= "," & Util.Conversoes.Converters.Formata_Numerico_Dados(ValorBD)

            'Conta Deposito
            If TipoPagamento <> "ASSINADA" And TipoPagamento <> "CORTESIA" And TipoPagamento <> "CONTRA VALE" Then

                ' If this lookup fails, ContaDeposito, Credor and Agencia keep their unset values.
                ' They are still passed to the formatters below.
                If ProcuraContaDeposito(StrRemoto, TipoPagamento, Loja, TemWEB) Then
                    ContaDeposito = Retorno1
                    Credor = Retorno2
                    Agencia = Retorno3
                End If

                INS &= "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(ContaDeposito)

            Else

                ' ASSINADA, CORTESIA and CONTRA VALE never have a deposit account, so a null is
                ' sent.
                INS &= "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados("")

            End If

            ' Card and ticket payments fall due on the opening day plus the days from
            ' VencimentoRetornoData. For example, 30 days after an opening on the 10th gives the
            ' same day next month. DateValue drops the time part.
            If Cartao Or Ticket Then

                Dim Dias As String

                If Not VencimentoRetornoData(StrRemoto, TipoPagamento, Cartao, Loja, TemWEB) Then
                    ' Assigning 0 to the String gives "0", so a failed lookup makes the due date
                    ' the opening day itself.
                    Dias = 0
                Else
                    Dias = Retorno1
                End If

                'Data Vencimento
                INS &= "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(DateAdd(DateInterval.Day, CDbl2(Dias), DateValue(DataAbertura)))

                'Cartao
                INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Cartao)

                'Ticket
                INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Ticket)

            Else

                'Data Vencimento
                INS &= "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataAbertura)

                'Cartao
                INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(False)

                'Ticket
                INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(False)

            End If

            'Operador Fechamento
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(OpFechamento)

            'Data Hora Fechamento
            INS &= "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(DataHora_Fechamento)

            'Periodo
            INS &= "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Periodo)

            'Conciliado
            INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Conciliado)

            'Local
            INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Local)

            'Fechamento
            INS &= "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Fechamento)

            'OPERADOR
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Operador)

            'Credor
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Credor)

            'Agencia
            INS &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Agencia)

            'tratamento de cancelamento
            INS &= "," & Util.Conversoes.Converters.Formata_Booelano_Dados(cancelamentoPedidoVenda)

            'Executando o Insert
            If Not InserirAtualizaRegistro(StrLocal, INS, TemWEB) Then

                ' A failed insert returns False. The caller decides whether to go on closing.
                ConciliacaoInsert = False
                Exit Function

            End If

            ConciliacaoInsert = True


        Catch Ex As Exception

            ' The error is shown and recorded, and the result stays False.
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)

        End Try

    End Function


    Public Function CaixaFechamentoInsert(ByVal Conexao As String, ByVal dtAbertura As String, _
                                               ByVal OperadorAbertura As String, ByVal SaldoAbertura As String, _
                                               ByVal Troco As String, ByVal Periodo As String, _
                                               ByVal dtFechamento As String, ByVal OperadorFechamento As String, _
                                               ByVal SaldoFechamento As String, ByVal Contador As String, _
                                               ByVal vlrTotal As String, ByVal vlrCortesia As String, _
                                               ByVal vlrPendura As String, ByVal Loja As String, _
                                               ByVal dtMovimento As String, _
                                               Optional ByVal Importado As Boolean = False, _
                                               Optional ByVal Finalizado As Boolean = False, _
                                               Optional ByVal tratarErro As Boolean = True) As Boolean
        Try

            Dim INS As String

            ' The cash register number comes from configuration, not from the parameters.
            ' Arguments are positional and must follow the procedure's order.
            INS = "Execute Fechamento_Caixa_Inserir "

            'Caixa
            INS &= crtTexto(ClassesSelleRioNet.Configuracoes.Config.CaixaNumero)
            'Dt Hr Abertura
            INS &= "," & crtdtHora(dtAbertura)
            'Operador Abertura
            INS &= "," & crtTexto(OperadorAbertura)
            'Saldo Inicial
            INS &= "," & crtNumero(SaldoAbertura)
            'Troco Inicial
            INS &= "," & crtNumero(Troco)
            'Periodo
            INS &= "," & crtTexto(Periodo)
            'Dt Hr Fechamento
            INS &= "," & crtdtHora(dtFechamento)
            'Operador Fechamento
            INS &= "," & crtTexto(OperadorFechamento)
            'Saldo Final
            INS &= "," & crtNumero(SaldoFechamento)
            'Contagem
            INS &= "," & crtTexto(Contador)
            'Acumulador Total
            INS &= "," & crtNumero(vlrTotal)
            'Acumulador Cortesia
            INS &= "," & crtNumero(vlrCortesia)
            'Acumulador Pendura
            INS &= "," & crtNumero(vlrPendura)
            'Loja
            INS &= "," & crtTexto(Loja)
            'Data Movimento
            INS &= "," & crtData(dtMovimento)
            'Importado
            INS &= "," & crtBooleano(Importado)
            'Finalizado
            INS &= "," & crtBooleano(Finalizado)

            'Realiza o Insert
            If Not InserirAtualizaRegistro(Conexao, INS, False) Then
                CaixaFechamentoInsert = False
                Exit Function
            End If

            CaixaFechamentoInsert = True

        Catch ex As Exception
            ' With tratarErro False the exception goes to the caller instead of a message box.
            ' With True it is shown and the result stays False.
            If tratarErro Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        End Try

    End Function


    '/////////////////////////////////////////////////////////////////////////////////////////////
    '   FUNÇÃO NECESSÁRIA POIS IMPORTACAO DO CAIXA SEM ESSE INSERT APRESENTA UM PROBLEMA DE CALCULO
    '   DO SALDO INICIAL COM O SALDO FINAL
    '/////////////////////////////////////////////////////////////////////////////////////////////
    Public Function CaixaFechamentoInsertAbertura(ByVal Conexao As String, ByVal dtFechamento As String, _
                                                           ByVal OperadorFechamento As String, _
                                                           ByVal NFechamento As String, ByVal Loja As String) As Boolean

        Try

            Dim INS As String

            ' Four positional arguments, in the procedure's parameter order.
            INS = "Execute Fechamento_Caixa_Inserir_Abertura "

            'Dt Hr. Fechamento
            INS &= crtdtHora(dtFechamento)
            'Operador Fechamento
            INS &= "," & crtTexto(OperadorFechamento)
            'Número Fechamento
            INS &= "," & crtNumero(NFechamento)
            'Loja
            INS &= "," & crtNumero(Loja)


            'Realiza o Insert
            If Not InserirAtualizaRegistro(Conexao, INS, False) Then
                CaixaFechamentoInsertAbertura = False
                Exit Function
            End If

            CaixaFechamentoInsertAbertura = True

        Catch ex As Exception
            ' Any exception shows its message and returns False.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region


#Region "Updates"


    Public Function UpdateConcilicao(ByVal strConn As String, ByVal ValorApurado As String, _
                                  ByVal CodigoConta As String, ByVal DataVcto As String, _
                                  ByVal Operador As String, _
                                  ByVal Controle As String, ByVal Credor As String, _
                                  ByVal Plano1 As String, ByVal Plano2 As String) As Boolean
        Try


            Dim Insert As String

            ' TemWEB is not a parameter here, so the call below uses the value in scope for the
            ' class.
            Insert = "Execute Conciliacao_Update "
            'Valor Apurado
            Insert &= Util.Conversoes.Converters.Formata_Numerico_Dados(ValorApurado)
            'Codigo Conta
            Insert &= "," & Util.Conversoes.Converters.Formata_Numerico_Nulo_Dados(CodigoConta)
            'Data Vencimento
            Insert &= "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(DataVcto)
            'Operador
            Insert &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Operador)
            'Controle
            Insert &= "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Controle)
            'Credor
            Insert &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Credor)
            'Plano1
            Insert &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Plano1)
            'Plano2
            Insert &= "," & Util.Conversoes.Converters.Formata_Texto_Dados(Plano2)


            'Executando o Update
            If Not InserirAtualizaRegistro(strConn, Insert, TemWEB) Then

                UpdateConcilicao = False
                Exit Function

            End If

            UpdateConcilicao = True

            Exit Function

        Catch Ex As Exception

            ' The error is shown and recorded, and the result stays False.
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)

        End Try

    End Function


#End Region

End Class
End Namespace
