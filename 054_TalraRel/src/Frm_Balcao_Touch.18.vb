' Cancels an order line shown in lstProduto on the touch sales form and keeps the database,
' printouts, totals and screen in step with that cancellation. ItemPedidoDeleta picks the row,
' which is the selected one or the last product row. It then uses the sale screen name in
' FuncoesDados.ComCLS.FrmVenda and configuration flags to decide whether a password, a
' cancellation reason, a history entry or a waste entry is needed, and hands the row to
' ItemRemove. When the row belongs to a group sharing an ID_FRACAO, the loop visits every row of
' that group. Add-on and condiment rows tied to the cancelled product are erased afterwards, and
' totals, discounts, the item counter and the customer display are recalculated on each pass,
' reading and changing form-level state such as arzCancelouUltimo, arzExigeCondimento,
' arzLinhaTrocaProduto and the discount counters.
Imports System.Drawing.Printing
Imports MisterChefNet
Imports EmissorEletronico
Imports Microsoft.Win32

Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.CupomVendas
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.ModuloImpressoras
Imports ClassesMisterChefNet.ModuloCOM
Imports ClassesMisterChefNet.ModuloCDS
Imports ClassesMisterChefNet.ModuloBematech
Imports ClassesMisterChefNet.ModuloDataWin
Imports ClassesMisterChefNet.ModuloProcPAF
Imports ClassesMisterChefNet.enviodeArquivoViaFTPFlexivel
Imports ClassesMisterChefNet.Combos
Imports System.ServiceModel
Imports ClassesMisterChefNet.IntegracaoSocioTorcedor
Imports TalraRel.Fidelidade
Imports MisterChefNet.MisterNetECF
Imports MisterChefNet.Integracao.OlaClick
Imports MisterChefNet.IntegracaoEfood
Imports MisterChefNet.IntegracaoRappi
Imports ClassesMisterChefNet.FTPFlexivel
Imports MisterChefNet.Integracao2.IntegracaoTotus
Imports MisterChefNet.Integracao2.IntegracaoAnotaAi

Imports MisterchefNet.Integracao2.uDelivery
Imports MisterchefNet.ClassesMisterChefNet
Imports DevExpress.XtraEditors
Imports ElroTor

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the cancellation went through or the row was already cancelled; every Exit
    ''' Function that does not assign the result leaves the VB default False. ItemUltimo targets the
    ''' last product row instead of the selected one, itemMuda sets situacao to True without asking
    ''' for a password, and FinalizouEspecial must be True for the password screen to appear. The
    ''' remaining flags are forwarded to ItemRemove.
    ''' </summary>
    Private Function ItemPedidoDeleta(ByVal ItemUltimo As Boolean,
                         ByVal itemMuda As Boolean,
                         ByVal EspecialDelete As Boolean,
                         ByVal ItemComplemento As Boolean,
                         Optional ByVal ItemComplementoMinimo As Boolean = False,
                         Optional ByVal incluirPedidosCancelados As Boolean = False,
                         Optional ByVal trocaItemSalada As Boolean = False,
                         Optional ByVal FinalizouEspecial As Boolean = True) As Boolean
        Dim i As Integer
        Dim Cancelamento As String
        Dim StrConn As String
        Dim CFOP As String
        Dim CodBarra As Integer
        Dim Cupom As Boolean
        Dim TextoPerson As String = ""
        Dim cor1 As System.Drawing.Color
        Dim cor2 As System.Drawing.Color
        Dim lInd As Integer
        Dim MinhaRede As Boolean = False
        Dim VisibleTEF As Boolean = False
        Dim Cancelamento2 As Boolean = False
        Dim gravarNoHistorico As String
        Dim cancelouOItemComDesperdicio As Boolean

        Dim motivoCancelamento As String
        Dim cancelarItemMostradoNaTela As Boolean
        Dim data As String
        Dim bonificado As Boolean

        ' In offline terminal mode every query and the cancellation print of this method go to the
        ' local database, otherwise to the main one.
        If FTPFlexivel.ComCLS.TerminalOffLine = True Then
            StrConn = ConexaoDadosLocal
        Else
            StrConn = ConexaoDados
        End If

        lInd = 0

        Dim OCCulto As Boolean
        OCCulto = False

        If btnTrocaProduto.Text = "Cancel Troca" Then
            OCCulto = True
        End If

        Try
            Dim Txt As String
            Dim Cont As Integer
            Dim rst As DataTable

            Try
                ' An empty list means nothing to cancel, so the method returns False before
                ' touching any state.
                If C_dblCampo(lstProduto.Items.Count) <> 0 Then
                    Cont = lstProduto.Items.Count
                Else
                    ItemPedidoDeleta = False
                    Exit Function
                End If

                ' Screens whose name lacks "Balcão" refuse cancellation once the bill is closed;
                ' the result stays False.
                If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0 Then
                    If NumeroClosed = True Then
                        MsgBox("A conta está fechada, cancelamento não permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If
                End If

                ' A minimum-complement call clears the guard checked further down that blocks
                ' cancelling the last item twice.
                If ItemComplementoMinimo = True Then
                    arzCancelouUltimo = False
                End If

                ' Searches backward for the last row YesUmProduto accepts, skipping trailing rows
                ' it rejects; with accepted rows at 0 and 2 and a rejected one at 3, i ends at 2.
                ' If no row matches, the loop leaves i at -1.
                If ItemUltimo = True Then
                    For i = (Cont - 1) To 0 Step -1
                        If YesUmProduto(i) = True Then
                            Exit For
                        End If
                    Next
                Else
                    i = FuncoesDados.GetLstIndex(lstProduto)
                End If

                ' lInd keeps the row picked here for the Finally block, because i is moved later
                ' to other rows of a fraction group.
                lInd = i

                ' Column 3 holds the line counter used as [Contador Inteiros] in the queries
                ' below; a "----" separator row has no counter, so nothing is cancelled.
                Txt = FuncoesDados.GetLstTexto(lstProduto, i, 3)
                If Txt = "----" Then
                    Exit Function
                End If

                Dim CodigoItem As String = FuncoesDados.GetLstTexto(lstProduto, i, 6)

                Dim situacaoTela As Boolean = False

                Dim situacao As Boolean = False

                'INDICA QUE FOI O ULTIMO ITEM DO PEDIDO E FOI FEITO O CANCELAMENTO PELO IMG CANCELAMENTO
                If ItemUltimo = True And Touch_Pode_Cancelar_Desconto And C_decCampo(txtDesconto.Text) > 0 Then
                    Touch_Pode_Cancelar_Desconto = False
                    arzCancelouUltimo = True
                    valorDescontoTelaDeDesconto = 0
                    contadorDescontoTelaDeDesconto = 0

                    CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                    ItemPedidoDeleta = PropertyCalcula()
                    VisibleTEF = lblRespostaTEF.Visible
                    cor1 = lblRespostaTEF.Appearance.BackColor
                    cor2 = lblRespostaTEF.Appearance.BackColor2
                    TextoPerson = lblRespostaTEF.Text
                    lblRespostaTEF.Visible = True
                    lblRespostaTEF.Appearance.BackColor = System.Drawing.Color.FromArgb(192, 0, 0)
                    lblRespostaTEF.Appearance.BackColor2 = System.Drawing.Color.FromArgb(255, 128, 128)
                    lblRespostaTEF.Text = "Desconto CANCELADO com Sucesso !"
                    FuncoesDados.FrmEvento()
                    FuncoesDados.Sleep(800)
                    lblRespostaTEF.Text = TextoPerson
                    lblRespostaTEF.Appearance.BackColor = cor1
                    lblRespostaTEF.Appearance.BackColor2 = cor2
                    lblRespostaTEF.Visible = VisibleTEF
                    Exit Function
                End If
                'FIM

                If itemMuda = False Then

                    If Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0) Then
                        If ItemUltimo = False Then
                            If Config_Balcao_Gravar_Historico_F9 = True Then
                                situacao = True
                                gravarNoHistorico = "CANCEL. ITEM BALCÃO TOUCH"
                            End If

                            If Config_Vendas_Pedir_Senha_Cancelamento = True Then
                                situacao = True
                                situacaoTela = True
                                gravarNoHistorico = "CANCEL. ITEM BALCÃO TOUCH"
                            End If
                        Else

                            If Config_Balcao_Gravar_Historico_F9 = True Then
                                situacao = True
                                gravarNoHistorico = "CANCEL. ULTIMO BALCÃO TOUCH"
                            End If
                            If Config_Balcao_Pedir_Senha_Cancelamento_F9 = True Then
                                situacao = True
                                situacaoTela = True
                                gravarNoHistorico = "CANCEL. ULTIMO BALCÃO TOUCH"
                            End If
                        End If
                    Else
                        If Config_Vendas_Pedir_Senha_Cancelamento = True Then
                            situacaoTela = True
                        End If
                    End If

                Else
                    ' A swap always passes situacao = True and never asks for a password.
                    situacao = True
                End If
                'FIM

                Dim tot_rst As Integer
                tot_rst = 0
                rst = Nothing

                Dim strSql As String = String.Empty
                Dim existeFracao As Boolean = False

                ' Reads the line's ID_FRACAO by counter and table number and, when it is non-zero,
                ' loads every MOVIMENTAÇÃO row sharing it. Two rows sharing ID_FRACAO 7 give
                ' tot_rst = 2 and existeFracao = True, so the loop runs twice. An ID of 0 matches
                ' nothing in the second query, which leaves tot_rst = 1 and the row chosen above.
                If Txt <> "" And Txt <> "----" Then
                    strSql = String.Format("SELECT ISNULL([ID_FRACAO],0) AS ID_FRACAO FROM MOVIMENTAÇÃO WHERE [Contador Inteiros] = {0} AND [Mesa] = {1}", crtNumero(Txt), crtNumero(txtMesa.Text))

                    rst = FuncoesDados.ComCLS.GetDataTable(StrConn, strSql, True)

                    If rst.Rows.Count > 0 Then

                        CodBarra = C_numCampo(rst.Rows(0)("ID_FRACAO").ToString, False)
                        strSql = String.Format("SELECT * FROM MOVIMENTAÇÃO WHERE ID_FRACAO = {0} AND ID_FRACAO != 0", CodBarra)
                        rst = FuncoesDados.ComCLS.GetDataTable(StrConn, strSql, True)

                    End If
                    If rst.Rows.Count > 0 Then
                        tot_rst = rst.Rows.Count
                        existeFracao = True
                    Else
                        tot_rst = 1
                    End If
                Else
                    ' A blank counter skips the lookup and rst stays Nothing, so the loop runs
                    ' once on the chosen row.
                    tot_rst = 1
                End If

                ' flagInTroca lets the coupon confirmation, waste and print block below run only
                ' on the first pass of a fraction group.
                Dim flagInTroca As Boolean = False

                For Cont1 As Integer = 0 To tot_rst - 1

                    ' For each fraction row, the product code and counter come from the database
                    ' row, and i moves to the list row whose Col_Item text equals that counter; if
                    ' none matches, i keeps its previous value.
                    If Not (rst Is Nothing) Then
                        If (rst.Rows.Count) > 0 Then

                            CodigoItem = rst.Rows(Cont1)("Código Produto").ToString
                            Txt = C_numCampo(rst.Rows(Cont1)("Contador Inteiros"), False)

                            For Cont2 As Integer = 0 To lstProduto.Items.Count - 1
                                If Not (lstProduto.Items(Cont2).SubItems(ColunasLista.Col_Item) Is Nothing) Then
                                    If Not (lstProduto.Items(Cont2).SubItems(ColunasLista.Col_Item).Text = "") Then
                                        If lstProduto.Items(Cont2).SubItems(ColunasLista.Col_Item).Text = rst.Rows(Cont1)("Contador Inteiros") Then
                                            i = Cont2
                                            Exit For
                                        End If
                                    End If
                                End If

                            Next

                        End If
                    End If

                    If Cont1 = 0 Then

                        ' Checked once: if the first row is already cancelled, the call ends as a
                        ' success without repeating anything.
                        If VerificarProdutoJaCancelado(i) = True Then
                            ItemPedidoDeleta = True
                            Exit Function
                        End If

                    End If

                    ' Rows with an image are product lines. Rows without one (-1) are condiment
                    ' lines, erased from the database and the list directly, after which the
                    ' method returns with the result still False.
                    If GetLstImage(lstProduto, i) <> -1 Then

                        If Not IsNumeric(Txt) Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If

                        ' On Balcão or Contingência screens, image 2 rows are refused and other
                        ' rows get Cancelamento "0" with Cupom left False. On other screens, rows
                        ' not showing image 2 are coupon lines (Cupom True, Cancelamento "1") and
                        ' image 2 rows get "0".
                        If Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0) Then

                            If GetLstImage(lstProduto, i) <> 2 Then
                                Cancelamento = CStr(0)

                            Else
                                ItemPedidoDeleta = False
                                Exit Function
                            End If
                        Else
                            If GetLstImage(lstProduto, i) <> 2 Then
                                Cupom = True
                                Cancelamento = CStr(1)
                            Else
                                Cupom = False
                                Cancelamento = CStr(0)
                            End If
                        End If

                        ' Coupon lines always pass situacao = True to ItemRemove.
                        If Cupom = True Then
                            situacao = True
                        End If

                        ' Refuses a second last-item cancel while arzCancelouUltimo is set; the
                        ' result stays False.
                        If ItemUltimo = True Then
                            If arzCancelouUltimo = True Then
                                MsgBox("O último item já foi cancelado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Function
                            End If
                        End If

                    Else
                        If ProdutoCondimentoErase(FuncoesDados.GetLstTexto(lstProduto, i, -1), i, txtMesa.Text, FuncoesDados.GetLstTexto(lstProduto, i, 6), False) = False Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If
                        lstProduto.Items.RemoveAt(i)
                        Exit Function
                    End If

                    ' The password screen appears only on the first pass, and only when
                    ' situacaoTela is set, FinalizouEspecial is True and the line is a coupon line
                    ' or the screen is a Balcão one. Refusing it aborts with False. InStr gives a
                    ' position, and any non-zero position counts as true here.
                    If situacaoTela And Cont1 = 0 And (Cupom Or InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão")) And FinalizouEspecial Then
                        If Not FuncoesDados.TelaPassword(False, "DELETAR PRODUTO", "Excluir", True) Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If
                    End If

                    ' A non-zero ecodec is forwarded to CancelamentoPedidoImprime. When it is
                    ' zero, the next-row check below decides whether add-ons follow.
                    Dim ecodecal As String = lstProduto.Items(i).SubItems(ColunasLista.Col_Adicional).Text
                    Dim ecodec As Integer = CInt(ecodecal)
                    Dim codbarraslocal As Integer = 0

                    ' Looks for the row with the next counter (Txt + 1) at the same table whose
                    ' [Código Adicional] equals this line's product code. For example, counter 14
                    ' with product 230 and a row 15 carrying Código Adicional 230 sets
                    ' codbarraslocal = 1.
                    Dim pegacmp As String = String.Format("SELECT [Código Produto] FROM MOVIMENTAÇÃO WHERE [Código Adicional] IN (SELECT [Código Produto] FROM MOVIMENTAÇÃO WHERE [Contador Inteiros] = {0} AND [Mesa] = {2}) AND [Contador Inteiros] = {1} AND [Mesa] = {2}", crtNumero(Txt), CDbl(Txt) + 1, crtNumero(txtMesa.Text))
                    Dim dttq As DataTable = FuncoesDados.ComCLS.GetDataTable(StrConn, pegacmp, True)
                    If dttq.Rows.Count > 0 Then
                        codbarraslocal = 1
                    End If

                    ' One timestamp, taken before any dialog, is passed to the reason screen, the
                    ' printout and ItemRemove; non-coupon lines take a new one further down.
                    data = CStr(Now)

                    ' Only Balcão and Contingência screens show the reason and waste prompts in
                    ' the next two blocks.
                    If Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0) Then
                        cancelarItemMostradoNaTela = True
                    End If

                    ' When no temporary user name is set, the configured user is recorded as the
                    ' one cancelling.
                    If String.IsNullOrEmpty(ConfigUsuarioNomeProvisorio) Then
                        ConfigUsuarioNomeProvisorio = Config.ConfigUsuarioNome
                    End If
                    Dim objDesperdicio As Desperdicio = New Desperdicio

                    'Tela de motivo de cancelamento
                    If cancelarItemMostradoNaTela And Not objDesperdicio.LancarDespedicioCancelamentoItem And Config_MotivoCancelamentoTouchScreen And Cont1 = 0 And Not btnTrocaProduto.Text = "Cancel Troca" Then
                        If Not TelaMotivoCancelamentoShow(gravarNoHistorico, data) Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If
                    End If
                    'FIM - tela de motivo de cancelamento

                    If cancelarItemMostradoNaTela And objDesperdicio.LancarDespedicioCancelamentoItem And Cont1 = 0 And Not btnTrocaProduto.Text = "Cancel Troca" Then
                        If Not TelaMotivoCancelamentoShow(gravarNoHistorico, data) Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If
                        If MsgBox("Lançar item como desperdício? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Desperdicio") = MsgBoxResult.Yes Then
                            cancelouOItemComDesperdicio = objDesperdicio.TrataDisperdicio(lstProduto, Txt, FuncoesDados.ComCLS.FrmVenda, gravarNoHistorico, Me.txtMesa.Text, True, ConfigUsuarioNomeProvisorio)

                        End If
                    End If

                    If flagInTroca = False Then

                        If Cupom = True Then

                            ' VB gives And priority over Or, so the reason screen appears whenever
                            ' the reason setting is on, even in swap mode, while the waste-based
                            ' condition applies only outside swap mode.
                            If Config_MotivoCancelamentoTouchScreen = True Or objDesperdicio.LancarDespedicioCancelamentoItem = True And Not btnTrocaProduto.Text = "Cancel Troca" Then
                                If Not TelaMotivoCancelamentoShow(gravarNoHistorico, data) Then
                                    ItemPedidoDeleta = False
                                    Exit Function
                                End If
                            End If

                            ' lançar cancelamento como desperdício

                            If objDesperdicio.LancarDespedicioCancelamentoItem = True Then
                                If MsgBox("Lançar item como desperdício?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Desperdicio") = MsgBoxResult.Yes Then
                                    cancelouOItemComDesperdicio = objDesperdicio.TrataDisperdicio(lstProduto, Txt, FuncoesDados.ComCLS.FrmVenda, gravarNoHistorico, Me.txtMesa.Text, True, ConfigUsuarioNomeProvisorio)
                                End If
                            End If
                            ' FIM lançar cancelamento como desperdício

                            If cancelouOItemComDesperdicio = False Then
                                If FuncoesDados.ComCLS.CancelamentoPedidoImprime(StrConn, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", txtMesa.Text, Txt, ConfigUsuarioNomeProvisorio, data, FuncoesDados.ComCLS.FrmVenda, gravarNoHistorico, 2, True, True, FuncoesDados.ComCLS.CupomTelaBalcao, FuncoesDados.ComCLS.NomeTelaBalcao, Config.TerminalNumero, ecodec <> 0, Licenca_Terminal_Lancamento, existeFracao, claHappyHour.VerificaProdutoHappyHour(C_dblCampo(CodigoItem), 0, 0), False, True) Then
                                Else
                                    ItemPedidoDeleta = False
                                    Exit Function
                                End If
                            End If

                            ' The ECF step is skipped on Balcão or Contingência screens without
                            ' the special regime. Otherwise, when TextoCaixaECF has text, Compac
                            ' modes write it to a print file for CAIXA and other modes print it as
                            ' a management report on the ECF. On a print error the operator may
                            ' continue (ECF_OK True) or stop (ECF_OK False, result False).
                            If (Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0) And Not Config_Vendas_Regime_Especial) Or (Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0) And Not Config_Vendas_Regime_Especial) Then
                            Else
                                If Not FuncoesDados.ComCLS.TextoCaixaECF = "" Then

                                    If Config.MODO_SISTEMA = ModoSistema.Compac Or Config.MODO_SISTEMA = ModoSistema.SAT_Compac_Produto Then

                                        FuncoesDados.ComCLS.CriarArquivoImpressao(ConexaoDadosLocal, "CAIXA", FuncoesDados.ComCLS.TextoCaixaECF, "C:\ms\misterchefnet\misterchefnet.ini", "", False)
                                    Else
                                        If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config_Perifericos_Modelo_ECF, FuncoesDados.ComCLS.TextoCaixaECF, "Cancelamentos", ConfigEstado, FuncoesDados.ComCLS.comTempECF, Config_Perifericos_Serie_ECF, ConexaoDadosLocal, Config_Data_Movimento_ECF, CaixaNumero, ConfigLoja, Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto, True, "") Then
                                            FrmEvento()
                                            ECF_OK = True
                                        Else
                                            If MsgBox("Ocorreu um erro ao imprimir o Gerencial no ECF, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                                ECF_OK = False
                                                Exit Function
                                            Else
                                                FrmEvento()
                                                ECF_OK = True
                                            End If

                                        End If
                                    End If
                                End If
                            End If
                        Else
                            ' Non-coupon lines take a fresh timestamp.
                            data = CStr(Now)
                        End If
                        flagInTroca = True
                    End If


                    ' Loads the product's stock record for this store, and a failed lookup aborts.
                    strSql = "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(CodigoItem) & " AND [Loja] = " & crtNumero(ConfigLoja)

                    If Not FuncoesDados.ComCLS.CampoOptional(StrConn, strSql, False, False, "Imposto", "Tributo", "Cobrar Serviço", "Cobrar Consumação", "Quantidade Estoque", "Produto Composto", "Processado", "Estoque OnLine", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "Complemento", "Desconto Automatico", "Exige Observação", "Nome Produto", "Preço Venda") Then
                        ItemPedidoDeleta = False
                        Exit Function
                    End If


                    ' These values come from ComCLS return slots filled by the lookup above;
                    ' motivoCancelamento and CFOP go only to the customer display at the end of
                    ' the pass.
                    motivoCancelamento = FuncoesDados.ComCLS.Retorno17
                    Dim descricaoItem As String = FuncoesDados.GetLstTexto(lstProduto, i, 1)
                    CFOP = FuncoesDados.ComCLS.Retorno12
                    bonificado = FuncoesDados.CBool2(FuncoesDados.ComCLS.Retorno15)

                    ' A swap for salad records history under its own text and forwards
                    ' ItemComplemento as False.
                    If trocaItemSalada = True Then
                        situacao = True
                        ItemComplemento = False

                        gravarNoHistorico = "TROCADO POR SALADA"
                    End If

                    ' ItemRemove runs only on the first pass, with that pass's counter and product
                    ' code, and a False result aborts. With the higher-fraction-price setting on
                    ' Balcão or Cartão screens, the fraction surcharge is recalculated right
                    ' after.
                    If Cont1 = 0 Then
                        If Not (ItemRemove(Cont, Txt, gravarNoHistorico, situacao, data, Cancelamento, EspecialDelete, ItemComplemento, CodigoItem, descricaoItem, incluirPedidosCancelados, Cancelamento2)) Then ItemPedidoDeleta = False : Exit Function
                        If Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True And (Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Cartão") = 0)) Then
                            trataAcrescimoFracTela(False)
                        End If
                    End If

                    ' Cancelling the last list row outside a swap clears the pending condiment
                    ' requirement.
                    If itemMuda = False Then
                        If i = Cont - 1 Then arzExigeCondimento = False
                    End If
                    ' A complement row also has its condiment rows erased, using text built as "C/
                    ' (" + description + ") " + row text.
                    If YesUmComplemento(i) = True Then
                        If ProdutoCondimentoErase("C/ (" & GetLstTexto(lstProduto, i, 1) & ") " & GetLstTexto(lstProduto, i, -1), i, txtMesa.Text, 0, True) = False Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If
                    End If

                    ' prox takes the Col_Adicional value of the next row, or of the first later
                    ' row with a non-empty value when the next one is blank; at the end of the
                    ' list or before a "----" row it stays "0". Rows after i holding "", "", "1"
                    ' give prox = "1".
                    Dim prox As String
                    prox = "0"
                    If i + 1 <= lstProduto.Items.Count - 1 Then
                        If Not lstProduto.Items(i + 1).SubItems(0).Text.StartsWith("----") Then

                            If Not lstProduto.Items(i + 1).SubItems(ColunasLista.Col_Adicional).Text = "" Then

                                prox = lstProduto.Items(i + 1).SubItems(ColunasLista.Col_Adicional).Text
                            Else
                                For i2 As Integer = i + 2 To lstProduto.Items.Count - 1
                                    If Not lstProduto.Items(i2).SubItems(ColunasLista.Col_Adicional).Text = "" Then

                                        prox = lstProduto.Items(i2).SubItems(ColunasLista.Col_Adicional).Text
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If

                    ' And binds before Or: cleanup runs when this line is not an add-on itself
                    ' (ecodec 0) and an add-on follows, or when the database found an add-on under
                    ' the next counter.
                    If ecodec = 0 And prox = "1" Or codbarraslocal = 1 Then
                        Dim opa As Boolean = False
                        Dim opa2 As Boolean = False
                        ' From the row of this counter, add-on rows not yet excluded go through
                        ' ItemRemove until the first add-on has been handled and another main
                        ' product is reached (opa2). Complement rows are erased from the list up
                        ' to that point, and each one lowers lblItens.
                        For i2 As Integer = 0 To lstProduto.Items.Count - 1
                            If Txt = FuncoesDados.GetLstTexto(lstProduto, i2, 3) Then
                                For i3 As Integer = i2 To lstProduto.Items.Count - 1
                                    ' A product row ends the scan only after an add-on was
                                    ' removed; before that, product rows, including the cancelled
                                    ' one, are passed over.
                                    If Not (FuncoesDados.GetLstImage(lstProduto, i3) = -1) And (Not (YesUmComplemento(i3))) Then
                                        If opa = True Then
                                            opa2 = True
                                            Exit For
                                        End If
                                    Else
                                        If YesUmComplemento(i3) Then
                                            If lstProduto.Items(i3).SubItems(ColunasLista.Col_ItemExcluido).Text = "False" And opa2 = False Then
                                                If Not ItemRemove(lstProduto.Items.Count, FuncoesDados.GetLstTexto(lstProduto, i3, 3), gravarNoHistorico, situacao, data, Cancelamento, EspecialDelete, ItemComplemento, FuncoesDados.GetLstTexto(lstProduto, i3, 6), FuncoesDados.GetLstTexto(lstProduto, i3, 1), incluirPedidosCancelados, Cancelamento2) Then
                                                    ItemPedidoDeleta = False
                                                    Exit Function
                                                End If
                                                opa = True
                                            End If
                                            If (ProdutoCondimentoErase("C/ (" & FuncoesDados.GetLstTexto(lstProduto, i3, 1) & ") " & FuncoesDados.GetLstTexto(lstProduto, i3, -1), i3, txtMesa.Text, 0, True)) = False Then
                                                ItemPedidoDeleta = False
                                                Exit Function
                                            Else
                                                If FuncoesDados.C_dblCampo(lblItens.Text) <> 0 Then lblItens.Text = FuncoesDados.C_dblCampo(lblItens.Text) - 1
                                            End If

                                        Else
                                            ' Rows without an image that are not complements are
                                            ' erased with their product code, and unlike
                                            ' complements they do not lower lblItens.
                                            If ProdutoCondimentoErase(FuncoesDados.GetLstTexto(lstProduto, i3, -1), i3, txtMesa.Text, FuncoesDados.GetLstTexto(lstProduto, i3, 6), False) = False Then
                                                ItemPedidoDeleta = False
                                                Exit Function
                                            End If
                                        End If

                                    End If

                                Next

                            End If
                        Next
                    End If

                    ' On the last pass of a last-item cancel the guard is set, so another
                    ' last-item call is refused until it is cleared.
                    If ItemUltimo = True And Cont1 = (tot_rst - 1) Then arzCancelouUltimo = True
                    ' The item counter drops by one per pass and is never lowered from zero.
                    If FuncoesDados.C_dblCampo(lblItens.Text) <> 0 Then lblItens.Text = FuncoesDados.C_dblCampo(lblItens.Text) - 1
                    ' After removal the list scrolls to and selects its last row; an emptied list
                    ' clears the form and, on Balcão screens, cancels the whole sale.
                    If lstProduto.Items.Count <> 0 Then
                        lstProduto.EnsureVisible(lstProduto.Items.Count - 1)
                        lstProduto.Items(lstProduto.Items.Count - 1).Selected = True

                    Else
                        FrmErase(True)
                        If (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0) Then CancelaTudo(False, True)
                    End If

                    ' Screens that are neither Balcão nor Contingência recompute combo discounts
                    ' and the table's totals, then leave swap mode; a failed total calculation
                    ' aborts.
                    If (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0 And InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0) Then

                        Call CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                        If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, CStr(FuncoesDados.ComCLS.FrmVenda), txtTaxaEntrega, CStr(0), comboDesconto.Resumo.ValorCombos(), valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto, False, FuncoesDados.ComCLS.DescontoTrocaFidelidade) Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If

                        arzLinhaTrocaProduto = -1
                        btnTrocaProduto.Text = "Troca Item"

                    End If


                    ' With the higher-fraction-price setting, or on Balcão/Contingência screens,
                    ' totals go through PropertyCalcula and swap mode is reset, so table screens
                    ' with that setting recalculate twice.
                    If Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True Or (Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0) Or Not (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0)) Then
                        If Not PropertyCalcula() Then
                            ItemPedidoDeleta = False
                            Exit Function
                        End If

                        arzLinhaTrocaProduto = -1
                        btnTrocaProduto.Text = "Troca Item"
                    End If

                    ' Contingência screens recompute combo discounts after the totals, the reverse
                    ' of the order used for table screens.
                    If (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") <> 0) Then
                        CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
                    End If

                    ' When a tower display is configured, it is updated for the cancelled line on
                    ' every pass.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Display_Torre <> "" Then FrmDisplay(motivoCancelamento, CFOP, descricaoItem, True)

                    ' CorrigeDesconto runs on every pass, after the totals above.
                    Call CorrigeDesconto()

                Next

                ' Cancelamento2 starts False and is handed to ItemRemove; when it is True after
                ' the loop, the form is cleared.
                If Cancelamento2 Then
                    FrmErase(True)
                End If

                ' Reached only when every pass finished without an abort.
                ItemPedidoDeleta = True

            Catch ex As Exception

                ' An exception is only shown to the operator, and the result stays False.
                MsgBox(ex.Message)

            End Try

        Finally
            ' Runs on every exit, including the early Exit Function paths, and reselects the
            ' chosen row only if it still exists; with three rows left and lInd = 5, nothing is
            ' selected.
            If lInd >= 0 AndAlso lInd <= lstProduto.Items.Count - 1 Then lstProduto.Items(lInd).Selected = True
        End Try

    End Function

End Class
