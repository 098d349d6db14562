' Completes a transfer of sold items from one table or card to another, including the happy-hour
' child items tied to a parent product, and closes the form. FinalizaEspecial asks for
' confirmation and locks the form. It builds the parent list with SetListaPai and checks child
' quantities against the parents and the ITENSHAPPYHOUR rows. It then walks GridView1, either
' re-selling part of a line on the destination or moving the whole line with TransfereProdutoB,
' and finally moves ITENSHAPPYHOUR quantities, prints and recalculates happy-hour groups and
' discounts. The Finally block unlocks the form on every exit, and rows already written before a
' failure stay in the database.
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step up to closing the form succeeds. Validation failures, a
    ''' "No" answer and failed steps return False, and an exception shows its message and returns
    ''' False. cancelouCupomECF is passed by reference to ProdutoCancelaVendaImprime, so the caller
    ''' sees whatever that call sets.
    ''' </summary>
    Private Function FinalizaEspecial(Optional ByRef cancelouCupomECF As Boolean = False) As Boolean
        ' Starts False and is set True only just before the LIMPA label, so every early "Return
        ' ret" returns False.
        Dim ret As Boolean = False
        Try

            Dim si As String
            Dim lista As List(Of TransferenciaHappyHourPai)
            Dim TransferidoTotal As Boolean

            Dim ListaMesas As List(Of String)
            Dim CodigoBonificPermiteTransferenciaTotalSocio As Boolean
            Dim inseriuHappyHour As Boolean


            ' Holds the origin and the destination number, which are handed to
            ' GeraArquivoXmlIntegracaoCatracaAcesso at the very end.
            ListaMesas = New List(Of String)

            ' PropertyCalcula and ValidaCampos run before the confirmation dialog, so a rejected
            ' form never asks the user anything; the Finally block still calls FrmBloqueia(False,
            ' False) on these returns.
            If Me.PropertyCalcula() = False Then
                Return False
            End If


            If ValidaCampos() = False Then
                Return False
            End If


            ' The wording depends on ComCLS.FrmVenda: UCase makes the match case-insensitive, so a
            ' value such as "Venda Mesa" gives InStr a position above 0 and the table wording,
            ' while any value without "MESA" gets the card wording. Both prompts show
            ' orgNumeroDestino as the target.
            If InStr(UCase(ComCLS.FrmVenda), "MESA") <> 0 Then
                If MsgBox("Transferir da mesa " & NumeroOrigem & " para a mesa " & orgNumeroDestino & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    ' The form is locked only after the user answers Yes, and the Finally block
                    ' releases it whatever path the method leaves by.
                    FrmBloqueia(True, True)
                Else
                    Return False
                End If
            Else
                If MsgBox("Transferir do cartão " & NumeroOrigem & " para o cartão " & orgNumeroDestino & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    FrmBloqueia(True, True)
                Else
                    Return False
                End If
            End If

            ' Origin first, destination second.
            ListaMesas.Add(NumeroOrigem)
            ListaMesas.Add(orgNumeroDestino)

            ' Set to False and passed to SetListaPai; unless that call changes it, the warning
            ' shown when lista is empty never appears.
            Dim permitirMaiorQueProduto As Boolean
            permitirMaiorQueProduto = False


            lista = Me.SetListaPai(permitirMaiorQueProduto)

            ' Picks the first parent whose children's transferred quantities add up to more than
            ' the parent's own transferred quantity. Example: parent 2 with children of 1 and 2
            ' gives 3 > 2, so the warning appears and nothing is transferred.
            Dim pai As TransferenciaHappyHourPai = lista.Where(Function(c) c.ItensFilho.Sum(Function(a) a.QtdTransferida) > c.QtdTransferida).FirstOrDefault()
            If Not IsNothing(pai) Then
                MessageBox.Show(Me, "Quantidade de itens happy hour é maior que a quantidade de produto principal", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' For each parent, each child is compared with the parent's quantity one by one. A
            ' child above the parent aborts. A child below the parent must be topped up from the
            ' origin's unlinked ITENSHAPPYHOUR rows, and that shortfall is queued in
            ' ItensPendente.
            For Each pai In lista
                For Each item In pai.ItensFilho
                    If item.QtdTransferida > pai.QtdTransferida Then
                        MessageBox.Show(Me, "Quantidade de itens happy hour é maior que a quantidade de produto principal", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    ' Only children transferred in a smaller amount than their parent reach this
                    ' block; equal amounts need no extra rows.
                    If item.QtdTransferida < pai.QtdTransferida Then
                        Dim sql As String
                        ' Looks for the origin's happy-hour row of this child that is not yet
                        ' linked to a product line (CONTADORPRODUTOS IS NULL), keyed by the
                        ' parent's original counter.
                        sql = String.Format("SELECT * FROM ITENSHAPPYHOUR WHERE CONTADORUNICO = {0} AND MESA = {1} AND CodProdutoHappyHour = {2} AND CONTADORPRODUTOS IS NULL", pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem), item.CodigoProduto)
                        Dim dt As DataTable
                        dt = ComCLS.GetDataTable(Config.ConexaoDados, sql, True)

                        ' The transfer is refused when no such row exists, when its QtdDisponivel
                        ' is 0, or when available plus transferred still falls short of the
                        ' parent. Example: parent 3, child 1, available 1 gives 1 + 1 = 2 < 3 and
                        ' aborts; available 2 gives 3 and passes. OrElse keeps Rows(0) from being
                        ' read on an empty table.
                        If dt.Rows.Count = 0 OrElse (dt.Rows(0)("QtdDisponivel") = 0 Or dt.Rows(0)("QtdDisponivel") + item.QtdTransferida < pai.QtdTransferida) Then
                            MessageBox.Show(Me, "Quantidade de itens happy hour é menor que a quantidade de produto principal", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If


                        ' Reloads every unlinked origin row of this parent that still has stock,
                        ' whatever its child code, to queue the shortfall for each.
                        sql = String.Format("SELECT * FROM ITENSHAPPYHOUR WHERE CONTADORUNICO = {0} AND MESA = {1} AND QTDDISPONIVEL > 0 AND CONTADORPRODUTOS IS NULL", pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem))
                        dt = ComCLS.GetDataTable(Config.ConexaoDados, sql, True)

                        For Each row As DataRow In dt.Rows
                            ' Skips rows already queued for the same child code and parent
                            ' counter, so a parent with several short children does not queue the
                            ' same row twice.
                            If pai.ItensPendente.Any(Function(p) p.CodigoProduto = CDbl(row("CodProdutoHappyHour")) AndAlso p.ContadorUnicoPai = CInt(row("ContadorUnico"))) Then
                                Continue For
                            End If
                            Dim transf As TransferenciaHappyHourFilho
                            transf = New TransferenciaHappyHourFilho

                            transf.CodigoProduto = CDbl(row("CodProdutoHappyHour"))
                            transf.ContadorUnicoPai = CInt(row("ContadorUnico"))
                            transf.GuidPai = pai.GuidOriginal
                            transf.ProdutoPai = False
                            ' The queued quantity is the shortfall between parent and child.
                            ' Example: parent 3, child 1 gives 2. Convert.ToInt32 rounds to the
                            ' nearest even integer rather than truncating if the difference is
                            ' fractional.
                            transf.QtdDisponivel = Convert.ToInt32(pai.QtdTransferida - item.QtdTransferida)
                            transf.QtdOriginal = pai.QtdTransferida - item.QtdTransferida
                            transf.QtdTransferida = pai.QtdTransferida - item.QtdTransferida

                            ' False marks these pending items as quantities to move between
                            ' existing unlinked rows rather than new rows to insert at the
                            ' destination.
                            pai.InserirPendente = False
                            pai.ItensPendente.Add(transf)
                        Next
                    End If
                Next

                ' When GetTotalFilhosLancados equals the parent quantity times the number of
                ' children, e.g. parent 2 with 2 children needs 4, each unlinked origin row with
                ' stock is queued again at the full parent quantity. This block runs after the
                ' per-child loop, so it leaves InserirPendente True even if that loop set it
                ' False.
                If pai.GetTotalFilhosLancados() = pai.QtdTransferida * pai.ItensFilho.Count Then
                    Dim sql As String
                    sql = String.Format("SELECT * FROM ITENSHAPPYHOUR WHERE CONTADORUNICO = {0} AND MESA = {1} AND QTDDISPONIVEL > 0 AND CONTADORPRODUTOS IS NULL", pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem))
                    Dim dt As DataTable
                    dt = ComCLS.GetDataTable(Config.ConexaoDados, sql, True)

                    For Each row As DataRow In dt.Rows
                        Dim transf As TransferenciaHappyHourFilho
                        transf = New TransferenciaHappyHourFilho

                        transf.CodigoProduto = CDbl(row("CodProdutoHappyHour"))
                        transf.ContadorUnicoPai = CInt(row("ContadorUnico"))
                        transf.GuidPai = pai.GuidOriginal
                        transf.ProdutoPai = False
                        transf.QtdDisponivel = Convert.ToInt32(pai.QtdTransferida)
                        transf.QtdOriginal = pai.QtdTransferida
                        transf.QtdTransferida = pai.QtdTransferida

                        ' True makes the later reconciliation insert new ITENSHAPPYHOUR rows for
                        ' these items on the destination before moving quantities.
                        pai.InserirPendente = True
                        pai.ItensPendente.Add(transf)
                    Next
                End If
            Next

            If lista.Count = 0 Then
                If permitirMaiorQueProduto Then
                    MessageBox.Show(Me, "Quantidade de itens happy hour é maior que a quantidade de produto principal", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Computed once before the grid loop and passed to TransferenciaTotalSocioTorcedor for
            ' every whole-line move.
            TransferidoTotal = ValidaTransferenciaTotal(GridView1)

            Dim verificaCpfDestino As String
            ' The same lookup runs for destination and origin. Only a destination result other
            ' than "0" sets CodigoBonificPermiteTransferenciaTotalSocio to True.
            verificaCpfDestino = verificaCpfSocioTorcedorDestino(NumeroDestino)

            Dim verificaCpfOrigem As String
            verificaCpfOrigem = verificaCpfSocioTorcedorDestino(NumeroOrigem)

            CodigoBonificPermiteTransferenciaTotalSocio = False

            If Not verificaCpfDestino = "0" Then

                CodigoBonificPermiteTransferenciaTotalSocio = True

            End If

            ' Rows whose "Quantidade Transferida" shows 0 are skipped. A non-zero "Quantidade"
            ' with "1/3" unchecked takes the partial path, which re-sells the quantity on the
            ' destination and edits the origin. Any other transferred row is moved whole by
            ' TransfereProdutoB. And is not short-circuiting, so the "1/3" cell is read even when
            ' the quantity is 0.
            For i As Integer = 0 To GridView1.DataRowCount - 1


                'se a linha for diferente de "0" -> Quantidade Transferida
                If CDbl2(GridView1.GetRowCellDisplayText(i, "Quantidade Transferida")) <> 0 Then
                    If CDbl2(GridView1.GetRowCellDisplayText(i, "Quantidade")) <> 0 And GridView1.GetRowCellValue(i, "1/3") = False Then

                        Dim cbFracao As Decimal
                        Dim CodAdicionalTerceirização As Integer
                        Dim ProdutoGeradoEncerramentoId As String
                        Dim ProdutoGeradoEncerramentoCNPJCPF As String

                        ' Nothing assigned to a Decimal gives 0, so cbFracao starts at zero until
                        ' Retorno24 is read.
                        cbFracao = Nothing
                        CodAdicionalTerceirização = 0
                        ProdutoGeradoEncerramentoId = ""
                        ProdutoGeradoEncerramentoCNPJCPF = ""

                        Dim C_CodProduto As Decimal

                        Dim ProdutoGeradoEncerramento As Boolean
                        Dim ProdutoGeradoEncerramentoNome As String
                        Dim codigoBarra As String
                        Dim ProdutoGeradoEncerramentoPorcentagem As Boolean
                        Dim garcom As String
                        Dim Produtoutilizatxs As String
                        Dim obs As String
                        Dim adicionalProd As String
                        Dim promot As String
                        Dim itemECF As Boolean

                        Dim zeraStatusEnvioMov As Boolean
                        Dim prod_utiliza_tx_MVCARD As String
                        Dim prod_utiliza_tx_REDE As String
                        Dim statusImprimirItem As Boolean
                        Dim statusImpresso As Boolean
                        Dim CampoGuidAdicional As String
                        Dim CodigoAdicional As String


                        ' Reads the closed ([Encerrado] = 1) origin movement row that has this
                        ' grid row's Contador Inteiros. If it is not found, the method returns
                        ' False, and rows handled in earlier iterations keep their changes.
                        If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [Movimentação] WHERE [Mesa] = " & crtNumero(NumeroOrigem) & " AND [Contador Inteiros] = " & crtNumero(GridView1.GetRowCellDisplayText(i, "Contador Inteiros")) & " AND [Encerrado] = 1", False, False,
                                      "Garçom",
                                      "Preço",
                                      "Observação",
                                      "Operador",
                                      "Terminal",
                                      "Promotor",
                                      "Impresso Fiscal",
                                      "Serie Fiscal",
                                      "ECF",
                                      "Data Movimento ECF",
                                      "Adicional",
                                      "Código Adicional",
                                      "Cobrar Serviço",
                                      "Tablita",
                                      "cpfCnpj",
                                      "nomeCliente",
                                      "Contador Unico",
                                      "Valor Desconto",
                                      "CodProdutoPai",
                                      "Loja Cliente",
                                      "Baixa de Estoque",
                                      "ImprimirItem",
                                      "Impresso",
                                      "descontoSocioTorcedor",
                                      "Quantidade") = False Then
                            Return ret
                        End If


                        ' CampoOptional hands its results back through ComCLS.Retorno1 to
                        ' Retorno25. Each variable here takes a fixed slot, so changing the field
                        ' list above means reassigning these slots too.
                        adicionalProd = ComCLS.Retorno1
                        promot = ComCLS.Retorno2
                        obs = ComCLS.Retorno3
                        garcom = ComCLS.Retorno4
                        Produtoutilizatxs = ComCLS.Retorno5
                        prod_utiliza_tx_MVCARD = ComCLS.Retorno6
                        prod_utiliza_tx_REDE = ComCLS.Retorno7
                        Dim serieFiscal As String = ComCLS.Retorno8
                        itemECF = CBool2(ComCLS.Retorno9)
                        codigoBarra = ComCLS.Retorno10
                        ProdutoGeradoEncerramento = CBool2(ComCLS.Retorno11)
                        C_CodProduto = Convert.ToDecimal(ComCLS.Retorno12)
                        ProdutoGeradoEncerramentoPorcentagem = CBool2(ComCLS.Retorno13)

                        ProdutoGeradoEncerramentoNome = ComCLS.Retorno14


                        ProdutoGeradoEncerramentoId = ComCLS.Retorno15
                        ProdutoGeradoEncerramentoCNPJCPF = ComCLS.Retorno16

                        CodigoAdicional = ComCLS.Retorno17
                        CampoGuidAdicional = ComCLS.Retorno18
                        ' An empty Retorno19 is turned into Nothing before being passed as the
                        ' stock command to VendeProdutoMovimento.
                        Dim cmdEstoque As String = CStr(IIf(ComCLS.Retorno19 = "", Nothing, ComCLS.Retorno19))
                        Dim CEST As String = ComCLS.Retorno20
                        ' CBool, CDec and CInt throw on text they cannot convert, an empty string
                        ' included. The Catch below then shows the message and the method returns
                        ' False.
                        zeraStatusEnvioMov = CBool(ComCLS.Retorno21)
                        statusImprimirItem = CBool(ComCLS.Retorno22)
                        statusImpresso = CBool(ComCLS.Retorno23)
                        cbFracao = CDec(ComCLS.Retorno24)
                        CodAdicionalTerceirização = CInt(ComCLS.Retorno25)

                        'valida se o numero de destino esta aberto
                        If ComCLS.ValidaNumeroAberto(Config.ConexaoDados, NumeroDestino) = False Then
                            Return False
                        End If

                        Dim dsGuidAdicional As DataSet

                        ' GuidAdicional is a form-level field: it takes the GuidAdicional of the
                        ' first destination row with the same product, or a fresh GUID when there
                        ' is none. If the query itself fails, it keeps the value left by an
                        ' earlier row.
                        If ComCLS.RetornaConsulta(dsGuidAdicional, Config.ConexaoDados, "Select GuidAdicional from movimentação where mesa =" & crtNumero(NumeroDestino) & " and  [Código Produto] =" & C_CodProduto.ToString, False, True) Then
                            If dsGuidAdicional.Tables(0).Rows.Count > 0 Then
                                GuidAdicional = Convert.ToString(dsGuidAdicional.Tables(0).Rows(0)("GuidAdicional"))
                            Else
                                GuidAdicional = Guid.NewGuid().ToString()
                            End If
                        End If


                        ' Passed to VendeProdutoMovimento as the origin label of the new sale
                        ' line.
                        Dim FrmOrigem = "MESA ABERTA"

                        Dim transf As TransferenciaHappyHourPai
                        ' Matches this grid row to a happy-hour parent by product code. The match
                        ' is Nothing for ordinary products, and CLng throws if the display text is
                        ' not numeric.
                        transf = lista.Where(Function(c) c.CodigoProduto = CLng(GridView1.GetRowCellDisplayText(i, "Código Produto"))).FirstOrDefault()

                        Dim ehPrecoEphProduto As Boolean

                        ' A row counts as a happy-hour parent line when VerificaProdutoHappyHour
                        ' returns True for its product and its CodProdutoPai is 0. And evaluates
                        ' both sides.
                        ehPrecoEphProduto = (claHappyHour.VerificaProdutoHappyHour(C_dblCampo(GridView1.GetRowCellDisplayText(i, "Código Produto")), 0, 0) And C_dblCampo(GridView1.GetRowCellDisplayText(i, "CodProdutoPai")) = 0)
                        If ehPrecoEphProduto AndAlso transf IsNot Nothing Then
                            ' Guid.Parse throws if GuidAdicional is not GUID text; for a parent
                            ' line it is always set by the lookup above.
                            transf.GuidNovo = Guid.Parse(GuidAdicional)
                        End If

                        Dim mesaOrigem As String = NumeroOrigem

                        Dim GuidAdicionalTransferencia As String = String.Empty

                        ' Matched parents take their GuidNovo as the additional GUID of the new
                        ' line; anything else uses the form-level GuidAdicional.
                        If transf IsNot Nothing Then
                            GuidAdicionalTransferencia = transf.GuidNovo.ToString()
                        Else
                            GuidAdicionalTransferencia = Me.GuidAdicional
                        End If

                        'insere novo produto nessa nova mesa
                        If ComCLS.VendeProdutoMovimento(Config.ConexaoDados, _
                                                           False, _
                                                           NumeroDestino, _
                                                           adicionalProd, _
                                                           GridView1.GetRowCellDisplayText(i, "Código Produto"), _
                                                           GridView1.GetRowCellDisplayText(i, "Quantidade Transferida"), _
                                                           promot, _
                                                           0, _
                                                           FrmOrigem, _
                                                           obs, _
                                                           Config.ConfigPeriodo, _
                                                           "", _
                                                           "", _
                                                           "", _
                                                           "", _
                                                           garcom, _
                                                           Produtoutilizatxs, _
                                                           False, _
                                                           CDbl2(ComCLS.NumeroInteiro) + 1, _
                                                           "", _
                                                           prod_utiliza_tx_MVCARD, _
                                                           "", CBool(prod_utiliza_tx_REDE), _
                                                           serieFiscal, _
                                                           "", "", "", _
                                                           CampoGuidAdicional,
                                                           False, "", zeraStatusEnvioMov, ProdutoGeradoEncerramentoNome, CEST,
                                                           False, "", itemECF, False, codigoBarra, True, Config.Config_Cartao_Happy_Hour,
                                                           ProdutoGeradoEncerramentoPorcentagem, ProdutoGeradoEncerramento, 0, False, ProdutoGeradoEncerramentoId, ProdutoGeradoEncerramentoCNPJCPF,
                                                           GuidAdicionalTransferencia, GridView1.GetRowCellValue(i, "Código Adicional"), 0, mesaOrigem, cmdEstoque,
                                                           Nothing, Decimal.Zero, Decimal.Zero, 0, False, False, False, Nothing) = False Then
                            ' VendeProdutoMovimento inserts the transferred quantity as a new sale
                            ' on the destination, carrying the origin row's waiter, promoter,
                            ' notes, tax and ECF data, with CDbl2(ComCLS.NumeroInteiro) + 1 and
                            ' the origin number. A False result aborts before the origin is
                            ' touched for this row.
                            Return False
                        End If

                        ' Copies the origin row's Impresso and ImprimirItem flags onto the
                        ' destination row found by ClasseFuncoesGerais.ContadorUnicoMovimentacao,
                        ' using its value after the sale call.
                        si = "UPDATE [Movimentação] SET [Impresso] = {0}, [ImprimirItem] = {1} WHERE [MESA] = {2} AND [Contador Unico] = {3}"
                        si = String.Format(si, C_boolCampo(statusImpresso), C_boolCampo(statusImprimirItem), crtNumero(NumeroDestino), Util.Texto.banco(ClasseFuncoesGerais.ContadorUnicoMovimentacao, 0, False))

                        If DBUtil.QueryExecuteBD(Config.ConexaoDados, si, False, True, False) = False Then
                            GoTo FALHOU
                        End If

                        'buscar contador unico
                        Dim quee As String
                        ' Takes the newest non-cancelled destination row of this product by
                        ' [Data/Hora] as the line just sold. Rows(0) throws if nothing is found,
                        ' and Guid.Parse throws on an empty GuidAdicional; both end in the Catch.
                        quee = "SELECT TOP 1 [Contador Unico], [GuidAdicional] FROM [Movimentação] WHERE Mesa = " & crtNumero(NumeroDestino) & " AND [Código Produto] = " & crtNumero(GridView1.GetRowCellDisplayText(i, "Código Produto")) & " AND ISNULL([ItemCancelado],0) = 0 ORDER BY [Data/Hora] DESC"
                        Dim dtContadorUnico As DataTable
                        dtContadorUnico = ComCLS.GetDataTable(Config.ConexaoDados, quee, True)

                        Dim contadorUnico As Long
                        contadorUnico = CLng(dtContadorUnico.Rows(0)("Contador Unico"))

                        Dim contadorUnicoGuid As Guid
                        contadorUnicoGuid = Guid.Parse(dtContadorUnico.Rows(0)("GuidAdicional").ToString())


                        ' For a parent line the new counter and GUID are stored on the parent, for
                        ' use as the destination key in the ITENSHAPPYHOUR reconciliation. Its
                        ' children and pending items are pointed back at the parent's original
                        ' counter and GUID.
                        If ehPrecoEphProduto Then
                            If transf IsNot Nothing Then
                                transf.ContadorUnicoNovo = CInt(contadorUnico)
                                transf.GuidNovo = contadorUnicoGuid

                                For Each item In transf.ItensFilho
                                    item.GuidPai = transf.GuidOriginal
                                    item.ContadorUnicoPai = transf.ContadorUnicoOriginal
                                Next

                                For Each item In transf.ItensPendente
                                    item.GuidPai = transf.GuidOriginal
                                    item.ContadorUnicoPai = transf.ContadorUnicoOriginal
                                Next
                            End If

                        Else
                            ' For a non-parent line, the child of the matched parent whose code
                            ' equals this row's CodProdutoPai gets the new line's counter. That
                            ' value later reaches BaixaItemHappyHour as ContadorProdutos.
                            If transf IsNot Nothing Then
                                Dim item As TransferenciaHappyHourFilho
                                item = transf.ItensFilho.Where(Function(c) c.CodigoProduto = C_dblCampo(GridView1.GetRowCellDisplayText(i, "CodProdutoPai"))).FirstOrDefault()
                                If item IsNot Nothing Then
                                    item.ContadorProdutos = contadorUnico
                                End If
                            End If
                        End If

                        'encerra a mesa de destino
                        If Not Pdv.Pdv.EncerrarPedido(Config.ConexaoDados, NumeroDestino, Config.TerminalNumero) Then
                            ' EncerrarPedido closes the destination order right after each new
                            ' line; a failure aborts with the earlier writes for this row already
                            ' done.
                            Return False
                        End If

                        'insere chave da transferencia
                        If Not ComCLS.TransferenciaInsertProduto(Config.ConexaoDados, NumeroOrigem, NumeroDestino, GridView1.GetRowCellDisplayText(i, "Código Produto"), GridView1.GetRowCellDisplayText(i, "Quantidade Transferida"), promot, Now(), Config.ConfigPeriodo, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, True, Config.ConfigDataCaixa, Config.CaixaNumero, ComCLS.NumeroSequencia, False, Config.ConfigEstado, Config.ConexaoDadosLocal, GridView1.GetRowCellDisplayText(i, "Nome Produto"), False, GuidVendaGravar.ToString()) Then
                            ' Records the transfer of this product and quantity from origin to
                            ' destination under GuidVendaGravar, which links every row of this
                            ' transfer.
                            Return False
                        End If

                        'subtrai quantidade na mesa de origem
                        If ComCLS.VendaEditaQuantidade(Config.ConexaoDados, NumeroOrigem, GridView1.GetRowCellDisplayText(i, "Código Produto"), GridView1.GetRowCellDisplayText(i, "Quantidade"), GridView1.GetRowCellDisplayText(i, "Contador Inteiros"), 0, 0, GridView1.GetRowCellDisplayText(i, "Quantidade")) = False Then
                            ' VendaEditaQuantidade is called with the full "Quantidade" shown in
                            ' the grid for the origin line identified by Contador Inteiros. Its
                            ' result decides whether the loop goes on.
                            Return False
                        End If

                        ' Passes the fraction, additional code, quantity and destination CPF
                        ' lookup so TransferenciaParcialSocioTorcedor can handle the supporter
                        ' discount for this partial move.
                        TransferenciaParcialSocioTorcedor(cbFracao, CodAdicionalTerceirização, CDec(GridView1.GetRowCellDisplayText(i, "Quantidade")), NumeroOrigem, CDbl(GridView1.GetRowCellDisplayText(i, "Código Produto")), CInt(GridView1.GetRowCellDisplayText(i, "Contador Inteiros")), verificaCpfDestino)

                    Else

                        ' Whole-line path: the origin line is moved as is instead of being
                        ' re-sold. A failed move jumps to FALHOU, and a successful one runs
                        ' TransferenciaTotalSocioTorcedor with the flags computed before the loop.
                        Dim s As String = NumeroOrigem
                        Dim d As String = NumeroDestino
                        Dim ContadorInteiros As String = GridView1.GetRowCellDisplayText(i, "Contador Inteiros")

                        If TransfereProdutoB(s, d, ContadorInteiros, Config.ConexaoDados, True, Config.ConfigPeriodo, Config.ConfigUsuarioNomeProvisorio, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, Now(), False, Config.ConfigEstado, ComCLS.FrmVenda, Config.ConexaoDadosLocal, False, GuidVendaGravar.ToString()) = False Then
                            GoTo FALHOU

                        Else
                            TransferenciaTotalSocioTorcedor(CodigoBonificPermiteTransferenciaTotalSocio, TransferidoTotal, verificaCpfDestino, verificaCpfOrigem)
                        End If

                        ' Reads the Código Adicional of the destination's closed row with the same
                        ' Contador Inteiros; returns False when it is not found.
                        If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [Movimentação] WHERE [Mesa] = " & crtNumero(NumeroDestino) & " AND [Contador Inteiros] = " & crtNumero(GridView1.GetRowCellDisplayText(i, "Contador Inteiros")) & " AND [Encerrado] = 1", False, False,
                                                                  "Código Adicional") Then
                            Return ret
                        End If



                        ' Declared inside this Else block, so it is separate from the Integer of
                        ' the same name in the partial path.
                        Dim CodAdicionalTerceirização As Decimal
                        CodAdicionalTerceirização = Convert.ToDecimal(ComCLS.Retorno1)
                        Dim dsGuidAdicional As DataSet

                        ' The destination's existing GUID for that additional product is reused
                        ' only when such a row exists and the grid row's Código Adicional is
                        ' non-zero. Example: Código Adicional 0 always gets a fresh GUID.
                        If ComCLS.RetornaConsulta(dsGuidAdicional, Config.ConexaoDados, "Select GuidAdicional from movimentação where mesa =" & crtNumero(NumeroDestino) & " and  [Código Produto] =" & CodAdicionalTerceirização.ToString, False, True) Then
                            If dsGuidAdicional.Tables(0).Rows.Count > 0 And crtNumero(GridView1.GetRowCellDisplayText(i, "Código Adicional")) <> 0 Then
                                GuidAdicional = Convert.ToString(dsGuidAdicional.Tables(0).Rows(0)("GuidAdicional"))
                            Else
                                GuidAdicional = Guid.NewGuid().ToString()
                            End If
                        End If


                        ' Reuses dsGuidAdicional to find the destination line that came from this
                        ' origin ([Mesa Antes Tranferencia]). When none is found, ContadorInteiros
                        ' keeps the origin's value.
                        If ComCLS.RetornaConsulta(dsGuidAdicional, Config.ConexaoDados, "Select [Contador Inteiros] from movimentação where mesa =" & crtNumero(NumeroDestino) & " and  [Código Produto] =" & crtNumero(GridView1.GetRowCellDisplayText(i, "Código Produto")) & " and [Mesa Antes Tranferencia] = " & crtNumero(NumeroOrigem), False, True) Then
                            If dsGuidAdicional.Tables(0).Rows.Count > 0 Then
                                ContadorInteiros = Convert.ToString(dsGuidAdicional.Tables(0).Rows(0)("Contador Inteiros"))
                            End If
                        End If

                        ' Replace doubles single quotes in the GUID text. The vbTab only separates
                        ' SQL tokens, and the update is limited to closed destination rows of this
                        ' product and Contador Inteiros.
                        si = "update Movimentação set GuidAdicional = '" & Replace(GuidAdicional, "'", "''") & "', [Código Adicional] =" & crtNumero(GridView1.GetRowCellDisplayText(i, "Código Adicional")) & " WHERE [Mesa] = " & crtNumero(NumeroDestino) & " and [Contador Inteiros] = " & crtNumero(ContadorInteiros) & vbTab & "AND [Encerrado] = 1 and [Código Produto]= " & crtNumero(GridView1.GetRowCellDisplayText(i, "Código Produto"))
                        If DBUtil.QueryExecuteBD(Config.ConexaoDados, si, False, True, False) = False Then
                            GoTo FALHOU
                        End If

                    End If
                End If
            Next


            ' Second pass over the happy-hour parents, after all grid lines are on the
            ' destination, moving ITENSHAPPYHOUR quantities to match.
            For Each pai In lista

                ' A parent with QtdOriginal 0 has all its ITENSHAPPYHOUR rows moved to the
                ' destination by changing MESA, and none of the quantity updates below run for it.
                If pai.QtdOriginal = 0 Then
                    Dim script As String

                    script = String.Format("UPDATE [ITENSHAPPYHOUR] SET MESA = {0} WHERE MESA = {1} AND ContadorUnico = {2}", crtNumero(NumeroDestino), crtNumero(NumeroOrigem), pai.ContadorUnicoOriginal)
                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, script, False, True, False) = False Then
                        Return False
                    End If

                    Continue For
                End If

                ' Shared by the child and pending insertions; it is cleared before being refilled
                ' for pending items.
                Dim lstProdutosHappyHour As New List(Of ProdutoHappyHour)

                ' Children get new ITENSHAPPYHOUR rows under the parent's new destination counter.
                ' The origin's linked rows then lose QtdOriginal only, the destination rows gain
                ' both QtdOriginal and QtdDisponivel, and BaixaItemHappyHour is called for each
                ' child on the destination.
                If pai.ItensFilho.Count > 0 Then
                    Dim prod As ProdutoHappyHour

                    For Each item In pai.ItensFilho
                        prod = New ProdutoHappyHour
                        prod.CodLoja = CInt(ClasseFuncoesGerais.ConfigLoja)
                        prod.CodProdutoHappyHour = item.CodigoProduto
                        prod.CodProdutoPai = CLng(pai.CodigoProduto)

                        lstProdutosHappyHour.Add(prod)
                    Next

                    inseriuHappyHour = claHappyHour.InsereItensHappyHour(lstProdutosHappyHour, pai.ContadorUnicoNovo, 0, NumeroDestino)

                    For Each item In pai.ItensFilho
                        Dim si2 As String = ""

                        si2 = "UPDATE ITENSHAPPYHOUR SET QtdOriginal = QtdOriginal - {0} WHERE [ContadorUnico] = {1} AND [Mesa] = {2} AND CodProdutoHappyHour = {3} AND ContadorProdutos IS NOT NULL"
                        si2 = String.Format(si2, item.QtdTransferida, pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem), item.CodigoProduto)
                        DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)

                        si2 = "UPDATE ITENSHAPPYHOUR SET QtdOriginal = QtdOriginal + {0}, QtdDisponivel = QtdDisponivel + {0} WHERE [ContadorUnico] = {1} AND [Mesa] = {2} AND CodProdutoHappyHour = {3}"
                        si2 = String.Format(si2, item.QtdTransferida, pai.ContadorUnicoNovo, crtNumero(NumeroDestino), item.CodigoProduto)
                        DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)

                        ' CInt of ContadorProdutos uses the counter stored when the child's line
                        ' was sold on the destination.
                        claHappyHour.BaixaItemHappyHour(item.CodigoProduto, item.QtdTransferida, "S"c, pai.ContadorUnicoNovo, CInt(item.ContadorProdutos), CInt(crtNumero(NumeroDestino)))
                    Next

                End If

                ' Pending items are handled by InserirPendente. When it is True, new destination
                ' rows are inserted and then both quantities move from origin to destination. When
                ' it is False, quantities move between unlinked rows only and the origin's linked
                ' rows for that child are deleted.
                If pai.ItensPendente.Count > 0 Then
                    If pai.InserirPendente Then
                        lstProdutosHappyHour.Clear()

                        Dim prod As ProdutoHappyHour

                        For Each item In pai.ItensPendente
                            prod = New ProdutoHappyHour
                            prod.CodLoja = CInt(ClasseFuncoesGerais.ConfigLoja)
                            prod.CodProdutoHappyHour = item.CodigoProduto
                            prod.CodProdutoPai = CLng(pai.CodigoProduto)

                            lstProdutosHappyHour.Add(prod)
                        Next

                        inseriuHappyHour = claHappyHour.InsereItensHappyHour(lstProdutosHappyHour, pai.ContadorUnicoNovo, 0, NumeroDestino)

                        For Each item In pai.ItensPendente
                            Dim si2 As String = ""

                            ' Subtracts from every origin row of this child and parent counter,
                            ' linked or not. The False branch below limits both sides to unlinked
                            ' rows.
                            si2 = "UPDATE ITENSHAPPYHOUR SET QtdOriginal = QtdOriginal - {0}, QtdDisponivel = QtdDisponivel - {0} WHERE [ContadorUnico] = {1} AND [Mesa] = {2} AND CodProdutoHappyHour = {3}"
                            si2 = String.Format(si2, item.QtdTransferida, pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem), item.CodigoProduto)
                            DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)

                            si2 = "UPDATE ITENSHAPPYHOUR SET QtdOriginal = QtdOriginal + {0}, QtdDisponivel = QtdDisponivel + {0} WHERE [ContadorUnico] = {1} AND [Mesa] = {2} AND CodProdutoHappyHour = {3}"
                            si2 = String.Format(si2, item.QtdTransferida, pai.ContadorUnicoNovo, crtNumero(NumeroDestino), item.CodigoProduto)
                            DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)

                        Next

                    Else
                        For Each item In pai.ItensPendente
                            Dim si2 As String = ""
                            si2 = "UPDATE ITENSHAPPYHOUR SET QtdOriginal = QtdOriginal - {0}, QtdDisponivel = QtdDisponivel - {0} WHERE [ContadorUnico] = {1} AND [Mesa] = {2} AND CodProdutoHappyHour = {3} AND ContadorProdutos IS NULL"
                            si2 = String.Format(si2, item.QtdTransferida, pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem), item.CodigoProduto)
                            DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)

                            si2 = "UPDATE ITENSHAPPYHOUR SET QtdOriginal = QtdOriginal + {0}, QtdDisponivel = QtdDisponivel + {0} WHERE [ContadorUnico] = {1} AND [Mesa] = {2} AND CodProdutoHappyHour = {3} AND ContadorProdutos IS NULL"
                            si2 = String.Format(si2, item.QtdTransferida, pai.ContadorUnicoNovo, crtNumero(NumeroDestino), item.CodigoProduto)
                            DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)

                            ' Removes the origin rows of this child that were linked to a product
                            ' line, since their quantity now lives at the destination.
                            si2 = String.Format("DELETE FROM ITENSHAPPYHOUR WHERE [ContadorUnico] = {0} AND [Mesa] = {1} AND CodProdutoHappyHour = {2} AND ContadorProdutos IS NOT NULL", pai.ContadorUnicoOriginal, crtNumero(NumeroOrigem), item.CodigoProduto)
                            DBUtil.QueryExecuteBD(Config.ConexaoDados, si2, Config.TemWEB, True, False)
                        Next
                    End If

                End If

            Next

            ' Transfer receipt printing is optional. When ComCLS.TextoCaixaECF is not empty after
            ' ImprimeTransfereProduto, it is also printed as a management report on the fiscal
            ' printer.
            If Config.Config_Vendas_Imprimir_Transferencia_Numero Then
                If Not ComCLS.ImprimeTransfereProduto(Config.ConexaoDadosLocal, NumeroOrigem, ComCLS.FrmVenda, "CAIXA", "C:\ms\dravedex\dravedex.ini", Config.ConfigUsuarioNomeProvisorio, Config.TerminalNumero, True, orgNumeroDestino, CStr(CDbl2(ComCLS.NumeroInteiro)), ECF_OK) Then
                    GoTo FALHOU
                End If

                If SeVazio(ComCLS.TextoCaixaECF) = False Then
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Informativos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") = False Then
                        GoTo FALHOU
                    End If
                End If
            End If

            ' Runs after every grid line is moved and updates the printed flags between origin and
            ' destination.
            If ComCLS.ItemUpdateImpressoTransferido(Config.ConexaoDadosLocal, NumeroOrigem, NumeroDestino, True) = False Then
                GoTo FALHOU
            End If

            ' With happy-hour cards enabled, products are regrouped and discounts recalculated on
            ' the origin first, then on the destination. Each call runs only if the previous one
            ' succeeded.
            If Config.Config_Cartao_Happy_Hour Then
                If ComCLS.HappyGroupProduto(Config.ConexaoDados, NumeroOrigem, ConfigLoja) = False Then
                    GoTo FALHOU
                End If

                If ComCLS.HappyCalculaDesconto(Config.ConexaoDados, NumeroOrigem, ConfigLoja) = False Then
                    GoTo FALHOU
                End If

                If ComCLS.HappyGroupProduto(Config.ConexaoDados, NumeroDestino, ConfigLoja) = False Then
                    GoTo FALHOU
                End If

                If ComCLS.HappyCalculaDesconto(Config.ConexaoDados, NumeroDestino, ConfigLoja) = False Then
                    GoTo FALHOU
                End If
            End If

            ' CInt(NumeroOrigem) throws for a non-numeric origin number. The ByRef flag is passed
            ' straight through to the caller.
            If Not ProdutoCancelaVendaImprime(CInt(NumeroOrigem), ComCLS.FrmVenda, cancelouCupomECF, Nothing) Then
                GoTo FALHOU
            End If

            'Envia correcao arquivo xml
            ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(NumeroOrigem, False, ListaMesas, False)

            ' Set before Me.Close, so FinalizouItem is already True while the form is closing.
            FinalizouItem = True
            Me.Close()

            ret = True

            ' Jumps past FALHOU so the success value stays True.
            GoTo LIMPA
' Reached only through GoTo after a failed step; writes done before it stay in the database.
FALHOU:
            ret = False

LIMPA:
        Catch ex As Exception
            ' The exception text is shown and ret keeps its last value, False unless the failure
            ' came after it was set True.
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including early returns made before the form was locked.
            FrmBloqueia(False, False)
        End Try

        Return ret
    End Function

End Class
