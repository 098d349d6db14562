' Dispatches a delivery order from the touch counter screen. It asks for the order number, loads
' the order joined to its customer, and stops on an unknown or already dispatched order. After
' confirmation it records the dispatch and, unless the order is a counter pickup, the courier's
' departure. It then rebuilds the shared UsarCLS payment and change totals from the order's
' [Entrega Pagamento] rows. When no fiscal document is recorded yet, or the configuration asks for
' printing at dispatch, it prints through NFD when UsarCLS.UsandoECF is off, or through an ECF
' coupon with a BNF emergency fallback, moving between blocks with the ECF and NOECF labels. The
' function returns True only after the closing CupomDeliveryUpdate succeeds.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports VintaSoft.Twain

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The change and discount figures below are computed from txtTotal, txtSubtotal,
    ''' txtTaxaEntrega and txtDesconto as they stand on the form; this method never sets those
    ''' boxes. It also writes many shared UsarCLS Entrega fields that the printing calls read
    ''' afterwards.
    ''' </summary>
    Private Function DeliveryExpede() As Boolean
        ' Local copies of the order's Repique Entrega flag, kept apart from UsarCLS.EntregaREPIQUE
        ' so the value read from the order can be put back after the intervening calls.
        Dim REPIQUE As Boolean
        Dim PERGUNTO As Boolean
        ' Set to True only on the non G-ECF path after the COO is stored with
        ' EntregaFiscalInsertCOO; while it stays False, EntregaImpressoFiscalUpdate runs near the
        ' end.
        Dim ImprimiuECF As Boolean
        Dim INormal As Boolean
        ' Both flags are set to True only after the ticket contra-vale prints on the ECF, and both
        ' are then handed to GravaBancoGECF.
        Dim EstaImpressoECF As Boolean
        Dim EstaImpresso As Boolean

        ' Filled by RetornaConsulta with the order's payment rows and released by
        ' UsarCLS.ZeraConsulta once the totals are summed.
        Dim datRensed As DataSet

        ' Receives UsarCLS.Retorno1 after GeraNumeroNFD when NFe is enabled in the configuration
        ' file, and is then passed to EmiteImpressoNFD2.
        Dim ordem As String

        ' The result is set to False first, so every Exit Function below and the Catch block
        ' return False; it becomes True in one place only, after the final update.
        DeliveryExpede = False

        Try

            ' Both boxes are cleared so that the empty checks after each keyboard prompt see only
            ' what the operator typed this time, not text left from an earlier dispatch.
            EmBranco(txtPedido)
            EmBranco(txtEntregador)

            ' The on-screen keyboard opens only when ValidaEmDigitacao allows it; otherwise
            ' nothing is done and False is returned.
            If ValidaEmDigitacao() Then FrmTeclado("", "Pedido", txtPedido, True) Else Exit Function
            ' A blank or cancelled order number ends the dispatch before any query runs.
            If Trim(txtPedido.Text) = "" Then Exit Function

            Dim Sql As String

            Sql = "SELECT "
            Sql &= "	M.[Entrega Troco Ticket], "
            Sql &= "	M.[Horário Saída], "
            Sql &= "	M.[Repique Entrega], "
            Sql &= "	M.[Ja Perguntou], "
            Sql &= "	M.[Nº Cupom Entrega], "
            Sql &= "	M.[Retirada Balcão], "
            Sql &= "	C.[Nome Cliente], "
            Sql &= "	C.[Endereço], "
            Sql &= "	C.[Bairro], "
            Sql &= "	C.[Observação], "
            Sql &= "	C.[Telefone], "
            Sql &= "	M.[COO], "
            Sql &= "	C.[CPF], "
            Sql &= "	C.[CGC], "
            Sql &= "	M.[Nº NFD], "
            Sql &= "	M.[Código Cliente] "
            Sql &= "FROM "
            ' The INNER JOIN matches the customer on both code and store, so an order whose
            ' customer row is missing for that store returns no row and is reported below as not
            ' found.
            Sql &= "	[Movimentação] M INNER JOIN  "
            Sql &= "		[Clientes] C ON M.[Código Cliente] = C.[Código Cliente] AND M.[Loja Cliente] = C.[Loja] "
            Sql &= "WHERE "
            Sql &= "	M.[Nº Cupom Entrega] = " & crtNumero(txtPedido.Text)

            Dim CPF As String
            Dim CGC As String
            Dim Obs As String
            Dim Telefone As String
            Dim Nome As String
            Dim Endereco As String
            Dim Bairro As String
            Dim Mesa As String
            Dim Retirada_Bcao As Boolean

            Dim OrdemNotaFiscal As String

            Dim COOAux As String

            ' The code below reads the results by the order of this list: Retorno1 is Nº NFD,
            ' Retorno3 the departure time, Retorno4 and Retorno5 the two flags, Retorno6 the
            ' counter pickup flag, Retorno7 to Retorno14 the customer and fiscal fields, and
            ' Retorno15 the delivery coupon number. The empty strings fill the remaining slots. A
            ' False return ends the dispatch.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, Sql, False, True, _
                                          "Nº NFD", _
                                          "Código Cliente", _
                                          "Horário Saída", _
                                          "Repique Entrega", _
                                          "Ja Perguntou", _
                                          "Retirada Balcão", _
                                          "Nome Cliente", _
                                          "Endereço", _
                                          "Bairro", _
                                          "Observação", _
                                          "Telefone", _
                                          "COO", _
                                          "CPF", _
                                          "CGC", _
                                          "Nº Cupom Entrega", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then Exit Function

            ' A zero delivery coupon number is taken as no matching order; 48 shows the message
            ' with the exclamation icon.
            If C_dblCampo(UsarCLS.Retorno15) = 0 Then
                MsgBox("Pedido " & txtPedido.Text & " não encotrado !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' An order whose departure time parses as a date has already left, so running the
            ' dispatch twice for the same order stops here.
            If IsDate(UsarCLS.Retorno3) Then
                MsgBox("Pedido " & txtPedido.Text & " já expedido !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' 36 asks with a question icon and Yes/No buttons; a return of 7 is No and cancels the
            ' dispatch.
            If MsgBox("Deseja efetuar a expedição do pedido " & txtPedido.Text & " ?", 36, UsarCLS.paf_nome) = 7 Then Exit Function

            ' Retorno1 is overwritten by a later lookup, so the order's Nº NFD is kept here for
            ' the printing decision.
            OrdemNotaFiscal = UsarCLS.Retorno1
            REPIQUE = CBool2(UsarCLS.Retorno4)
            PERGUNTO = CBool2(UsarCLS.Retorno5)

            ' The shared flags are set from the order now; the same values are restored from the
            ' locals before the payment totals are rebuilt.
            UsarCLS.EntregaREPIQUE = CBool2(UsarCLS.Retorno4)
            UsarCLS.EntregaPERGUNTO = CBool2(UsarCLS.Retorno5)

            ' The table number is the terminal number negated and stored as text, so terminal 3
            ' gives "-3". It keys the closed-account lookup, the NFD product query and the coupon
            ' and BNF calls below.
            Mesa = -C_dblCampo(UsarCLS.TerminalNumero)

            ' A counter pickup skips the courier prompt, the departure record and the central
            ' delivery steps.
            Retirada_Bcao = CBool2(UsarCLS.Retorno6)
            Nome = UsarCLS.Retorno7
            Endereco = UsarCLS.Retorno8
            Bairro = UsarCLS.Retorno9
            Obs = UsarCLS.Retorno10
            Telefone = UsarCLS.Retorno11

            ' Starts as the COO stored on the order; an empty value is part of the test that
            ' decides whether a document is printed, and the ECF path later replaces it with the
            ' value read from the printer.
            COOAux = UsarCLS.Retorno12

            CPF = UsarCLS.Retorno13
            CGC = UsarCLS.Retorno14

            ' The coupon is updated with this terminal's table number here and with -8888 at the
            ' end; both calls must succeed for the dispatch to return True.
            If UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Text, Mesa, False) = False Then Exit Function

            If Retirada_Bcao = False Then

                ' The courier code is typed on the same on-screen keyboard; an empty entry stops
                ' the dispatch.
                FrmTeclado("", "Entregador", txtEntregador, True)
                If txtEntregador.Text = "" Then Exit Function

                ' Runs the Funcionario_Seleciona_Nome procedure with the courier code and the
                ' configured store; a False return is reported as an unregistered courier.
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Funcionario_Seleciona_Nome " & crtNumero(txtEntregador.Text) & "," & crtNumero(UsarCLS.ConfigLoja), False, False, _
                                          "Nome Funcionário", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                          "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                    MsgBox("Entregador nao cadastrado !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Records the courier's departure for the order with the current time; a failure
                ' stops before any payment or printing work.
                If UsarCLS.EntregaRealizaSaida(UsarCLS.ConexaoDados, txtPedido.Text, txtEntregador.Text, True, 0, Now, False) = False Then Exit Function

                ' ---------------------------------------
                ' Verifica se a baixa via CE está ativado
                ' ---------------------------------------

                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado And Not UsarCLS.Config_Entrega_Central_de_Entrega_Central Then

                    'Central de Entrega ativa e loja pontual

                    ' --------------------------------------------------------------------------------------------------
                    ' Verifica se já existe a movimentação. Se samente uma loja é cadastrada, o pedido não é colocado
                    ' --------------------------------------------------------------------------------------------------

                    If UsarCLS.OperacaoCEInsert(UsarCLS.ConexaoDados, txtPedido.Text, UsarCLS.ConfigLoja, True, False, False, False, False, False, False, False, False) = False Then Exit Function

                    ' ----------------------------------------------------------------
                    ' Se for pontual verificar se é necessário importar os entregues
                    ' ----------------------------------------------------------------

                    If StatusCapturaCE(False) = False Then Exit Function

                End If
            End If

            ' ----------------------------------------------------------------------------------------------------------------
            ' Locais exclusivos
            ' ----------------------------------------------------------------------------------------------------------------
            UsarCLS.EntregaDINHEIRO = 0
            ' The payment totals are zeroed before the loop because it adds with +=; without this,
            ' amounts from a previously dispatched order would be counted again.
            UsarCLS.EntregaCHEQUE = 0
            UsarCLS.EntregaCARTAO = 0
            UsarCLS.EntregaTICKET = 0
            UsarCLS.EntregaCONTRAVALE = 0
            UsarCLS.EntregaASSINADA = 0
            UsarCLS.EntregaCORTESIA = 0
            ' Change amounts are zeroed here and derived again after the payment rows are summed.
            UsarCLS.EntregaTrocoDINHEIRO = 0
            UsarCLS.EntregaTrocoTICKET = 0
            ' These lines set the flags back to the values read from the order, so the voucher
            ' checks below use them.
            UsarCLS.EntregaREPIQUE = REPIQUE
            UsarCLS.EntregaPERGUNTO = PERGUNTO
            ' ----------------------------------------------------------------------------------------------------------------

            If RetornaConsulta(datRensed, UsarCLS.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & UsarCLS.C_numCampo(txtPedido.Text, False) & " ORDER BY [Ordenador]", False) = False Then Exit Function

            ' Rows are read in [Ordenador] order; an order with no payment rows leaves every total
            ' at zero.
            For i As Integer = 0 To datRensed.Tables(0).Rows.Count - 1

                ' A row with a null payment form, value or code adds nothing to any total.
                If Not IsDBNull(datRensed.Tables(0).Rows(i).Item("Forma de Pagamento")) And _
                    Not IsDBNull(datRensed.Tables(0).Rows(i).Item("Valor")) And _
                    Not IsDBNull(datRensed.Tables(0).Rows(i).Item("Codigo")) Then

                    ' Code 1 is split by the payment form's name, code 2 adds to the ticket total
                    ' and code 3 to the card total; rows with any other code are ignored.
                    Select Case datRensed.Tables(0).Rows(i).Item("Codigo")
                        Case 1 '#################### Codigo

                            Select Case datRensed.Tables(0).Rows(i).Item("Forma de Pagamento") '### Forma de pagamento
                                Case "DINHEIRO"
                                    UsarCLS.EntregaDINHEIRO += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))
                                Case "CHEQUE"
                                    UsarCLS.EntregaCHEQUE += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))
                                Case "CONTRA-VALE"
                                    UsarCLS.EntregaCONTRAVALE += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))
                                Case "ASSINADA"
                                    UsarCLS.EntregaASSINADA += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))
                                Case "CORTESIA"
                                    UsarCLS.EntregaCORTESIA += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))
                                ' Any code 1 form not listed above counts as cash, so a code 1 row
                                ' named "OUTRO" worth 30 adds 30 to EntregaDINHEIRO.
                                Case Else
                                    UsarCLS.EntregaDINHEIRO += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))
                            End Select '############# Forma de pagamento

                        Case 2
                            UsarCLS.EntregaTICKET += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))

                        Case 3
                            UsarCLS.EntregaCARTAO += C_dblCampo(datRensed.Tables(0).Rows(i).Item("Valor"))

                    End Select

                End If

            Next i

            ' Releases the payment dataset; a failure here stops the dispatch even though the
            ' totals are already built.
            If UsarCLS.ZeraConsulta(datRensed) = False Then Exit Function

            Dim Total As String

            ' The seven payment totals are summed into a string and parsed again with C_dblCampo
            ' when compared with the order total.
            Total = C_dblCampo(UsarCLS.EntregaDINHEIRO) + C_dblCampo(UsarCLS.EntregaCHEQUE) + C_dblCampo(UsarCLS.EntregaCARTAO) + _
                    C_dblCampo(UsarCLS.EntregaTICKET) + C_dblCampo(UsarCLS.EntregaCONTRAVALE) + _
                    C_dblCampo(UsarCLS.EntregaASSINADA) + C_dblCampo(UsarCLS.EntregaCORTESIA)

            ' No change is due when payments do not exceed txtTotal. When they do and any cash was
            ' paid, the whole excess is cash change: 20 cash plus 50 ticket against a total of 60
            ' gives 10 cash change. With no cash at all, the excess becomes ticket change: 50
            ' ticket against 45 gives 5.
            If (C_dblCampo(Total) <= C_dblCampo(txtTotal.Text)) Then

                UsarCLS.EntregaTrocoDINHEIRO = 0
                UsarCLS.EntregaTrocoTICKET = 0

            ElseIf (C_dblCampo(UsarCLS.EntregaDINHEIRO) > 0) Then

                UsarCLS.EntregaTrocoDINHEIRO = C_dblCampo(Total) - C_dblCampo(txtTotal.Text)
                UsarCLS.EntregaTrocoTICKET = 0

            Else

                UsarCLS.EntregaTrocoDINHEIRO = 0
                UsarCLS.EntregaTrocoTICKET = C_dblCampo(Total) - C_dblCampo(txtTotal.Text)

            End If


            ' Reads [Ordem Nota Fiscal] of the closed account for this terminal's table number
            ' into UsarCLS.Retorno1, which the next test reads.
            If Not (UsarCLS.ProcuraCampoBD1("Ordem Nota Fiscal", UsarCLS.ConexaoDados, "SELECT [Ordem Nota Fiscal] FROM [Contas Fechadas] WHERE [Mesa] = " & crtNumero(Mesa), False)) Then Exit Function

            ' A document is issued only when the order has no COO, no Nº NFD and no Ordem Nota
            ' Fiscal, or when the configuration asks for printing at dispatch.
            If ((Trim(COOAux) = "" And Trim(OrdemNotaFiscal) = "" And Trim(UsarCLS.Retorno1) = "") OrElse UsarCLS.Config_Entrega_Imprimir_Cupom_Expedicao) Then

                ' The courier's delivery slip, and the non-fiscal ticket contra-vale after it, are
                ' skipped when the configuration says not to print the courier coupon.
                If UsarCLS.Config_Entrega_Nao_Imprimir_Cupom_Entregador = False Then

                    ' Prints the "ENTREGAS" account slip for the terminal's table number with the
                    ' delivery fee and the customer's name, address, district, phone and note; a
                    ' False return ends the dispatch.
                    If Not UsarCLS.ContaNumeroImprime(UsarCLS.ConexaoDados, _
                                                      Mesa, _
                                                      UsarCLS.FrmVenda, _
                                                      "ENTREGAS", _
                                                      UsarCLS.arqConfig, _
                                                      "Rot: 2", _
                                                      0, _
                                                      TextoPagamento(0), _
                                                      UsarCLS.ConfigUsuarioNome, _
                                                      txtTaxaEntrega.Text, _
                                                      UsarCLS.TerminalNumero, _
                                                      Nullo, _
                                                      UsarCLS.ConfigEstado, _
                                                      ECF_OK, _
                                                      UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, _
                                                      Nome, _
                                                      Endereco, _
                                                      Bairro, _
                                                      Telefone, _
                                                      Obs, _
                                                      Retirada_Bcao, _
                                                      False, _
                                                      TemBNF(), _
                                                      False) Then Exit Function

                    ' A paper contra-vale for ticket change is printed only without an ECF, only
                    ' when ticket change is above zero, and only when the order's repique flag is
                    ' off.
                    If UsarCLS.UsandoECF = False And _
                        (C_dblCampo(UsarCLS.EntregaTrocoTICKET) > 0) And _
                        UsarCLS.EntregaREPIQUE = False Then

                        If UsarCLS.ContraValeImprime(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, UsarCLS.ConfigUsuarioNome, txtPedido.Text, UsarCLS.EntregaTrocoTICKET) = False Then Exit Function

                    End If

                End If

                ' ------------------------------------------------------------------------------------------------------------------------------------------------

                ' -------------------------------------------------------------------------------------------
                ' Deve ser usado somente para BNF. O NFD dèvera ser recalculado quando for feito o programa
                ' -------------------------------------------------------------------------------------------

                If UsarCLS.UsandoECF = False Then

                    ' Discount passed to the NFD as a fraction of subtotal plus delivery fee: a
                    ' discount of 10 on a subtotal of 90 with a fee of 10 gives 0.1. A zero
                    ' discount is passed as the text typed in the box.
                    Dim Desconto As String

                    Desconto = txtDesconto.Text

                    If C_dblCampo(Desconto) <> 0 Then Desconto = C_dblCampo(txtDesconto.Text) / C_dblCampo((C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)))

                    ' Customer data for the NFD is asked for only when no customer name is loaded
                    ' yet; cancelling that screen stops the dispatch.
                    If NomeClienteECF = "" Then

                        If TelaProcuraClienteECFNFD() = False Then Exit Function

                    End If

                    ' With a missing key the default "0" applies, so a new NFD number is generated
                    ' only when the NFe section sets Habilitado to "1".
                    If Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "1" Then

                        If UsarCLS.GeraNumeroNFD(UsarCLS.ConexaoDados, False) = False Then Exit Function

                        ordem = UsarCLS.Retorno1

                    End If

                    ' The gross amount passed is total plus discount, so a total of 90 with a
                    ' discount of 10 sends 100. The customer fields gathered for the ECF and the
                    ' seven payment totals go along with it.
                    If UsarCLS.EmiteImpressoNFD2(ordem, _
                                          REPIQUE, _
                                          UsarCLS.ConfigLoja, _
                                          Desconto, _
                                          Mesa, _
                                          UsarCLS.ConexaoDados, _
                                          "NFD", _
                                          UsarCLS.arqConfig, _
                                          UsarCLS.TerminalNumero, _
                                          QueryProdutoNFD(Mesa, True, False), _
                                          txtTaxaEntrega.Text, _
                                          UsarCLS.ConfigLoja, _
                                          False, _
                                          False, _
                                          C_dblCampo(txtTotal.Text) + C_dblCampo(txtDesconto.Text), _
                                          NomeClienteECF, CPFClienteECF, EnderecoClienteECF, _
                                          BairroClienteECF, CEPClienteECF, CidadeClienteECF, TelefoneClienteECF, _
                                          EstadoClienteECF, InscricaoClienteECF, 1, UsarCLS.EntregaCORTESIA, _
                                          UsarCLS.FrmVenda, UsarCLS.ConexaoDadosLocal, UsarCLS.CaixaNumero, _
                                          UsarCLS.ComPAF, UsarCLS.EntregaDINHEIRO, UsarCLS.EntregaCHEQUE, UsarCLS.EntregaCARTAO, _
                                          UsarCLS.EntregaTICKET, UsarCLS.EntregaCONTRAVALE, UsarCLS.EntregaASSINADA, "N", False, EscolheuTipoCPF, _
                                          NumeroClienteECF, ComplementoClienteECF, DDDClienteECF) = False Then Exit Function


                Else

                    ' -------------------------------------------------------------------
                    ' Pedido no modo esmergencial, correção das formas de pagamentos
                    ' Pois o nosso pagamento é DINHEIRO, CHEQUE, CARTAO...
                    ' O RUDFTO entende-se que será dinheiro, cheque, cartão...
                    ' -------------------------------------------------------------------

                    Dim SubTotal As String

                    ' These slots are filled by position from the shared payment totals below and
                    ' passed in this same order to EmiteCupomECF, EmiteImpressoBNF and
                    ' GravaBancoGECF.
                    Dim Dinheiro As String
                    Dim Vinte As String
                    Dim Cheque As String
                    Dim Cartao As String
                    Dim Ticket As String
                    Dim DoisAcima As String
                    Dim DoisAbaixo As String

                    Dim DescontoAux As Decimal

                    ' The mapping by position is cash into DoisAbaixo, cheque into DoisAcima, card
                    ' into Vinte, ticket into Cartao, contra-vale into Ticket, signed into Cheque
                    ' and courtesy into Dinheiro; a zero total becomes 0. Follow this mapping when
                    ' editing any of those calls.
                    If C_dblCampo(UsarCLS.EntregaDINHEIRO) = 0 Then DoisAbaixo = 0 Else DoisAbaixo = UsarCLS.EntregaDINHEIRO
                    If C_dblCampo(UsarCLS.EntregaCHEQUE) = 0 Then DoisAcima = 0 Else DoisAcima = UsarCLS.EntregaCHEQUE
                    If C_dblCampo(UsarCLS.EntregaCARTAO) = 0 Then Vinte = 0 Else Vinte = UsarCLS.EntregaCARTAO
                    If C_dblCampo(UsarCLS.EntregaTICKET) = 0 Then Cartao = 0 Else Cartao = UsarCLS.EntregaTICKET
                    If C_dblCampo(UsarCLS.EntregaCONTRAVALE) = 0 Then Ticket = 0 Else Ticket = UsarCLS.EntregaCONTRAVALE
                    If C_dblCampo(UsarCLS.EntregaASSINADA) = 0 Then Cheque = 0 Else Cheque = UsarCLS.EntregaASSINADA
                    If C_dblCampo(UsarCLS.EntregaCORTESIA) = 0 Then Dinheiro = 0 Else Dinheiro = UsarCLS.EntregaCORTESIA

                    ' --------------------------------------------------------------------------------------------------------------------

                    Dim Acrescimo As Boolean = False

                    ' The net of delivery fee minus discount decides the adjustment. A fee of 8
                    ' with a discount of 3 gives a surcharge of 5. A fee of 5 with a discount of
                    ' 12 gives -7, which becomes a discount of 7. Equal values give 0 with
                    ' Acrescimo False.
                    DescontoAux = UsarCLS.C_dblCampo(txtTaxaEntrega.Text) - UsarCLS.C_dblCampo(txtDesconto.Text)

                    If DescontoAux > 0 Then
                        Acrescimo = True
                    Else
                        Acrescimo = False
                        DescontoAux = -DescontoAux
                    End If

                    ' -----------------------------------------------
                    ' Colocado em 30/04/2010
                    ' -----------------------------------------------
                    SubTotal = "<e>Pedido: " & txtPedido.Text & "</e>" & UsarCLS.PulaLinhaImpressao

                    ' SubTotal already holds the order line, so the name, address and phone lines
                    ' are always added, while district and note are added only when they have
                    ' text.
                    If SubTotal <> "" Then SubTotal &= "<n>Cliente: " & Nome & "</n>" & UsarCLS.PulaLinhaImpressao
                    If SubTotal <> "" Then SubTotal &= "<n>Endereco: " & Endereco & "</n>" & UsarCLS.PulaLinhaImpressao
                    If Bairro <> "" Then SubTotal &= "<n>Bairro: " & Bairro & "</n>" & UsarCLS.PulaLinhaImpressao
                    If Obs <> "" Then SubTotal &= "<n>Obs. Entr: " & Obs & "</n>" & UsarCLS.PulaLinhaImpressao
                    If SubTotal <> "" Then SubTotal &= "<e>Telefone: " & Telefone & "</e>" & UsarCLS.PulaLinhaImpressao

                    ' The header text is rewritten by ExpandidoECF for the configured printer
                    ' model before it reaches the coupon or the G-ECF record.
                    If SubTotal <> "" Then SubTotal = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, SubTotal, Chr(148), vbBack)

                    ' Every model other than G-ECF waits 3000 units of Sleep before the printer is
                    ' queried.
                    If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then Sleep(3000)

                    ' The document number falls back from the customer's CPF to the CGC, and then
                    ' to the "CPF ou CNPJ" key of the [Caixa] section in the configuration file.
                    If CPF = "" Then
                        If CGC <> "" Then
                            CPF = CGC
                        Else
                            CPF = UsarCLS.CampoRetornoINI("Caixa", "CPF ou CNPJ", "", UsarCLS.arqConfig)
                        End If
                    End If

                    Dim CCF1 As String

                    ' The COO and then the CCF are read from the printer and passed to
                    ' EmiteCupomECF. A failure in any of the three calls falls through to the
                    ' emergency block below instead of jumping to the ECF label.
                    If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, False, False) Then

                        Sleep(200)

                        ' The printer's COO replaces the one read from the order, and the ECF
                        ' block stores this value.
                        COOAux = UsarECF.RetornoTexto

                        If UsarECF.ChecaCCFECF(UsarCLS.Config_Perifericos_Modelo_ECF, False, False) Then

                            Sleep(200)

                            CCF1 = UsarECF.RetornoTexto

                            ' ------------------------------------------------------------------------------------
                            ' Parametros da configuração do caixa
                            ' ------------------------------------------------------------------------------------

                            If UsarECF.EmiteCupomECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                                 UsarCLS.ConfigLoja, _
                                                                 CPF, _
                                                                 "Mesa", _
                                                                 Mesa, _
                                                                 SubTotal, _
                                                                 FormataPreco(DescontoAux), _
                                                                 Acrescimo, _
                                                                 DoisAbaixo, _
                                                                 DoisAcima, _
                                                                 Vinte, _
                                                                 Cartao, _
                                                                 Ticket, _
                                                                 Cheque, _
                                                                 Dinheiro, _
                                                                 UsarCLS.ConfigEstado, _
                                                                 UsarCLS.Config_Perifericos_Serie_ECF, _
                                                                 "997", _
                                                                 UsarCLS.Config_Perifericos_Checar_Venda_Bruta, _
                                                                 UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, _
                                                                 UsarCLS.Config_Vendas_Regime_Especial, _
                                                                 UsarCLS.ConfigServicoECF, _
                                                                 UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, _
                                                                 UsarCLS.TerminalNumero, _
                                                                 "", _
                                                                 "", _
                                                                 False, _
                                                                 "", _
                                                                 UsarCLS.ComPAF, _
                                                                 UsarCLS.CaixaNumero, _
                                                                 UsarCLS.ConexaoDados, _
                                                                 UsarCLS.Config_Data_Movimento_ECF, _
                                                                 UsarCLS.Config_Perifericos_Numero_ECF, _
                                                                 UsarCLS.ConexaoDadosLocal, _
                                                                 COOAux, _
                                                                 CCF1) Then

                                ' After a printed coupon, ECF_OK is set, the alert is shown and
                                ' control jumps past the emergency block to the ECF label.
                                ECF_OK = True

                                frmAlerta()

                                GoTo ECF

                            End If
                        End If
                    End If

                    ' Emergency mode is offered only when TemBNF returns True; otherwise the
                    ' dispatch stops with False.
                    If TemBNF() Then
                        ECF_OK = False
                    Else
                        Exit Function
                    End If

                    ' A gross sales error from the printer stops the dispatch without offering
                    ' emergency mode.
                    If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then Exit Function

                    ' 36 with a return of 7 means the operator answered No, so the dispatch stops.
                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & _
                              vbCr & _
                              "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                              36, _
                              "ECF") = 7 Then Exit Function

                    ' The note number screen must succeed before any BNF is issued or recorded.
                    If TelaNotaFiscalNumero() = False Then Exit Function

                    '###############################################################
                    If UsarCLS.ComPAF Then

                        ' With ComPAF set, a BNF is issued for the table number with the subtotal
                        ' plus fee, discount, total and payment slots. The note number is then
                        ' recorded in either case, and the GoTo skips the ECF post-processing
                        ' straight to the final update.
                        If UsarCLS.EmiteImpressoBNF(Mesa, _
                                                 UsarCLS.ConfigLoja, _
                                                 UsarCLS.ConexaoDados, _
                                                 UsarCLS.ConexaoDadosLocal, _
                                                 UsarCLS.NumeroBNF, _
                                                 txtTaxaEntrega.Text, _
                                                 UsarCLS.CaixaNumero, _
                                                 Nome, _
                                                 CPF, _
                                                 FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), _
                                                 txtDesconto.Text, _
                                                 txtTotal.Text, _
                                                 DoisAbaixo, _
                                                 DoisAcima, _
                                                 Vinte, _
                                                 Cartao, _
                                                 Ticket, _
                                                 Cheque, _
                                                 Dinheiro, _
                                                 997, _
                                                  "N") = False Then Exit Function

                    End If

                    If UsarCLS.EntregaNotaFiscalInsert(UsarCLS.ConexaoDados, Mesa, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, False) = False Then Exit Function
                    '###############################################################

                    GoTo NOECF

' Reached only from the GoTo after a printed coupon; the GoTo NOECF above keeps the emergency path
' from falling into this block.
ECF:

                    ' --------------------------------------------------------------------------------------------------------------------------------

                    If C_dblCampo(COOAux) = 0 Then
                        ' With no COO known, the printer is read again until it answers. A reply
                        ' other than 6, which is Yes, to the retry prompt stops the dispatch with
                        ' False.
                        Do
                            If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, True, False) Then
                                COOAux = UsarECF.RetornoTexto
                                Exit Do
                            End If

                            If MsgBox("Problemas com o ECF, deseja tentar novamente ?", 36, UsarCLS.paf_nome) <> 6 Then Exit Function
                        Loop
                    End If

                    ' --------------------------------------------------------------------------------------------------------------------------------
                    ' Contra vale do ticket no ECF
                    ' --------------------------------------------------------------------------------------------------------------------------------

                    If C_dblCampo(UsarCLS.EntregaTrocoTICKET) > 0 And UsarCLS.EntregaREPIQUE = False Then
                        ' Prints the ticket contra-vale on the ECF under the same conditions as
                        ' the paper one. By the slot mapping above, Cartao carries the ticket
                        ' total. On failure, 16 shows the critical icon and the dispatch stops.
                        If UsarECF.ContraValeImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                        "Ticket", _
                                                        UsarCLS.EntregaTrocoTICKET, _
                                                        Cartao, _
                                                        UsarCLS.ComPAF, _
                                                        UsarCLS.ConexaoDadosLocal, _
                                                        UsarCLS.Config_Perifericos_Serie_ECF, _
                                                        UsarCLS.Config_Data_Movimento_ECF, _
                                                        UsarCLS.CaixaNumero, _
                                                        UsarCLS.ConfigLoja, _
                                                        UsarCLS.Config_Perifericos_Numero_ECF, _
                                                        UsarCLS.ConfigEstado) Then
                            EstaImpressoECF = True
                            EstaImpresso = True
                        Else
                            MsgBox("Erro ao imprimir o contra vale no ECF !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' Models other than G-ECF store the coupon's COO on the order when UsandoECF
                    ' is set. A G-ECF model instead writes the sale with GravaBancoGECF, and a
                    ' False return there leads to the same emergency handling as a failed coupon.
                    If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then

                        If UsarCLS.UsandoECF Then
                            ImprimiuECF = True
                            UsarCLS.EntregaFiscalInsertCOO(UsarCLS.ConexaoDados, txtPedido.Text, True, False, COOAux, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF, False)
                        End If

                    ElseIf UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, _
                                                  False, _
                                                  "0001", _
                                                  Now, _
                                                  UsarCLS.ConsultaNomePC(), _
                                                  txtPedido.Text, _
                                                  UsarCLS.ConexaoDadosLocal, _
                                                  False, _
                                                  INormal, _
                                                  EstaImpressoECF, _
                                                  DoisAbaixo, _
                                                  DoisAcima, _
                                                  Vinte, _
                                                  Cartao, _
                                                  Ticket, _
                                                  Cheque, _
                                                  Dinheiro, _
                                                  FormataPreco(DescontoAux), _
                                                  Acrescimo, _
                                                  -8888, _
                                                  "", _
                                                  CPF, _
                                                  "", _
                                                  "", _
                                                  "Mesa", _
                                                  SubTotal, _
                                                  UsarCLS.EntregaTrocoTICKET, _
                                                  False, _
                                                  "", _
                                                  "", _
                                                  EstaImpresso, _
                                                  0, _
                                                  0, _
                                                  False, _
                                                  "") = False Then

                        ' As on the coupon path, emergency mode needs TemBNF to return True, then
                        ' the operator's Yes and then a note number.
                        If TemBNF() Then
                            ECF_OK = False
                        Else
                            Exit Function
                        End If

                        If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & vbCr & _
                                        vbCr & _
                                        "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                        36, _
                                        "ECF") = 7 Then Exit Function

                        If TelaNotaFiscalNumero() = False Then
                            Exit Function
                        End If

                        ' ###############################################################
                        If UsarCLS.ComPAF Then

                            ' Same BNF issue and note record as the coupon emergency path, after
                            ' which control jumps to the final update.
                            If UsarCLS.EmiteImpressoBNF(Mesa, _
                                                     UsarCLS.ConfigLoja, _
                                                     UsarCLS.ConexaoDados, _
                                                     UsarCLS.ConexaoDadosLocal, _
                                                     UsarCLS.NumeroBNF, _
                                                     txtTaxaEntrega.Text, _
                                                     UsarCLS.CaixaNumero, _
                                                     Nome, _
                                                     CPF, _
                                                     FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), _
                                                     txtDesconto.Text, _
                                                     txtTotal.Text, _
                                                     DoisAbaixo, _
                                                     DoisAcima, _
                                                     Vinte, _
                                                     Cartao, _
                                                     Ticket, _
                                                     Cheque, _
                                                     Dinheiro, _
                                                     997, _
                                                      "N") = False Then Exit Function

                        End If

                        If UsarCLS.EntregaNotaFiscalInsert(UsarCLS.ConexaoDados, Mesa, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, False) = False Then Exit Function
                        '###############################################################

                        GoTo NOECF

                    End If

                End If

                ' ----------------------------------------------------------
                ' Corrigido em 24/08/2011
                ' ----------------------------------------------------------

                If ImprimiuECF = False Then
                    ' When the COO was not stored above, the order's printed fiscal state is
                    ' updated here instead.
                    If UsarCLS.EntregaImpressoFiscalUpdate(UsarCLS.ConexaoDados, txtPedido.Text, False, False) = False Then Exit Function
                End If

                ' ----------------------------------------------------------

                If UsarCLS.CancelaProdutoCanceladoECF(Mesa, UsarCLS.ConexaoDados, False) = False Then Exit Function

                ' ----------------------------------------------------------------------------------------------------------------------------

            End If

' Reached by falling through when no document was due, after the ECF or NFD path, or by GoTo from
' either emergency path.
NOECF:

            ' -------------------------------------------------------------------------------------------------------------------------------

            If UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Text, -8888, False) Then
                ' The only place the result becomes True, after the coupon is updated with -8888.
                DeliveryExpede = True
            Else
                Exit Function
            End If

            ' -------------------------------------------------------------------------------------------------------------------------------

        Catch ex As Exception

            ' Any exception is shown as a plain message box, and the function returns the False
            ' set at the start.
            MsgBox(ex.Message)

        End Try

    End Function

End Class
