' Loads a delivery customer's order into this sales form after a phone or field lookup.
' EnterTelefone finds the client, counts that client's delivery order numbers in [Movimentação] to
' choose which order to open, and passes the number to ClienteSelectPedido. ClienteSelectPedido
' reads the order header and then reopens the order, starts a new one, or refuses it. It calls
' CarregaMesa, which loads the items and totals and moves the input prompt to the next expected
' entry. The calls share form state (itemNumero, itemNovo, itemRetiradaBalcao, itemEntregadorSaiu,
' GuidVendaGravar, txtPedido.Tag), so CarregaMesa relies on itemNumero and txtPedido.Tag being set
' first.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.ComponentModel.Container
Imports ClassesMisterChefNet.ServiceArredondar
Imports ClassesMisterChefNet.BancoDados.Util
Imports TwainUtil
Imports ClassesMisterChefNet.ModuloEntrega
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTabControl
Imports MisterNetECF.Constantes
Imports TorneVan
Imports MisterNetECF.ClassesGenericas
Imports RalreTix.Models
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.classesPaiPagamento
Imports ClassesMisterChefNet.Vendas


Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the client and an order, existing or new, are loaded into the form.
    ''' Pedido "0" means no order was given, so one is chosen from the client's history. Entregador
    ''' switches from the order-taking flow to the delivery-driver flow, which skips the promotion
    ''' and courtesy checks.
    ''' </summary>
    Private Function EnterTelefone(ByVal Campo As String, ByVal Criterio As String, ByVal Pedido As String, ByVal Entregador As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean

        ' Because the result defaults to False, every Exit Function below and any caught exception
        ' return False.
        EnterTelefone = False

        Dim intContador As Integer
        Dim strSQL As String

        Try
            'PESQUISA PELO CADASTRO DO CLIENTE

            If Not ClienteSelectRegistro(Campo, Criterio, Entregador, ModoBackGround) Then
                ' FrmErase runs on the abort paths that follow a failed lookup, but not when the
                ' map screen is cancelled further down.
                FrmErase()
                Exit Function
            End If

            ' txtCodigo now holds the code that ClienteSelectRegistro found, and the status check
            ' runs against that code.
            If Not FuncoesDados.ComCLS.ValidaStatusNumero(Config.ConexaoDados, txtCodigo.Text, Config.TerminalNumero, FuncoesDados.ComCLS.FrmVenda, True, False) Then
                FrmErase()
                Exit Function
            End If


            'VERIFICA QUANTIDADE DE PEDIDOS DO CLIENTE
            intContador = 0

            ' An order is picked automatically only when none was passed in. A specific order
            ' number skips straight to ClienteSelectPedido.
            If Pedido = "0" Then

                ' Val turns non-numeric text into 0 and reads leading digits, so "12a" queries
                ' client 12. The query counts distinct order numbers, not movement rows.
                strSQL = "Select Count(Distinct([Nº Cupom Entrega])) As Contador From [Movimentação] Where [Código Cliente] = " & CLng(Val(txtCodigo.Text))

                If FuncoesDados.ComCLS.ProcuraCampos1("Contador", Config.ConexaoDados, strSQL, False) Then

                    intContador = FuncoesDados.ComCLS.Retorno1

                End If

                ' The scheduled-delivery question is asked only when both the configuration flag
                ' and the license allow it.
                If Config.Config_Entrega_Habilitar_Entrega_Programada And FuncoesDados.Licenca_Entrega_Programada Then

                    Dim intEntregaProgramada As Integer = 0

                    strSQL = "Select Count(Distinct([Nº Cupom Entrega])) As Contador From [Movimentação] Where ISNULL([Nº Entrega Programada],0)>0 AND [Código Cliente] = " & CLng(Val(txtCodigo.Text))

                    If FuncoesDados.ComCLS.ProcuraCampos1("Contador", Config.ConexaoDados, strSQL, False) Then

                        intEntregaProgramada = FuncoesDados.ComCLS.Retorno1

                    End If

                    If intEntregaProgramada > 0 Then


                        ' DefaultButton2 makes No the default, so pressing Enter keeps the normal
                        ' flow and opens the existing order.
                        If MsgBox("O Cliente possui uma ou mais Entregas Programadas." & vbNewLine & "Deseja criar uma nova ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then

                            'Zera variaveis para iniciar pedido novo , caso o cliente tenha um agendado
                            intContador = 0
                            ' Choosing Yes resets the order and loads an empty one, then returns
                            ' True at once. This bypasses ClienteSelectPedido and the promotion,
                            ' marketing and courtesy checks below.
                            Pedido = 0
                            FrmClearE()
                            txtHoraPedido.Text = Now.ToLongTimeString

                            If Not CarregaMesa(False, False, False, False) Then
                                FrmErase()
                                Exit Function
                            End If


                            itemNovo = True

                            EnterTelefone = True

                            'FID-40
                            'Trata CPF na Fidelidade
                            FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, lstProduto.Items.Count, False, True)

                            Exit Function

                        End If


                    End If

                End If


                ' With more than one order the user picks one on the map screen. Cancelling there
                ' returns False without clearing the form.
                If intContador > 1 Then

                    If TelaMapaEntregas(False, txtCodigo.Text) Then
                        Pedido = FuncoesDados.RetornoMesaMapa
                    Else
                        Exit Function
                    End If

                ElseIf intContador = 1 Then

                    ' Exactly one distinct order exists, so the first non-null row gives its
                    ' number and no ordering is needed.
                    strSQL = "Select [Nº Cupom Entrega] From [Movimentação] Where [Nº Cupom Entrega] IS NOT NULL AND [Código Cliente] = " & CLng(Val(txtCodigo.Text))

                    If FuncoesDados.ComCLS.ProcuraCampos1("Nº Cupom Entrega", Config.ConexaoDados, strSQL, False) Then
                        Pedido = FuncoesDados.ComCLS.Retorno1
                    End If

                End If

            End If

            'PESQUISA O ULTIMO PEDIDO DO CLIENTE
            If Not ClienteSelectPedido(Pedido, Entregador, ModoBackGround) Then
                ' When the client has no orders, Pedido is still "0" here, and ClienteSelectPedido
                ' goes down its new-order path.
                FrmErase()
                Exit Function
            End If

            'FID-40
            'Trata CPF na Fidelidade
            FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, lstProduto.Items.Count, False, True)

            ' Only the promotion check is non-fatal and merely shows a message. A failed marketing
            ' or courtesy check clears the form and aborts.
            If Not Entregador Then

                'Verifica se existe Promoção Cardapio do dia.
                If VerificaPromocoaDia(Config.ConexaoDados) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao exibir as promoções do dia !", 3, Config.paf_nome)
                End If

                ''VERIFICA PRODUTOS DESTAQUE
                If VerificaProdutoMarketing() = False Then
                    FrmErase()
                    Exit Function
                End If


                'Verifica produtos de Cortesia
                If VerificaProdutoCortesia(FuncoesDados.ModuloClienteCodigo, FuncoesDados.ModuloClienteLoja) = False Then
                    FrmErase()
                    Exit Function
                End If

            End If

            'A QUANTIDADE DE ITENS COMECOU A SER CONTADA
            If lstProduto.Items.Count > 1 Then PedidoComecou = True

            ' PedidoComecou is set on the line above only when more than one item was loaded, so a
            ' single item does not mark the order as started.
            Return True

        Catch ex As Exception
            ' FRM PRINCIPAL EXCEPTION
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ' After the error is shown and logged, the function returns its default False.
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' The result is inverted: it returns True when a field is missing or invalid, and False only
    ''' when every check passes. An exception therefore also leaves it True, meaning invalid.
    ''' </summary>
    Private Function ValidaCamposObrigatorio() As Boolean
        ValidaCamposObrigatorio = True

        Try

            'VALIDA ENDERECO
            If txtEndereco.Text = "" Then
                ' Each failed check shows its message and puts focus on the offending field, so
                ' only the first problem is reported.
                MsgBox("O endereço do cliente está em branco, acerte o cadastro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtEndereco, False)
                Exit Function
            End If

            'VALIDA BAIRRO
            If txtBairro.Text = "" Then
                MsgBox("O bairro do cliente está em branco, acerte o cadastro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtBairro, False)
                Exit Function
            End If

            'VALIDA NUMERO
            If txtNumero.Text = "" Then
                MsgBox("O número do endereço está em branco, acerte o cadastro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumero, False)
                Exit Function
            End If

            ' The document is optional. When filled, "Física" selects CPF validation and any other
            ' person-type text selects CNPJ validation.
            If String.IsNullOrWhiteSpace(txtDocumento.Text) = False Then
                'VALIDA CPF
                If cbTipoPessoa.Text = "Física" Then

                    If FuncoesDados.ComCLS.ValidaCPF(Trim(txtDocumento.Text)) = False Then
                        MsgBox("CPF Inválido, acerte o cadastro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(txtDocumento, False)
                        Exit Function
                    End If

                ElseIf FuncoesDados.ComCLS.ValidaCNPJ(Trim(txtDocumento.Text)) = False Then
                    MsgBox("CNPJ Inválido, acerte o cadastro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(txtDocumento, False)
                    Exit Function

                End If
            End If

            ' All checks passed, so False signals no problem.
            ValidaCamposObrigatorio = False

        Catch ex As Exception
            ' FRM PRINCIPAL EXCEPTION
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads the order header, payments and items for Pedido into the form. It returns False when
    ''' the order cannot be used, and sets itemNovo when a new order must be started instead.
    ''' Entregador makes missing or on-hold orders an error rather than a reason to start a new
    ''' order.
    ''' </summary>
    Private Function ClienteSelectPedido(ByVal Pedido As String, ByVal Entregador As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean

        ClienteSelectPedido = False

        Try

            Dim strSQL As String
            Dim strSQL2 As String

            'DEFAULT
            strSQL = "Execute Seleciona_Pedido_Entrega " & FuncoesDados.crtNumero(-8888) & "," & FuncoesDados.crtNumero(txtCodigo.Text) & "," & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja) & "," & FuncoesDados.crtNumero(Pedido)
            txtStatus.Text = "Conta do Cliente Aberta"

            'VERIFICA ULTIMO NUMERO DO PEDIDO SE ESTA FECHADO OU AINDA ESTA ABERTO
            If Pedido <> "" And Pedido <> "0" Then

                'VERIFICA SE ESTA FECHADO, ENTAO FORMATA PARA UM NOVO NUMERO DE PEDIDO
                strSQL2 = " SELECT TOP 1 [Situação] FROM [Movimentação] WHERE [Nº Cupom Entrega]=" & Pedido & " ORDER BY [Contador Unico] DESC "

                ' The newest row by [Contador Unico] decides the status. For example, if the last
                ' movement of the order reads "ENTREGA FECHADA" in any case or spacing, the status
                ' shows as closed. Every other value shows as open.
                If FuncoesDados.ComCLS.ProcuraCampos1("Situação", Config.ConexaoDados, strSQL2, False) Then
                    txtStatus.Text = IIf(Trim(UCase(FuncoesDados.ComCLS.Retorno1)) = "ENTREGA FECHADA", "Conta do Cliente Fechada", "Conta do Cliente Aberta")
                End If

            End If

            'CARREGA INFORMACOES DO PEDIDO
            If FuncoesDados.ComCLS.ProcuraCampos("Nº Cupom Entrega", _
                            "Forma Pagamento", _
                            "Data Entrega", _
                            "Nome Funcionário", _
                            "Horário Saída", _
                            "Garçom", _
                            "Retirada Balcão", _
                            "ECF", _
                            "Loja Destino Pedido", _
                            "Nº Cupom Entrega Central", _
                             Config.ConexaoDados, _
                             strSQL, _
                             False) = False Then

                ' No order row was found. The order-taking flow starts a new order, while the
                ' driver flow stops with a message.
                If Entregador = False Then
                    itemNovo = True
                Else
                    MsgBox("Pedido nao encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

                'VERIFICA SE EXISTE PEDIDO EM ESPERA PARA COLOCAR NO ITEM NOVO

            ElseIf FuncoesDados.ComCLS.Retorno1 = "" Then

                ' A row exists but carries no order number, so the order is on hold. For
                ' order-taking, the held rows are moved onto this form's itemNumero so the new
                ' order includes them.
                If Entregador = False Then
                    itemNovo = True
                Else
                    MsgBox("Esse atendimento esta em espera !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

                ' The update targets only rows with Mesa -8888, Impresso Pendente = 1 and this
                ' client.
                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE Movimentação SET [Mesa] = " & itemNumero & " WHERE Mesa = -8888 AND [Código Cliente] = " & CLng(Val(txtCodigo.Text)) & " AND [Impresso Pendente] = 1", False, True, False) Then
                    Return False
                End If

            Else
                ' The code treats Retorno1 through Retorno10 as the listed columns in order, so
                ' Retorno1 is the order number and Retorno10 the central order number. On a store
                ' linked to a central, the display reads, for example, "120 / 45".
                If Config.Config_Entrega_Central_de_Entrega_Habilitado And Config.Config_Entrega_Central_de_Entrega_Central = False Then
                    txtPedido.Text = FuncoesDados.ComCLS.Retorno1 + " / " + FuncoesDados.ComCLS.Retorno10
                Else
                    txtPedido.Text = FuncoesDados.ComCLS.Retorno1
                End If

                ' The Tag keeps the bare order number, and the later SQL uses it because the
                ' display text can carry the " / central" suffix.
                txtPedido.Tag = FuncoesDados.ComCLS.Retorno1

                txtHoraPedido.Text = CDate(FuncoesDados.ComCLS.Retorno3).ToLongTimeString

                txtHoraPedido.Tag = FuncoesDados.ComCLS.Retorno3

                ' The elapsed minutes from the delivery date to now are formatted by
                ' RetornaDiffHora for display.
                txtTempo.Text = FuncoesDados.RetornaDiffHora(DateDiff(DateInterval.Minute, CDate(FuncoesDados.ComCLS.Retorno3), Now()))

                txtEntregador.Text = FuncoesDados.ComCLS.Retorno4
                txtEntregador.Tag = FuncoesDados.ComCLS.Retorno6
                itemRetiradaBalcao = FuncoesDados.ComCLS.Retorno7
                FuncoesDados.ComCLS.RetiradaBalcaoTelaEntrega = FuncoesDados.ComCLS.Retorno7

                EntregaCentralLoja = FuncoesDados.ComCLS.Retorno9

                ' Payment forms are joined in Ordenador order with " | ", and null entries are
                ' skipped. A payment row is appended to whatever txtFormaPgto already holds.
                Dim data As New DataSet
                'CARREGA PAGAMENTOS
                data = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Entrega Pagamento] WHERE [Nº Pedido] = " & txtPedido.Tag & " ORDER BY Ordenador", False, True)

                Dim i As Integer
                For i = 0 To data.Tables(0).Rows.Count - 1
                    If Not IsDBNull(data.Tables(0).Rows(i).Item("Forma de Pagamento")) Then
                        If Not txtFormaPgto.Text = "" Then
                            txtFormaPgto.Text += " | " & data.Tables(0).Rows(i).Item("Forma de Pagamento")
                        Else
                            txtFormaPgto.Text = data.Tables(0).Rows(i).Item("Forma de Pagamento")
                        End If
                    End If
                Next

                Try
                    data.Dispose()
                Catch ex As Exception

                End Try


                'CARREGA ENTREGADOR
                If IsDate(FuncoesDados.ComCLS.Retorno5) = True Then
                    ' A parseable departure time in Retorno5 means the driver has already left
                    ' with the order.
                    itemEntregadorSaiu = True
                Else
                    itemEntregadorSaiu = False
                End If

                ' For counter pickup the customer fee field becomes read-only, the driver is
                ' replaced by a label, and the real fee is zeroed.
                If itemRetiradaBalcao = True Then
                    txtTaxaCliente.ReadOnly = True
                    txtEntregador.Text = "RETIRADA BALCÃO"
                    txtTaxaReal.Text = FuncoesDados.FormataPreco(0)
                End If

                'atualiza o modo delivery
                If FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Tag, itemNumero, False) = False Then
                    ' The order is tied to itemNumero here. Later failure paths call the same
                    ' update with -8888 to release it.
                    Return False
                End If

                'CARREGA PRODUTOS
                If Not CarregaMesa(Entregador, False, False, ModoBackGround) Then
                    ' Releases the order again if the items could not be loaded, so it is not left
                    ' attached to this form.
                    FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Tag, -8888, False)
                    Return False
                End If

                ' On the central itself, an order destined for another store can be edited only
                ' after that store has captured every row. Any row with Capturado = 0 releases the
                ' order and refuses the edit.
                If Config.Config_Entrega_Central_de_Entrega_Habilitado = True And Config.Config_Entrega_Central_de_Entrega_Central = True AndAlso Not EntregaCentralLoja = "" Then
                    If Not ClasseFuncoesGerais.ConfigLoja = EntregaCentralLoja Then
                        strSQL = "SELECT "
                        strSQL &= vbTab & "[Capturado]"
                        strSQL &= "FROM "
                        strSQL &= vbTab & "[Movimentação] "
                        strSQL &= "WHERE "
                        strSQL &= vbTab & "[Nº Cupom Entrega] = " & txtPedido.Tag & " AND [Capturado] = 0 "
                        strSQL &= "ORDER BY "
                        strSQL &= vbTab & "[Capturado]"

                        If FuncoesDados.ComCLS.ProcuraCampos1("Capturado", Config.ConexaoDados, strSQL, False) Then
                            If Not FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Tag, "-8888", False) Then
                                Return False
                            Else
                                FuncoesDados.MontaMsgBox("Esse pedido ainda não foi capturado pela loja, portando não pode ser alterado !", 2, Config.paf_nome)
                                Exit Function
                            End If
                        End If
                    End If
                End If

                'ENTREGADOR SAIU COM O PEDIDO
                If Entregador = False Then

                    ' For order-taking, an order whose driver already left cannot be edited. The
                    ' user may open a fresh order or stop with False.
                    If itemEntregadorSaiu = True Then
                        'DESATIVA O ID WEB
                        If FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Tag, -8888, False) = False Then
                            Return False
                        End If

                        ' Answering Yes clears the items and totals and zeroes the loyalty
                        ' discount, so no value from the dispatched order carries into the new
                        ' one.
                        If MsgBox("Este pedido ja foi expedido, abrir um novo para esse cliente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                            itemNovo = True
                            itemEntregadorSaiu = False
                            FrmClearE()
                            txtHoraPedido.Text = Now.ToLongTimeString
                            lstProduto.Items.Clear()
                            txtSubtotal.Text = "0"
                            txtServico.Text = "0"
                            txtDesconto.Text = "0"
                            FuncoesDados.ComCLS.DescontoTrocaFidelidade = 0
                            txtTotal.Text = "0"
                            txtContadorInteiros.Text = "0"
                            txtTaxaEntrega.Text = "0"

                            ' A new GUID keeps the new order's rows separate from the dispatched
                            ' order.
                            GuidVendaGravar = Guid.NewGuid()

                            txtStatus.Text = "Conta do Cliente Aberta"


                        Else
                            Return False
                        End If
                    End If

                Else

                    'RETIRADA NO BALCAO
                    If itemRetiradaBalcao = True And Recebimento = False Then
                        ' The driver flow refuses a counter-pickup order unless Recebimento is
                        ' set, and releases it first.
                        If FuncoesDados.ComCLS.CupomDeliveryUpdate(Config.ConexaoDados, txtPedido.Tag, -8888, False) = False Then
                            Return False
                        Else
                            MsgBox("Saida de entregador nao necessaria, este pedido e para retirada balcao !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If
                    End If

                End If

            End If

            ' Also covers the missing-order and on-hold paths above: the form is cleared and
            ' CarregaMesa reloads without driver, repeat or background flags.
            If itemNovo = True Then
                FrmClearE()
                txtHoraPedido.Text = Now.ToLongTimeString

                If Not CarregaMesa(False, False, False, False) Then
                    FrmErase()
                    Exit Function
                End If

            End If


            If FuncoesDados.ComCLS.CupomEntrega = "" Then

                ' When no delivery number is known yet, it is taken from this itemNumero and GUID
                ' for the current store.
                If FuncoesDados.ComCLS.ProcuraCampoBD1("Nº Cupom Entrega", Config.ConexaoDados, "SELECT TOP 1 [Nº CUPOM ENTREGA] FROM [MOVIMENTAÇÃO]  WHERE [MESA] = " & itemNumero & " AND GUIDVENDA = '" & GuidVendaGravar.ToString & "' AND [Nº CUPOM ENTREGA] IS NOT NULL AND [LOJA CLIENTE] = " & ClasseFuncoesGerais.ConfigLoja, False, True) Then
                    FuncoesDados.ComCLS.CupomEntrega = FuncoesDados.ComCLS.Retorno1
                End If

            End If


            Return True

        Catch ex As Exception
            ' FRM PRINCIPAL EXCEPTION
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Loads the items for itemNumero into lstProduto, takes the sale GUID from it, recalculates
    ''' all totals, and sets the next input prompt. NaoEncerrado is passed to the item load.
    ''' Repetido = True keeps the current prompt in the order-taking flow.
    ''' </summary>
    Private Function CarregaMesa(ByVal Entregador As Boolean, ByVal NaoEncerrado As Boolean, ByVal Repetido As Boolean, Optional ByVal ModoBackGround As Boolean = False) As Boolean

        CarregaMesa = False
        Try
            'CARREGA PEDIDO COMO SE FOSSE UMA MESA
            If FuncoesDados.ProdutoCarregaNumero(lstProduto, itemNumero, False, NaoEncerrado) = False Then
                Return False
            Else
                ' GuidVendaGravar is replaced by the GUID stored for this itemNumero, so later
                ' writes attach to the loaded sale.
                GuidVendaGravar = FuncoesDados.ComCLS.GetGuidVenda(FuncoesDados.C_dblCampo(itemNumero))
            End If

            Dim strSQLCOMBO As String = "ObterCodigoExternoPedidoOnline " & Util.Numero.banco(txtPedido.Tag, False)

            Dim msgDescontoCombo As String = ""

            ' The combo discount is recalculated only when the lookup succeeds and returns a blank
            ' external code. A non-blank code is passed on below as a flag to
            ' PropertyCalculaNumero.
            If FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, strSQLCOMBO, False, False, "CodigoExterno") Then

                msgDescontoCombo = FuncoesDados.ComCLS.Retorno1


                'TRATA O COMBO
                'CONTROLE DE COMBO E PROMOCAO
                If String.IsNullOrWhiteSpace(msgDescontoCombo) Then
                    FuncoesDados.CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)

                End If

            End If


            ' Fills the subtotal, service, discount, total, whole-count and delivery-fee boxes
            ' from the stored items, using the combo value and the loyalty discount.
            If FuncoesDados.PropertyCalculaNumero(itemNumero, _
                                                  txtSubtotal, _
                                                  txtServico, txtDesconto, _
                                                  txtTotal, txtContadorInteiros, _
                                                  FuncoesDados.ComCLS.FrmVenda, _
                                                  txtTaxaEntrega, _
                                                  txtTaxaReal.Text, _
                                                  comboDesconto.Resumo.ValorCombos, 0, 0, _
                                                  Not String.IsNullOrWhiteSpace(msgDescontoCombo), FuncoesDados.ComCLS.DescontoTrocaFidelidade) = False Then
                Return False
            End If

            If ModoBackGround Then
                ' Background mode removes the delivery fee from the total. For example, a total of
                ' 50,00 with a fee of 5,00 becomes 45,00, and the fee shows "0,00".
                txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtTotal.Text) - FuncoesDados.C_decCampo(txtTaxaEntrega.Text))
                txtTaxaEntrega.Text = "0,00"
            End If

            ' In the driver flow, a counter-pickup order being received is dispatched at once, and
            ' the prompt returns to "Código" if that fails. Any other order asks for the driver,
            ' prefilled with the stored driver when its code is above 0.
            If Entregador = True Then
                If itemRetiradaBalcao = True Then
                    If Recebimento = True Then
                        If Not DeliveryExpede(ModoBackGround, GuidVendaGravar.ToString()) Then
                            'RETIRA ENTREGADOR DO FOCO
                            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                        End If
                    End If
                Else
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Entregador", 8, "", False)
                    If FuncoesDados.C_dblCampo(txtEntregador.Tag) > 0 Then
                        txtInputDado.Text = txtEntregador.Tag
                    End If
                End If

            Else

                If Repetido = False Then

                    ' When configured, the prompt asks for the operator with masked input, and
                    ' otherwise it goes back to product code entry.
                    If Config.Config_Entrega_Pedir_Operador = True Then
                        FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Operador", 4, "*", False)
                    Else
                        FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    End If

                End If
            End If

            Return True

        Catch ex As Exception
            ' FRM PRINCIPAL EXCEPTION
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Changes what the input box expects according to its current prompt label. Any other label
    ''' does nothing.
    ''' </summary>
    Private Sub AnalisaAsterisco()

        Try


            Select Case lblOperacoes.Text
                Case "Código"
                    ' From the code prompt, the quantity prompt opens only when barcode sales or
                    ' shortcut-without-quantity is configured. Otherwise nothing happens.
                    If Config.Config_Vendas_Codigo_Barras Or Config.Config_Vendas_Atalho_Sem_Quantidade Then
                        FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade Produtos", 6, "", False)
                        Exit Sub
                    End If
                Case "Quantidade"
                    ' From the quantity prompt, the observation dialog opens for the stored
                    ' subgroup, and its result is kept in ArmazenaObservacao.
                    FuncoesDados.TelaExpliquePadrao("Observações", ArmazenaSubgrupo, "")
                    ArmazenaObservacao = ClasseFuncoesGerais.arzExpliquePadrao
                    Exit Sub

            End Select


        Catch ex As Exception
            ' FRM PRINCIPAL EXCEPTION
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub


End Class
