' Closes out a delivery order from the delivery form and issues its fiscal document.
' DeliveryExpede first checks the order and, for non-counter orders, records the deliverer's
' departure. It then totals the order's payment rows into the shared UsarCLS.Entrega* fields and
' works out any change. Next it issues either a printed NFD or an ECF coupon, falling back to an
' emergency BNF when the printer fails and TemBNF allows it. Finally it either clears the form or
' records the deliverer's return and receives payment. Values pass between steps through
' UsarCLS.Retorno*, UsarECF.RetornoTexto and form fields such as itemNumero, Recebimento,
' itemEntregadorSaiu and ECF_OK.
Imports System.Data.OleDb
Imports System.Convert
Imports Util.Gerais
Imports System.IO
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Vendas
Imports ClassesSelleRioNet.WEB
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the last statement of the Try block is reached. Every Exit Function
    ''' returns the function-name variable, which is set to False first. The Catch block returns
    ''' output, which is still False at that point.
    ''' </summary>
    Private Function DeliveryExpede() As Boolean

        Dim ra As DataSet
        Dim NumeroNFD As String
        ' Set to True only after every step has succeeded. Early exits set it to False as well,
        ' although Exit Function returns the function-name value instead.
        Dim output As Boolean = False
        Dim COO As String, TotalPagamento As String, COORedu As String
        Dim x As Integer, tagsql As String, Desconto As String
        Dim rodape As String, Empresa As Boolean
        Dim Ticket As String
        Dim TipoPagamentoTroco As String
        Dim PagamentoCHEQUE As String, PagamentoCARTAO As String
        Dim PagamentoASSINADA As String, PagamentoCONTRAVALE As String, PagamentoCORTESIA As String
        Dim LogotipoDeliveryExpede As Boolean
        Dim CNPJ_CPFconsEcf As String
        ' PULAUPDATEGECF skips the printed-document update once the COO has already been written
        ' on the non-G-ECF path. MSGCONTRAVALE and MSGEXTRA record that a contra-vale was printed,
        ' and both are passed to GravaBancoGECF.
        Dim CCF As String, PULAUPDATEGECF As Boolean, MSGCONTRAVALE As Boolean, MSGEXTRA As Boolean

        Try
            ' Because this is the function-name variable, every later Exit Function returns False
            ' without setting it again.
            DeliveryExpede = False

            ' Refuses to expedite an order that has no products.
            If UsarCLS.ValidaEmAberto(UsarCLS.ConexaoDados, itemNumero) = False Then
                MsgBox("O pedido não tem nenhum produto !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Deliverer departure and central-delivery registration apply only to orders that are
            ' not picked up at the counter.
            If itemRetiradaBalcao = False Then

                Dim Agora As String
                Dim VeResto As Boolean

                ' Now is converted to a String using the current culture's date format before it
                ' is passed to EntregaRealizaSaida.
                Agora = Now
                VeResto = False

                If PBExibicao.Text = "" Then
                    MsgBox("Entregador nao cadastrado !", 48, UsarCLS.paf_nome)
                    Exit Function
                Else
                    ' VeResto is True when not receiving, or when receiving before the deliverer
                    ' has left. It is False only when Recebimento is True and itemEntregadorSaiu
                    ' is already True.
                    If Recebimento = False Then VeResto = True Else If itemEntregadorSaiu = False Then VeResto = True Else VeResto = False
                End If

                ' A non-zero Tag means a deliverer is already assigned. Typing a different one
                ' needs either the "CANCELAMENTO SAIDA ENTREGADOR" permission or a password. The
                ' empty Then branch means permission was granted and execution continues.
                If C_dblCampo(txtEntregador.Tag) <> 0 Then
                    If C_dblCampo(txtInputDado.Text) <> C_dblCampo(txtEntregador.Tag) Then
                        If UsarCLS.acessoConfirma("CANCELAMENTO SAIDA ENTREGADOR", UsarCLS.ConfigUsuarioCodigo, VazioTxt, 0, 0, 0, 1) = True Then
                        Else
                            MsgBox("Entre com a senha para a troca do entregador !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                            If TelaPassword(False, "CANCELAMENTO SAIDA ENTREGADOR", "Visualizar", True) = False Then LimpaeFoco(txtInputDado) : Exit Function
                        End If
                    End If
                End If

                If UsarCLS.EntregaRealizaSaida(UsarCLS.ConexaoDados, txtPedido.Tag, txtInputDado.Text, VeResto, "0", Agora, False) = False Then
                    output = False : Exit Function
                End If

                ' Registers the order with the delivery central only when central delivery is
                ' enabled and this store is not itself the central. This happens only when VeResto
                ' is True.
                If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado And UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                    If VeResto = True Then
                        If UsarCLS.OperacaoCEInsert(UsarCLS.ConexaoDados, txtPedido.Tag, UsarCLS.ConfigLoja, True, False, False, False, False, False, False, False, False) = False Then
                            output = False : Exit Function
                        End If
                        If StatusCapturaCE(False) = False Then
                            output = False : Exit Function
                        End If
                    End If
                End If
            End If

            ' Builds the stored-procedure call from the table number, customer code, store and
            ' order number. C_numCampo formats each argument numerically.
            tagsql = "Execute Seleciona_Pedido_Entrega "
            tagsql += UsarCLS.C_numCampo(itemNumero)
            tagsql += "," & UsarCLS.C_numCampo(txtCodigo.Text)
            tagsql += "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja)
            tagsql += "," & UsarCLS.C_numCampo(txtPedido.Tag)
            ' The totals live on UsarCLS and survive between calls, so they are zeroed here.
            ' Otherwise the amounts from a previous order would be added to this one.
            UsarCLS.EntregaDINHEIRO = 0
            UsarCLS.EntregaCHEQUE = 0 : UsarCLS.EntregaCARTAO = 0 : UsarCLS.EntregaTICKET = 0
            UsarCLS.EntregaCONTRAVALE = 0 : UsarCLS.EntregaASSINADA = 0 : UsarCLS.EntregaCORTESIA = 0
            UsarCLS.EntregaTrocoDINHEIRO = 0 : UsarCLS.EntregaTrocoTICKET = 0 : UsarCLS.EntregaREPIQUE = False : UsarCLS.EntregaPERGUNTO = False
            ' Retorno1, 2, 4 and 5 receive the COO, NFD number, repique flag and already-asked
            ' flag. They must be copied out now because later UsarCLS calls overwrite Retorno1.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, tagsql, False, True, "COO", "Nº NFD", "Horario Previsto", "Repique Entrega", "Ja Perguntou") = False Then output = False : Exit Function
            COO = UsarCLS.Retorno1
            COORedu = UsarCLS.Retorno2
            UsarCLS.EntregaREPIQUE = CBool2(UsarCLS.Retorno4)
            UsarCLS.EntregaPERGUNTO = CBool2(UsarCLS.Retorno5)

            x = 0
            ' Rows are ordered by [Ordenador], so the EntregaPagamento slots follow that order.
            If UsarCLS.RetornaConsulta(ra, UsarCLS.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & UsarCLS.C_numCampo(txtPedido.Tag) & " ORDER BY [Ordenador]") = False Then
                output = False : Exit Function
            End If

            ' Slot x+1 is filled for row x, so the slots are 1-based. A row with a null payment
            ' form, value or code leaves its slot untouched, and later rows keep their own
            ' indices.
            For x = 0 To ra.Tables(0).Rows.Count - 1

                If IsDBNull(ra.Tables(0).Rows(x)("Forma de Pagamento")) = False And IsDBNull(ra.Tables(0).Rows(x)("Valor")) = False And IsDBNull(ra.Tables(0).Rows(x)("Codigo")) = False Then

                    EntregaPagamento(x + 1).Pagamento = ra.Tables(0).Rows(x)("Forma de Pagamento")
                    EntregaPagamento(x + 1).Valor = ra.Tables(0).Rows(x)("Valor")
                    EntregaPagamento(x + 1).Codigo = ra.Tables(0).Rows(x)("Codigo")

                    ' Code 1 is split by payment name, and unknown names count as cash. Code 2
                    ' adds to ticket and code 3 to card. Any other code is stored in the slot but
                    ' added to no total.
                    Select Case ra.Tables(0).Rows(x)("Codigo")
                        Case 1

                            Select Case ra.Tables(0).Rows(x)("Forma de Pagamento")
                                Case "DINHEIRO" : UsarCLS.EntregaDINHEIRO += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                                Case "CHEQUE" : UsarCLS.EntregaCHEQUE += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                                Case "CONTRA-VALE" : UsarCLS.EntregaCONTRAVALE += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                                Case "ASSINADA" : UsarCLS.EntregaASSINADA += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                                Case "CORTESIA" : UsarCLS.EntregaCORTESIA += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                                Case Else : UsarCLS.EntregaDINHEIRO += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                            End Select

                        Case 2 : UsarCLS.EntregaTICKET += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                        Case 3 : UsarCLS.EntregaCARTAO += C_dblCampo(ra.Tables(0).Rows(x)("Valor"))
                    End Select

                End If

            Next x

            ' Releases the dataset. A failure here aborts the expedition just like a query error.
            If UsarCLS.ZeraConsulta(ra) = False Then
                output = False : Exit Function
            End If

            ' Example: cash 60 plus card 20 gives "80". TotalPagamento is a String holding the
            ' Double sum.
            TotalPagamento = C_dblCampo(UsarCLS.EntregaDINHEIRO) + C_dblCampo(UsarCLS.EntregaCHEQUE) + C_dblCampo(UsarCLS.EntregaCARTAO) + C_dblCampo(UsarCLS.EntregaTICKET) + C_dblCampo(UsarCLS.EntregaCONTRAVALE) + C_dblCampo(UsarCLS.EntregaASSINADA) + C_dblCampo(UsarCLS.EntregaCORTESIA)

            ' Change is due only when the payments exceed the order total. With total 50 and
            ' payments 60, change is 10. It is given as cash change if any cash was paid,
            ' otherwise as ticket change.
            If C_dblCampo(TotalPagamento) <= C_dblCampo(txtTotal.Text) Then

                UsarCLS.EntregaTrocoDINHEIRO = 0
                UsarCLS.EntregaTrocoTICKET = 0

            Else

                If C_dblCampo(UsarCLS.EntregaDINHEIRO) > 0 Then

                    UsarCLS.EntregaTrocoDINHEIRO = C_dblCampo(TotalPagamento) - C_dblCampo(txtTotal.Text)
                    UsarCLS.EntregaTrocoTICKET = 0

                Else

                    UsarCLS.EntregaTrocoDINHEIRO = 0
                    UsarCLS.EntregaTrocoTICKET = C_dblCampo(TotalPagamento) - C_dblCampo(txtTotal.Text)

                End If

            End If

            ' This lookup overwrites UsarCLS.Retorno1 with [Ordem Nota Fiscal], which the
            ' condition below tests.
            If UsarCLS.ProcuraCampoBD1("Ordem Nota Fiscal", UsarCLS.ConexaoDados _
                                       , "SELECT [Ordem Nota Fiscal] FROM [Contas Fechadas] WHERE [Mesa] = " _
                                       & UsarCLS.C_numCampo(itemNumero) _
                                       ) = False Then output = False : Exit Function

            ' Issues a document when none is recorded yet, meaning the COO, NFD number and note
            ' order are all blank. It also issues one when the configuration prints an expedition
            ' coupon and the deliverer has not left yet. Otherwise it goes straight to
            ' VendaGravada2.
            If (Trim(COO) = "" And Trim(COORedu) = "" And Trim(UsarCLS.Retorno1) = "") OrElse (UsarCLS.Config_Entrega_Imprimir_Cupom_Expedicao = True And itemEntregadorSaiu = False) Then

                ' Prints the deliverer's slip only when expedition coupons are enabled and
                ' deliverer slips are not suppressed.
                If UsarCLS.Config_Entrega_Nao_Imprimir_Cupom_Entregador = False And UsarCLS.Config_Entrega_Imprimir_Cupom_Expedicao = True Then

                    If UsarCLS.ContaNumeroImprime(UsarCLS.ConexaoDados, itemNumero, UsarCLS.FrmVenda, "ENTREGAS", UsarCLS.arqConfig, "Rot: 2", _
                                                  0, MontaTextoPagamento(0), UsarCLS.ConfigUsuarioNome, txtTaxaEntrega.Text, UsarCLS.TerminalNumero, "", _
                                                  UsarCLS.ConfigEstado, ECF_OK, UsarCLS.Config_Conta_Imprime_Cupom_Senha_Expandido, txtNome.Text, _
                                                  txtEndereco.Text, txtBairro.Text, txtTelefone.Text, txtObs.Text, UsarCLS.RetiradaBalcaoTelaEntrega, _
                                                  itemNovo, TemBNF()) = False Then
                        output = False : Exit Function
                    End If

                    ' Without an ECF, a non-zero ticket change prints a contra-vale on the cashier
                    ' printer, unless the order is a repique.
                    If UsarCLS.UsandoECF = False And C_dblCampo(UsarCLS.EntregaTrocoTICKET) <> 0 And UsarCLS.EntregaREPIQUE = False Then
                        If UsarCLS.ContraValeImprime(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, UsarCLS.ConfigUsuarioNome, txtPedido.Tag, UsarCLS.EntregaTrocoTICKET) = False Then output = False : Exit Function
                    End If

                End If

                ' Without an ECF, an NFD is printed. With an ECF, a fiscal coupon is issued in the
                ' Else branch.
                If UsarCLS.UsandoECF = False Then

                    Desconto = txtDesconto.Text
                    If C_dblCampo(Desconto) <> 0 Then
                        ' The discount becomes a fraction of subtotal plus delivery fee. Example:
                        ' discount 5 with subtotal 40 and fee 10 gives 5 / 50 = 0.1, which is
                        ' stored back as a String.
                        Desconto = C_dblCampo(txtDesconto.Text) / C_dblCampo(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text))
                    End If

                    ' The customer lookup screen opens only when no ECF customer name is set yet.
                    ' Cancelling it aborts the expedition.
                    If NomeClienteECF = "" Then If TelaProcuraClienteECFNFD() = False Then output = False : Exit Function

                    ' The NFD number is generated only when the NFe section of the configuration
                    ' file is enabled.
                    If Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "1" Then
                        If UsarCLS.GeraNumeroNFD(UsarCLS.ConexaoDados, False) = False Then output = False : Exit Function
                        NumeroNFD = UsarCLS.Retorno1
                    End If

                    ' The gross amount passed is the total plus the discount, and each payment
                    ' total is passed separately. Any failure aborts the expedition.
                    If UsarCLS.EmiteImpressoNFD2(CLng(NumeroNFD), txtCodigo.Text, UsarCLS.ConfigLoja, _
                                               Desconto, itemNumero, UsarCLS.ConexaoDados, "NFD", UsarCLS.arqConfig, UsarCLS.TerminalNumero, _
                                               QueryProdutoNFD(itemNumero, True), _
                                               txtTaxaEntrega.Text, UsarCLS.ConfigLoja, False, False, _
                                               C_dblCampo(txtTotal.Text) + C_dblCampo(txtDesconto.Text), , , , , , , , , , _
                                               1, UsarCLS.EntregaCORTESIA, UsarCLS.FrmVenda, UsarCLS.ConexaoDadosLocal, UsarCLS.CaixaNumero, _
                                               UsarCLS.ComPAF, UsarCLS.EntregaDINHEIRO, UsarCLS.EntregaCHEQUE, UsarCLS.EntregaCARTAO, UsarCLS.EntregaTICKET, _
                                               UsarCLS.EntregaCONTRAVALE, UsarCLS.EntregaASSINADA, "N") = False Then
                        output = False : Exit Function
                    End If

                Else

                    ' Each payment total is copied to a local String, with "0" when the total is
                    ' zero. These locals are passed to the ECF, G-ECF and BNF calls below.
                    If C_dblCampo(UsarCLS.EntregaDINHEIRO) = 0 Then TipoPagamentoTroco = 0 Else TipoPagamentoTroco = UsarCLS.EntregaDINHEIRO
                    If C_dblCampo(UsarCLS.EntregaCHEQUE) = 0 Then PagamentoCHEQUE = 0 Else PagamentoCHEQUE = UsarCLS.EntregaCHEQUE
                    If C_dblCampo(UsarCLS.EntregaCARTAO) = 0 Then PagamentoCARTAO = 0 Else PagamentoCARTAO = UsarCLS.EntregaCARTAO
                    If C_dblCampo(UsarCLS.EntregaTICKET) = 0 Then Ticket = 0 Else Ticket = UsarCLS.EntregaTICKET
                    If C_dblCampo(UsarCLS.EntregaCONTRAVALE) = 0 Then PagamentoCONTRAVALE = 0 Else PagamentoCONTRAVALE = UsarCLS.EntregaCONTRAVALE
                    If C_dblCampo(UsarCLS.EntregaASSINADA) = 0 Then PagamentoASSINADA = 0 Else PagamentoASSINADA = UsarCLS.EntregaASSINADA
                    If C_dblCampo(UsarCLS.EntregaCORTESIA) = 0 Then PagamentoCORTESIA = 0 Else PagamentoCORTESIA = UsarCLS.EntregaCORTESIA

                    LogotipoDeliveryExpede = False
                    Dim TaxaEntregaDifDesconto As Decimal
                    ' Example: fee 8 and discount 3 give 5, and the flag is True. Fee 3 and
                    ' discount 8 give -5, which is negated to 5, and the flag is False. Only the
                    ' absolute difference and the flag are sent to the printer.
                    TaxaEntregaDifDesconto = UsarCLS.C_dblCampo(txtTaxaEntrega.Text) - UsarCLS.C_dblCampo(txtDesconto.Text)
                    If TaxaEntregaDifDesconto > 0 Then
                        LogotipoDeliveryExpede = True
                    Else
                        LogotipoDeliveryExpede = False
                        TaxaEntregaDifDesconto = -TaxaEntregaDifDesconto
                    End If

                    ' The footer starts with the first 35 characters of the MD-5 value when ComPAF
                    ' is set.
                    If UsarCLS.ComPAF = True Then rodape += "<n>MD-5:" & Mid(UsarCLS.paf_md5, 1, 35) & "</n>" & Chr(13) & Chr(10)


                    ' The telephone, customer and address lines are added only if something is
                    ' already in the footer. Example: with ComPAF off and an empty order Tag, the
                    ' telephone is skipped. The deliverer line then fills the footer, so the
                    ' customer and address lines still follow.
                    If txtPedido.Tag <> "" Then rodape += "<e>Pedido:" & Mid(txtPedido.Tag, 1, 13) & "</e>"

                    If rodape <> "" Then rodape += Chr(13) & Chr(10) & "<e>Telefone:" & Mid(txtTelefone.Text, 1, 11) & "</e>"

                    If PBExibicao.Text <> "" Then rodape += Chr(13) & Chr(10) & "<n>Entregador:" & Mid(PBExibicao.Text, 1, 29) & "</n>"
                    If rodape <> "" Then rodape += Chr(13) & Chr(10) & "<n>Cliente:" & Mid(txtNome.Text, 1, 32) & "</n>"
                    If rodape <> "" Then
                        rodape += Chr(13) & Chr(10) & "<n>Endereco:" & txtEndereco.Text
                        If txtNumero.Text <> "" Then rodape += ", " & txtNumero.Text & " "
                        If txtComplemento.Text <> "" Then rodape += "- " & txtComplemento.Text
                        rodape += "</n>"
                    End If
                    ' Neighbourhood and delivery notes follow the closed address tag as plain text,
                    ' with no closing tag of their own.
                    If txtBairro.Text <> "" Then rodape += " - Bairro:" & txtBairro.Text
                    If txtObs.Text <> "" Then rodape += " - Obs. Entr:" & txtObs.Text

                    ' Converts the footer markup for the configured ECF model.
                    If rodape <> "" Then rodape = UsarCLS.ExpandidoECF(UsarCLS.Config_Perifericos_Modelo_ECF, rodape, Chr(148), Chr(8))

                    ' Every model except G-ECF waits three seconds before the printer is queried.
                    If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then Sleep(3000)

                    ' The customer document is the CPF if present, otherwise the CNPJ, otherwise
                    ' the default from the Caixa section of the configuration.
                    If txtCPF.Text <> "" Then
                        CNPJ_CPFconsEcf = txtCPF.Text
                    ElseIf txtCNPJ.Text <> "" Then
                        CNPJ_CPFconsEcf = txtCNPJ.Text
                    Else
                        CNPJ_CPFconsEcf = ReadConfig("Caixa", "CPF ou CNPJ", , UsarCLS.arqConfig)
                    End If

                    ' RetornoTexto is read right after each check, because the CCF check reuses
                    ' the same property. Only a fully successful COO check, CCF check and coupon
                    ' emission jumps to VendaGravada.
                    If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF) = True Then
                        Sleep(200)
                        COO = UsarECF.RetornoTexto
                        If UsarECF.ChecaCCFECF(UsarCLS.Config_Perifericos_Modelo_ECF) = True Then
                            Sleep(200)
                            CCF = UsarECF.RetornoTexto
                            If UsarECF.EmiteCupomECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.ConfigLoja, _
                                        CNPJ_CPFconsEcf, "Mesa", itemNumero, rodape, _
                                        FormataPreco(TaxaEntregaDifDesconto), LogotipoDeliveryExpede, _
                                        TipoPagamentoTroco, PagamentoCHEQUE, PagamentoCARTAO, _
                                        Ticket, PagamentoCONTRAVALE, PagamentoASSINADA, PagamentoCORTESIA, _
                                        UsarCLS.ConfigEstado, UsarCLS.Config_Perifericos_Serie_ECF, "997", _
                                        UsarCLS.Config_Perifericos_Checar_Venda_Bruta, _
                                        UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial, _
                                        UsarCLS.ConfigServicoECF, UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, UsarCLS.TerminalNumero, "", "", False, "", UsarCLS.ComPAF, UsarCLS.CaixaNumero, _
                                        UsarCLS.ConexaoDados, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConexaoDadosLocal, COO, CCF) = True Then
                                ECF_OK = True
                                frmAlerta()
                                GoTo VendaGravada
                            End If
                        End If
                    End If

                    ' Any failure above falls through to this point. Without BNF support the
                    ' expedition aborts, and with it ECF_OK is cleared and emergency mode is
                    ' offered.
                    If TemBNF() = True Then
                        ECF_OK = False
                    Else
                        output = False : Exit Function
                    End If
                    ' A gross-sales error aborts without offering emergency mode.
                    If UsarECF.RetornoErro = "ERRO VENDA BRUTA" Then output = False : Exit Function
                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr _
                    & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", vbYesNo + vbQuestion, "ECF") = vbNo Then
                        output = False : Exit Function
                    End If
                    ' Emergency path: take the note number, print the BNF when ComPAF is set, and
                    ' record the note. It then jumps to VendaGravada2, skipping the COO recording
                    ' and fiscal updates.
                    If TelaNotaFiscalNumero() = False Then output = False : Exit Function

                    If UsarCLS.ComPAF = True Then
                        If UsarCLS.EmiteImpressoBNF(itemNumero, UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, UsarCLS.NumeroBNF, _
                                    txtTaxaEntrega.Text, UsarCLS.CaixaNumero, txtNome.Text, CNPJ_CPFconsEcf, _
                                    FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), txtDesconto.Text, txtTotal.Text, _
                                    TipoPagamentoTroco, PagamentoCHEQUE, PagamentoCARTAO, Ticket, PagamentoCONTRAVALE, _
                                    PagamentoASSINADA, PagamentoCORTESIA, 997, "N") = False Then output = False : Exit Function
                    End If
                    If UsarCLS.EntregaNotaFiscalInsert(UsarCLS.ConexaoDados, itemNumero, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF) = False Then output = False : Exit Function
                    GoTo VendaGravada2

VendaGravada:
                    ' A zero COO is read again from the printer. Answering Yes loops back through
                    ' VendaGravada until a read succeeds, and No aborts.
                    If C_dblCampo(COO) = 0 Then
                        If UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, True) = True Then
                            COO = UsarECF.RetornoTexto
                        Else
                            If MsgBox("Problemas com o ECF, deseja tentar novamente ?", 36, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                                GoTo VendaGravada
                            Else
                                output = False : Exit Function
                            End If
                        End If
                    End If

                    ' A positive ticket change prints a contra-vale on the ECF unless the order is
                    ' a repique. A print failure returns False.
                    If C_dblCampo(UsarCLS.EntregaTrocoTICKET) > 0 And UsarCLS.EntregaREPIQUE = False Then
                        If UsarECF.ContraValeImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF, "Ticket", UsarCLS.EntregaTrocoTICKET, _
                    Ticket, UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Perifericos_Serie_ECF, _
                    UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, UsarCLS.ConfigEstado) = True Then
                            MSGCONTRAVALE = True
                            MSGEXTRA = True
                        Else
                            MsgBox("Erro ao imprimir o contra-vale no ECF !", 16, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If

                    ' For models other than G-ECF, the COO is written directly, and PULAUPDATEGECF
                    ' skips the update below. For G-ECF, the sale is saved through GravaBancoGECF
                    ' instead.
                    If UsarCLS.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                        If UsarCLS.UsandoECF = True Then
                            PULAUPDATEGECF = True
                            UsarCLS.EntregaFiscalInsertCOO(UsarCLS.ConexaoDados, txtPedido.Tag, True, , COO, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.Config_Perifericos_Numero_ECF)
                        End If
                    Else
                        ' A G-ECF save failure follows the same emergency BNF flow as an ECF
                        ' failure.
                        If UsarCLS.GravaBancoGECF(UsarCLS.ConexaoDados, False, "0001", Now, UsarCLS.ConsultaNomePC, txtPedido.Tag, UsarCLS.ConexaoDadosLocal, _
                         False, Empresa, MSGCONTRAVALE, TipoPagamentoTroco, PagamentoCHEQUE, PagamentoCARTAO, Ticket, _
                         PagamentoCONTRAVALE, PagamentoASSINADA, PagamentoCORTESIA, FormataPreco(TaxaEntregaDifDesconto), LogotipoDeliveryExpede, itemNumero, "", CNPJ_CPFconsEcf, _
                         "", "", UsarCLS.FrmVenda, rodape, UsarCLS.EntregaTrocoTICKET, False, "", "", MSGEXTRA, 0, 0, False, "") = False Then
                            If TemBNF() = True Then
                                ECF_OK = False
                            Else
                                output = False : Exit Function
                            End If

                            If MsgBox("Problemas com o G-ECF, deseja operar no modo emergencial ?" & vbCr & vbCr _
                            & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", vbYesNo + vbQuestion, "ECF") = vbNo Then
                                output = False : Exit Function
                            End If
                            If TelaNotaFiscalNumero() = False Then output = False : Exit Function

                            If UsarCLS.ComPAF = True Then
                                If UsarCLS.EmiteImpressoBNF(itemNumero, UsarCLS.ConfigLoja, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal, UsarCLS.NumeroBNF, _
                                            txtTaxaEntrega.Text, UsarCLS.CaixaNumero, txtNome.Text, CNPJ_CPFconsEcf, _
                                            FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)), txtDesconto.Text, txtTotal.Text, _
                                            TipoPagamentoTroco, PagamentoCHEQUE, PagamentoCARTAO, Ticket, PagamentoCONTRAVALE, _
                                            PagamentoASSINADA, PagamentoCORTESIA, 997, "N") = False Then output = False : Exit Function
                            End If
                            If UsarCLS.EntregaNotaFiscalInsert(UsarCLS.ConexaoDados, itemNumero, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF) = False Then output = False : Exit Function
                            GoTo VendaGravada2
                        End If
                    End If

                End If

                ' Runs on the NFD path and after a successful G-ECF save. It does not run after
                ' the non-G-ECF COO insert.
                If PULAUPDATEGECF = False Then
                    If UsarCLS.EntregaImpressoFiscalUpdate(UsarCLS.ConexaoDados, txtPedido.Tag) = False Then output = False : Exit Function
                End If

                ' Runs after every successful document path except the emergency BNF path.
                If UsarCLS.CancelaProdutoCanceladoECF(itemNumero, UsarCLS.ConexaoDados, False) = False Then output = False : Exit Function

            End If

' Reached after document issuing, directly when no document was due, or from the emergency BNF
' path.
VendaGravada2:

            ' Outside receiving mode, the delivery coupon is updated with -8888 and the form is
            ' cleared.
            If Recebimento = False Then

                If UsarCLS.CupomDeliveryUpdate(UsarCLS.ConexaoDados, txtPedido.Tag, -8888) = False Then output = False : Exit Function
                FrmErase()

            Else

                ' In receiving mode, the deliverer is marked as returned before the return is
                ' recorded and the order is received.
                itemEntregadorSaiu = True

                If UsarCLS.EntradaEntregador(txtPedido.Tag) = False Then output = False : Exit Function

                ' Sets the CPF if present, otherwise the CNPJ, otherwise an empty value. This
                ' clears any customer left over from a previous order.
                If txtCPF.Text <> "" Then
                    FuncoesDados.CPFClienteECF = txtCPF.Text
                ElseIf txtCNPJ.Text <> "" Then
                    FuncoesDados.CPFClienteECF = txtCNPJ.Text
                Else
                    FuncoesDados.CPFClienteECF = ""
                End If

                If PedidoRecebe() = False Then output = False : Exit Function

            End If

            ' Reached only when every step has succeeded.
            output = True

        Catch ex As Exception

            ' Any exception is shown, and output stays False because it is set to True only as the
            ' last step.
            MsgBox(ex.Message)

        End Try

        Return output

    End Function

End Class
