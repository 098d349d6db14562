' Handles the cancellation side of the counter/table sale form: asking for a cancellation reason,
' reading per-row flags from lstProduto, and removing a sold item. ItemRemove is the central
' routine. It first undoes the item on the ECF according to the configuration. It then marks
' matching list rows and combo/happy-hour children as excluded, deletes the item through
' VendaExcluiProduto, and adjusts txtDesconto. When a table ends up with no items, it runs the ECF
' or BNF closing sequence and clears the table's number. The list helpers read fixed column
' positions of lstProduto, so they depend on the column layout the rest of the form writes.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Imports Util

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form


#Region "Funções de verificação de eventos."
    ''' <summary>
    ''' Returns False without touching either ByRef argument when the standard explanation screen
    ''' for "Cancelamentos" is declined; on acceptance it also calls FrmEvento before filling in the
    ''' time and the reason text.
    ''' </summary>
    Private Function TelaMotivoCancelamentoShow(ByRef itemExplique As String, ByRef itemHora As String) As Boolean
        'tela explique 
        If TelaExpliquePadrao("Cancelamentos", "", "") Then
            FrmEvento()

            ' Now is implicitly converted to String, so the stored time follows the current
            ' culture's date/time format.
            itemHora = Now
            ' The reason is appended after a space to whatever itemExplique already holds, so
            ' callers passing a non-empty value get both texts.
            itemExplique &= " " & ClasseFuncoesGerais.arzExpliquePadrao
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True only when column 10 of row iCount holds exactly "1"; any other text gives False, and an
    ''' exception is shown in a message box and also yields False.
    ''' </summary>
    Private Function YesUmComplemento(ByVal iCount As Integer) As Boolean
        YesUmComplemento = False

        Try
            If GetLstTexto(lstProduto, iCount, 10) = "1" Then
                Return True
            Else
                Return False
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirror of YesUmComplemento using "0" in column 10; a row whose column 10 is neither "0" nor
    ''' "1" is neither a product nor a complement.
    ''' </summary>
    Private Function YesUmProduto(ByVal iCount As Integer) As Boolean
        YesUmProduto = False

        Try
            If GetLstTexto(lstProduto, iCount, 10) = "0" Then
                Return True
            Else
                Return False
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks at the last list row whose first column does not start with "&gt;" and tells whether
    ''' it is flagged in column 5 without being flagged in column 13; errors are shown and give
    ''' False.
    ''' </summary>
    Private Function UltimoFracionado() As Boolean
        UltimoFracionado = False

        Try

            Dim X As Int32

            ' Walks upward from the bottom, skipping rows marked with ">" in column 0; if every
            ' row is marked, or the list is empty, the loop ends with X at -1 and that index is
            ' what gets read next.
            For X = lstProduto.Items.Count - 1 To 0 Step -1
                If Not GetLstTexto(lstProduto, X, 0).StartsWith(">") Then
                    Exit For
                End If
            Next

            ' Example: column 5 "True" and column 13 "False" give True; if column 13 is also
            ' "True" the result is False.
            UltimoFracionado = C_dblBoolean(GetLstTexto(lstProduto, X, 5)) And Not C_dblBoolean(GetLstTexto(lstProduto, X, 13))

            Return UltimoFracionado
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when every step up to the end succeeds; any failing step returns False at
    ''' once, leaving earlier steps (ECF actions, list changes, database deletion) already done.
    ''' cancelouCupomECF is set to True only when the empty-table sequence reaches the
    ''' coupon-cancelled step.
    ''' </summary>
    Private Function ItemRemove(ByVal iCount As Integer, ByVal arzCount As String, ByVal arzExplique As String, ByVal arzHistorico As Boolean, ByVal arzHora As String, ByVal arzEncerrado As String, ByVal EspecialDelete As Boolean, ByVal ItemComplemento As Boolean, ByVal ItemCodigo As String, ByVal ItemQuantidade As String, ByVal incluirPedidosCancelados As Boolean, Optional ByRef cancelouCupomECF As Boolean = False) As Boolean

        ItemRemove = False

        Dim caminhoBanco As String

        ' Offline terminals read stock and movement data from the local connection; several later
        ' queries still use Config.ConexaoDados directly.
        If FTPFlexivel.ComCLS.TerminalOffLine Then
            caminhoBanco = Config.ConexaoDadosLocal
        Else
            caminhoBanco = Config.ConexaoDados
        End If

        Try
            Dim IsCaixaGerencial As Boolean
            ' ECF work is skipped entirely in contingency mode.
            If Not ModoContingencia Then
                ' The Else branch of this test handles the cases where the ECF is not in use, the
                ' special regime is on, or ECF_OK is False; it still calls CancelaNoEcf.
                If FuncoesDados.ComCLS.UsandoECF And (Not Config.Config_Vendas_Regime_Especial) And ECF_OK Then
                    If Config.Config_Perifericos_ECF_Restaurante Then
                        ' Only rows before iCount whose column 3 equals arzCount are cleared from
                        ' the restaurant ECF memory, one call per matching row.
                        For iLoop As Integer = 0 To iCount - 1
                            If arzCount = GetLstTexto(lstProduto, iLoop, 3) Then
                                ' Counter sales never use the management-report mode. Other sales
                                ' use it unless the row's image index is 2.
                                If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0 Then
                                    IsCaixaGerencial = False
                                Else
                                    If GetLstImage(lstProduto, iLoop) <> 2 Then
                                        IsCaixaGerencial = True
                                    Else
                                        IsCaixaGerencial = False
                                    End If
                                End If
                                ' Column 4 of the matching row is sent together with the table
                                ' number; the first failure aborts the whole removal.
                                If Not LimpaMemoriaECFRestaurante(txtMesa.Text, GetLstTexto(lstProduto, iLoop, 4), IsCaixaGerencial, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial) Then
                                    ItemRemove = False
                                    Exit Function
                                End If
                            End If
                        Next
                    Else
                        ' Without restaurant mode, only counter sales cancel on the ECF here.
                        If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") <> 0 Then
                            If Not CancelaNoEcf(iCount, CInt(arzCount), incluirPedidosCancelados) Then
                                ItemRemove = False
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    If Not CancelaNoEcf(iCount, CInt(arzCount), incluirPedidosCancelados) Then
                        ItemRemove = False
                        Exit Function
                    End If
                End If
            End If

            ' Replacing "ã" with "a" lets both "Cartão" and "Cartao" form names match.
            If (InStr(FuncoesDados.ComCLS.FrmVenda, "Mesa") <> 0) Or (InStr(FuncoesDados.ComCLS.FrmVenda.Replace("ã", "a"), "Cartao") <> 0) Or (InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") <> 0) Then

                Dim iXX As Int32

                '' Procura o código equivalente do produto em algum subitem do combo. 
                For iXX = 0 To iCount - 1
                    ' Rows whose first column starts with "----" are separators and are skipped;
                    ' column 3 is compared numerically, so "5" and "5,0" both match an arzCount of
                    ' "5".
                    If Not lstProduto.Items(iXX).SubItems(0).Text.StartsWith("----") AndAlso
                        CDbl(arzCount) = Util.Conversoes.Converters.C_dblCampo(GetLstTexto(Me.lstProduto, iXX, 3)) Then
                        ' When cancelled orders are being included, the rows keep their current
                        ' state, but their combo-discount lines are still removed below.
                        If incluirPedidosCancelados = False Then
                            Threading.Thread.Sleep(100)
                            lstProduto.Items(iXX).ImageIndex = 3
                            lstProduto.Items(iXX).SubItems(ColunasLista.Col_ItemExcluido).Text = "True"
                            lstProduto.Items(iXX).SubItems(ColunasLista.Col_QtdeCombo).Text = "0"
                            lstProduto.Items(iXX).SubItems(ColunasLista.Col_ControleCombo).Text = "0"
                            lstProduto.Items(iXX).SubItems(ColunasLista.Col_CodigoCombo).Text = "0"
                            lstProduto.Items(iXX).SubItems(ColunasLista.Col_Subgrupo).Text = ""
                        End If

                        ' The discount line is removed by list row index for every matching row.
                        comboDesconto.RemoveLinhaDataTable(iXX, lstProduto)
                    End If
                Next

                If ClassesMisterChefNet.claHappyHour.VerificaProdutoHappyHour(ItemCodigo, 0, 0) Then

                    ' The query finds the rows that share the guidadicional of this product's
                    ' movement line on this table and have codprodutopai set, which are the
                    ' children of the same happy-hour item, ordered by their counter.
                    Dim contadorinteiro As DataSet

                    '' Carrega contador inteiro do(s) produto(s) combo, conforme filtro, no database. 
                    contadorinteiro = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "select [contador inteiros] from movimentação where guidadicional =(select guidadicional from movimentação where [código produto] = " & crtNumero(ItemCodigo) & " and [contador inteiros] = " & crtNumero(arzCount) & " and mesa = " & crtNumero(txtMesa.Text) & ")and codprodutopai is not null order by [contador inteiros]", Config.TemWEB, True)


                    Dim y, x As Integer

                    '' Para cada código de item encontrado no database, procura o equivalente no list. 
                    '' Cancela os encontrados. 
                    For y = 0 To contadorinteiro.Tables(0).Rows.Count - 1
                        ' Each child counter is matched against Col_Item of the first rows before
                        ' iCount; only the first matching row is cancelled, and its discount line
                        ' is removed using the counter value rather than the row index.
                        For x = 0 To iCount - 1
                            If Not lstProduto.Items(x).SubItems(0).Text.StartsWith("----") AndAlso
                                contadorinteiro.Tables(0).Rows(y).Item(0).ToString = lstProduto.Items(x).SubItems(ColunasLista.Col_Item).Text Then
                                Threading.Thread.Sleep(100)
                                lstProduto.Items(x).ImageIndex = 3
                                lstProduto.Items(x).SubItems(ColunasLista.Col_ItemExcluido).Text = "True"
                                comboDesconto.RemoveLinhaDataTable(Convert.ToInt32(contadorinteiro.Tables(0).Rows(y).Item("contador inteiros").ToString), lstProduto)

                                Exit For '' Libera quando encontrado. 
                            End If
                        Next x
                    Next y

                    ' arzEncerrado is ByVal, so "2" only affects the VendaExcluiProduto call below
                    ' and is not returned to the caller.
                    arzEncerrado = 2

                End If
            End If

            ' The grouped tables are read before the deletion so that the access-control XML
            ' written at the end still refers to the grouping as it stood.
            Dim lstMesasAgrupadas As List(Of String) = FuncoesDados.ComCLS.ObterMesasAgrupadas(txtMesa.Text)
            ' Performs the actual removal of the item from the sale, using the reason, time and
            ' closed flag prepared above.
            If Not FuncoesDados.ComCLS.VendaExcluiProduto(Config.ConexaoDadosLocal, _
            Config.ConexaoDados, txtMesa.Text, arzCount, arzExplique, arzHistorico, _
            Config.ConfigUsuarioNomeProvisorio, ClasseFuncoesGerais.ConfigLoja, arzHora, _
            Config.ConfigDataCaixa, arzEncerrado, Config.ConfigEstado, _
            FuncoesDados.ComCLS.FrmVenda, False, _
            False, EspecialDelete, ItemComplemento, False, GuidVendaGravar.ToString, "", "") Then
                ItemRemove = False
                Exit Function
            End If

            ' Reads the product's automatic-discount flag and sale price for this store into
            ' Retorno1 and Retorno2; a failed read aborts with False.
            If Not FuncoesDados.ComCLS.CampoOptional(caminhoBanco, _
                    "SELECT [Desconto Automatico], [Preço Venda] FROM [Estoque] WHERE [Código Produto] = " & crtNumero(ItemCodigo) & " AND [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), _
                    False, False, "Desconto Automatico", "Preço Venda", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "", "", "", _
                    "", "", "", "", "", "", "", "") Then
                ItemRemove = False
                Exit Function
            Else
                ' With automatic discount on, the price times the removed quantity is subtracted
                ' from the form's discount and floored at zero. Example: discount 10,00, quantity
                ' 2, price 3,50 gives 3,00. A discount of 5,00 with the same item would give
                ' -2,00, which is shown as "0,00".
                If CBool2(FuncoesDados.ComCLS.Retorno1) Then
                    'value do desconto
                    If C_dblCampo(FormataPreco(C_dblCampo(txtDesconto.Text) - C_dblCampo(ItemQuantidade) * C_dblCampo(FuncoesDados.ComCLS.Retorno2))) <= 0 Then
                        txtDesconto.Text = "0,00"
                    Else
                        txtDesconto.Text = FormataPreco(Util.Conversoes.Converters.C_dblCampo(txtDesconto.Text) - Util.Conversoes.Converters.C_dblCampo(ItemQuantidade) * Util.Conversoes.Converters.C_dblCampo(FuncoesDados.ComCLS.Retorno2))
                    End If
                End If
            End If

            ' Counter and contingency sales stop here; other sales check whether the table still
            ' has items.
            If InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") = 0 And InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0 Then
                If Not FuncoesDados.ComCLS.ProcuraCampoBD1("Inteiro", caminhoBanco, _
                    "SELECT MAX([Contador Inteiros]) as [Inteiro] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(txtMesa.Text), False, True) Then
                    ItemRemove = False
                    Exit Function
                Else
                    ' A maximum counter of 0 is taken as an emptied table. Without an ECF, only
                    ' the table memory is cleared before the number is deleted.
                    If C_dblCampo(FuncoesDados.ComCLS.Retorno1) = 0 Then

                        'rotina mesa zerada?
                        If FuncoesDados.ComCLS.UsandoECF Then
                            If Config.Config_Perifericos_ECF_Restaurante And Not Config.Config_Vendas_Regime_Especial Then
                                ' In restaurant ECF mode the whole restaurant coupon for the table
                                ' is cancelled, and the flow goes straight on to deleting the
                                ' number.
                                If Not FuncoesDados.UsarECF.CancelaCupomRestauranteECF(Config.Config_Perifericos_Modelo_ECF, txtMesa.Text, FuncoesDados.ComCLS.comTempECF, Config.ConexaoDados, Config.ConexaoDadosLocal) Then
                                    ItemRemove = False
                                    Exit Function
                                End If
                            Else

                                ' Otherwise the table is looked up in [Pedidos Cancelados ECF]; if
                                ' it is not there, nothing is printed or cancelled and control
                                ' passes straight to ApagaNumero.
                                If Not FuncoesDados.ComCLS.ProcuraCampoBD1("Mesa", caminhoBanco, _
                                "SELECT [Mesa] FROM [Pedidos Cancelados ECF] WHERE [Mesa] = " & crtNumero(txtMesa.Text), False, True) Then
                                    ItemRemove = False
                                    Exit Function
                                Else
                                    ' A table found here has already had items printed, so an
                                    ' extra document is issued before the cancellation.
                                    If C_dblCampo(FuncoesDados.ComCLS.Retorno1) <> 0 Then
                                        'já foi impresso, emitir cupom extra
                                        If LCase(FuncoesDados.ComCLS.FrmVenda) <> "entrega" Then

                                            ' For "entrega" sales the printing block is skipped
                                            ' and control goes directly to the pause and
                                            ' cancellation.
                                            Call Sleep(1000)

                                            ' Builds the account/conference text for the table; a
                                            ' failure, or a failure of the following COO/CER
                                            ' update, cancels with a message and jumps to
                                            ' ApagaNumero, skipping the memory cleanup.
                                            If Not FuncoesDados.ComCLS.ContaNumeroImprime(caminhoBanco, txtMesa.Text, FuncoesDados.ComCLS.FrmVenda, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", "Rot: 2",
                                               0, Nullo, Config.ConfigUsuarioNome,
                                               0, Config.TerminalNumero, Nullo, Config.ConfigEstado, ECF_OK, False, Nullo, Nullo, Nullo, Nullo, Nullo, False, False, TemBNF(), True, "",
                                                comboDesconto.Resumo.ValorCombos, 0, 0, 0, Nothing, True, False, False, Nothing) Then
                                                msgCancela(True)
                                                GoTo ApagaNumero
                                            Else
                                                If Not FuncoesDados.UsarECF.AtualizaCOOCERConta(caminhoBanco, txtMesa.Text, "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigEstado, ECF_OK, TemBNF()) Then
                                                    msgCancela(True)
                                                    GoTo ApagaNumero
                                                End If
                                            End If

                                            ' An empty ECF text marks the ECF as unavailable and
                                            ' jumps to Testa, the BNF route.
                                            If Trim(FuncoesDados.ComCLS.TextoCaixaECF) = "" Then
                                                ECF_OK = False
                                                GoTo Testa
                                            Else
                                                ' A failed management report falls into the ErroECF
                                                ' handling.
                                                If Not FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, _
                                                FuncoesDados.ComCLS.TextoCaixaECF, _
                                                "CONFER. DE MESA", Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, _
                                                Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, _
                                                ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto, True, "") Then
                                                    GoTo ErroECF
                                                End If

                                            End If


                                        End If

                                        ' Pauses one second before the zeroing and cancellation
                                        ' commands.
                                        Call Sleep(1000)

                                        'zera número da mesa
                                        If Config.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then
                                            'GECF

                                            If Not FuncoesDados.UsarECF.ValidaGECF(True, False) Then
                                                msgCancela(True)
                                                GoTo RemoveMemoria
                                            End If

                                            ' The G-ECF route records the "0020" operation and
                                            ' always continues at RemoveMemoria, even when the
                                            ' record fails, after showing the cancel message.
                                            If Not FuncoesDados.ComCLS.GravaBancoGECF(caminhoBanco, False, "0020", Now, "", "", _
                                          Config.ConexaoDadosLocal, False, False, False, 0, 0, 0, 0, 0, 0, 0, 0, _
                                           False, txtMesa.Text, "", "", "", "", FuncoesDados.ComCLS.FrmVenda, "", 0, False, "", "", _
                                           False, 0, 0, False, "", False, "0", "0", "0", "", 0, 0, Nothing, 0, _
                                           False, False, True, Nothing, "0", Nothing, False, "Cartao", False) Then
                                                msgCancela(True)
                                            End If
                                            GoTo RemoveMemoria

                                        Else
                                            'outras impressoras

                                            If Config.Config_Perifericos_Serie_ECF.Trim = "" Then
                                                ' When no serial is known, the check screen is
                                                ' retried while it succeeds, the serial is still
                                                ' blank and the user answers Yes.
                                                Do
                                                Loop While TelaChecaECF(False, False) AndAlso Config.Config_Perifericos_Serie_ECF.Trim = "" AndAlso _
                                                    MsgBox("Erro ao verificar o ECF, tentar novamente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes
                                            End If

                                            ' A successful coupon cancellation skips the error and
                                            ' BNF steps; a failure falls through to ErroECF.
                                            If FuncoesDados.UsarECF.CupomImprimeCancelaECF(Config.Config_Perifericos_Modelo_ECF, ClasseFuncoesGerais.ConfigLoja, txtMesa.Text, _
                                    Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.TerminalNumero, _
                                    Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, True, FuncoesDados.ComCLS.comTempECF, caminhoBanco, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, False) Then
                                                GoTo CupomCancelado
                                            End If

                                        End If
' Without BNF support an ECF error ends at ApagaNumero. With it, the ECF is marked unavailable and
' the user is offered emergency mode.
ErroECF:
                                        If TemBNF() Then
                                            ECF_OK = False
                                        Else
                                            msgCancela(True)
                                            GoTo ApagaNumero
                                        End If
                                        ' Answering No cancels and skips to deleting the number.
                                        If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & Chr(13) & Chr(13) & _
                                              "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", _
                                              MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ECF") = MsgBoxResult.No Then
                                            msgCancela(True)
                                            GoTo ApagaNumero
                                        End If
' BNF route: a document number is requested and the printed BNF is issued; either failure jumps to
' ApagaNumero.
Testa:
                                        If Not TelaNotaFiscalNumero(False, False) Then
                                            msgCancela(True)
                                            GoTo ApagaNumero
                                        End If

                                        If Not FuncoesDados.ComCLS.EmiteImpressoBNF(txtMesa.Text, ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, _
                                         FuncoesDados.ComCLS.NumeroBNF, 0, Config.CaixaNumero, "", "", 0, 0, 0, 0, 0, 0, _
                                         0, 0, 0, 0, 999, "S", False, "") Then
                                            msgCancela(True)
                                            GoTo ApagaNumero
                                        End If
' From here the coupon counts as cancelled for the caller.
CupomCancelado:
                                        cancelouCupomECF = True
                                        Dim COO As String = ""
                                        Dim NE As String = ""
                                        ' The COO is only read back while ECF_OK is still True, so
                                        ' the BNF and emergency routes skip the update.
                                        If ECF_OK Then
                                            If FuncoesDados.UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                                                COO = FuncoesDados.UsarECF.RetornoTexto
                                            End If
                                            NE = Config.Config_Perifericos_Serie_ECF
                                            ' Cancelled products of the current sale are stamped
                                            ' with the ECF serial and COO only when both are
                                            ' non-blank.
                                            If Not String.IsNullOrWhiteSpace(COO) And Not String.IsNullOrWhiteSpace(NE) Then
                                                'Atualiza COO em produtos cancelados.
                                                FuncoesDados.ComCLS.ProdutoCancelamentoAtualizarCOO(Config.ConexaoDados, GuidVendaGravar.ToString, NE, COO)
                                            End If
                                        End If
' Clears the table from the cancelled-items memory; unlike the print failures above, a failure
' here returns False before the number is deleted.
RemoveMemoria:
                                        'remove numero da memória das mesas
                                        If Not FuncoesDados.ComCLS.CancelaProdutoCanceladoECF(txtMesa.Text, Config.ConexaoDados, False) Then
                                            ItemRemove = False
                                            Exit Function
                                        End If
                                    End If
                                End If

                            End If

                        Else
                            'remove numero da memória das mesas
                            If Not FuncoesDados.ComCLS.CancelaProdutoCanceladoECF(txtMesa.Text, Config.ConexaoDados, False) Then
                                ItemRemove = False
                                Exit Function
                            End If
                        End If
' Reached normally or by the jumps above; deleting the table's number is the last step that can
' still return False.
ApagaNumero:
                        'Apagar numero na controle numero 
                        If Not FuncoesDados.ComCLS.NumeroGroupDeleta(txtMesa.Text, Config.ConexaoDados, False) Then
                            ItemRemove = False
                            Exit Function
                        End If

                        ' Rewrites the access-control XML for the table using the grouping
                        ' captured before the deletion.
                        FuncoesDados.ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(txtMesa.Text, False, lstMesasAgrupadas, False)

                    End If
                End If
            End If

            ' Reached for every sale that did not abort; an exception anywhere shows its message
            ' and leaves the result False.
            ItemRemove = True

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

#End Region


End Class
