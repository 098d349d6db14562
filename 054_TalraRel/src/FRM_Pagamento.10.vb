' Records the payments of one finished sale in the cash register tables, one payment form at a
' time in a fixed order: cash, cheque instalments, cards, tickets, contra vale, assinada (account)
' entries and cortesia. After those it books any scheduled-delivery deposit and, for
' "PedidoVenda", updates order discounts and totals. Each form that has a value writes rows
' through CaixaInsertPagamento, and in "PedidoVenda" mode also through PagamentoPedido.Inserir.
' The first failure ends the method with False, and rows already written stay. The field
' arzValorMaior goes only to the first row that succeeds, because every success resets it to zero.
Imports System.Windows.Forms
Imports Util
Imports SelleRio
Imports TalraRel.RenroNex
Imports System.Data.SqlClient


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm


    'GLPI 14120

#Region "Grava Pagamento"

    ''' <summary>
    ''' Returns True when every needed row was written, or when the ECF duplicate check finds the
    ''' payment already stored. TEF, Vinculado, vendaNfCe, vendaSAT and chaveCFe are passed
    ''' unchanged into every CaixaInsertPagamento call. guidVendaGravar tags each row and also
    ''' selects the Divide Cupom rows for card payments. guidNFe is used as the note GUID only under
    ''' the NFC-e mode rule.
    ''' </summary>
    Private Function PagamentoDefine(ByVal TEF As Boolean, ByVal Vinculado As Boolean, ByVal guidVendaGravar As String, ByVal ModoBackground As Boolean, Optional ByVal guidNFe As String = Nothing, Optional ByVal totalTefPorDll As Decimal = 0D, Optional ByVal chaveCFe As String = Nothing, Optional ByVal vendaSAT As Boolean = False, Optional ByVal vendaNfCe As Boolean = False) As Boolean
        ' Any exception from a lookup, insert or Decimal.Parse goes to the Catch below, so the
        ' method returns False without throwing.
        Try
            ' Runs only with an ECF in use and a model other than "G-ECF". Both operands of And
            ' are evaluated even when the first is False.
            If FuncoesDados.ComCLS.UsandoECF And ClassesDraveDex.Configuracoes.Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                Dim sql As String
                ' Looks for a Caixa Local row with the same COO, register number, register date,
                ' store and cupom number.
                sql = " SELECT COO FROM  [Caixa Local]  WHERE COO = " & Util.Conversoes.Converters.crtNumeroNullo(arzCOOUsado) & _
                      " AND [Nº Caixa] = " & Util.Conversoes.Converters.crtTexto(ClassesDraveDex.Configuracoes.Config.CaixaNumero) & _
                      " AND [Data Caixa] = " & Util.Conversoes.Converters.crtData(ClassesDraveDex.Configuracoes.Config.ConfigDataCaixa) & _
                      " AND [Loja] = " & Util.Conversoes.Converters.crtTexto(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja) & _
                      " AND [nº cupom] = " & Util.Conversoes.Converters.crtNumero(ClassesDraveDex.Configuracoes.Config.CupomPgto)
                ' CampoOptional runs the query on the local connection, and the COO found is read
                ' back from Retorno1 on the next line.
                FuncoesDados.ComCLS.CampoOptional(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, sql, False, False, "COO")
                ' A non-blank result means this coupon's payment is already recorded, so True is
                ' returned and nothing is written again.
                If Not String.IsNullOrWhiteSpace(FuncoesDados.ComCLS.Retorno1) Then
                    Return True
                End If
            End If

            ' Every row written by this call shares this one timestamp, which groups them as one
            ' payment. Cash-style rows also take a separate CStr(Now) as their due date.
            Dim dataHora As String = CStr(Now)
            Dim totalZerado As Boolean = False
            ' totalZerado tells ChecaTxtNumerico whether the sale total is zero. For example,
            ' txtTotal "0" makes it True, which affects whether the cash branch is taken.
            If FuncoesDados.C_decCampo(txtTotal.Text) = 0 Then
                totalZerado = True
            Else
                totalZerado = False
            End If

            ' In the "NFe" form, arzNumero is forced to "-50" and arzValorMaior is taken from
            ' gValorRepique before any row is written, so the first successful row carries that
            ' value.
            If FuncoesDados.ComCLS.FrmVenda = "NFe" Then
                arzNumero = CStr(-50)
                arzValorMaior = FuncoesDados.ComCLS.gValorRepique
            End If

            Dim gravou As Boolean = False

            ' A CupomPeople value that converts to zero is replaced by "1" before it is passed to
            ' every insert.
            If Util.Conversoes.Converters.C_decCampo(ClassesDraveDex.Configuracoes.Config.CupomPeople) = 0 Then
                ClassesDraveDex.Configuracoes.Config.CupomPeople = "1"
            End If

            'Dinheiro
            If FuncoesDados.ChecaTxtNumerico(txtDinheiro.Text, 10, totalZerado) Then
                ' guidNota is decided again for each row, with the same rule in every branch
                ' below.
                Dim guidNota As String = Nothing
                ' And binds tighter than Or here. The test reads as NFCe mode, or Hybrid mode with
                ' an NFC-e licence. In those cases guidNFe is used; otherwise the GuidVenda entry
                ' for TipoNfeEntrega is used, if the array exists. Otherwise guidNota stays
                ' Nothing.
                If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                    guidNota = guidNFe
                ElseIf GuidVenda IsNot Nothing Then
                    guidNota = GuidVenda(TipoNfeEntrega)
                End If
                ' Background mode writes the cash row with the distinct label "DINHEIRO-CUPOM
                ' AUTOMATICO" instead of "DINHEIRO".
                Dim tipoPagamento As String = "DINHEIRO"
                If ModoBackground Then
                    tipoPagamento = "DINHEIRO-CUPOM AUTOMATICO"
                End If
                ' The arguments are positional, so their order must match CaixaInsertPagamento
                ' exactly. The cash text goes in as both amounts, and the current arzValorMaior is
                ' passed along.
                gravou = FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, txtDinheiro.Text, tipoPagamento, ClassesDraveDex.Configuracoes.Config.CupomPgto, CStr(Now), True, txtDinheiro.Text, ClassesDraveDex.Configuracoes.Config.CupomPeople, "", "", "", "", arzNumero, False, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, FuncoesDados.ModuloClienteCodigo, False, Nothing, arzValorMaior, False, False, FuncoesDados.ModuloClienteLoja, FuncoesDados.Nullo, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe)
                If gravou AndAlso FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                    ' In "PedidoVenda" mode, a success is kept only if the order payment is also
                    ' stored. Decimal.Parse throws on text it cannot read, which lands in the
                    ' Catch after the caixa row has already been written.
                    gravou = PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.Dinheiro, Decimal.Parse(txtDinheiro.Text), ""))
                End If
                ' Clearing arzValorMaior after a success keeps the extra value on only one row.
                ' For example, 5 goes with the cash row, and the cheque and card rows that follow
                ' get 0.
                If gravou Then
                    arzValorMaior = 0
                Else
                    Return False
                End If
            End If

            'Cheque
            If FuncoesDados.C_decCampo(txtCheque.Text) <> 0 Then
                ' Writes one row per cheque instalment, reading ChequeArray from index 1 up to
                ' ChequeParcelaQTDE. A quantity of 0 writes no cheque row even when txtCheque is
                ' non-zero.
                For indice As Integer = 1 To CInt(ChequeParcelaQTDE)
                    Dim guidNota As String = Nothing
                    If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                        guidNota = guidNFe
                    ElseIf GuidVenda IsNot Nothing Then
                        guidNota = GuidVenda(TipoNfeEntrega)
                    End If
                    ' Each cheque row takes its own value, due date, bank, number, phone, name and
                    ' RG, and is labelled "CHEQUE".
                    gravou = FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, FuncoesDados.ChequeArray(indice).ChequeValor, "CHEQUE", ClassesDraveDex.Configuracoes.Config.CupomPgto, FuncoesDados.ChequeArray(indice).ChequeVcto, False, FuncoesDados.ChequeArray(indice).ChequeValor, ClassesDraveDex.Configuracoes.Config.CupomPeople, FuncoesDados.ChequeArray(indice).ChequeBanco, FuncoesDados.ChequeArray(indice).ChequeNumero, FuncoesDados.ChequeArray(indice).ChequeTel, FuncoesDados.ChequeArray(indice).ChequeNome, arzNumero, False, False, Nothing, Nothing, Nothing, FuncoesDados.ChequeArray(indice).ChequeRG, False, arzCOOUsado, FuncoesDados.ModuloClienteCodigo, False, Nothing, arzValorMaior, False, False, FuncoesDados.ModuloClienteLoja, Nothing, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe)
                    If gravou AndAlso FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                        ' The order payment records the instalment number in its description, for
                        ' example "Parcela 2" for the second cheque.
                        gravou = PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.Cheque, Decimal.Parse(FuncoesDados.ChequeArray(indice).ChequeValor), "Parcela " & indice.ToString()))
                    End If
                    If gravou Then
                        arzValorMaior = 0
                    Else
                        Return False
                    End If
                Next
            End If

            'Cartao
            If FuncoesDados.C_decCampo(txtCartao.Text) + totalTefPorDll <> 0 Then
                ' In comanda receipt with a TEF named "OUTROS" (in any letter case), the card list
                ' is rebuilt from the sale's Divide Cupom rows, replacing whatever CartoesCredito
                ' held.
                If RecebimentoComanda And ClassesDraveDex.Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "OUTROS" Then
                    ' The query runs on the main data connection, filtered by guidVendaGravar.
                    Dim tabela As DataTable = FuncoesDados.ComCLS.GetDataTable(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "SELECT * FROM [Divide Cupom] WHERE [GuidVenda] = " & Util.Conversoes.Converters.crtTexto(guidVendaGravar), True)
                    FuncoesDados.CartoesCredito = New List(Of ClassesDraveDex.CartaoCredito)()
                    For Each linha As DataRow In tabela.Rows
                        Dim cartao As New ClassesDraveDex.CartaoCredito()
                        ' Code, name and value are converted with CStr. A DBNull in any of these
                        ' columns throws and ends the method through the Catch.
                        cartao.CartaoCod = CStr(linha("Código Pagamento"))
                        cartao.CartaoNome = CStr(linha("Tipo Pagamento"))
                        cartao.CartaoValor = CStr(linha("Valor"))
                        ' Cards rebuilt from Divide Cupom have empty discount and credit fields
                        ' and are marked as not paid by the DLL.
                        cartao.CartaoDesconto = ""
                        cartao.Credito = ""
                        cartao.TefPorDll = False
                        FuncoesDados.CartoesCredito.Add(cartao)
                    Next
                End If

                ' Writes one row per card in CartoesCredito, using the card name as the payment
                ' label and passing the card code in its positional slot. An empty list writes
                ' nothing.
                For Each cartaoCredito As ClassesDraveDex.CartaoCredito In FuncoesDados.CartoesCredito
                    Dim guidNota As String = Nothing
                    If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                        guidNota = guidNFe
                    ElseIf GuidVenda IsNot Nothing Then
                        guidNota = GuidVenda(TipoNfeEntrega)
                    End If
                    ' The True after arzNumero marks this row as a card row; the ticket call below
                    ' sets the next flag instead.
                    gravou = FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, cartaoCredito.CartaoValor, cartaoCredito.CartaoNome, ClassesDraveDex.Configuracoes.Config.CupomPgto, Nothing, False, cartaoCredito.CartaoValor, ClassesDraveDex.Configuracoes.Config.CupomPeople, Nothing, Nothing, Nothing, Nothing, arzNumero, True, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, FuncoesDados.ModuloClienteCodigo, False, cartaoCredito.CartaoCod, arzValorMaior, False, False, FuncoesDados.ModuloClienteLoja, Nothing, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe)
                    If gravou AndAlso FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                        ' The order payment keeps the card name as its description, and its value
                        ' must parse as a Decimal.
                        gravou = PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.Cartao, Decimal.Parse(cartaoCredito.CartaoValor), cartaoCredito.CartaoNome))
                    End If
                    If gravou Then
                        arzValorMaior = 0
                    Else
                        Return False
                    End If
                Next
            End If

            'Ticket
            If FuncoesDados.C_decCampo(txtTicket.Text) <> 0 Then
                ' Tickets are read from InfosTicket slot 1 upward, capped at 100 slots. Slot 1 is
                ' always written once this branch runs, because the empty-slot test comes after
                ' each insert.
                For indiceTicket As Integer = 1 To 100
                    Dim guidNota As String = Nothing
                    If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                        guidNota = guidNFe
                    ElseIf GuidVenda IsNot Nothing Then
                        guidNota = GuidVenda(TipoNfeEntrega)
                    End If
                    ' The ticket name becomes the payment label, and the ticket code goes in the
                    ' same slot the card code uses.
                    gravou = FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, FuncoesDados.InfosTicket(indiceTicket).TicketValor, FuncoesDados.InfosTicket(indiceTicket).TicketNome, ClassesDraveDex.Configuracoes.Config.CupomPgto, Nothing, False, FuncoesDados.InfosTicket(indiceTicket).TicketValor, ClassesDraveDex.Configuracoes.Config.CupomPeople, "", "", "", "", arzNumero, False, True, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, FuncoesDados.ModuloClienteCodigo, False, FuncoesDados.InfosTicket(indiceTicket).TicketCod, arzValorMaior, False, False, FuncoesDados.ModuloClienteLoja, Nothing, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe)
                    If gravou AndAlso FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                        gravou = PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.Ticket, Decimal.Parse(FuncoesDados.InfosTicket(indiceTicket).TicketValor), FuncoesDados.InfosTicket(indiceTicket).TicketNome))
                    End If
                    If gravou Then
                        arzValorMaior = 0
                    Else
                        Return False
                    End If
                    ' The loop stops when the next slot has an empty TicketCod. For example,
                    ' tickets in slots 1 and 2 with slot 3 empty give two rows.
                    If FuncoesDados.InfosTicket(indiceTicket + 1).TicketCod = "" Then
                        Exit For
                    End If
                Next
            End If

            'Contra Vale
            If FuncoesDados.C_decCampo(txtContraVale.Text) <> 0 Then
                ' Contra vale is a single row labelled "CONTRA VALE", with the field's text as
                ' both amounts and the current time as due date.
                Dim guidNota As String = Nothing
                If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                    guidNota = guidNFe
                ElseIf GuidVenda IsNot Nothing Then
                    guidNota = GuidVenda(TipoNfeEntrega)
                End If
                gravou = FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, txtContraVale.Text, "CONTRA VALE", ClassesDraveDex.Configuracoes.Config.CupomPgto, CStr(Now), True, txtContraVale.Text, ClassesDraveDex.Configuracoes.Config.CupomPeople, "", "", "", "", arzNumero, False, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, FuncoesDados.ModuloClienteCodigo, False, Nothing, arzValorMaior, False, False, FuncoesDados.ModuloClienteLoja, Nothing, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe)
                If gravou AndAlso FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                    gravou = PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.CVale, Decimal.Parse(txtContraVale.Text), ""))
                End If
                If gravou Then
                    arzValorMaior = 0
                Else
                    Return False
                End If
            End If

            'Assinada
            If FuncoesDados.C_decCampo(txtAssinada.Text) <> 0 Then
                ' ContaFormasPagto counts the payment forms in use. Only when assinada is the sole
                ' form is a zero-value "DINHEIRO" row written, tied to the first fiado client's
                ' code and store.
                Dim qtdeFormas As String = CStr(ContaFormasPagto())
                If FuncoesDados.C_decCampo(qtdeFormas) = 1 Then
                    Dim guidNota As String = Nothing
                    If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                        guidNota = guidNFe
                    ElseIf GuidVenda IsNot Nothing Then
                        guidNota = GuidVenda(TipoNfeEntrega)
                    End If
                    ' This row passes 0D instead of arzValorMaior, so the extra value is neither
                    ' used nor cleared here.
                    If Not FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, CStr(0), "DINHEIRO", ClassesDraveDex.Configuracoes.Config.CupomPgto, CStr(Now), True, CStr(0), ClassesDraveDex.Configuracoes.Config.CupomPeople, "", "", "", "", arzNumero, False, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, FuncoesDados.ArrayFiado(1).Codigo, False, Nothing, 0D, False, False, FuncoesDados.ArrayFiado(1).Loja, Nothing, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe) Then
                        Return False
                    End If
                End If

                ' In "PedidoVenda" mode the whole assinada amount is stored as one order payment
                ' before the account entries are written.
                If FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" AndAlso Not PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.Assinada, Decimal.Parse(txtAssinada.Text), "")) Then
                    Return False
                End If

                ' Account entries are written from ArrayFiado slot 1 upward, capped at 13 slots,
                ' each with its client code, store, price and balance, through ContaCorrenteInsert
                ' on the main connection.
                For indiceFiado As Integer = 1 To 13
                    Dim guidNota As String = Nothing
                    If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                        guidNota = guidNFe
                    ElseIf GuidVenda IsNot Nothing Then
                        guidNota = GuidVenda(TipoNfeEntrega)
                    End If
                    If FuncoesDados.ComCLS.ContaCorrenteInsert(ClassesDraveDex.Configuracoes.Config.ConexaoDados, dataHora, ClassesDraveDex.Configuracoes.Config.ConfigDataCaixa, FuncoesDados.ArrayFiado(indiceFiado).Codigo, CStr(0), FuncoesDados.ArrayFiado(indiceFiado).Preco, FuncoesDados.ArrayFiado(indiceFiado).Saldo, ClassesDraveDex.Configuracoes.Config.CupomPgto, ClassesDraveDex.Configuracoes.Config.CaixaNumero, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, FuncoesDados.ArrayFiado(indiceFiado).Loja, ClassesDraveDex.Configuracoes.Config.ConfigPeriodo, False, ClassesDraveDex.Configuracoes.Config.ConfigCxUnificado, arzCOOUsado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, False, FuncoesDados.ComCLS.NumeroBNF, guidNota, guidVendaGravar, False) Then
                        arzValorMaior = 0
                    Else
                        Return False
                    End If
                    ' The loop stops when the next slot's Codigo is empty, so a single client
                    ' writes a single entry.
                    If FuncoesDados.ArrayFiado(indiceFiado + 1).Codigo = "" Then
                        Exit For
                    End If
                Next
                ' FrmOkAssinada is set only after every account entry has succeeded, because any
                ' failure has already returned False.
                FrmOkAssinada = True
            End If

            'Cortesia
            If FuncoesDados.C_decCampo(txtCortesia.Text) <> 0 Then
                Dim guidNota As String = Nothing
                If ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFCe Or ClassesDraveDex.Configuracoes.Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.Hibrido And ClassesDraveDex.Configuracoes.Config.Licenca_NFCe Then
                    guidNota = guidNFe
                ElseIf GuidVenda IsNot Nothing Then
                    guidNota = GuidVenda(TipoNfeEntrega)
                End If
                ' Cortesia stores "0" as the paid value and the field's text in the second amount
                ' position, tied to the client in InfosCortesia slot 1. It passes 0D instead of
                ' arzValorMaior.
                gravou = FuncoesDados.ComCLS.CaixaInsertPagamento(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, FuncoesDados.ComCLS.FrmVenda, dataHora, "0", "CORTESIA", ClassesDraveDex.Configuracoes.Config.CupomPgto, CStr(Now), True, txtCortesia.Text, ClassesDraveDex.Configuracoes.Config.CupomPeople, "", "", "", "", arzNumero, False, False, "", "", "", "", False, arzCOOUsado, FuncoesDados.InfosCortesia(1).CortesiaCod, False, Nothing, 0D, False, False, FuncoesDados.InfosCortesia(1).CortesiaLjCliente, Nothing, FuncoesDados.ComCLS.NumeroBNF, FuncoesDados.ComCLS.SerieBNF, FuncoesDados.ComCLS.SubserieBNF, TEF, Vinculado, ClassesDraveDex.Configuracoes.Config.Config_Data_Movimento_ECF, ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, False, False, guidNota, guidVendaGravar, vendaNfCe, arzCodigoIntegracao, arzCodigoExterno, arzPagoOnline, vendaSAT, chaveCFe)
                If gravou AndAlso FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                    gravou = PagamentoPedido.Inserir(MontaPagamentoPedido(PagamentoPedido.TiposFormaPagamento.Cortesia, Decimal.Parse(txtCortesia.Text), ""))
                End If
                If gravou Then
                    arzValorMaior = 0
                Else
                    Return False
                End If
            End If

            'Sinal de entrega programada
            If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Habilitar_Entrega_Programada And FuncoesDados.Licenca_Entrega_Programada AndAlso FuncoesDados.C_decCampo(txtSinal.Text) <> 0 Then
                ' PreparaSinalFechamentoCaixaEP is called with "Incluir", and its result is not
                ' checked.
                FuncoesDados.objEP.PreparaSinalFechamentoCaixaEP("Incluir")
            End If

            ' Order updates run only after all payment rows have been written successfully.
            If FuncoesDados.ComCLS.FrmVenda = "PedidoVenda" Then
                Dim comando As String
                ' Each order item sends its order code, store, item sequence and discount to
                ' PEDIDOITEM_DESCONTO_UPDATE, and the first failing call returns False.
                For Each item As ItemPedido In FuncoesDados.pedidoLOAD.Itens
                    comando = "EXEC [PEDIDOITEM_DESCONTO_UPDATE] "
                    comando &= FuncoesDados.Formata_Texto_Dados(item.CodigoPedido.ToString())
                    comando = comando & "," & FuncoesDados.Formata_Texto_Dados(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja.ToString())
                    comando = comando & "," & FuncoesDados.Formata_Texto_Dados(item.SeqItemPedido.ToString())
                    comando = comando & "," & FuncoesDados.Formata_Numerico_Dados(item.DescontoPedido.ToString())
                    ' TemWEB is passed along with each command, exactly as for the totals command
                    ' below.
                    If Not ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, comando, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                        Return False
                    End If
                Next

                ' Order totals are recalculated only when DescontoNormal is above zero.
                If FuncoesDados.C_decCampo(CStr(FuncoesDados.ComCLS.DescontoNormal)) > 0 Then
                    Dim tipoTaxa As Integer
                    ' The fee type is 1 when delivery fees are configured as a percentage, and 2
                    ' otherwise.
                    If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Porcentagem Then
                        tipoTaxa = 1
                    Else
                        tipoTaxa = 2
                    End If
                    ' PEDIDO_TOTAIS receives the order code, store, pickup flag and fee type, in
                    ' that order.
                    comando = "Execute [PEDIDO_TOTAIS] "
                    comando &= FuncoesDados.Formata_Numerico_Dados(FuncoesDados.pedidoLOAD.CodigoPedido.ToString())
                    comando = comando & "," & FuncoesDados.Formata_Numerico_Dados(FuncoesDados.pedidoLOAD.CodigoLoja.ToString())
                    ' A non-blank Retirada is converted with CBool and then C_boolCampo; a blank
                    ' one sends 0.
                    If Not String.IsNullOrWhiteSpace(FuncoesDados.pedidoLOAD.Retirada.ToString()) Then
                        comando = comando & "," & CStr(FuncoesDados.C_boolCampo(CBool(FuncoesDados.pedidoLOAD.Retirada.ToString())))
                    Else
                        comando &= ",0"
                    End If
                    comando = comando & "," & CStr(tipoTaxa)
                    If Not ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, comando, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                        Return False
                    End If
                End If
            End If

            ' Reached only when no earlier branch returned False.
            Return True
        Catch ex As Exception
            ' After logging, the Function ends without a Return statement, so it yields the
            ' Boolean default of False.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao inserir caixa", True)
        End Try
    End Function

#End Region

End Class
