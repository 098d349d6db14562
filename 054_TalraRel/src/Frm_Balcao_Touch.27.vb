' Runs the touch counter-sale screen: a keypad builds a product code, each keystroke looks up the
' product's button text, and a sell button or a scanned barcode hands the item to VendeItemTouch.
' Shared state flows through btnCodigoApaga.Text (the code typed so far, with "Código" as an empty
' placeholder), btnProduto.Text/Tag (found product name and its code), and the
' ArmazenaQuantidadeBarras/ArmazenaCodigoBarras fields that Verifica_Produto fills from
' scale-label barcodes before VendeDigitado sells and clears them. Other helpers gate consumer CPF
' identification, switch to other sale screens via ComCLS.FrmVenda, and reload and total an
' existing sale.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes


Imports RenbeTia.RenbeTia
Imports RenbeTia.SelleRioEntidades
Imports System.ServiceModel

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refuses when the fiscal printer is unavailable or the configuration excludes consumer
    ''' identification; otherwise opens the customer lookup, but only while the item list is still
    ''' empty. The result is never set to True, so callers get False on every path.
    ''' </summary>
    Private Function ArmazenaCPF() As Boolean
        Try
            ' And does not short-circuit, so getPed() is evaluated on every call even when
            ' UsandoECF is False.
            If ComCLS.UsandoECF = True And ECF_OK = False And getPed() = False Then
                MsgBox("Operação não permitida, ECF com problema !", MsgBoxStyle.Exclamation, "Mister Chet.net")
                Exit Function
            ElseIf ComCLS.UsandoECF = False And Config.MODO_SISTEMA <> ModoSistema.Auto_Atendimento And Config.MODO_SISTEMA <> ModoSistema.Contingencia_SAT Then
                MsgBox("Função não disponível nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            ElseIf Config.Config_Vendas_Regime_Especial = True Then
                MsgBox("Função não disponível nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            ElseIf Config.Config_Pedir_Dados_Consumidor_ECF = True Then
                MsgBox("Função não disponível nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' An empty item list is taken to mean the coupon has not been opened yet, so the
            ' consumer can still be identified.
            If Me.lstProduto.Items.Count = 0 Then
                ' For these two printer models, from a fixed start date onward, the store
                ' configuration can make the CPF/CNPJ mandatory. The lookup screen is shown and
                ' the flow stops if it closes without a CPF.
                If Config.Config_Vendas_RS_Obriga_ID_Consumidor = True And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) And DateValue(CDate2(Now())) >= DateValue("01/01/2013") Then
                    'solicitar cpf...

                    FuncoesDados.TelaProcuraClienteECFNFD(True, False,
                                             ModoContingencia,
                                             "", "", "", True)
                    ' The lookup screen sets ClienteEcfNfe.CPF. An empty value means the operator
                    ' left without identifying anyone.
                    If ClienteEcfNfe.CPF = "" Then
                        MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.", 2, Config.paf_nome)
                        Exit Function
                    End If
                Else
                    FuncoesDados.TelaProcuraClienteECFNFD(True, False,
                                            ModoContingencia,
                                            "", "", "", True)
                End If
            ElseIf ClienteEcfNfe.CPF <> "" Then
                MsgBox("O consumidor já foi identificado antes da abertura do cupom !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                MsgBox("O cupom já foi aberto, identificação do consumidor não permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Digit 0 only appends to a code that has already started. While the placeholder "Código" is
    ''' shown it does nothing, so a code can never begin with 0 from the keypad.
    ''' </summary>
    Private Sub btnNumero0_Click(sender As Object, e As System.EventArgs) Handles btnNumero0.Click
        Try
            ' Appending is allowed while the code has fewer than 14 characters, so the longest
            ' code is 14 digits.
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero0.Text
                    ' Each keystroke re-runs the product lookup, so btnProduto shows the match for
                    ' the partial code typed so far.
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Digits 1–9 start a new code when the placeholder is shown and append otherwise. Every digit
    ''' handler below follows the same pattern, with the same 14-character cap.
    ''' </summary>
    Private Sub btnNumero1_Click(sender As Object, e As System.EventArgs) Handles btnNumero1.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero1.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero1.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero2_Click(sender As Object, e As System.EventArgs) Handles btnNumero2.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero2.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero2.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero3_Click(sender As Object, e As System.EventArgs) Handles btnNumero3.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero3.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero3.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero4_Click(sender As Object, e As System.EventArgs) Handles btnNumero4.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero4.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero4.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero5_Click(sender As Object, e As System.EventArgs) Handles btnNumero5.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero5.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero5.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero6_Click(sender As Object, e As System.EventArgs) Handles btnNumero6.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero6.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero6.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero7_Click(sender As Object, e As System.EventArgs) Handles btnNumero7.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero7.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero7.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero8_Click(sender As Object, e As System.EventArgs) Handles btnNumero8.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero8.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero8.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNumero9_Click(sender As Object, e As System.EventArgs) Handles btnNumero9.Click
        Try
            If btnCodigoApaga.Text.Length < 14 Then
                If btnCodigoApaga.Text <> "Código" Then
                    btnCodigoApaga.Text = btnCodigoApaga.Text & btnNumero9.Text
                    ProdutoDigitado()
                Else
                    btnCodigoApaga.Text = btnNumero9.Text
                    ProdutoDigitado()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Bound to btnCodigoApaga itself: tapping the code display clears the found product and
    ''' restores the placeholder.
    ''' </summary>
    Private Sub pbApagaCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCodigoApaga.Click

        Try
            btnProduto.Text = Nullo
            btnCodigoApaga.Text = "Código"
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Manual sell button. It takes the non-barcode path of VendeDigitado.
    ''' </summary>
    Private Sub btnProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProduto.Click

        Try
            VendeDigitado(False)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sells the current code. A keypad entry sells when ProdutoDigitado already found a name. A
    ''' barcode entry (codigoBarras True) is first parsed as a scale label by Verifica_Produto.
    ''' Every failure shows a message instead of selling.
    ''' </summary>
    Private Sub VendeDigitado(codigoBarras As Boolean)
        Try
            'LISTVIEW PRODUTO 
            If btnProduto.Text <> "" Then
                ' The code is saved in btnProduto.Tag before the display is cleared, so it still
                ' travels with btnProduto into VendeItemTouch. The display is left empty, not
                ' "Código", so the next digit appends directly, including 0.
                btnProduto.Tag = btnCodigoApaga.Text
                btnCodigoApaga.Text = ""

                VendeItemTouch(btnProduto, lstProduto, 1, False, True, "0", "", "", "", Nothing, "0", Nothing)

                'FUNÇÃO VENDECÓDIGO
            ElseIf codigoBarras And btnCodigoApaga.Text <> "" Then

                ' The lock keeps barcode lookups one at a time, because Verifica_Produto and the
                ' sale both go through the shared Armazena* fields and ComCLS return values.
                SyncLock objLock
                    If Verifica_Produto() Then
                        btnProduto.Tag = btnCodigoApaga.Text
                        btnCodigoApaga.Text = ""
                        ' Quantity and product code come from the scale-label parse rather than
                        ' the default quantity of 1.
                        VendeItemTouch(btnProduto, lstProduto, 1, False, True, "0", "", ArmazenaQuantidadeBarras, ArmazenaCodigoBarras, Nothing, "0", Nothing)
                        ' Cleared after the sale so a later sale cannot reuse this label's
                        ' quantity.
                        ArmazenaQuantidadeBarras = ""
                        ArmazenaCodigoBarras = ""
                    Else
                        btnCodigoApaga.Text = ""
                        btnProduto.Tag = ""
                        btnProduto.Text = ""
                        MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If

                End SyncLock

            ElseIf codigoBarras Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                btnCodigoApaga.Text = "Código"
                txtCodBarra.Text = ""

            Else
                MsgBox("Digite o código de algum produto !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every path, including after a reported exception, so focus goes back to the
            ' form for the next scan.
            Me.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the button text for the typed code through the Produto_Seleciona_Dados_Venda
    ''' procedure for the configured store. It returns True only when a non-empty name comes back.
    ''' Placeholder, empty code, failed query or empty result clear btnProduto and return the
    ''' default False.
    ''' </summary>
    Private Function ProdutoDigitado() As Boolean
        Try
            If btnCodigoApaga.Text = "Código" Then
                btnProduto.Text = Nothing

            ElseIf btnCodigoApaga.Text = "" Then
                btnProduto.Text = Nothing
            Else
                If ComCLS.ProcuraCampoBD1("Texto Botão Touch", Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(btnCodigoApaga.Text) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, True) = True Then
                    If ComCLS.Retorno1 <> "" Then
                        btnProduto.Text = ComCLS.Retorno1
                        ProdutoDigitado = True
                    Else
                        btnProduto.Text = Nothing
                    End If
                Else
                    btnProduto.Text = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Parses btnCodigoApaga.Text as a scale-label barcode, looks up the product code it contains
    ''' and derives the quantity. On success it fills ArmazenaCodigoBarras, ArmazenaQuantidadeBarras
    ''' and btnProduto.Text and returns True; otherwise it clears them and returns False.
    ''' </summary>
    Private Function Verifica_Produto() As Boolean

        Dim produto As Boolean
        Dim cCodigoProdPeso As String
        Dim cCodigoQuantidade As String

        Dim ConfigBalanca As String = Config.Config_Perifericos_Etiqueta_Balanca
        ' Mid is 1-based. FILIZOLA, TOLEDO and any other setting read the product from positions
        ' 3–7 and the quantity from 8–12; URANO reads 3–6 and 7–12. Example "20001230045678" under
        ' FILIZOLA gives product "00123" and quantity "00456". Shorter text yields shorter slices.
        Select Case ConfigBalanca
            Case "FILIZOLA", "TOLEDO"
                cCodigoProdPeso = Mid(btnCodigoApaga.Text, 3, 5)
                cCodigoQuantidade = Mid(btnCodigoApaga.Text, 8, 5)
            Case "URANO"
                cCodigoProdPeso = Mid(btnCodigoApaga.Text, 3, 4)
                cCodigoQuantidade = Mid(btnCodigoApaga.Text, 7, 6)
            Case Else
                cCodigoProdPeso = Mid(btnCodigoApaga.Text, 3, 5)
                cCodigoQuantidade = Mid(btnCodigoApaga.Text, 8, 5)
        End Select

        Try
            ' Only the product slice is sent to the procedure, not the whole barcode. Exceptions
            ' are discarded, and the outcome is judged only by Retorno1 below.
            ComCLS.ProcuraCampos("Texto Botão Touch", "Pesável", "Quantidade Venda", "Créditos",
                             "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados,
                             "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(cCodigoProdPeso) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False)
        Catch ex As Exception

        End Try


        If ComCLS.Retorno1 = "" Then
            btnProduto.Text = Nothing
            cCodigoQuantidade = Nothing
            ArmazenaQuantidadeBarras = Nothing
            ArmazenaCodigoBarras = Nothing
        Else
            ' The second requested field ("Pesável") decides whether the quantity slice is read as
            ' a weight with three decimals.
            produto = ComCLS.Retorno2

            If produto = True Then
                ' A comma is inserted before the last three digits: "00456" (length 5) becomes
                ' "00,456". The FILIZOLA layout always yields at most 5 characters, so case 6
                ' comes only from URANO. For other lengths no case matches and
                ' ArmazenaQuantidadeBarras keeps its previous value.
                Select Case Len(cCodigoQuantidade)

                    Case 4
                        ArmazenaQuantidadeBarras = Mid(cCodigoQuantidade, 1, 1) & "," & Mid(cCodigoQuantidade, 2, 3)

                    Case 5
                        ArmazenaQuantidadeBarras = Mid(cCodigoQuantidade, 1, 2) & "," & Mid(cCodigoQuantidade, 3, 3)

                    Case 6
                        ArmazenaQuantidadeBarras = Mid(cCodigoQuantidade, 1, 3) & "," & Mid(cCodigoQuantidade, 4, 3)

                End Select

            Else
                ' Non-weighed products take the slice as a plain quantity, without a decimal
                ' point.
                ArmazenaQuantidadeBarras = cCodigoQuantidade

            End If
            ArmazenaQuantidadeBarras = ClasseFuncoesGerais.FormataQTDE(ArmazenaQuantidadeBarras)

            If produto = True Then
                Select Case Len(cCodigoQuantidade)

                    Case 4
                        ArmazenaQuantidadeBarras = Mid(cCodigoQuantidade, 1, 1) & "," & Mid(cCodigoQuantidade, 2, 3)

                    Case 5
                        ArmazenaQuantidadeBarras = Mid(cCodigoQuantidade, 1, 2) & "," & Mid(cCodigoQuantidade, 3, 3)

                    Case 6
                        ArmazenaQuantidadeBarras = Mid(cCodigoQuantidade, 1, 3) & "," & Mid(cCodigoQuantidade, 4, 3)

                End Select

            Else
                ArmazenaQuantidadeBarras = cCodigoQuantidade

            End If
            ArmazenaQuantidadeBarras = ClasseFuncoesGerais.FormataQTDE(ArmazenaQuantidadeBarras)

            ' When Retorno1 is empty, no Return runs and the function ends with the default False.
            If ComCLS.Retorno1 <> "" Then
                ArmazenaCodigoBarras = cCodigoProdPeso
                btnProduto.Text = ComCLS.Retorno1
                Return True
            Else
                btnProduto.Text = Nothing
                cCodigoQuantidade = Nothing
                ArmazenaQuantidadeBarras = Nothing
                ArmazenaCodigoBarras = Nothing
            End If
        End If
    End Function

#Region "TROCAS LIVRES DE TELAS"

    ''' <summary>
    ''' Each screen-switch method below first checks ValidaEmDigitacao, then records the target
    ''' screen in ComCLS.FrmVenda and whether it is touch in ComCLS.UsandoTouch. It stops Timer1 so
    ''' it no longer fires, then hides and closes this form; the shared ComCLS values outlive the
    ''' form.
    ''' </summary>
    Private Sub TelaMesa()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TelaCartao()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TelaDelivery()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            ComCLS.FrmVenda = "Entrega"
            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TelaBalcao()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            ComCLS.FrmVenda = "Balcão"
            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The "Screen" variants set UsandoTouch True, while the plain ones set it False.
    ''' </summary>
    Private Sub TelaMesaScreen()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TelaCartaoScreen()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TelaBalcaoScreen()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            ' The touch counter is recorded as "Balcão Touch". Its text still contains "Balcão",
            ' so InStr checks such as the one in CarregaCompleto treat it as a counter sale.
            ComCLS.FrmVenda = "Balcão Touch"
            ComCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the others, it does not close the form; it opens the signed-account screen in the
    ''' current contingency mode.
    ''' </summary>
    Private Sub TelaPendura()
        Try
            If ValidaEmDigitacao() = False Then Exit Sub
            FuncoesDados.TelaContaAssinada(ModoContingencia)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the sale whose number is in txtMesa and recalculates its totals. It returns True
    ''' only when loading and every calculation step succeed; any failure calls FrmErase(False) and
    ''' returns False.
    ''' </summary>
    Private Function CarregaCompleto(ByVal Fechamento As Boolean, ByVal Recebimento As Boolean) As Boolean
        Try
            If ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, False) = False Then
                FrmErase(False)
                Exit Function
            Else
                ' The sale GUID comes from the number in txtMesa and is passed on to the
                ' combo-discount calculation.
                GuidVendaGravar = ComCLS.GetGuidVenda(C_dblCampo(txtMesa.Text))

                ' Only sales that are neither counter nor contingency get combo discounts and the
                ' per-number totals (service, delivery fee, discounts). InStr is case-sensitive
                ' here, unlike the UCase comparison below.
                If InStr(ComCLS.FrmVenda, "Balcão") = 0 And InStr(ComCLS.FrmVenda, "Contingência") = 0 Then
                    ' A card sale that charges consumption skips the combo discount and goes
                    ' straight to the totals.
                    If UCase(ComCLS.FrmVenda) = UCase("Cartão") And Config.Config_Cartao_Cobrar_Consumacao = True Then
                        'desconto cartao
                    Else
                        CalculaDescontoCombo(comboDesconto, lstProduto,
                           contadorDescontoTelaDeDesconto,
                           valorDescontoTelaDeDesconto,
                           contadorDescontoProdutoCombo, valorDescontoProdutoCombo,
                           lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                    End If
                    If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico,
                                                   txtDesconto, txtTotal, txtContadorInteiros,
                                                   ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos,
                                                   valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto,
                                                   False, ComCLS.DescontoTrocaFidelidade) Then
                        FrmErase(False)
                        Exit Function
                    End If
                End If
                ' Counter and contingency sales always go through PropertyCalcula. Other sales go
                ' through it only when fractions are charged at the higher price, in which case it
                ' runs after PropertyCalculaNumero.
                If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True Or (InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0) Then
                    If PropertyCalcula() = False Then
                        FrmErase(False)
                        Exit Function
                    End If
                End If

                CarregaCompleto = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region
End Class
