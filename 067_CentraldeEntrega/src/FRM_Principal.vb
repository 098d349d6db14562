' Runs a polling form that moves delivery orders, cancellations, block requests, courier
' operations and payment changes between a remote database and the database in
' Config.ConexaoDados. The remote side is reached with an empty connection string plus the remote
' flag. The constructor checks the licence, a single running instance, configuration, operator
' password and an open cash register. After that, Timer1 or the capture button calls
' PedidoCaptura, which runs eight steps in a fixed order and stops at the first failure. Every
' step shares the class-level item fields, CupomNumero, CupomLocalNumero and the dataset fields as
' scratch state, so each step clears them first and FrmQuery reads them back when it builds SQL.
Imports System.Data.SqlClient
Imports RenbeTia
Imports RalreTix.Models
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes.Converters


Public Class FRM_Principal

    ''' <summary>
    ''' Datasets reused from pass to pass. dsC holds the uncaptured order lines, dsL the client row,
    ''' dsP payment rows, dsD cancelled cupons and dsE the lines of one cancellation. dsR holds the
    ''' received-order queue, dsO the operation queue and dsF the block and unblock requests.
    ''' RetornaConsulta replaces them and ZeraConsulta disposes them.
    ''' </summary>
    Private dsL As DataSet
    Private dsC As DataSet
    Private dsP As DataSet
    Private dsD As DataSet
    Private dsR As DataSet
    Private dsE As DataSet
    Private dsO As DataSet
    Private dsF As DataSet

    ''' <summary>
    ''' Opening data of the cash register. ValidaCaixa fills these either from a register that is
    ''' already open or from the one it opens itself.
    ''' </summary>
    Private itemTempoAbertura As String
    Private itemOperadorAbertura As String
    Private itemDevolveAbertura As String
    Private itemTempoFechamento As String
    ''' <summary>
    ''' Read by the Closing handler. While it is True, closing the form still has to pass the
    ''' password screen.
    ''' </summary>
    Private AllowClose As Boolean = True

    ''' <summary>
    ''' Scratch fields for the order line, client and order header being handled now. Every step of
    ''' a pass shares them, so each step begins with FrmClear, FrmClearP, FrmClearC or FrmClearD to
    ''' keep one order's values out of the next. Numeric values are held as strings and converted
    ''' with C_dblCampo or C_numCampo where they are used.
    ''' </summary>
    Private itemProduto As String
    Private itemQuantidade As String
    Private itemCusto As String
    Private itemStatus As String
    Private itemCondimento As String
    Private itemEntregaObserver As String
    Private itemTelefone As String
    Private itemNomeCliente As String
    Private iemOperador As String
    Private itemUmTres As Boolean
    Private itemContador As String
    Private itemPromoter As String
    Private itemTaxa As String
    Private itemCliente As String
    Private itemRetirada As Boolean
    Private itemEntregaData As String
    Private itemLojaCliente As String
    Private itemDataPrevista As String
    Private itemOperadorCliente As String
    Private itemLogradouro As String
    Private itemNumeroLogradouro As String
    Private itemBairro As String
    Private itemCidade As String
    Private itemEstado As String
    Private itemCEP As String
    Private itemDDD As String
    Private itemTelefoneCliente As String
    Private itemFAX As String
    Private itemEmail As String
    Private itemRG As String
    Private itemCPF As String
    Private itemCheque As Boolean
    Private itemNascimento As String
    Private itemTipoCliente As String
    Private itemMalaDireta As Boolean
    Private itemObserverCliente As String
    Private itemFidelidade As Boolean
    Private itemSexo As Boolean
    Private itemNaoAceitarAssinada As Boolean
    Private itemTaxaCliente As String
    Private itemSite As String
    Private itemDescontoCliente As String
    Private itemLimite As String
    Private itemCNPJ As String
    Private itemIE As String
    Private itemExternoCodigo As String
    Private itemObserverBloqueio As String
    Private itemEspecialCliente As Boolean
    Private itemEspecialTexto As String
    Private itemMidia As String
    Private itemMoradia As String
    Private itemContadorCEP As String
    Private itemEmpresaCNPJ As String
    Private itemEmpresaCliente As String
    Private itemEmpresaSetorCodigo As String
    Private itemEmpresaSetorNome As String
    Private itemTipoFuncionarioCodigo As String
    Private itemTipoFuncionarioNome As String
    Private itemNumeroCracha As String
    Private itemComplemento As String
    Private itemCardyBandeira As String
    Private itemCardyNumero As String
    Private itemCardySeguranca As String
    Private itemCardyValidade As String

    ''' <summary>
    ''' Amounts per payment type and change to return, copied from the order row as strings.
    ''' FechaPedidoDelivery and TextoPagamento read them, and TextoPagamento adds the seven payment
    ''' fields to print the amount to collect.
    ''' </summary>
    Private itemEntregaDinheiro As String
    Private itemEntregaCheque As String
    Private itemEntregaCartao As String
    Private itemEntregaTicket As String
    Private itemEntregaContraVale As String
    Private itemEntregaAssinada As String
    Private itemEntregaCortesia As String
    Private itemDevolveTicket As String
    Private itemDevolveCash As String
    Private itemEntregaRepique As Boolean
    Private itemTempoPrevisto As String
    Private itemEntregaPergunto As Boolean
    ''' <summary>
    ''' Unique counter of the current movement line, passed to VerificarEspecial to find the special
    ''' sales tied to that line.
    ''' </summary>
    Private itemContadorUnico As String
    Private itemNovoPedido As Boolean
    Private itemDeleteExplique As String
    Private itemDeleteData As String
    Private itemEntregadorCodigo As String
    Private itemTempoEstimado As String
    Private itemTempoSaida As String
    ''' <summary>
    ''' ID_Fracao of the current line. PedidoCarrega sets it back to Nothing after each sale,
    ''' because FrmClearP does not reset it.
    ''' </summary>
    Private itemIdFracao As String
    Private itemFidelidadeWeb As Boolean
    Private itemCpfNoCupomFiscalFidelidade As Boolean
    ''' <summary>
    ''' Surcharge of a fractioned item. It is read from the acrescimofracionado column when present,
    ''' otherwise derived from SubTotalItem minus original price times quantity.
    ''' </summary>
    Private itemAcrescimoFracionado As Decimal
    Private itemNomeTimeFutebol As String
    ''' <summary>
    ''' Table number under which every captured order on this terminal is entered. It is the negated
    ''' terminal number after the constructor adds 100, so terminal 3 becomes 103 and NumeroMesa
    ''' becomes "-103".
    ''' </summary>
    Private NumeroMesa As String
    ''' <summary>
    ''' CupomNumero is the order number on the remote side and CupomLocalNumero the matching number
    ''' in Config.ConexaoDados. FrmQuery builds its WHERE clauses from whichever one a query needs,
    ''' so callers must set it before asking for that query.
    ''' </summary>
    Private CupomNumero As String
    Private CupomLocalNumero As String

    ''' <summary>
    ''' Entry point. It runs the default form instance through the Windows Forms message loop, so
    ''' the constructor checks run before anything is shown.
    ''' </summary>
    <STAThread()> Shared Sub Main()

        System.Windows.Forms.Application.Run(My.Forms.FRM_Principal)

    End Sub


    ''' <summary>
    ''' Runs the start-up checks in order. Any failure calls End, which stops the process at once,
    ''' so the form never appears after a failed check.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada necessária para o Windows Form Designer.
        InitializeComponent()

        '' Verificar a segurança interna do sistema
        Dim com_seguranca_interna As New ClasseSegurancaInterna()
        Dim licenca As String = com_seguranca_interna.VerificaSeguranca()

        If licenca = "" Then
            ' An empty licence result means no licence file was found. The program stops right
            ' after the message.
            MsgBox("Arquivo de Licença não encontrado !", MsgBoxStyle.Critical, "CE")
            Application.Exit()
            End
        Else
            ' A result starting with the four characters "Erro" carries an error text, which is
            ' shown as is before the program stops.
            If Mid(licenca, 1, 4) = "Erro" Then
                MsgBox(licenca, MsgBoxStyle.Critical, "CE")
                Application.Exit()
                End
            End If
        End If

        'Atribuindo a Licença
        If Not Modulo.AtribuiLicenca(licenca, Me) Then
            End
        End If

        Dim arquivo As String = "c:\ms\misterchefnet\PedidoCaptura.txt"
        Dim handle As Integer = 0

        ' Taking an exclusive lock on this fixed file keeps a second copy of the program from
        ' running at the same time. Util.File.tranca returns the lock through handle.
        If Not Util.File.tranca(arquivo, handle) Then
            MsgBox("Outra instância do aplicativo [PedidoCaptura] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
        End If

        '' Carregar configurações
        If Not ComCLS.ConfiguracaoMrCHEF(True, False) Then
            ' Without configuration none of the connections or settings used later exist, so the
            ' program stops here.
            MsgBox("Ocorreu um erro ao carregar as configurações !", MsgBoxStyle.Critical, "CE")
            End
        End If

        ' Asks for an operator with the "Visualizar" right before any capture can run.
        If Not Modulo.TelaPassword(True, "CENTRAL DE ENTREGAS", "Visualizar") Then
            End
        End If

        ''Validar abertura do caixa
        If Not ValidaCaixa() Then
            End
        End If

        ' Offsets the terminal number by 100 for this program, so "3" becomes 103. The next line
        ' negates it to get the table number under which captured orders are entered.
        Config.TerminalNumero = C_dblCampo(Config.TerminalNumero) + 100

        NumeroMesa = -C_dblCampo(Config.TerminalNumero)

    End Sub

    Private Sub FRM_Principal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' If FrmLoad fails, the form closes itself, which goes through the Closing handler and
            ' its password prompt.
            If Not FrmLoad() Then
                FrmClose()
                Exit Sub
            End If
        Catch ex As Exception
            ' Load errors are only logged; the form stays open.
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

    End Sub

    Private Overloads Function FrmLoad() As Boolean

        Dim Valida As Boolean = False
        Try
            ' Every user gets the polling timer. Only the user code "9999" also gets the manual
            ' capture button enabled. An exception leaves Valida False.
            If ConfigUsuarioCodigo = "9999" Then
                spbCapturar.Enabled = True
                Me.Timer1.Enabled = True
                Valida = True
                Return Valida
            Else
                spbCapturar.Enabled = False
                Me.Timer1.Enabled = True
                Valida = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return Valida
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            ' C_dblCampo compares the two values as numbers, so an interval of 5000 and a
            ' ConfigTempo of "5000" count as equal and the pass runs at once.
            If C_dblCampo(Timer1.Interval) = C_dblCampo(ConfigTempo) Then
                PedidoCaptura()
            Else
                ' The new interval applies from the next tick on. For example, a ConfigTempo of
                ' "8000" gives one pass now and then one every 8000 ms.
                Timer1.Interval = ConfigTempo
                PedidoCaptura()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    Private Sub spbCapturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spbCapturar.Click

        Try
            ' Runs the same pass the timer runs. Because TempoOFF disables the form during a pass,
            ' the button cannot start a second pass while one is running.
            PedidoCaptura()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

    End Sub

    Private Overloads Function PedidoCaptura() As Boolean

        Dim resultado As Boolean = False
        Try

            ' Order of steps: blocks, new orders, cancellations, received orders, courier
            ' operations, status, then payment changes in both directions. A step that returns
            ' False skips the rest until the next pass.
            Me.Cursor = Cursors.WaitCursor
            ' Stops the timer and disables the form so no tick starts a second pass while this one
            ' runs.
            TempoOFF(True)

            ''Bloqueio da Entrega
            If Not PedidoBloqueia() Then
                Return False
            End If

            ''Carrega Novos Pedidos
            If Not PedidoCarrega() Then
                Return False
            End If

            ''Pedido Deleta
            If Not PedidoDelete() Then
                Return False
            End If

            '' Pedido Compensa
            If Not PedidoCompensa() Then
                Return False
            End If

            ''Pedido Operação 
            If Not PedidoOperacao() Then
                Return False
            End If

            ''Pedido Status 
            If Not PedidoStatus() Then
                Return False
            End If

            'Verifica atualiações na Loja
            If Not AtualizaPedidoRecebimentoLoja() Then
                Return False
            End If

            'Verifica atualiações na Central
            If Not AtualizaPedidoRecebimentoCentral() Then
                Return False
            End If

            ' Reached only when all eight steps returned True. An exception in any step leaves
            ' resultado False.
            resultado = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        Finally

            ' The Finally block runs on every exit, including each early Return False. The cursor,
            ' the waiting label and the timer are therefore always restored.
            Me.Cursor = Cursors.Default
            FrmBAR(True)
            TempoOFF(False)

        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Copies changed payments from the remote side into Config.ConexaoDados for orders sent to
    ''' this store (query 20).
    ''' </summary>
    Private Overloads Function AtualizaPedidoRecebimentoLoja() As Boolean
        Return AtualizaPedidoRecebimento(False)
    End Function

    ''' <summary>
    ''' Copies changed payments from Config.ConexaoDados to the remote side for orders whose client
    ''' belongs to this store (query 21).
    ''' </summary>
    Private Overloads Function AtualizaPedidoRecebimentoCentral() As Boolean
        Return AtualizaPedidoRecebimento(True)
    End Function

    Private Overloads Function AtualizaPedidoRecebimento(ByVal AtualizacaoInvert As Boolean) As Boolean
        '' se atualizacao for false significa que vai atualizar a movimentacao local do caixa para o remoto
        '' se atualizacao for true significa que vai atualizar pelo local remoto para o local
        Dim resultado As Boolean = False
        ' Reads every captured order whose PagamentoAlteradoCentralEntrega flag is 1 from the
        ' source side (ConexaoRaiz with CaminhoRemoto). It rewrites that order's header, discount
        ' and payment rows on the target side (ConexaoRaizInver), then clears the flag at the
        ' source. The two branches below swap which database is source and which is target.
        Dim ConexaoRaiz As String
        Dim ConexaoRaizInver As String
        Dim CaminhoRemoto As Boolean
        Dim CaminhoRemotoInver As Boolean
        Dim FormaPagto As String
        Dim ValorPagto As String
        Dim CodigoPagto As String
        Dim LojaDestino As String

        ' This local dsO hides the class field of the same name, so the operation queue dataset
        ' used by PedidoOperacao is left alone.
        Dim dsO As New DataSet
        Dim dsP1 As New DataSet

        Dim itemCOO As String = ""
        Dim itemCupomNumeroLocal As String
        Dim itemCupomNumeroRemoto As String

        If Not FrmBAR(False, "Aguarde, atualizando valores...") Then
            Return False
        End If
        'Aguarda ate atualizar
        Sleep(500)
        ' Discards whatever the previous step left in the shared fields before any row is read.
        FrmClear()

        Try

            '' Preparar Dados do pedido para ser lançado
            If AtualizacaoInvert = False Then
                ' An empty string plus the remote flag selects the remote database.
                ' Config.ConexaoDados with the flag off selects the other one.
                ConexaoRaiz = ""
                CaminhoRemoto = True
                ConexaoRaizInver = Config.ConexaoDados
                CaminhoRemotoInver = False
            Else
                ConexaoRaiz = Config.ConexaoDados
                CaminhoRemoto = False
                ConexaoRaizInver = ""
                CaminhoRemotoInver = True
            End If

            ' IIf picks query 20 or 21. Both select DISTINCT header columns only, so an order with
            ' several lines yields a single row.
            If Not RetornaConsulta(dsO, ConexaoRaiz, FrmQuery(IIf(AtualizacaoInvert = False, 20, 21)), CaminhoRemoto) Then
                Return False
            End If

            ' With no pending rows nothing is written, and the trailing FrmClear is skipped.
            If dsO.Tables(0).Rows.Count > 0 Then

                For C2 As Integer = 0 To dsO.Tables(0).Rows.Count - 1

                    ' Resets the header fields for each row, so a NULL column leaves the cleared
                    ' value and not the previous order's value.
                    FrmClearP()

                    '' Informação de Taxa de Entrega
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Data Entrega")) Then itemEntregaData = dsO.Tables(0).Rows(C2)("Data Entrega")
                    ' Retirada Balcão goes into a Boolean field. CupomNumero, read a few lines
                    ' below, must be set before FrmQuery(3) and FrmQuery(5) are built, because
                    ' both read it.
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Retirada Balcão")) Then itemRetirada = dsO.Tables(0).Rows(C2)("Retirada Balcão")  '' Tipo de Entrega (Pedido)

                    '' Informação de tempo previsto
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Horario Previsto")) Then itemDataPrevista = dsO.Tables(0).Rows(C2)("Horario Previsto") '' Forma de Calculo do Tempo Previsto

                    '' Forma de Pagamento
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Dinheiro")) Then itemEntregaDinheiro = dsO.Tables(0).Rows(C2)("Entrega Dinheiro")
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Cheque")) Then itemEntregaCheque = dsO.Tables(0).Rows(C2)("Entrega Cheque")
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Cartao")) Then itemEntregaCartao = dsO.Tables(0).Rows(C2)("Entrega Cartao")
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Ticket")) Then itemEntregaTicket = dsO.Tables(0).Rows(C2)("Entrega Ticket")
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Contra Vale")) Then itemEntregaContraVale = dsO.Tables(0).Rows(C2)("Entrega Contra Vale")
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Assinada")) Then itemEntregaAssinada = dsO.Tables(0).Rows(C2)("Entrega Assinada")
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Cortesia")) Then itemEntregaCortesia = dsO.Tables(0).Rows(C2)("Entrega Cortesia")

                    '' Devoluções
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Troco Dinheiro")) Then itemDevolveCash = dsO.Tables(0).Rows(C2)("Entrega Troco Dinheiro")     '' Dinheiro
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Entrega Troco Ticket")) Then itemDevolveTicket = dsO.Tables(0).Rows(C2)("Entrega Troco Ticket")     '' Ticket

                    '' Repique se Existentes
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Repique Entrega")) Then itemEntregaRepique = dsO.Tables(0).Rows(C2)("Repique Entrega")
                    ' Repique and Ja Perguntou are passed on to FechaPedidoDelivery unchanged.
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Ja Perguntou")) Then itemEntregaPergunto = dsO.Tables(0).Rows(C2)("Ja Perguntou")

                    '' Número do Cupom de Entrega
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Nº Cupom Entrega")) Then CupomNumero = dsO.Tables(0).Rows(C2)("Nº Cupom Entrega")

                    '' Número do Cupom de Entrega central
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("Nº Cupom Entrega central")) Then itemCupomNumeroRemoto = dsO.Tables(0).Rows(C2)("Nº Cupom Entrega central")

                    ' COO is written to the target only in the reverse direction, at the end of
                    ' the loop body.
                    If Not IsDBNull(dsO.Tables(0).Rows(C2)("COO")) Then itemCOO = dsO.Tables(0).Rows(C2)("COO")

                    '' Verifica Desconto
                    If Not ComCLS.CampoOptional(ConexaoRaiz, FrmQuery(3), CaminhoRemoto, True, "Valor Desconto", "Operador Desconto", "Motivo Desconto", "Validador Desconto") Then Return False

                    ' The four discount values are copied out of ComCLS.Retorno1 to Retorno4 at
                    ' once, because the next CampoOptional call is read back through the same
                    ' fields. Query 3 finds them in Contas Fechadas by CupomNumero, newest closing
                    ' first.
                    Dim ValorDesconto As String = ComCLS.Retorno1
                    Dim OperadorDesconto As String = ComCLS.Retorno2
                    Dim MotivoDesconto As String = ComCLS.Retorno3
                    Dim ValidadorDesconto As String = ComCLS.Retorno4

                    ' Forward direction: the target knows this order only by its central cupom, so
                    ' the target's own number is looked up first and LojaDestino stays Nothing.
                    ' Reverse direction: the central cupom from the row is used directly and the
                    ' store is ConfigLoja.
                    If AtualizacaoInvert = False Then

                        ''Realiza a correção amarrada com o número da mesa em atualização para não ocorrer conflito mesa ja fechada/mesa pedido

                        If Not ComCLS.CampoOptional(ConexaoRaizInver, "SELECT DISTINCT MESA,[Nº Cupom Entrega]  FROM  [Movimentação]  where [Nº Cupom Entrega central] = " & C_numCampo(CupomNumero, False), AtualizacaoInvert, True, "Mesa", "Nº Cupom Entrega") Then Return False

                        ' If no target row carries this central cupom, the row is skipped.
                        ' It keeps its flag and waits for a later pass.
                        If String.IsNullOrEmpty(ComCLS.Retorno2) Then Continue For

                        ' Retorno2 holds the target's Nº Cupom Entrega that carries this central
                        ' cupom.
                        itemCupomNumeroLocal = ComCLS.Retorno2
                        LojaDestino = Nothing
                    Else
                        ' In the reverse direction the target is the remote side, where the order
                        ' is stored under the central number.
                        itemCupomNumeroLocal = itemCupomNumeroRemoto
                        LojaDestino = ConfigLoja
                    End If

                    ' Points the order on the target at NumeroMesa before its account and header
                    ' are rewritten.
                    If Not ComCLS.CupomDeliveryUpdate(ConexaoRaizInver, itemCupomNumeroLocal, NumeroMesa, AtualizacaoInvert) Then
                        Return False
                    End If

                    ' Rewrites the target account with the discount read from the source and the
                    ' status "ENTREGA FECHADA".
                    If Not ComCLS.NumeroContaUpdate(ConexaoRaizInver, itemCupomNumeroLocal, NumeroMesa, iemOperador, Config.ConfigPeriodo, ValorDesconto, OperadorDesconto, MotivoDesconto, itemCliente, "ENTREGA FECHADA", ValidadorDesconto, 0, ComCLS.DescontoCombo, ComCLS.DescontoTrocaFidelidade, AtualizacaoInvert) Then
                        Return False
                    End If

                    FrmNullo()
                    '' Carrega Cabeçalho do Pedido

                    Dim Cupom As String
                    ' Only the forward direction passes the source cupom number on to
                    ' FechaPedidoDelivery.
                    If AtualizacaoInvert Then
                        Cupom = Nothing
                    Else
                        Cupom = CupomNumero
                    End If

                    ' Rewrites the delivery header on the target with the payment and change
                    ' amounts read from the source row.
                    If Not ComCLS.FechaPedidoDelivery(ConexaoRaizInver, NumeroMesa, itemEntregaData, itemRetirada, itemDataPrevista, itemCupomNumeroLocal, itemEntregaDinheiro, itemEntregaCheque, itemEntregaCartao, itemEntregaTicket, itemEntregaContraVale, itemEntregaAssinada, itemEntregaCortesia, itemDevolveCash, itemDevolveTicket, itemEntregaRepique, itemEntregaPergunto, LojaDestino, Cupom, AtualizacaoInvert) Then
                        Return False
                    End If

                    'Apagando o pagamento antigo
                    If Not ComCLS.EntregaDeletePagamento(ConexaoRaizInver, itemCupomNumeroLocal, AtualizacaoInvert) Then
                        Return False
                    End If

                    '' Realiza a verificação dos tipos de pagamento para gerar valores a fechar
                    If Not RetornaConsulta(dsP, ConexaoRaiz, FrmQuery(5), CaminhoRemoto) Then
                        Return False
                    End If

                    ' The old payment rows on the target were deleted just above, so the rows
                    ' inserted here replace them rather than add to them. Query 5 reads the source
                    ' rows for CupomNumero ordered by Ordenador and skips rows with no payment
                    ' type.
                    If dsP.Tables(0).Rows.Count > 0 Then

                        For C3 As Integer = 0 To dsP.Tables(0).Rows.Count - 1

                            If Not IsDBNull(dsP.Tables(0).Rows(C3)("Forma de Pagamento")) Then FormaPagto = dsP.Tables(0).Rows(C3)("Forma de Pagamento") '' Forma de Pagamento
                            If Not IsDBNull(dsP.Tables(0).Rows(C3)("Valor")) Then ValorPagto = dsP.Tables(0).Rows(C3)("Valor") '' Valor da Forma de Pagamento
                            If Not IsDBNull(dsP.Tables(0).Rows(C3)("Codigo")) Then CodigoPagto = dsP.Tables(0).Rows(C3)("Codigo") '' Código da Forma de Pagamento

                            ' Each source payment row becomes one target row under the target's
                            ' cupom number, itemCupomNumeroLocal.
                            If Not ComCLS.EntregaInsertPagamento(ConexaoRaizInver, itemCupomNumeroLocal, FormaPagto, ValorPagto, CodigoPagto, AtualizacaoInvert, False, False) Then
                                Return False
                            End If

                            ComCLS.EmBranco(FormaPagto)
                            ComCLS.EmBranco(ValorPagto)
                            ComCLS.EmBranco(CodigoPagto)
                        Next
                    End If

                    ''voltar ao processo removendo o valor 1 da coluna [PagamentoAlteradoCentralEntrega]
                    If Not ComCLS.CupomDeliveryUpdate(ConexaoRaizInver, itemCupomNumeroLocal, -8888, AtualizacaoInvert) Then
                        Return False
                    End If

                    ' Clears the flag at the source only for captured, closed lines of this cupom,
                    ' so the order is not picked up again next pass. Any earlier Return False
                    ' leaves the flag at 1, and the whole order is redone on a later pass.
                    If Not QueryExecuteBD(ConexaoRaiz, "UPDATE [Movimentação] SET [PagamentoAlteradoCentralEntrega] = 0 WHERE [Nº Cupom Entrega] = " & C_numCampo(CupomNumero, False) & " AND [Capturado] = 1 AND [Encerrado] = 1", CaminhoRemoto) Then
                        Return False
                    End If

                    ' In the reverse direction the source's COO is copied onto this cupom's target
                    ' lines. This happens only where COO is still NULL, so an existing value is
                    ' never overwritten.
                    If AtualizacaoInvert Then

                        'Inclusao do dado do coo na movimentacao
                        If Not QueryExecuteBD(ConexaoRaizInver, "UPDATE [Movimentação] SET [COO] = " & C_numCampo(itemCOO, False) & " WHERE [Nº Cupom Entrega] = " & C_numCampo(itemCupomNumeroLocal, False) & " AND [Capturado] = 1 AND [Encerrado] = 1 AND [COO] IS NULL", CaminhoRemotoInver) Then
                            Return False
                        End If
                    End If

                Next

                ' Clears the shared fields once all rows have been handled.
                FrmClear()
            End If

            ' A normal finish returns True here. The resultado value below is only returned after
            ' an exception, when it is still False.
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return resultado
    End Function

    Private Function PedidoStatus() As Boolean
        Dim resultado As Boolean

        ''Novos Pedidos
        Try
            ' Shows the step's text on the waiting label before the statements run.
            If Not FrmBAR(False, "Aguarde, atualizando status...") Then
                Return False
            End If
            'Aguarda ate atualizar
            Sleep(500)
            FrmClear()

            ' Runs query 17, the Status_CE_Insert procedure for this store, first on the remote
            ' side and then on Config.ConexaoDados. A failing first call stops the step before the
            ' second call, and the result reflects the second call.
            If Not QueryExecuteBD("", FrmQuery(17), True, True) Then
                Return False
            End If

            If QueryExecuteBD(Config.ConexaoDados, FrmQuery(17), False, True) Then
                resultado = True
            Else
                resultado = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return resultado
    End Function

    Private Sub TempoOFF(ByVal OFF As Boolean)
        Try
            ' Disables the whole form along with the timer, so neither the capture button nor the
            ' close button reacts while a pass runs.
            If OFF = True Then
                Timer1.Enabled = False
                Me.Enabled = False
            Else
                Timer1.Enabled = True
                Me.Enabled = True
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Full reset used at the start of every step. It disposes the client and payment datasets,
    ''' clears every order, client and header field, empties ComCLS.CupomEntrega and
    ''' ComCLS.UsandoECF, and sets ComCLS.FrmVenda to "Entrega", which later ComCLS calls receive.
    ''' </summary>
    Private Sub FrmClear()
        Try
            ZeraConsulta(dsL)
            ZeraConsulta(dsP)

            ' Numeric-looking fields such as itemQuantidade and itemCusto are String fields, so
            ' assigning 0 stores "0".
            itemProduto = ""
            itemQuantidade = 0
            itemCusto = 0
            itemStatus = "ENTREGA"
            itemCondimento = ""
            itemEntregaObserver = ""
            itemTelefone = ""
            itemNomeCliente = ""
            iemOperador = ""
            itemUmTres = False
            itemContador = 0
            itemPromoter = ""
            itemTaxa = 0
            itemCliente = ""
            itemRetirada = False
            itemEntregaData = ""
            itemLojaCliente = ""
            itemDataPrevista = ""
            itemOperadorCliente = ""
            itemLogradouro = ""
            itemNumeroLogradouro = ""
            itemBairro = ""
            itemCidade = ""
            itemEstado = ""
            itemCEP = ""
            itemDDD = ""
            itemTelefoneCliente = ""
            itemFAX = ""
            itemEmail = ""
            itemRG = ""
            itemCPF = ""
            itemCardyBandeira = ""
            itemCardyNumero = ""
            itemCheque = False
            itemNascimento = ""
            itemTipoCliente = ""
            itemMalaDireta = False
            itemObserverCliente = ""
            itemFidelidade = False
            itemSexo = False
            ' The client default is "do not accept signed", True. The other Boolean client fields
            ' default to False.
            itemNaoAceitarAssinada = True
            itemTaxaCliente = ""
            itemSite = ""
            itemDescontoCliente = ""
            itemLimite = ""
            itemCNPJ = ""
            itemIE = ""
            itemExternoCodigo = ""
            itemObserverBloqueio = ""
            itemEspecialCliente = False
            itemEspecialTexto = ""
            itemCardySeguranca = ""
            itemCardyValidade = ""
            itemMidia = ""
            itemMoradia = ""
            itemContadorCEP = ""
            itemEmpresaCNPJ = ""
            itemEmpresaCliente = ""
            itemEmpresaSetorCodigo = ""
            itemEmpresaSetorNome = ""
            itemTipoFuncionarioCodigo = ""
            itemTipoFuncionarioNome = ""
            itemNumeroCracha = ""
            itemComplemento = ""
            ' An empty CupomNumero tells the Finally block of PedidoCarrega that no remote order
            ' is in progress, so it skips resetting Capturado.
            CupomNumero = ""

            itemEntregaDinheiro = ""
            itemEntregaCheque = ""
            itemEntregaCartao = ""
            itemEntregaTicket = ""
            itemEntregaContraVale = ""
            itemEntregaAssinada = ""
            itemEntregaCortesia = ""
            itemDevolveTicket = ""
            itemDevolveCash = ""
            itemEntregaRepique = False
            itemTempoPrevisto = ""
            itemEntregaPergunto = False
            itemNovoPedido = False
            itemDeleteExplique = ""
            itemDeleteData = ""
            itemEntregadorCodigo = ""
            itemTempoEstimado = ""
            itemTempoSaida = ""

            ' An empty ComCLS.CupomEntrega tells the same Finally block that no local account
            ' exists to cancel or strip of payments.
            ComCLS.CupomEntrega = ""

            ComCLS.UsandoECF = False
            ComCLS.FrmVenda = "Entrega"
            itemFidelidadeWeb = False
            itemCpfNoCupomFiscalFidelidade = False


            itemNomeTimeFutebol = ""

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces dsC, passed ByRef so the caller's variable or field, with the result of
    ''' ComCLS.RetornaDataSet. It returns True whenever no exception occurs, even if the dataset
    ''' comes back as Nothing. In that case it shows a connection error on the waiting label for
    ''' three seconds, and callers that index Tables(0) fall into their own Catch block.
    ''' </summary>
    Private Function RetornaConsulta(ByRef dsC As DataSet, ByVal StringConexao As String, ByVal QueryCmd As String, ByVal TemWEB As Boolean) As Boolean

        Dim resultadoOp As Boolean = False

        Try

            '' Realiza a leitura do novo pedido para capturar
            dsC = New DataSet

            ' The empty DataSet created on the previous line is replaced at once by the returned
            ' object.
            dsC = ComCLS.RetornaDataSet(StringConexao, QueryCmd, TemWEB, False)

            If dsC Is Nothing Then
                FrmBAR(False, "Erro, verificar conexão com Servidor Remoto!")
                Sleep(3000)
            End If

            resultadoOp = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return resultadoOp
    End Function

    ''' <summary>
    ''' Disposes the dataset if there is one. The reference itself stays in place until the next
    ''' RetornaConsulta assigns a new one.
    ''' </summary>
    Private Function ZeraConsulta(ByRef dsC As DataSet) As Boolean

        Dim resultadoOp As Boolean = False

        Try
            If Not dsC Is Nothing Then dsC.Dispose()
            resultadoOp = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return resultadoOp
    End Function


    ''' <summary>
    ''' Per-line reset used inside the loops of PedidoCarrega and AtualizaPedidoRecebimento. It
    ''' clears the line, client-code, header and payment fields but keeps the wider client profile,
    ''' which FrmClearC resets separately.
    ''' </summary>
    Private Sub FrmClearP()
        Try

            itemProduto = ""
            itemQuantidade = 0
            itemCusto = 0
            itemStatus = "ENTREGA"
            itemCondimento = ""

            itemEntregaObserver = ""
            itemTelefone = ""
            itemCliente = ""
            itemNomeCliente = ""
            iemOperador = ""
            itemUmTres = False
            itemContador = 0
            itemPromoter = ""
            itemTaxa = 0
            itemRetirada = False
            itemLojaCliente = ""

            CupomNumero = ""
            itemEntregaData = ""
            itemDataPrevista = ""

            itemEntregaDinheiro = ""
            itemEntregaCheque = ""
            itemEntregaCartao = ""
            itemEntregaTicket = ""
            itemEntregaContraVale = ""
            itemEntregaContraVale = ""
            itemEntregaAssinada = ""
            itemEntregaCortesia = ""
            itemDevolveCash = ""
            itemDevolveTicket = ""
            itemEntregaRepique = False
            itemEntregaPergunto = False


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try


    End Sub

    ''' <summary>
    ''' Clears the client profile just before PedidoCarrega fills it from the Clientes row. Columns
    ''' that are NULL in that row then stay empty instead of keeping another client's values.
    ''' </summary>
    Private Sub FrmClearC()

        Try
            itemCliente = ""
            itemNomeCliente = ""
            itemOperadorCliente = ""
            itemLogradouro = ""
            itemNumeroLogradouro = ""
            itemBairro = ""
            itemCidade = ""
            itemEstado = ""
            itemCEP = ""
            itemDDD = ""
            itemTelefoneCliente = ""
            itemFAX = ""
            itemRG = ""
            itemCPF = ""
            itemCardyBandeira = ""
            itemCardyNumero = ""
            itemCheque = False
            itemNascimento = ""
            itemTipoCliente = ""
            itemMalaDireta = False
            itemObserverCliente = ""
            itemFidelidade = False
            itemSexo = False
            ' As in FrmClear, "do not accept signed" resets to True.
            itemNaoAceitarAssinada = True
            itemTaxaCliente = ""
            itemSite = ""
            itemDescontoCliente = ""
            itemLimite = ""
            itemLojaCliente = ""
            itemCNPJ = ""
            itemIE = ""
            itemExternoCodigo = ""
            itemObserverBloqueio = ""
            itemEspecialCliente = False
            itemEspecialTexto = ""
            itemCardySeguranca = ""
            itemCardyValidade = ""
            itemMidia = ""
            itemMoradia = ""
            itemContadorCEP = ""
            itemEmpresaCNPJ = ""
            itemEmpresaCliente = ""
            itemEmpresaSetorCodigo = ""
            itemEmpresaSetorNome = ""
            itemTipoFuncionarioCodigo = ""
            itemTipoFuncionarioNome = ""
            itemNumeroCracha = ""
            itemComplemento = ""
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        End Try

    End Sub

    ''' <summary>
    ''' Builds each numbered SQL statement from the field values at the moment of the call,
    ''' inserting numbers through C_numCampo. An unknown number returns an empty string. Callers
    ''' must set CupomNumero, CupomLocalNumero, itemCliente or itemLojaCliente first when the chosen
    ''' query reads them.
    ''' </summary>
    Private Function FrmQuery(ByVal NumeroQuery As Integer) As String

        Dim sqlQuery As String = ""

        Try
            Select Case NumeroQuery

                ' Order lines to capture: not yet captured, closed, and sent to this store. They
                ' are sorted by cupom and then by line counter, so each order's lines arrive
                ' together and in entry order.
                Case 1
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "O.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação] O "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "O.[Capturado] = 0 AND O.[Loja Destino Pedido] = " & C_numCampo(ConfigLoja, False) & " AND O.[Encerrado] = 1 "
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & vbTab & "O.[Nº Cupom Entrega], "
                    sqlQuery = sqlQuery & vbTab & "O.[Contador Inteiros]"

                ' One client row, found by client code and the client's store.
                Case 2
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "C.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Clientes] C "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "C.[Código Cliente] = " & C_numCampo(itemCliente, False) & " AND C.[Loja] = " & C_numCampo(itemLojaCliente, False)

                ' Closed accounts for CupomNumero, newest first, so CampoOptional reads the latest
                ' discount.
                Case 3
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Contas Fechadas] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom] = " & C_numCampo(CupomNumero, False)
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & vbTab & "[Data/Hora Fechamento] "
                    sqlQuery = sqlQuery & "DESC "

                ' Local account already created for the central cupom CupomNumero. Its presence
                ' tells an already entered order from a new one.
                Case 4
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Contas Fechadas] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Central] = " & C_numCampo(CupomNumero, False)
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & vbTab & "[Data/Hora Fechamento] "
                    sqlQuery = sqlQuery & "DESC "

                ' Payment rows of the order, skipping rows with no payment type. Case 6 builds the
                ' same text and is the one TextoPagamento uses.
                Case 5
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "P.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Entrega Pagamento] P "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "P.[Nº Pedido] = " & C_numCampo(CupomNumero, False) & " AND P.[Forma de Pagamento] IS NOT NULL "
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & "    P.[Ordenador]"

                Case 6
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "P.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Entrega Pagamento] P "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "P.[Nº Pedido] = " & C_numCampo(CupomNumero, False) & " AND P.[Forma de Pagamento] IS NOT NULL "
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & "    P.[Ordenador]"


                ' Distinct cancelled cupons waiting for this store.
                Case 7
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "DISTINCT(P.[Cupom])"
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Pedidos Cancelados Central Entrega] P "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "P.[Loja Destino] = " & C_numCampo(ConfigLoja, False)
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & vbTab & "P.[Cupom]"

                ' Local cupom, client and client store for the central cupom CupomNumero.
                Case 8
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "DISTINCT([Nº Cupom Entrega]), "
                    sqlQuery = sqlQuery & vbTab & "[Código Cliente], "
                    sqlQuery = sqlQuery & vbTab & "[Loja Cliente] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega Central] = " & C_numCampo(CupomNumero, False)

                ' All cancellation lines of one cupom for this store, ordered by line counter so
                ' repeated counters sit next to each other.
                Case 9
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "P.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Pedidos Cancelados Central Entrega] P "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "P.[Cupom] = " & C_numCampo(CupomNumero, False) & " AND P.[Loja Destino] = " & C_numCampo(ConfigLoja, False)
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & vbTab & "P.[Contador Inteiro]"

                ' Removes every cancellation line of the cupom once the cancellation has been
                ' applied.
                Case 10
                    sqlQuery = sqlQuery & "DELETE FROM "
                    sqlQuery = sqlQuery & vbTab & "[Pedidos Cancelados Central Entrega] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Loja Destino] = " & C_numCampo(ConfigLoja, False) & " AND [Cupom] = " & C_numCampo(CupomNumero, False)

                ' Counts the lines still present under the local cupom CupomLocalNumero.
                Case 11
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "COUNT([Nº Cupom Entrega]) as [Cupom] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação]" & vbTab
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega] = " & C_numCampo(CupomLocalNumero, False)

                ' Client code and store of the lines whose Nº Cupom Entrega equals CupomNumero.
                Case 12
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "[Código Cliente], "
                    sqlQuery = sqlQuery & vbTab & "[Loja Cliente] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega] = " & C_numCampo(CupomNumero, False)

                ' The whole operation queue, oldest first by Contador.
                Case 13
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "O.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Operacao Central de Entrega] O "
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & "   O.[Contador]"


                ' Client, store, courier, departure time, travel time and local cupom for the
                ' central cupom CupomNumero.
                Case 14
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "[Código Cliente], "
                    sqlQuery = sqlQuery & vbTab & "[Loja Cliente], "
                    sqlQuery = sqlQuery & vbTab & "[Garçom], "
                    sqlQuery = sqlQuery & vbTab & "[Horário Saída], "
                    sqlQuery = sqlQuery & vbTab & "[Tempo Viagem], "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega Central] = " & C_numCampo(CupomNumero, False)

                ' Two DELETE statements in one string, both keyed on CupomLocalNumero. The first
                ' removes the received-order queue row and the second the operation queue row.
                Case 15
                    '' Central de Entrega
                    sqlQuery = sqlQuery & "DELETE FROM [Pedidos Recebidos Central Entrega] WHERE [Nº Cupom] = " & C_numCampo(CupomLocalNumero, False)
                    '' Caixa Centro de Entrega
                    sqlQuery = sqlQuery & "DELETE FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = " & C_numCampo(CupomLocalNumero, False)

                ' Operations for this store that request either a block or an unblock, oldest
                ' first.
                Case 16
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "O.* "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Operacao Central de Entrega] O "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "O.[Loja Destino] = " & C_numCampo(ConfigLoja, False) & " AND (O.[Bloqueio do Pedido] = 1 OR [Desbloqueio do Pedido] = 1)"
                    sqlQuery = sqlQuery & "ORDER BY "
                    sqlQuery = sqlQuery & "   O.[Contador]"

                ' Calls the stored procedure with the store number as its only argument.
                Case 17
                    sqlQuery = sqlQuery & "Execute Status_CE_Insert " & C_numCampo(ConfigLoja, False)


                ' Same columns as query 14, but keyed on the local cupom CupomLocalNumero and
                ' returning the central cupom instead.
                Case 18
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "[Código Cliente], "
                    sqlQuery = sqlQuery & vbTab & "[Loja Cliente], "
                    sqlQuery = sqlQuery & vbTab & "[Garçom], "
                    sqlQuery = sqlQuery & vbTab & "[Horário Saída], "
                    sqlQuery = sqlQuery & vbTab & "[Tempo Viagem], "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega Central] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação] "
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega] = " & C_numCampo(CupomLocalNumero, False)

                ' Counts lines under CupomNumero. PedidoDelete runs it on the remote side to see
                ' whether the cancelled order still has lines there.
                Case 19
                    sqlQuery = sqlQuery & "SELECT "
                    sqlQuery = sqlQuery & vbTab & "COUNT([Nº Cupom Entrega]) as [Cupom] "
                    sqlQuery = sqlQuery & "FROM "
                    sqlQuery = sqlQuery & vbTab & "[Movimentação]" & vbTab
                    sqlQuery = sqlQuery & "WHERE "
                    sqlQuery = sqlQuery & vbTab & "[Nº Cupom Entrega] = " & C_numCampo(CupomNumero, False)

                ' Captured orders with a payment change pending, for orders sent to this store.
                ' ISNULL makes a missing flag count as 0, so such rows are not selected.
                Case 20
                    sqlQuery &= " SELECT DISTINCT "
                    sqlQuery &= " [Data Entrega] "
                    sqlQuery &= " ,[Retirada Balcão] "
                    sqlQuery &= " ,[Horario Previsto] "
                    sqlQuery &= " ,[Entrega Dinheiro] "
                    sqlQuery &= " ,[Entrega Cheque] "
                    sqlQuery &= " ,[Entrega Cartao] "
                    sqlQuery &= " ,[Entrega Ticket] "
                    sqlQuery &= " ,[Entrega Contra Vale] "
                    sqlQuery &= " ,[Entrega Assinada] "
                    sqlQuery &= " ,[Entrega Cortesia] "
                    sqlQuery &= " ,[Entrega Troco Dinheiro] "
                    sqlQuery &= " ,[Entrega Troco Ticket] "
                    sqlQuery &= " ,[Repique Entrega] "
                    sqlQuery &= " ,[Ja Perguntou] "
                    sqlQuery &= " ,[Nº Cupom Entrega] "
                    sqlQuery &= " ,[Nº Cupom Entrega central] "
                    sqlQuery &= " ,[COO] "
                    sqlQuery &= " FROM [Movimentação] "
                    sqlQuery &= "WHERE "
                    sqlQuery &= vbTab & "[Capturado] = 1 AND ISNULL([PagamentoAlteradoCentralEntrega],0) = 1 AND [Loja Destino Pedido] = " & C_numCampo(ConfigLoja, False)

                ' Same columns and flag test as query 20, but filtered by the client's store
                ' instead of the destination store.
                Case 21
                    sqlQuery &= " SELECT DISTINCT "
                    sqlQuery &= " [Data Entrega] "
                    sqlQuery &= " ,[Retirada Balcão] "
                    sqlQuery &= " ,[Horario Previsto] "
                    sqlQuery &= " ,[Entrega Dinheiro] "
                    sqlQuery &= " ,[Entrega Cheque] "
                    sqlQuery &= " ,[Entrega Cartao] "
                    sqlQuery &= " ,[Entrega Ticket] "
                    sqlQuery &= " ,[Entrega Contra Vale] "
                    sqlQuery &= " ,[Entrega Assinada] "
                    sqlQuery &= " ,[Entrega Cortesia] "
                    sqlQuery &= " ,[Entrega Troco Dinheiro] "
                    sqlQuery &= " ,[Entrega Troco Ticket] "
                    sqlQuery &= " ,[Repique Entrega] "
                    sqlQuery &= " ,[Ja Perguntou] "
                    sqlQuery &= " ,[Nº Cupom Entrega] "
                    sqlQuery &= " ,[Nº Cupom Entrega central] "
                    sqlQuery &= " ,[COO] "
                    sqlQuery &= " FROM [Movimentação] "
                    sqlQuery &= "WHERE "
                    sqlQuery &= vbTab & "[Capturado] = 1 AND ISNULL([PagamentoAlteradoCentralEntrega],0) = 1 AND [Loja Cliente] = " & C_numCampo(ConfigLoja, False)

            End Select

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        End Try

        Return sqlQuery

    End Function

    ''' <summary>
    ''' Captures new orders. It enters each line under NumeroMesa, copies the client, creates or
    ''' updates the account, prints tickets, rebuilds payments and marks the order captured on the
    ''' remote side. Any failure returns False, and the Finally block undoes the order that was in
    ''' progress.
    ''' </summary>
    Private Overloads Function PedidoCarrega() As Boolean
        Dim resultado As Boolean = False
        Dim ConexaoLocal As SqlConnection
        Dim CupomAnterior As SqlDataReader
        Dim ExecucaoOp As Boolean
        Dim itemNumeroNovo As String

        Dim updateCupom As SqlCommand
        Dim updateres As SqlCommand

        Dim sqlJaPerguntou As String
        Dim sqlCupom As String
        Dim FormaPagto As String
        Dim ValorPagto As String
        Dim CodigoPagto As String

        ''Novos Pedidos
        Try
            Config.ConfigModoSistema = ModoSistema.PedidoCaptura

            'Aguarda ate atualizar
            If Not FrmBAR(False, "Aguarde, verificando pedidos...") Then
                Return False
            End If

' Restart point. A failed client lock jumps back here to reread all pending lines from the start.
Recomeca:
            Sleep(500)
            FrmClear()

            '' Realiza a leitura do novo pedido para capturar
            If Not RetornaConsulta(dsC, "", FrmQuery(1), True) Then
                Return False
            End If


            ' A restart arrives here with the previous connection still open, so it is disposed
            ' before a new one is made.
            If ConexaoLocal IsNot Nothing Then ConexaoLocal.Dispose()
            ' Connection to Config.ConexaoDados, used only for the client lookup and the client
            ' UPDATE further down.
            ConexaoLocal = New SqlConnection(Config.ConexaoDados)

            ConexaoLocal.Open()

            ' Becomes True when any line of the current order carries an ID_Fracao. It is reset
            ' after the fraction update that ends the order.
            ExecucaoOp = False
            ' One pass over the lines of all orders. Each order is finished inside the loop, on
            ' its last line.
            For C1 As Integer = 0 To dsC.Tables(0).Rows.Count - 1

                '' Monta o pedido a ser fechado
                FrmClearP()

                ''Produto
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Código Produto")) Then itemProduto = dsC.Tables(0).Rows(C1)("Código Produto")
                ' The quantity is kept as text. VerificarEspecial checks it for a "/" and converts
                ' that form with ComCLS.ConverteQTDE.
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Quantidade")) Then itemQuantidade = dsC.Tables(0).Rows(C1)("Quantidade")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Preço")) Then itemCusto = dsC.Tables(0).Rows(C1)("Preço")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Situação")) Then itemStatus = dsC.Tables(0).Rows(C1)("Situação")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Observação")) Then itemCondimento = dsC.Tables(0).Rows(C1)("Observação")

                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Observação Entrega")) Then itemEntregaObserver = dsC.Tables(0).Rows(C1)("Observação Entrega")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Telefone")) Then itemTelefone = dsC.Tables(0).Rows(C1)("Telefone")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Código Cliente")) Then itemCliente = dsC.Tables(0).Rows(C1)("Código Cliente")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Nome Cliente")) Then itemNomeCliente = dsC.Tables(0).Rows(C1)("Nome Cliente")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Operador")) Then iemOperador = dsC.Tables(0).Rows(C1)("Operador")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("1/3")) Then itemUmTres = dsC.Tables(0).Rows(C1)("1/3")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Contador Inteiros")) Then itemContador = dsC.Tables(0).Rows(C1)("Contador Inteiros")

                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Promotor")) Then itemPromoter = dsC.Tables(0).Rows(C1)("Promotor")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Taxa Entrega")) Then itemTaxa = dsC.Tables(0).Rows(C1)("Taxa Entrega")
                '' Informação de Taxa de Entrega
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Retirada Balcão")) Then itemRetirada = dsC.Tables(0).Rows(C1)("Retirada Balcão")
                ' A counter pickup carries no delivery fee, whatever the line says.
                If C_boolCampo(itemRetirada) = 1 Then itemTaxa = 0
                ' Loja Cliente is kept for query 2, which reads the client once the order's last
                ' line is reached.
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Loja Cliente")) Then itemLojaCliente = dsC.Tables(0).Rows(C1)("Loja Cliente")
                '' Número do Cupom de Entrega
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Nº Cupom Entrega")) Then CupomNumero = dsC.Tables(0).Rows(C1)("Nº Cupom Entrega")

                '' Informação de tempo previsto
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Data Entrega")) Then itemEntregaData = dsC.Tables(0).Rows(C1)("Data Entrega")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Horario Previsto")) Then itemDataPrevista = dsC.Tables(0).Rows(C1)("Horario Previsto")

                '' Forma de Pagamento
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Dinheiro")) Then itemEntregaDinheiro = dsC.Tables(0).Rows(C1)("Entrega Dinheiro")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Cheque")) Then itemEntregaCheque = dsC.Tables(0).Rows(C1)("Entrega Cheque")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Cartao")) Then itemEntregaCartao = dsC.Tables(0).Rows(C1)("Entrega Cartao")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Ticket")) Then itemEntregaTicket = dsC.Tables(0).Rows(C1)("Entrega Ticket")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Contra Vale")) Then itemEntregaContraVale = dsC.Tables(0).Rows(C1)("Entrega Contra Vale")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Contra Vale")) Then itemEntregaContraVale = dsC.Tables(0).Rows(C1)("Entrega Contra Vale")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Assinada")) Then itemEntregaAssinada = dsC.Tables(0).Rows(C1)("Entrega Assinada")
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Cortesia")) Then itemEntregaCortesia = dsC.Tables(0).Rows(C1)("Entrega Cortesia")

                '' Devoluções
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Troco Dinheiro")) Then itemDevolveCash = dsC.Tables(0).Rows(C1)("Entrega Troco Dinheiro")     '' Dinheiro
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Entrega Troco Ticket")) Then itemDevolveTicket = dsC.Tables(0).Rows(C1)("Entrega Troco Ticket")

                '' Repique se Existentes
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Repique Entrega")) Then itemEntregaRepique = dsC.Tables(0).Rows(C1)("Repique Entrega")  '' 1 SIM ; 0 NAO
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Ja Perguntou")) Then itemEntregaPergunto = dsC.Tables(0).Rows(C1)("Ja Perguntou")

                '' Contador do Item
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("Contador Unico")) Then itemContadorUnico = dsC.Tables(0).Rows(C1)("Contador Unico")

                ''  BUSCA ID_FRACAO USADO NA REALIZACAO DA FRACAO
                If Not IsDBNull(dsC.Tables(0).Rows(C1)("ID_Fracao")) Then
                    ' Any line with a fraction id makes the order need the fraction renumbering at
                    ' its end.
                    itemIdFracao = dsC.Tables(0).Rows(C1)("ID_Fracao")
                    ExecucaoOp = True
                End If

                ' Reset for every line so a surcharge never carries over into the next line.
                itemAcrescimoFracionado = 0
                ' Columns.Contains lets the same code run against a result without the
                ' acrescimofracionado column, which then falls back to SubTotalItem.
                If dsC.Tables(0).Columns.Contains("acrescimofracionado") AndAlso Not IsDBNull(dsC.Tables(0).Rows(C1)("acrescimofracionado")) Then

                    itemAcrescimoFracionado = dsC.Tables(0).Rows(C1)("acrescimofracionado")

                ElseIf Not IsDBNull(dsC.Tables(0).Rows(C1)("SubTotalItem")) Then
                    'aplicando a logica proporcional de troco (preço original multiplicado pela quantidade igualando ao subtotal) e tratando aqui no proporcional
                    If Convert.ToDecimal(dsC.Tables(0).Rows(C1)("SubTotalItem")) > (Convert.ToDecimal(Convert.ToDecimal(dsC.Tables(0).Rows(C1)("Preço Original"))) * Convert.ToDecimal(itemQuantidade)) Then
                        ' Worked example: SubTotalItem 25, Preço Original 10 and quantity 2 give
                        ' 25 > 20, so the surcharge is 5. With a SubTotalItem of 18 the test fails
                        ' and the surcharge stays 0.
                        itemAcrescimoFracionado = Convert.ToDecimal(dsC.Tables(0).Rows(C1)("SubTotalItem")) - (Convert.ToDecimal(Convert.ToDecimal(dsC.Tables(0).Rows(C1)("Preço Original"))) * Convert.ToDecimal(itemQuantidade))
                    End If
                End If

                ' The first row always runs the client status check. A later row skips it when its
                ' client code and cupom equal the previous row's, because the lock taken for that
                ' order is still held. This depends on query 1 ordering rows by cupom, so one order's rows
                ' sit together.
                If C_dblCampo(C1) = 0 Then
                ElseIf C_dblCampo(itemCliente) = C_dblCampo(dsC.Tables(0).Rows(C1 - 1)("Código Cliente")) AndAlso C_dblCampo(CupomNumero) = C_dblCampo(dsC.Tables(0).Rows(C1 - 1)("Nº Cupom Entrega")) Then
                    'nao mudou o consumidor
                    GoTo MesmoCliente
                End If

                ' If the client lock cannot be taken, dsC is disposed and control returns to
                ' Recomeca, so the whole set of pending lines is read again.
                If Not NumeroClienteStatus(itemCliente, True, False, True) Then
                    If Not ZeraConsulta(dsC) Then
                        Return False
                    Else
                        FrmNullo()
                    End If
                    GoTo Recomeca
                End If

' Later lines of the same order jump here, skipping the lock check.
MesmoCliente:
                ''Venda Produto movimento
                If Not ComCLS.VendeProdutoMovimento(Config.ConexaoDados, False, NumeroMesa, "", itemProduto, itemQuantidade, itemCusto, "", itemStatus, itemCondimento, Config.ConfigPeriodo, itemEntregaObserver, itemTelefone, itemNomeCliente, "", iemOperador, Config.TerminalNumero, itemUmTres, itemContador, "", itemPromoter, itemTaxa, False, "", itemCliente, _
                                                    0, "", 0, itemRetirada, "", False, "", ConfigLoja, False, itemLojaCliente, False, False, _
                                                    Config.Config_Data_Movimento_ECF, True, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, False, 0, False, "", "", Nothing, Nothing, 0, , , , itemAcrescimoFracionado, 0, itemIdFracao) Then
                    Return False
                End If

                ' Adds any special sales tied to this line. It writes the shared itemQuantidade,
                ' after this line has already been sold with it.
                Call VerificarEspecial(itemQuantidade, itemContadorUnico, CupomNumero)
                ' Cleared after each sale because FrmClearP leaves it alone, so a line without
                ' ID_Fracao passes Nothing.
                itemIdFracao = Nothing


                ' Keeps the order's central cupom for the fraction renumbering at the end of the
                ' order.
                itemNumeroNovo = CupomNumero
                FrmNullo()

                'Verificar se é o ultimo item do mesmo cupom para continuar
                If C_dblCampo(dsC.Tables(0).Rows.Count - 1) = C_dblCampo(C1) Then
                ElseIf (dsC.Tables(0).Rows(C1 + 1).Item("Nº Cupom Entrega")) = (dsC.Tables(0).Rows(C1).Item("Nº Cupom Entrega")) Then
                    ' Only the order's last line goes on to finish the order. That is the last
                    ' row, or a row whose next row has another cupom. For example, rows with
                    ' cupons 50, 50, 51 continue at row 0, finish 50 at row 1 and finish 51 at row
                    ' 2.
                    Continue For
                End If

                '' Realizar a gravação do cliente
                If Not RetornaConsulta(dsL, "", FrmQuery(2), True) Then
                    ' Failing to read the client, or finding no client row just below, returns
                    ' False. The Finally block then undoes the order in progress.
                    Return False
                End If

                'Se não haver cliente, excluir pedido
                If dsL.Tables(0).Rows.Count = 0 Then Return False

                ''Apaga variaveis
                FrmNullo()
                ' Clears the client profile so NULL columns leave empty values instead of another
                ' client's data.
                FrmClearC()

                '' Carrega parâmetros do cliente
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Código Cliente")) Then itemCliente = dsL.Tables(0).Rows(0)("Código Cliente")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Nome Cliente")) Then itemNomeCliente = dsL.Tables(0).Rows(0)("Nome Cliente")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Operador")) Then itemOperadorCliente = dsL.Tables(0).Rows(0)("Operador")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Endereço")) Then itemLogradouro = dsL.Tables(0).Rows(0)("Endereço")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Numero")) Then itemNumeroLogradouro = dsL.Tables(0).Rows(0)("Numero")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Bairro")) Then itemBairro = dsL.Tables(0).Rows(0)("Bairro")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Cidade")) Then itemCidade = dsL.Tables(0).Rows(0)("Cidade")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Estado")) Then itemEstado = dsL.Tables(0).Rows(0)("Estado")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("CEP")) Then itemCEP = dsL.Tables(0).Rows(0)("CEP")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("DDD")) Then itemDDD = dsL.Tables(0).Rows(0)("DDD")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Telefone")) Then itemTelefoneCliente = dsL.Tables(0).Rows(0)("Telefone")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Fax")) Then itemFAX = dsL.Tables(0).Rows(0)("Fax")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("e-mail")) Then itemEmail = dsL.Tables(0).Rows(0)("e-mail")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("RG")) Then itemRG = dsL.Tables(0).Rows(0)("RG")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("CPF")) Then itemCPF = dsL.Tables(0).Rows(0)("CPF")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Cartão de Crédito")) Then itemCardyBandeira = dsL.Tables(0).Rows(0)("Cartão de Crédito")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Nº Cartão")) Then itemCardyNumero = dsL.Tables(0).Rows(0)("Nº Cartão")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Cheque Sem Fundo")) Then itemCheque = dsL.Tables(0).Rows(0)("Cheque Sem Fundo")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Data Nascimento")) Then itemNascimento = dsL.Tables(0).Rows(0)("Data Nascimento")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Tipo")) Then itemTipoCliente = dsL.Tables(0).Rows(0)("Tipo")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Mala Direta")) Then itemMalaDireta = dsL.Tables(0).Rows(0)("Mala Direta")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Observação")) Then itemObserverCliente = dsL.Tables(0).Rows(0)("Observação")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Fidelidade")) Then itemFidelidade = dsL.Tables(0).Rows(0)("Fidelidade")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Homem")) Then itemSexo = dsL.Tables(0).Rows(0)("Homem")
                ' With a NULL column, "do not accept signed" keeps the True default set by
                ' FrmClearC.
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Não aceitar Pendura")) Then itemNaoAceitarAssinada = dsL.Tables(0).Rows(0)("Não aceitar Pendura")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Taxa Entrega")) Then itemTaxaCliente = dsL.Tables(0).Rows(0)("Taxa Entrega")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("www")) Then itemSite = dsL.Tables(0).Rows(0)("www")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Desconto")) Then itemDescontoCliente = dsL.Tables(0).Rows(0)("Desconto")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Limite")) Then itemLimite = dsL.Tables(0).Rows(0)("Limite")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Loja")) Then itemLojaCliente = dsL.Tables(0).Rows(0)("Loja")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("CGC")) Then itemCNPJ = dsL.Tables(0).Rows(0)("CGC")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Inscrição Estadual")) Then itemIE = dsL.Tables(0).Rows(0)("Inscrição Estadual")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Código Externo")) Then itemExternoCodigo = dsL.Tables(0).Rows(0)("Código Externo")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Observação Bloqueio")) Then itemObserverBloqueio = dsL.Tables(0).Rows(0)("Observação Bloqueio")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Cliente Especial")) Then itemEspecialCliente = dsL.Tables(0).Rows(0)("Cliente Especial")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Texto Sugestão")) Then itemEspecialTexto = dsL.Tables(0).Rows(0)("Texto Sugestão")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Código Segurança Cartão")) Then itemCardySeguranca = dsL.Tables(0).Rows(0)("Código Segurança Cartão")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Validade Cartão")) Then itemCardyValidade = dsL.Tables(0).Rows(0)("Validade Cartão")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Tipo Midia")) Then itemMidia = dsL.Tables(0).Rows(0)("Tipo Midia")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Tipo Moradia")) Then itemMoradia = dsL.Tables(0).Rows(0)("Tipo Moradia")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Contador CEP")) Then itemContadorCEP = dsL.Tables(0).Rows(0)("Contador CEP")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("CNPJ Empresa")) Then itemEmpresaCNPJ = dsL.Tables(0).Rows(0)("CNPJ Empresa")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Nome Empresa")) Then itemEmpresaCliente = dsL.Tables(0).Rows(0)("Nome Empresa")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Código Setor Empresa")) Then itemEmpresaSetorCodigo = dsL.Tables(0).Rows(0)("Código Setor Empresa")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Nome Setor Empresa")) Then itemEmpresaSetorNome = dsL.Tables(0).Rows(0)("Nome Setor Empresa")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Código Tipo Funcionário")) Then itemTipoFuncionarioCodigo = dsL.Tables(0).Rows(0)("Código Tipo Funcionário")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Nome Tipo Funcionário")) Then itemTipoFuncionarioNome = dsL.Tables(0).Rows(0)("Nome Tipo Funcionário")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Numero Cracha")) Then itemNumeroCracha = dsL.Tables(0).Rows(0)("Numero Cracha")
                If Not IsDBNull(dsL.Tables(0).Rows(0)("Complemento")) Then itemComplemento = dsL.Tables(0).Rows(0)("Complemento")
                ' These three columns are converted explicitly before being stored.
                If Not IsDBNull(dsL.Tables(0).Rows(0)("FidelidadeWeb")) Then itemFidelidadeWeb = Convert.ToBoolean(dsL.Tables(0).Rows(0)("FidelidadeWeb"))
                If Not IsDBNull(dsL.Tables(0).Rows(0)("CpfNoCupomFiscalFidelidade")) Then itemCpfNoCupomFiscalFidelidade = Convert.ToBoolean(dsL.Tables(0).Rows(0)("CpfNoCupomFiscalFidelidade"))
                If Not IsDBNull(dsL.Tables(0).Rows(0)("NomeTimeFutebol")) Then itemNomeTimeFutebol = dsL.Tables(0).Rows(0)("NomeTimeFutebol")

                ' Disposed once copied; everything below works from the item fields.
                If Not ZeraConsulta(dsL) Then
                    Return False
                End If

                '' Verificar cliente no banco para realizar ou não o update
                updateCupom = New SqlCommand("SELECT [Código Cliente] FROM Clientes WHERE [Código Cliente] = " & C_numCampo(itemCliente, False) & " AND [Loja] = " & C_numCampo(ConfigLoja, False), ConexaoLocal)
                ' Checks whether the client already exists in Config.ConexaoDados for this store,
                ' through a reader on ConexaoLocal.
                CupomAnterior = updateCupom.ExecuteReader()

                ' Existing client: contact, address, card and loyalty columns are overwritten with
                ' the remote values. Numero and Contador CEP go through C_numCampo with True.
                If CupomAnterior.Read() Then

                    ''carrega dados
                    sqlCupom = "UPDATE [Clientes] SET "
                    sqlCupom = sqlCupom & "     [Telefone] = " & C_strCampo(itemTelefoneCliente, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Nome Cliente] = " & C_strCampo(itemNomeCliente, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Endereço] = " & C_strCampo(itemLogradouro, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Numero] = " & C_numCampo(itemNumeroLogradouro, True)
                    sqlCupom = sqlCupom & "    ,[Bairro] = " & C_strCampo(itemBairro, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[CEP] = " & C_strCampo(itemCEP, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Data Nascimento] = " & C_dateCampo(itemNascimento)
                    sqlCupom = sqlCupom & "    ,[Observação] = " & C_strCampo(itemObserverCliente, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[e-mail] = " & C_strCampo(itemEmail, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Taxa Entrega] = " & C_numCampo(itemTaxaCliente, False)
                    sqlCupom = sqlCupom & "    ,[Cartão de Crédito] = " & C_strCampo(itemCardyBandeira, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Nº Cartão] = " & C_strCampo(itemCardyNumero, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Código Segurança Cartão] = " & C_strCampo(itemCardySeguranca, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Validade Cartão] = " & C_strCampo(itemCardyValidade, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Tipo Midia] = " & C_strCampo(itemMidia, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Tipo Moradia] = " & C_strCampo(itemMoradia, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Contador CEP] = " & C_numCampo(itemContadorCEP, True)
                    ' Stamps the update with the current date and time.
                    sqlCupom = sqlCupom & "    ,[Data Atualização] = " & C_hourCampo(Now())
                    sqlCupom = sqlCupom & "    ,[Homem] = " & C_boolCampo(itemSexo)
                    sqlCupom = sqlCupom & "    ,[Operador] = " & C_strCampo(itemOperadorCliente, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[Complemento] = " & C_strCampo(itemComplemento, False, 1, False)
                    sqlCupom = sqlCupom & "    ,[FidelidadeWeb] = " & C_boolCampo(itemFidelidadeWeb)
                    sqlCupom = sqlCupom & "    ,[CpfNoCupomFiscalFidelidade] = " & C_boolCampo(itemCpfNoCupomFiscalFidelidade)
                    sqlCupom = sqlCupom & " WHERE "
                    ' The match uses ConfigLoja, the local store, not the client's store read from
                    ' the remote row.
                    sqlCupom = sqlCupom & "    [Código Cliente] = " & C_numCampo(itemCliente, False) & " AND [Loja] = " & C_numCampo(ConfigLoja, False)

                    ''Fechar Conexao
                    If Not CupomAnterior.IsClosed Then CupomAnterior.Close()

                    '' Ordenar a gravação do cliente
                    updateres = New SqlCommand(sqlCupom, ConexaoLocal)
                    ' The row count is not checked. An exception goes to the Catch block, and the
                    ' Finally block undoes the order.
                    updateres.ExecuteNonQuery()

                Else

                    ''Fechar Conexao
                    If Not CupomAnterior.IsClosed Then CupomAnterior.Close()
                    ' New client: ComCLS.ClienteInsert writes the full profile under the same
                    ' client code and ConfigLoja.
                    If Not ComCLS.ClienteInsert(Config.ConexaoDados, False, itemNomeCliente, itemOperadorCliente, itemLogradouro, itemBairro, itemCidade, itemEstado, itemCEP, itemDDD, itemTelefoneCliente, itemFAX, itemEmail, itemRG, itemCPF, itemCardyBandeira, itemCardyNumero, itemCheque, itemNascimento, itemEmpresaCliente, _
                                                itemMalaDireta, itemObserverCliente, itemFidelidade, itemSexo, itemNaoAceitarAssinada, itemTaxaCliente, itemSite, itemDescontoCliente, itemLimite, ConfigLoja, itemCNPJ, itemIE, Nothing, itemExternoCodigo, itemObserverBloqueio, itemEspecialCliente, itemEspecialTexto, itemCardySeguranca, itemCardyValidade, _
                                                itemMidia, itemMoradia, itemContadorCEP, False, False, itemEmpresaCNPJ, itemEmpresaCliente, itemEmpresaSetorCodigo, itemEmpresaSetorNome, itemTipoFuncionarioCodigo, _
                                                itemTipoFuncionarioNome, itemCliente, itemNumeroCracha, itemNumeroLogradouro, itemComplemento, 0, 0, 0, "", "", "", "", "", "", "", 0, 0, itemFidelidadeWeb, itemCpfNoCupomFiscalFidelidade, itemNomeTimeFutebol) Then

                        Return False

                    End If

                End If


                ' Records whether table NumeroMesa still has open or pending-print lines when this
                ' lookup succeeds. The flag is kept as the string "True" or "False" and turned
                ' back into a Boolean below, where it decides whether the internal order is
                ' printed.
                If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Código Produto] FROM [Movimentação] WHERE [Mesa] = " & C_numCampo(NumeroMesa, False) & " AND ([Encerrado] = 0 OR [Impresso Pendente] = 1)", False, False, "Código Produto") Then
                    FrmNullo()
                    sqlJaPerguntou = True
                Else
                    FrmNullo()
                    sqlJaPerguntou = False
                End If

                ' Chooses which tickets print. With expedition printing on, neither flag is set.
                ' With courier ticket printing off, only the local flag is set. Otherwise both are
                ' set. Only CupomClienteUnificadoFlag is read further down.
                Dim CupomLocalUnificadoFlag, CupomClienteUnificadoFlag As Boolean
                ''Definição para impressão do Cupom Interno
                If Config.Config_Entrega_Imprimir_Cupom_Expedicao Then
                    CupomClienteUnificadoFlag = False
                    CupomLocalUnificadoFlag = False
                Else
                    If Config.Config_Entrega_Nao_Imprimir_Cupom_Entregador Then
                        CupomClienteUnificadoFlag = False
                        CupomLocalUnificadoFlag = True
                    Else
                        CupomClienteUnificadoFlag = True
                        CupomLocalUnificadoFlag = True
                    End If
                End If

                ' Discount columns of the latest closed account for CupomNumero, read on the
                ' remote side.
                If Not ComCLS.CampoOptional("", FrmQuery(3), True, True, "Valor Desconto", "Operador Desconto", "Motivo Desconto", "Validador Desconto") Then Return False

                ' Copied out at once because query 4 just below is read back through
                ' ComCLS.Retorno1.
                Dim ValorDesconto As String = ComCLS.Retorno1
                Dim OperadorDesconto As String = ComCLS.Retorno2
                Dim MotivoDesconto As String = ComCLS.Retorno3
                Dim ValidadorDesconto As String = ComCLS.Retorno4

                'Inserção conta
                If Not ComCLS.CampoOptional(Config.ConexaoDados, FrmQuery(4), False, , "Nº Cupom") Then


                    ' When query 4 finds no local account for this central cupom, the order is new
                    ' and its account is inserted. Otherwise Retorno1 holds the existing local
                    ' account number used in the Else branch.
                    itemNovoPedido = True

                    'Calcular valor combo
                    Dim retCombo = New Combo
                    ' Computes combos for the lines already entered on NumeroMesa.
                    retCombo.MontarComboBanco(Config.ConexaoDados, NumeroMesa, ComCLS.ConfigLojaPadrao)
                    ' Combo value is added to the discount. For example, a discount of "5" and
                    ' combos worth 3 give ValorDesconto 8.
                    ValorDesconto = ComCLS.C_decCampo(ValorDesconto) + retCombo.Resumo.ValorCombos

                    Dim vGuid = ComCLS.GetGuidVenda(C_dblCampo(NumeroMesa))
                    ' Loyalty offers are checked against the sale's Guid and the combo value.
                    ComCLS.VerificaOfertaFidelidade(vGuid, retCombo.Resumo.ValorCombos)

                    ' Creates the account. TextoPagamento supplies the payment block printed on
                    ' it, and CupomClienteUnificadoFlag decides the client ticket.
                    If Not ComCLS.NumeroContaInsert(Config.ConexaoDados, NumeroMesa, "0", ValorDesconto, False, "", "0", TextoPagamento(itemDataPrevista), CupomClienteUnificadoFlag, False, "Rot: 2", "C:\ms\misterchefnet\misterchefnet.ini", OperadorDesconto, MotivoDesconto, iemOperador, itemCliente, _
                                                 "ENTREGA FECHADA", itemTaxa, Config.TerminalNumero, , Config.ConfigEstado, , Config.Config_Conta_Imprime_Cupom_Senha_Expandido, CupomNumero, itemNomeCliente, itemLogradouro, itemBairro, itemTelefone, itemEntregaObserver, _
                                                 itemRetirada, itemNovoPedido, False, ValidadorDesconto, itemNumeroLogradouro, , , , , , retCombo.Resumo.ValorCombos, , ComCLS.DescontoTrocaFidelidade) Then

                        Return False
                    End If

                    '' APAGA VARIAVEIS NAO COMPARTILHADAS
                    FrmNullo()
                    ''Pegar o Cupom gerado na inserção para lançar as formas de Pagamento e dar update
                    ComCLS.CupomEntrega = Config.CupomPgto

                Else

                    'Atualização da Conta
                    If Not ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, ComCLS.Retorno1, NumeroMesa) Then
                        Return False
                    End If

                    ' Existing account: Retorno1 still holds the local cupom found by query 4. The
                    ' account is moved to NumeroMesa and rewritten, then reprinted when the client
                    ' ticket is wanted.
                    If Not ComCLS.NumeroContaUpdate(Config.ConexaoDados, ComCLS.Retorno1, NumeroMesa, iemOperador, Config.ConfigPeriodo, ValorDesconto, OperadorDesconto, MotivoDesconto, itemCliente, "ENTREGA FECHADA", ValidadorDesconto, 0, ComCLS.DescontoCombo, ComCLS.DescontoTrocaFidelidade) Then
                        Return False
                    End If

                    ''Apaga variaveis não compartilhadas
                    FrmNullo()

                    ''Pegar o Cupom gerado na inserção para lançar as formas de Pagamento e dar update
                    ComCLS.CupomEntrega = ComCLS.Retorno1

                    ' Reprints the account with the "ENTREGAS" print settings.
                    If CupomClienteUnificadoFlag Then
                        If Not ComCLS.ContaNumeroImprime(Config.ConexaoDados, NumeroMesa, ComCLS.FrmVenda, "ENTREGAS", "C:\ms\misterchefnet\misterchefnet.ini", "Rot: 2", 0, TextoPagamento(itemDataPrevista), iemOperador, itemTaxa, Config.TerminalNumero, "", Config.ConfigEstado, False, _
                                                         Config.Config_Conta_Imprime_Cupom_Senha_Expandido, itemNomeCliente, itemLogradouro, itemBairro, itemTelefone, itemEntregaObserver, itemRetirada, itemNovoPedido, , , itemNumeroLogradouro, , , , , , True, False, False) Then
                            Return False
                        End If

                        ' When the print left text for the fiscal printer, that text is printed as
                        ' a management report.
                        If Trim(ComCLS.TextoCaixaECF) <> "" Then
                            If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONFER. DE MESA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True) Then

                                ' DefaultButton2 makes No the default answer. No makes the capture
                                ' fail, so the Finally block undoes the order.
                                If MsgBox("Erro ao imprimir  (Comprovante de Entrega) no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                                    Return False

                                End If

                            End If
                        End If
                    End If

                End If


                '' Imprimir Contra-Vale
                If CupomClienteUnificadoFlag And Not ComCLS.UsandoECF And C_dblCampo(itemDevolveTicket) > 0 And Not itemEntregaRepique Then

                    ' The change voucher prints only when the client ticket is printed, no fiscal
                    ' printer is in use, ticket change is positive and the order is not a repique.
                    If Not ComCLS.ContraValeImprime(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", iemOperador, ComCLS.CupomEntrega, itemDevolveTicket, Config.Config_Perifericos_Modelo_ECF) Then
                        Return False
                    End If

                    ' Same fiscal-printer fallback as the account print, with report type "GERAL".
                    If Trim(ComCLS.TextoCaixaECF) <> "" Then
                        If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "GERAL", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True) Then

                            If MsgBox("Erro ao imprimir  Contra-Vale no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                                Return False

                            End If

                        End If
                    End If
                End If

                '' Imprimir Troco às Entregas
                If Config.Config_Entrega_Imprimir_Troco_Caixa Then

                    ' Change ticket for the courier, printed whenever this setting is on.
                    If Not ComCLS.TrocoEntregaImprime(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", itemTelefone, ComCLS.CupomEntrega, itemDevolveCash, itemRetirada, itemDevolveTicket, itemEntregaDinheiro, itemEntregaCheque, itemEntregaCartao, itemEntregaTicket, itemEntregaContraVale, itemEntregaAssinada, itemEntregaCortesia) Then
                        Return False
                    End If

                    ' Same fallback with report type "Informativos"; No again aborts and undoes
                    ' the capture.
                    If ComCLS.TextoCaixaECF <> "" Then
                        If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Informativos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True) Then

                            If MsgBox("Erro ao imprimir  (Troco para Entrega) de Crédito no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                                Return False

                            End If

                        End If
                    End If

                End If

                '' Realizar a cobrança (imprimir) o Cartão de Crédito
                If Config.Config_Entrega_Pedir_Cartao_Credito_Cliente Then
                    ' Card data prints only when the setting is on and a card amount other than
                    ' zero was given.
                    If C_dblCampo(itemEntregaCartao) <> 0 Then

                        ' Called with Call, so this print does not stop the capture. Only a failed
                        ' fiscal report followed by No does.
                        Call ComCLS.ImprimeNumeroCC(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", ComCLS.CupomEntrega, itemTelefone, itemCardyBandeira, itemCardyNumero, itemCardySeguranca, itemCardyValidade, itemEntregaCartao)

                        If ComCLS.TextoCaixaECF <> "" Then

                            If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Informativos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True) Then

                                If MsgBox("Erro ao imprimir  (Dados do Cartão de Crédito) no ECF, deseja continuar mesmo assim ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then

                                    Return False

                                End If

                            End If
                        End If

                    End If
                End If

                '' Finaliza registro na tabela movimentação da Central de Entrega para o Caixa e Gerencia
                If Not ComCLS.FechaPedidoDelivery(Config.ConexaoDados, NumeroMesa, itemEntregaData, itemRetirada, itemDataPrevista, ComCLS.CupomEntrega, itemEntregaDinheiro, itemEntregaCheque, itemEntregaCartao, itemEntregaTicket, itemEntregaContraVale, itemEntregaAssinada, itemEntregaCortesia, itemDevolveCash, itemDevolveTicket, itemEntregaRepique, itemEntregaPergunto, Nothing, CupomNumero, False) Then
                    Return False
                End If


                'Apagando pagamentos
                If Not ComCLS.EntregaDeletePagamento(Config.ConexaoDados, ComCLS.CupomEntrega, False) Then
                    Return False
                End If

                '' Realiza a verificação dos tipos de pagamento para gerar valores a fechar
                If Not RetornaConsulta(dsP, "", FrmQuery(5), True) Then
                    Return False
                End If

                ' Payments are rebuilt: the rows under ComCLS.CupomEntrega were deleted above, and
                ' each remote row from query 5 is inserted again. With no remote rows the order is
                ' left without payment rows.
                If dsP.Tables(0).Rows.Count > 0 Then

                    For C3 As Integer = 0 To dsP.Tables(0).Rows.Count - 1

                        If Not IsDBNull(dsP.Tables(0).Rows(C3)("Forma de Pagamento")) Then FormaPagto = dsP.Tables(0).Rows(C3)("Forma de Pagamento") '' Forma de Pagamento
                        If Not IsDBNull(dsP.Tables(0).Rows(C3)("Valor")) Then ValorPagto = dsP.Tables(0).Rows(C3)("Valor") '' Valor da Forma de Pagamento
                        If Not IsDBNull(dsP.Tables(0).Rows(C3)("Codigo")) Then CodigoPagto = dsP.Tables(0).Rows(C3)("Codigo") '' Código da Forma de Pagamento

                        ' Inserted under the local account number, not the remote cupom.
                        If Not ComCLS.EntregaInsertPagamento(Config.ConexaoDados, ComCLS.CupomEntrega, FormaPagto, ValorPagto, CodigoPagto, False, False, False) Then
                            Return False
                        End If

                        ComCLS.EmBranco(FormaPagto)
                        ComCLS.EmBranco(ValorPagto)
                        ComCLS.EmBranco(CodigoPagto)

                    Next
                    '' Apaga variaveis não compartilhadas
                    If Not ZeraConsulta(dsP) Then
                        Return False
                    End If

                End If

                ' The internal order prints only when the table had open or pending lines at the
                ' earlier check.
                If sqlJaPerguntou Then
                    'Imprimindo pedido interno
                    If Not ComCLS.FinalizaImprimePedido(Config.ConexaoDados, NumeroMesa, True, 6, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, False, Config.TerminalNumero, ComCLS.FrmVenda, False, itemNomeCliente, itemLogradouro, itemBairro, itemTelefone, itemEntregaObserver, itemDataPrevista, itemRetirada, itemNovoPedido, iemOperador, ConfigLoja, False, ComCLS.ComPrint, "0", "0", ComCLS.CupomEntrega, , itemNumeroLogradouro, , True) Then
                        Return False
                    End If
                End If

                '' Marca o pedido como capturado
                If Not QueryExecuteBD("", "UPDATE [Movimentação] SET [Capturado] = 1 WHERE [Nº Cupom Entrega] = " & C_numCampo(CupomNumero, False) & " AND [Capturado] = 0 AND [Encerrado] = 1", True) Then
                    Return False
                End If

                '' Salva no próprio registro do cliente que leu o pedido
                If Not ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, ComCLS.CupomEntrega, -8888) Then
                    Return False
                End If

                ' The order is done. Its remote lines were marked captured, but only those still
                ' uncaptured and closed. The table pointer was updated and now the client lock is
                ' released.
                If Not NumeroClienteStatus(itemCliente, False, False) Then
                    Return False
                End If

                'Atualizando fração do pedido
                If ExecucaoOp = True Then
                    ' Fraction ids of the order are renumbered under the central cupom kept in
                    ' itemNumeroNovo.
                    If Not AtualizaFracaoMovimentacaoLocal(itemNumeroNovo) Then Return False
                    ExecucaoOp = False
                End If

                '' APAGA VARIAVEIS NAO COMPARTILHADAS
                FrmNullo()
                ' Clears the order so the next one starts clean. Emptying CupomNumero and
                ' ComCLS.CupomEntrega also keeps a later failure from undoing this finished order
                ' in the Finally block.
                FrmClear()

            Next

            '' Apaga variaveis não compartilhadas
            If Not ZeraConsulta(dsC) Then
                Return False
            End If

            resultado = True
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        Finally

            ' The connection is disposed on every exit, and the undo below runs only when
            ' resultado is False.
            If ConexaoLocal IsNot Nothing Then ConexaoLocal.Dispose()

            If Not resultado Then

                ' Cancellation timestamp, held as text.
                Dim Finaliza As String = Now()

                ' Releases the lock of the last client handled.
                NumeroClienteStatus(itemCliente, False, False)

                If CupomNumero <> "" Then
                    ' Puts every remote line of the failed order back to Capturado = 0, so the
                    ' next pass captures it again.
                    QueryExecuteBD("", "UPDATE [Movimentação] SET [Capturado] = 0 WHERE [Nº Cupom Entrega] = " & C_numCampo(CupomNumero, False), True)      '' Nao foi gravado o Pedido
                End If

                If ComCLS.CupomEntrega <> "" Then
                    ' With a local account created, a cancellation notice is printed first, then
                    ' the account is cancelled and its payments deleted below.
                    ComCLS.NumeroImprimeCancelamento(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", NumeroMesa, ConfigUsuarioLogado, Finaliza, ComCLS.FrmVenda, "ERRO NA GRAVACAO DO PEDIDO, CANCELAMENTO COMPLETO, AGUARDE A PROXIMA VARREDURA DO CAPTURA PEDIDOS OU ENTRE EM CONTATO COM A CENTRAL PARA VERIFICAR UMA POSSIVEL INCONSISTENCIA DE DADOS.", , CupomNumero)
                End If

                If ComCLS.CupomEntrega <> "" Then
                    ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, NumeroMesa, "ERRO NO CAPTURA PEDIDO, CANCELAMENTO COMPLETO", ConfigUsuarioLogado, ConfigLoja, Finaliza, Config.ConfigDataCaixa, False, Config.CaixaNumero, ComCLS.FrmVenda, True)
                End If

                ' NumeroMesa is set once in the constructor, so removing the table's lines runs on
                ' every failed capture.
                If NumeroMesa <> "" Then
                    ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, NumeroMesa, 0, "ERRO NO CAPTURA PEDIDO, CANCELAMENTO COMPLETO", True, ConfigUsuarioLogado, ConfigLoja, Finaliza, Config.ConfigDataCaixa, 2, Config.ConfigEstado, ComCLS.FrmVenda, True)
                End If

                If ComCLS.CupomEntrega <> "" Then
                    ComCLS.EntregaDeletePagamento(Config.ConexaoDados, ComCLS.CupomEntrega, False)
                End If

            End If

        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Copies the special sales attached to one remote line into Config.ConexaoDados under
    ''' NumeroMesa. The join ties Vendas Especiais to Movimentação by mesa, terminal, unique counter
    ''' and cupom, limited to uncaptured, closed lines of this store.
    ''' </summary>
    Private Function VerificarEspecial(ByVal QuantidadeProduto As String, ByVal ContadorUnicoMovimentacao As String, ByVal CupomNumero As String) As Boolean
        Dim resultado As Boolean
        Dim retorno As DataSet
        Dim sqlQuery As String
        Dim Produtos As String

        Try
            retorno = New DataSet

            sqlQuery = ""
            sqlQuery = sqlQuery & "SELECT "
            sqlQuery = sqlQuery & vbTab & "V.* "
            sqlQuery = sqlQuery & "FROM "
            sqlQuery = sqlQuery & vbTab & "[Vendas Especiais] V "
            sqlQuery = sqlQuery & vbTab & "INNER JOIN [Movimentação] M ON ( "
            sqlQuery = sqlQuery & vbTab & "V.[Mesa] = M.[Mesa] "
            sqlQuery = sqlQuery & vbTab & "AND V.[Terminal] = M.[Terminal] "
            sqlQuery = sqlQuery & vbTab & "AND V.[ContadorUnicoMovimentacao] = M.[Contador Unico] "
            sqlQuery = sqlQuery & vbTab & "AND V.[Cupom Entrega] = M.[Nº Cupom Entrega]) "
            sqlQuery = sqlQuery & "WHERE "
            sqlQuery = sqlQuery & vbTab & "M.[Capturado] = 0  "
            sqlQuery = sqlQuery & vbTab & "AND M.[Loja Destino Pedido] = " & C_numCampo(ConfigLoja, False) & " AND M.[Encerrado] = 1 "
            sqlQuery = sqlQuery & vbTab & "AND M.[Encerrado] = 1 "
            sqlQuery = sqlQuery & vbTab & "AND V.[ContadorUnicoMovimentacao] = " & C_numCampo(ContadorUnicoMovimentacao, False)
            sqlQuery = sqlQuery & vbTab & "AND M.[Nº Cupom Entrega] = " & C_numCampo(CupomNumero, False)

            ' A failed read returns the default False. PedidoCarrega calls this with Call, so the
            ' result does not stop the capture.
            If Not RetornaConsulta(retorno, "", sqlQuery, True) Then
                resultado = False
                Exit Function
            End If

            Produtos = ""
            Dim ContadorIntProd As String = ""

            ' Each joined row becomes one VendaEspecialInsert with the quantity from that row. The
            ' first failed insert stops the loop.
            For C3 As Integer = 0 To retorno.Tables(0).Rows.Count - 1
                If Not IsDBNull(retorno.Tables(0).Rows(C3)("Contador Inteiros")) Then ContadorIntProd = retorno.Tables(0).Rows(C3)("Contador Inteiros")
                If Not IsDBNull(retorno.Tables(0).Rows(C3)("Código Produto")) Then Produtos = retorno.Tables(0).Rows(C3)("Código Produto")
                If Not IsDBNull(retorno.Tables(0).Rows(C3)("Quantidade")) Then itemQuantidade = retorno.Tables(0).Rows(C3)("Quantidade")
                ' A quantity written with "/" is passed to ConverteQTDE together with a flag that
                ' is True only for the first row.
                If QuantidadeProduto.IndexOf("/") <> -1 Then QuantidadeProduto = ComCLS.ConverteQTDE(QuantidadeProduto, C3 = 0)
                If Not ComCLS.VendaEspecialInsert(Config.ConexaoDados, NumeroMesa, Produtos, C_dblCampo(itemQuantidade), ContadorIntProd, Config.TerminalNumero, False, True, CupomNumero) Then
                    resultado = False
                    Exit Function
                End If
            Next
            Return True
        Catch ex As Exception
            ' Errors show their message and return the default False.
            MsgBox(ex.Message)
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Puts TextoCampo on the waiting label. Ocultar True leaves the label visible with empty text
    ''' rather than hiding it. Both paths reset and hide pbar, call FrmEvento and return True, so a
    ''' caller's "If Not FrmBAR" check fails only after an exception.
    ''' </summary>
    Private Overloads Function FrmBAR(ByVal Ocultar As Boolean, Optional ByVal TextoCampo As String = "") As Boolean

        Dim Fechado As Boolean = False

        Try

            If Ocultar = True Then

                PwbAguarde.Text = ""
                pbar.Position = 0
                PwbAguarde.Visible = True
                pbar.Visible = False
                FrmEvento()
                Fechado = True
                Return Fechado
            Else

                PwbAguarde.Text = TextoCampo
                pbar.Position = 0
                PwbAguarde.Visible = True
                pbar.Visible = False
                FrmEvento()
                Fechado = True
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return Fechado
    End Function


    ''' <summary>
    ''' Two separate resets. True clears only CupomNumero before a cancelled cupom is read. False
    ''' clears the per-line deletion fields before each cancellation line.
    ''' </summary>
    Private Sub FrmClearD(Optional ByVal Cupom As Boolean = False)

        Try

            If Cupom = True Then
                CupomNumero = ""
            Else

                itemContador = ""
                itemDeleteExplique = ""
                iemOperador = ""
                itemDeleteData = ""
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''EXCLUSÃO

    Private Function PedidoDelete() As Boolean
        ' Applies cancellations listed on the remote side for this store. A cupom is handled only
        ' when a local cupom exists and its client lock can be taken. Otherwise its cancellation
        ' stays in the remote table for a later pass.
        Dim resultado As Boolean = False, EncerraConta As Boolean
        Dim ContadorC1, ContadorC2 As Integer

        Try

            ''Novos Pedidos
            If Not FrmBAR(False, "Aguarde, verificando cancelados...") Then
                Return False
            End If


            'Aguarda ate atualizar
            Sleep(500)
            FrmClear()

            '' Verificar cupons cancelados
            ContadorC1 = 0
            ContadorC2 = 0
            ' Query 7 reads the distinct cancelled cupons from the remote side.
            If Not RetornaConsulta(dsD, "", FrmQuery(7), True) Then
                Return False
            End If

            For C1 As Integer = 0 To dsD.Tables(0).Rows.Count - 1

                '' Identifica pedidos cancelados  Inteiro com reabertura
                FrmClearD(True)
                ' The central cupom number that the following queries use through CupomNumero.
                If Not IsDBNull(dsD.Tables(0).Rows(C1)("Cupom")) Then CupomNumero = dsD.Tables(0).Rows(C1)("Cupom")

                '' Identifica pedidos cancelados internos apenas com movimentação
                If Not ComCLS.CampoOptional(Config.ConexaoDados, FrmQuery(8), False, True, "Nº Cupom Entrega", "Código Cliente", "Loja Cliente") Then
                    Return False
                End If

                ' Local cupom, client and store for this central cupom, read back from query 8.
                CupomLocalNumero = ComCLS.Retorno1
                itemCliente = ComCLS.Retorno2
                itemLojaCliente = ComCLS.Retorno3

                '' Cria variavel de cupom entrega
                ComCLS.CupomEntrega = ComCLS.Retorno1

                '' Identifica pedidos cancelados  Inteiro com reabertura

                If ComCLS.CampoOptional("", FrmQuery(19), True, True, "Cupom") Then
                    ' Query 19 counts remote lines still under CupomNumero. Any remaining line
                    ' means a partial cancellation (EncerraConta False); none means the whole
                    ' order goes (EncerraConta True).
                    If CDbl(ComCLS.Retorno1) > 0 Then
                        EncerraConta = False
                    Else
                        EncerraConta = True
                    End If
                End If

                ' AndAlso tries the lock only when a local cupom was found.
                If Trim(CupomLocalNumero) <> "" AndAlso NumeroClienteStatus(itemCliente, True, False) Then
                    ' Points the local order at NumeroMesa so the deletions below act on it.
                    If Not ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, CupomLocalNumero, NumeroMesa) Then
                        Return False
                    End If

                    ' Query 9 reads every cancellation line of the cupom, ordered by line counter.
                    If Not RetornaConsulta(dsE, "", FrmQuery(9), True) Then
                        resultado = False
                        Exit Function
                    End If

                    'IMPRIME TICKET DO CANCELAMENTO DE PEDIDO IMPRESSO
                    If EncerraConta = True Then

                        ' A whole-order cancellation prints one production ticket, using the
                        ' reason from the first cancellation line.
                        If Not IsDBNull(dsE.Tables(0).Rows(0)("Motivo")) Then itemDeleteExplique = dsE.Tables(0).Rows(0)("Motivo")


                        If Not ComCLS.CancelamentoProducaoContaImprimeCentralEntrega(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", NumeroMesa, iemOperador, itemDeleteData, ComCLS.FrmVenda, itemDeleteExplique, CupomNumero) Then

                            Return False
                        End If

                    End If


                    ' Each distinct line counter is deleted once, and consecutive rows with the
                    ' same counter are skipped. For example, counters 4, 4, 7 delete 4 at row 0
                    ' and 7 at row 2.
                    For C2 As Integer = 0 To dsE.Tables(0).Rows.Count - 1

                        ''Definir variaveis
                        FrmClearD(False)

                        ''Identificar variaveis
                        If Not IsDBNull(dsE.Tables(0).Rows(C2)("Contador Inteiro")) Then itemContador = dsE.Tables(0).Rows(C2)("Contador Inteiro")
                        If Not IsDBNull(dsE.Tables(0).Rows(C2)("Motivo")) Then itemDeleteExplique = dsE.Tables(0).Rows(C2)("Motivo")
                        If Not IsDBNull(dsE.Tables(0).Rows(C2)("Operador")) Then iemOperador = dsE.Tables(0).Rows(C2)("Operador")
                        If Not IsDBNull(dsE.Tables(0).Rows(C2)("Data/Hora Exclusao")) Then itemDeleteData = dsE.Tables(0).Rows(C2)("Data/Hora Exclusao")

                        '' Realiza a impressão e a exclusão individualizada por item
                        If C2 = 0 Then
                            ' A per-line cancellation ticket prints only for partial
                            ' cancellations, because a whole cancellation already printed its own
                            ' ticket.
                            If Not EncerraConta Then
                                If Not ComCLS.CancelamentoPedidoImprime(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", NumeroMesa, itemContador, iemOperador, itemDeleteData, ComCLS.FrmVenda, itemDeleteExplique, 1, False, True, "", "", Config.TerminalNumero, False, False, False, False, False, False) Then
                                    Return False
                                End If
                            End If

                            ' Removes the line from the table with delete type 1. Failure stops
                            ' the step, and the Finally block releases the lock.
                            If ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, NumeroMesa, itemContador, itemDeleteExplique, True, iemOperador, ConfigLoja, itemDeleteData, Config.ConfigDataCaixa, 1, Config.ConfigEstado, ComCLS.FrmVenda) Then
                            Else
                                Return False
                            End If

                        ElseIf itemContador <> dsE.Tables(0).Rows(C2 - 1)("Contador Inteiro") Then
                            ''Clausula que identifica se o contador é diferente para alterar seu registro
                            If Not EncerraConta Then
                                If Not ComCLS.CancelamentoPedidoImprime(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", NumeroMesa, itemContador, iemOperador, itemDeleteData, ComCLS.FrmVenda, itemDeleteExplique, 1, False, True, "", "", Config.TerminalNumero, False, False, False, False, False, False) Then
                                    Return False
                                End If
                            End If

                            If ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, Config.ConexaoDados, NumeroMesa, itemContador, itemDeleteExplique, True, iemOperador, ConfigLoja, itemDeleteData, Config.ConfigDataCaixa, 1, Config.ConfigEstado, ComCLS.FrmVenda) Then
                            Else
                                Return False
                            End If

                        End If


                    Next

                    '' Limpa a temporaria de entrega
                    If Not ZeraConsulta(dsE) Then
                        Return False
                    End If


                    '' Replica todas as informações  para a movimentação da loja gerencia
                    'Ordenar a deleção - apagando da local
                    If Not QueryExecuteBD("", FrmQuery(10), True) Then
                        Return False
                    End If


                    'Verificar a quantidade remanescente
                    If Not ComCLS.CampoOptional(Config.ConexaoDados, FrmQuery(11), False, True, "Cupom") Then
                        Return False
                    End If

                    ' Query 10 has already removed the remote cancellation rows. Query 11 counts
                    ' the local lines left under CupomLocalNumero: with lines left the account
                    ' stays open, with none it is cancelled.
                    If C_dblCampo(ComCLS.Retorno1) <> 0 Then

                        ''Update Movimentação Central
                        If ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, CupomLocalNumero, -8888) Then
                            FrmNullo()
                            FrmClear()
                            GoTo Proximo
                        Else
                            Return False
                        End If
                    Else

                        'Após última iteração
                        If ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, NumeroMesa, itemDeleteExplique, iemOperador, ConfigLoja, itemDeleteData, Config.ConfigDataCaixa, False, Config.CaixaNumero, ComCLS.FrmVenda, True) Then
                            FrmNullo()
                            FrmClear()
                        Else
                            Return False
                        End If

                    End If

' Both paths meet here to release the client lock.
Proximo:
                    ''Cliente Status
                    If Not NumeroClienteStatus(itemCliente, False, False) Then
                        Return False
                    End If

                End If

            Next

            '' Apaga variaveis não compartilhadas
            If ZeraConsulta(dsD) Then
                resultado = True
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        Finally

            ' On failure the lock of the last client handled is released.
            If Not resultado Then
                NumeroClienteStatus(itemCliente, False, False)
            End If

        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Takes the lock on client itemCodigo for this terminal when ComBLQ is True, and releases it
    ''' when ComBLQ is False. Taking the lock first runs StatusDelete, then ValidaStatusNumero
    ''' decides the result. Releasing reports True whether or not StatusNumeroDelete succeeds, so
    ''' callers never stop on a release.
    ''' </summary>
    Private Function NumeroClienteStatus(ByVal itemCodigo As String, ByVal ComBLQ As Boolean, ByVal TemWEB As Boolean, Optional ByVal PedidoCaptura As Boolean = False) As Boolean
        Dim resultado As Boolean

        Try

            If ComBLQ Then

                ' In capture mode this first clears a lock this terminal itself still holds on the
                ' client.
                If Not StatusDelete(itemCodigo, ComBLQ, TemWEB, PedidoCaptura) Then
                    Return False
                End If

                ' The lock result is ValidaStatusNumero's result.
                If ComCLS.ValidaStatusNumero(Config.ConexaoDados, itemCodigo, Config.TerminalNumero, ComCLS.FrmVenda, False, TemWEB) Then
                    resultado = True
                Else
                    resultado = False
                End If

            Else
                If ComCLS.StatusNumeroDelete(Config.ConexaoDados, itemCodigo, Config.TerminalNumero, ComCLS.FrmVenda, TemWEB) Then
                    resultado = True
                Else
                    'Número da mesa em uso
                    Return True
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Does nothing outside capture mode. In capture mode it reads which terminal holds the
    ''' client's StatusEntrega row. Another terminal's lock is left alone and this terminal's own is
    ''' deleted. For example, with TerminalNumero 103 a row for terminal 103 is deleted and one for
    ''' 104 is kept. An exception returns the default False.
    ''' </summary>
    Private Function StatusDelete(ByVal itemCodigo As String, ByVal ComBLQ As Boolean, ByVal TemWEB As Boolean, ByVal PedidoCaptura As Boolean) As Boolean

        Try

            If Not PedidoCaptura Then

                Return True

            Else

                If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [StatusEntrega] WHERE [Cliente] = " & C_numCampo(itemCodigo, False), False, True, "Terminal") Then
                    Return False
                End If

                ' C_dblCampo compares numerically. An empty Retorno1, when there is no lock row,
                ' is compared against the terminal number and normally leads to True.
                If Not C_dblCampo(ComCLS.Retorno1) = C_dblCampo(Config.TerminalNumero) Then

                    Return True

                Else

                    If ComCLS.StatusNumeroDelete(Config.ConexaoDados, itemCodigo, Config.TerminalNumero, ComCLS.FrmVenda, TemWEB) Then
                        Return True
                    Else
                        Return False
                    End If

                End If

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Function

    ''' <summary>
    ''' Clears both cupom numbers before each queue row.
    ''' </summary>
    Private Sub FrmClearA()
        Try

            CupomNumero = ""

            CupomLocalNumero = ""
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Works through the local received-order queue. For each row whose client is known, it takes
    ''' the lock, moves the central order to NumeroMesa on the remote side, and runs DeliveryUltimo
    ''' and RecebimentoPedidoDelete. It then releases the lock and removes the queue rows with query
    ''' 15.
    ''' </summary>
    Private Function PedidoCompensa() As Boolean
        Dim resultado As Boolean = False

        Dim ContadorA1, ContadorA2 As Integer

        Try

            ''Novos Pedidos
            If Not FrmBAR(False, "Aguarde, verificando recebidos...") Then
                Return False
            End If
            'Aguarda ate atualizar
            Sleep(500)
            FrmClear()

            '' Pedido Status 
            ContadorA1 = 0
            ContadorA2 = 0

            '' Consulta os pedidos na tabela  de pedidos recebidos na loja de entrega
            If Not RetornaConsulta(dsR, Config.ConexaoDados, "SELECT * FROM [Pedidos Recebidos Central Entrega]", False) Then
                ' The queue is read from Config.ConexaoDados with the remote flag off.
                Return False
            End If

            For C1 As Integer = 0 To dsR.Tables(0).Rows.Count - 1

                FrmClearA()

                ''Cupom Local
                If Not IsDBNull(dsR.Tables(0).Rows(C1)("Nº Cupom")) Then CupomLocalNumero = dsR.Tables(0).Rows(C1)("Nº Cupom")
                ' A queue row gives both numbers: the local one in Nº Cupom and the central one in
                ' Nº Cupom Central. Query 12 needs the central number.
                If Not IsDBNull(dsR.Tables(0).Rows(C1)("Nº Cupom Central")) Then CupomNumero = dsR.Tables(0).Rows(C1)("Nº Cupom Central")

                ' Query 12 runs with the remote flag set and returns client code and store.
                If Not ComCLS.CampoOptional(Config.ConexaoDados, FrmQuery(12), True, True, "Código Cliente", "Loja Cliente") Then
                    Return False
                End If

                itemCliente = ComCLS.Retorno1
                itemLojaCliente = ComCLS.Retorno2

                ' Rows whose client is not found are skipped and stay in the queue for a later
                ' pass.
                If Not Trim(itemCliente) = "" Then

                    ''Cliente Status
                    If NumeroClienteStatus(itemCliente, True, True) Then

                        ''Update Movimentação
                        If Not ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, CupomNumero, NumeroMesa, True) Then
                            Return False
                        End If

                        If Not DeliveryUltimo(Config.ConexaoDados, itemCliente, itemLojaCliente, NumeroMesa, ConfigLoja, Config.ConfigDataCaixa, CupomNumero, ConfigUsuarioLogado, True) Then
                            Return False
                        End If

                        '' DELETE

                        If Not ComCLS.RecebimentoPedidoDelete(Config.ConexaoDados, NumeroMesa, True, CupomNumero, True) Then
                            Return False
                        End If

                        ''Cliente Status
                        If Not NumeroClienteStatus(itemCliente, False, True) Then
                            Return False
                        End If


                        ' Query 15 deletes this cupom from both local queues. On success the
                        ' shared fields are cleared for the next row.
                        If QueryExecuteBD(Config.ConexaoDados, FrmQuery(15), False, True) Then
                            FrmNullo()
                            FrmClear()
                        Else
                            resultado = True
                            Return True
                        End If

                    End If      '' Número é válido para processamento

                End If      '' Carrega os dados do cliente 

            Next

            If ZeraConsulta(dsR) Then
                resultado = True
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        Finally
            ' On failure the lock of the last client handled is released.
            If Not resultado Then
                NumeroClienteStatus(itemCliente, False, True)
            End If
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Builds the payment block printed on the account ticket from the query 6 rows, using the font
    ''' codes ComCLS.Normal and ComCLS.Expandido loaded by CarregaFonteImpressao. Each row with both
    ''' a type and a value gives a line such as "Forma Pgto (1): " followed by the type padded to 14
    ''' characters and the value to 10.
    ''' </summary>
    Private Function TextoPagamento(ByVal DayHora As String) As String

        Dim resultado As String = ""
        Dim C4 As Integer
        Dim Cont As Integer

        Try
            C4 = 0
            Cont = 0


            ' A failed read returns an empty block, so the ticket prints without payment lines.
            If Not RetornaConsulta(dsP, "", FrmQuery(6), True) Then
                resultado = ""
                Return resultado
            End If

            FrmNullo()

            ComCLS.CarregaFonteImpressao(Config.ConexaoDados, "ENTREGAS", "C:\ms\misterchefnet\misterchefnet.ini", Config.TerminalNumero)

            For C3 As Integer = 0 To dsP.Tables(0).Rows.Count - 1

                ' And evaluates both IsDBNull tests; a row missing either value prints nothing.
                If Not IsDBNull(dsP.Tables(0).Rows(C3)("Forma de Pagamento")) And Not IsDBNull(dsP.Tables(0).Rows(C3)("Valor")) Then
                    resultado = resultado & ComCLS.Normal & "Forma Pgto (" & CType(C3 + 1, String) & "): " & Formata_Texto_Fixo(dsP.Tables(0).Rows(C3)("Forma de Pagamento"), 14) & Formata_Texto_Fixo(C_dmlCampo(dsP.Tables(0).Rows(C3)("Valor")), 10, 3) & vbCrLf

                End If
            Next

            ''Dados de Entrega contrário do fechamento
            If C_dblCampo(itemDevolveCash) > 0 Or C_dblCampo(itemTempoPrevisto) > 0 Then
                resultado = resultado & ComCLS.Normal & "========================================" & vbCrLf
            End If

            ''Devolução
            If C_dblCampo(itemDevolveCash) > 0 Then
                ' Troco shows the change. Receber adds the seven payment fields, so cash 50 and
                ' card 20 give 70. Mid keeps the first 8 characters of each formatted amount.
                resultado = resultado & ComCLS.Expandido & "Troco  : " & Mid(C_dmlCampo(itemDevolveCash), 1, 8) & vbCrLf
                resultado = resultado & ComCLS.Expandido & "Receber: " & Mid(C_dmlCampo(C_dblCampo(itemEntregaDinheiro) + C_dblCampo(itemEntregaCheque) + C_dblCampo(itemEntregaCartao) + C_dblCampo(itemEntregaTicket) + C_dblCampo(itemEntregaContraVale) + C_dblCampo(itemEntregaAssinada) + C_dblCampo(itemEntregaCortesia)), 1, 8) & vbCrLf

            End If

            ''Definir o tempo previsto
            If C_dblCampo(itemTempoPrevisto) > 0 Then
                ' CDate converts DayHora, so DayHora must hold a valid date whenever
                ' itemTempoPrevisto is positive.
                resultado = resultado & ComCLS.Expandido & "Entrega: " & CDate(DayHora).ToLongTimeString & vbCrLf
            End If

            ' The closing separator is added only when something was written.
            If Trim(resultado) <> "" Then
                resultado = resultado & ComCLS.Normal & "========================================" & vbCrLf
            End If

            '' APAGA VARIAVEIS NAO COMPARTILHADAS
            If Not ZeraConsulta(dsP) Then
                FrmNullo()
                Return resultado
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Works through the local operation queue from query 13. For each row it finds the client and
    ''' central cupom with query 18 and takes the lock. It applies the first flag set among courier
    ''' departure, departure cancellation and pickup cancellation to the remote side, then releases
    ''' the lock and deletes the queue row.
    ''' </summary>
    Private Function PedidoOperacao() As Boolean
        Dim resultado As Boolean = False
        Dim ContadorC1, ContadorC2 As Integer

        Try

            ''Novos Pedidos
            If Not FrmBAR(False, "Aguarde, verificando saída...") Then
                resultado = False
                Exit Function
            End If

            'Aguarda ate atualizar
            Sleep(500)
            FrmClear()

            '' Pedido Compensação
            ContadorC1 = 0
            ContadorC2 = 0

            '' O comando ABAIXO É EXECUTADO NA CENTRAL E APONTA PARA A CENTRAL REMOTA
            If Not RetornaConsulta(dsO, Config.ConexaoDados, FrmQuery(13), False) Then
                Return False
            End If

            ' The class field dsO is used here.
            For C1 As Integer = 0 To dsO.Tables(0).Rows.Count - 1

                ''Limpar 
                FrmClearA()

                ''Cupom Local
                If Not IsDBNull(dsO.Tables(0).Rows(C1)("Nº Cupom")) Then CupomLocalNumero = dsO.Tables(0).Rows(C1)("Nº Cupom")

                ' Query 18 runs locally, keyed on the local cupom of the queue row.
                If Not ComCLS.CampoOptional(Config.ConexaoDados, FrmQuery(18), False, True, "Código Cliente", "Loja Cliente", "Garçom", "Horário Saída", "Tempo Viagem", "Nº Cupom Entrega Central") Then
                    Return False
                End If

                itemCliente = ComCLS.Retorno1
                itemLojaCliente = ComCLS.Retorno2
                itemEntregadorCodigo = ComCLS.Retorno3
                itemTempoSaida = ComCLS.Retorno4
                itemTempoEstimado = ComCLS.Retorno5
                CupomNumero = ComCLS.Retorno6

                ' Rows whose client is not found, and rows whose lock is not taken, stay in the
                ' queue for a later pass.
                If Not itemCliente = "" Then

                    ''Cliente Status
                    If NumeroClienteStatus(itemCliente, True, True) Then

                        'Saída de motoqueiro é feita na loja de entrega
                        If C_boolCampo(dsO.Tables(0).Rows(C1)("Saida de Motoqueiro")) = 1 Then
                            ' Only one flag is applied per row, checked in this order. A row with
                            ' none of them set is still deleted below.
                            If Not ComCLS.EntregaRealizaSaida("", CupomNumero, itemEntregadorCodigo, True, itemTempoEstimado, itemTempoSaida, True) Then
                                Return False
                            End If
                        ElseIf C_boolCampo(dsO.Tables(0).Rows(C1)("Cancelamento de Saida de Motoqueiro")) = 1 Then
                            ' Both cancellation flags call the same routine with the central
                            ' cupom.
                            If Not ComCLS.EntregaCancelaSaidaOuRetirada("", CupomNumero, True) Then
                                Return False
                            End If
                        ElseIf C_boolCampo(dsO.Tables(0).Rows(C1)("Cancelamento de Retirada Balcao")) = 1 Then
                            If Not ComCLS.EntregaCancelaSaidaOuRetirada("", CupomNumero, True) Then
                                Return False
                            End If
                        End If

                        ''Cliente Status
                        If Not NumeroClienteStatus(itemCliente, False, True) Then
                            Return False
                        End If

                        ' The three flags of the row are passed along so the matching queue entry
                        ' is deleted.
                        If ComCLS.OperacaoCEDelete(Config.ConexaoDados, CupomLocalNumero, ConfigLoja, dsO.Tables(0).Rows(C1)("Saida de Motoqueiro"), dsO.Tables(0).Rows(C1)("Cancelamento de Saida de Motoqueiro"), dsO.Tables(0).Rows(C1)("Cancelamento de Retirada Balcao"), False, False, False, False, False, False) Then
                            FrmNullo()
                            FrmClear()
                        Else
                            resultado = True
                            Return True
                        End If

                    End If

                End If

            Next

            ''Deletar Movimentação de Saídas
            If ZeraConsulta(dsO) Then
                resultado = True
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        Finally
            If Not resultado Then
                NumeroClienteStatus(itemCliente, False, True)
            End If
        End Try

        Return resultado
    End Function

    ''' <summary>
    ''' Escape closes the form, which still passes through the password check in the Closing
    ''' handler.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    Private Sub FrmClose()
        Try

            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the first open register returned by Fita_Caixa_Seleciona_Dados_Abertura, or opens a new
    ''' one when none is open. A failed lookup or an exception returns the default False, and the
    ''' constructor then ends the program.
    ''' </summary>
    Private Function ValidaCaixa() As Boolean
        Dim dataCxAuxiliar, sqlPeriodo As String

        Try

            ''Verificar caixa aberto

            If Not ComCLS.CampoOptional(Config.ConexaoDadosLocal, "Execute Fita_Caixa_Seleciona_Dados_Abertura", False, True, "Data/Hora Abertura", "Período Abertura", "Operador Abertura", "Troco", "Nº Caixa") Then
                Return False
            End If

            If Not Trim(ComCLS.Retorno1) = "" Then
                'Carrega o primeiro caixa aberto
                Config.ConfigDataCaixa = CDate(ComCLS.Retorno1).ToShortDateString
                Config.ConfigPeriodo = ComCLS.Retorno2
                itemTempoAbertura = ComCLS.Retorno1
                itemOperadorAbertura = ComCLS.Retorno3
                itemDevolveAbertura = ComCLS.Retorno4
                itemTempoFechamento = Format(Now, "dd/MM/yyyy HH:mm:ss")

                ' A register number other than zero in Retorno5 becomes the unified register
                ' number; zero falls back to CaixaNumero.
                If C_dblCampo(ComCLS.Retorno5) <> 0 Then
                    Config.ConfigCxUnificado = ComCLS.Retorno5
                Else
                    Config.ConfigCxUnificado = Config.CaixaNumero
                End If

                Return True
            End If

            ''Nao existe caixa aberto e deve ser aberto
            sqlPeriodo = String.Empty
            ' Opening a new register: the period follows the current hour. Hours 0–10 give "1",
            ' 11–17 give "2" and 18–22 give "3". At 23h no range matches and sqlPeriodo stays
            ' empty. For example, 14:30 gives "2".
            dataCxAuxiliar = Now()

            '' Verificação de periodo
            If Hour(Now()) >= 0 And Hour(Now()) < 11 Then
                sqlPeriodo = CStr(1)
            End If

            If Hour(Now()) >= 11 And Hour(Now()) < 18 Then
                sqlPeriodo = CStr(2)
            End If

            If Hour(Now()) >= 18 And Hour(Now()) < 23 Then
                sqlPeriodo = CStr(3)
            End If

            ' Opens the register with zero amounts, under the logged-in user and this computer's
            ' name.
            If Not ComCLS.CaixaInsertAbertura(Config.ConexaoDadosLocal, dataCxAuxiliar, 0, 0, ConfigUsuarioLogado, sqlPeriodo, Config.CaixaNumero, Config.ConsultaNomePC) Then
                Return False
            End If

            ' The new register's date, period and number become the session values, with zero
            ' opening change.
            Config.ConfigDataCaixa = CDate(dataCxAuxiliar).Date
            Config.ConfigPeriodo = sqlPeriodo
            Config.ConfigCxUnificado = Config.CaixaNumero
            itemTempoAbertura = dataCxAuxiliar
            itemOperadorAbertura = ConfigUsuarioLogado
            itemDevolveAbertura = 0
            itemTempoFechamento = Format(Now, "dd/MM/yyyy HH:mm:ss")

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

    End Function

    ''' <summary>
    ''' Closing needs the "Excluir" password. Timer1 is stopped while the prompt is open so no pass
    ''' starts then, and it is restarted if the close is refused.
    ''' </summary>
    Private Sub FRM_Importacao_Caixas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try

            ' AllowClose False refuses the close without asking anything.
            If Not AllowClose Then
                e.Cancel = True
            Else
                Timer1.Enabled = False
                If TelaPassword(False, "CENTRAL DE ENTREGAS", "Excluir") Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    Timer1.Enabled = True
                End If
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''BLOQUEIO
    Private Function PedidoBloqueia() As Boolean
        ' Applies the block and unblock requests queued on the remote side for this store (query
        ' 16). An unblock releases the client lock. A block records in the operation table whether
        ' the courier had already left, the lock was taken, or it could not be taken. The remote
        ' request is then deleted.
        Dim resultado As Boolean = False
        Dim ContadorC1, ContadorC2 As Integer

        Try

            ''Novos Pedidos
            If Not FrmBAR(False, "Aguarde, verificando bloqueio...") Then
                resultado = False
                Exit Function
            End If

            'Aguarda ate atualizar
            Sleep(500)
            FrmClear()

            '' Pedido Compensação
            ContadorC1 = 0
            ContadorC2 = 0

            '' Consulta os pedidos na tabela Centro de Entrega
            If Not RetornaConsulta(dsF, "", FrmQuery(16), True) Then
                resultado = False
                Exit Function
            End If


            ' Catches the Nothing dataset that RetornaConsulta can leave while still returning
            ' True.
            If IsNothing(dsF) Then
                resultado = False
                Exit Function
            End If


            For C1 As Integer = 0 To dsF.Tables(0).Rows.Count - 1

                ''Limpar dados
                FrmClearA()

                ' The request carries the central cupom, and query 14 finds the local lines by it.
                If Not IsDBNull(dsF.Tables(0).Rows(C1)("Nº Cupom")) Then CupomNumero = dsF.Tables(0).Rows(C1)("Nº Cupom")

                If Not ComCLS.CampoOptional(Config.ConexaoDados, FrmQuery(14), False, True, "Código Cliente", "Loja Cliente", "Garçom", "Horário Saída", "Tempo Viagem", "Nº Cupom Entrega") Then
                    Return False
                End If

                itemCliente = ComCLS.Retorno1
                itemLojaCliente = ComCLS.Retorno2
                itemEntregadorCodigo = ComCLS.Retorno3
                itemTempoSaida = ComCLS.Retorno4
                itemTempoEstimado = ComCLS.Retorno5
                ' CupomLocalNumero gets the local cupom returned by query 14.
                CupomLocalNumero = ComCLS.Retorno6

                If Not itemCliente = "" Then


                    ' An unblock releases the lock and goes straight to deleting the request.
                    If C_boolCampo(dsF.Tables(0).Rows(C1)("Desbloqueio do Pedido")) = 1 Then

                        'Cliente Status
                        If NumeroClienteStatus(itemCliente, False, False) Then
                            GoTo GravaLivre
                        Else
                            Return False
                        End If
                    Else

                        '' Saida Motoqueiro 
                        If IsDate(itemTempoSaida) Then
                            ' A valid departure time means the courier already left, so no lock is
                            ' taken and a different flag pattern is recorded.
                            If ComCLS.OperacaoCEInsert("", CupomNumero, ConfigLoja, False, False, False, True, False, False, False, True, False) Then
                                GoTo GravaLivre
                            Else
                                Return False
                            End If

                            '' Bloqueio do Pedido
                        ElseIf NumeroClienteStatus(itemCliente, True, False) Then
                            ' When the lock is taken it stays held after this method, because
                            ' nothing here releases it. A later unblock request releases it.
                            If ComCLS.OperacaoCEInsert("", CupomNumero, ConfigLoja, False, False, False, True, False, True, False, False, False) Then
                                GoTo GravaLivre
                            Else
                                Return False
                            End If

                        Else

                            ' When the lock is not available a third flag pattern is recorded, and
                            ' the request is still deleted at GravaLivre.
                            If ComCLS.OperacaoCEInsert("", CupomNumero, ConfigLoja, False, False, False, True, False, False, True, False, False) Then

                            Else
                                Return False
                            End If

                        End If

                    End If

' Deletes the handled request from the remote queue, passing its block and unblock values.
GravaLivre:
                    ''NAO GRAVAR NAS LOJAS
                    If ComCLS.OperacaoCEDelete("", CupomNumero, ConfigLoja, False, False, False, True, dsF.Tables(0).Rows(C1)("Bloqueio do Pedido"), False, False, False, dsF.Tables(0).Rows(C1)("Desbloqueio do Pedido")) Then
                        FrmNullo()
                        FrmClear()
                    Else
                        resultado = True
                        Return True
                    End If

                End If

            Next

            ' Finishing the loop and disposing dsF is the normal success path.
            If ZeraConsulta(dsF) Then
                resultado = True
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)

        Finally
            If Not resultado Then
                NumeroClienteStatus(itemCliente, False, False)
            End If
        End Try

        Return resultado
    End Function

    Private Sub PowerButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' The close button also passes through the Closing handler's password check.
    ''' </summary>
    Private Sub btn_fim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim.Click

        Try

            FrmClose()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers fraction ids. Every line of the central cupom with a positive id_fracao gets the
    ''' smallest Contador Unico among all lines sharing that id_fracao and mesa. For example, two
    ''' lines with id_fracao 900 on mesa -103 and unique counters 41 and 42 both end up with
    ''' id_fracao 41.
    ''' </summary>
    Public Function AtualizaFracaoMovimentacaoLocal(ByVal CupomLocalNumeroEntrega As String) As Boolean
        Try

            Dim sql As String = ""

            sql &= " UPDATE M  "
            sql &= " SET id_fracao = MC.id_fracao_correto  "
            sql &= " FROM movimentação M  "
            sql &= " INNER JOIN (  "
            sql &= " SELECT id_fracao  "
            sql &= " ,mesa  "
            sql &= " ,min([contador unico]) id_fracao_correto  "
            sql &= " FROM movimentação  "
            sql &= " WHERE ISNULL(id_fracao, 0) > 0  "
            sql &= " GROUP BY id_fracao,mesa  "
            sql &= " ) MC   "
            sql &= " ON M.id_fracao = MC.id_fracao  "
            sql &= " AND M.mesa = MC.mesa  "
            ' Lines with a NULL or zero id_fracao find no group in the join and keep their value.
            sql &= " WHERE [Nº Cupom Entrega Central] = " & C_numCampo(CupomLocalNumeroEntrega, False)

            ' The statement's result is not checked. Only an exception returns the default False.
            QueryExecuteBD(Config.ConexaoDados, sql, False, True)

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , False)
        End Try

    End Function

End Class
