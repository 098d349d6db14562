' Part of a touch-screen counter sales form. It builds printable text for delivery payments and
' for opening an order, switches the code-entry mode, keeps the item counters, and attaches typed
' observations and specials to the product selected in lstProduto. Before any action, the selected
' row is checked: detail rows whose text starts with "----" or ">", cancelled rows, and
' Navy-coloured rows outside counter mode are handled apart. EscolheComplemento shows FRM_Especial
' modally and then turns its two grids into "S/ " removal lines and sold additionals. Timer2 is
' paused while the keyboard is open and restored on every exit, and lblQtde, lblObservacao and
' itemCondimento are shared by these routines.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports RenroNex
Imports ProcPAF
Imports BellaTo
Imports Util.Conversoes.Converters

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Funções/Sub"

    ''' <summary>
    ''' Builds the payment block one line at a time. It reads EntregaPagamento from index 1 and
    ''' stops at the first empty Pagamento or after 100 entries, so index 0 is never printed. On an
    ''' exception the error is shown and logged, and the text built so far is returned.
    ''' </summary>
    Private Function TextoPagamento(ByVal Hora As String) As String
        TextoPagamento = Nullo
        Try
            ComCLS.CarregaFonteImpressao(Config.ConexaoDados, "ENTREGAS", "C:\ms\misterchefnet\misterchefnet.ini", Config.TerminalNumero)

            Dim x As Integer
            ' z is the number shown in "Forma Pgto (z)". It counts up with x, so two payments
            ' print lines (1) and (2).
            Dim z As Integer = 1
            For x = 1 To 100
                If EntregaPagamento(x).Pagamento = "" Then Exit For
                ' Fixed widths of 14 for the method and 10 for the value keep the amounts lined up
                ' in one column.
                TextoPagamento = TextoPagamento & ComCLS.Normal & "Forma Pgto (" & z & "): " & Formata_Texto_Fixo(EntregaPagamento(x).Pagamento, 14, 1) & Formata_Texto_Fixo(FormataPreco(EntregaPagamento(x).Valor), 10, 3) & ComCLS.PulaLinhaImpressao
                z += 1
            Next

            ' The opening separator appears only when there is change or an expected time to show.
            ' The closing separator below is always added.
            If C_dblCampo(ComCLS.EntregaTrocoDINHEIRO) > 0 Or C_dblCampo(ComCLS.TempoPrevistoTelaEntrega) > 0 Then TextoPagamento = TextoPagamento & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
            If C_dblCampo(ComCLS.EntregaTrocoDINHEIRO) > 0 Then TextoPagamento = TextoPagamento & ComCLS.Expandido & "Troco  : " & Mid(FormataPreco(ComCLS.EntregaTrocoDINHEIRO), 1, 8) & ComCLS.PulaLinhaImpressao
            ' Amount to receive is the sum of the seven payment fields. For example, DINHEIRO 50
            ' plus CARTAO 20 gives 70. Like the change line, the formatted value is cut to 8
            ' characters.
            If C_dblCampo(ComCLS.EntregaTrocoDINHEIRO) > 0 Then TextoPagamento = TextoPagamento & ComCLS.Expandido & "Receber: " & Mid(FormataPreco(C_dblCampo(ComCLS.EntregaDINHEIRO) + C_dblCampo(ComCLS.EntregaCHEQUE) + C_dblCampo(ComCLS.EntregaCARTAO) + C_dblCampo(ComCLS.EntregaTICKET) + C_dblCampo(ComCLS.EntregaCONTRAVALE) + C_dblCampo(ComCLS.EntregaASSINADA) + C_dblCampo(ComCLS.EntregaCORTESIA)), 1, 8) & ComCLS.PulaLinhaImpressao
            ' CDate runs only when an expected time is set. An Hora that is not a date throws and
            ' ends in the Catch.
            If C_dblCampo(ComCLS.TempoPrevistoTelaEntrega) > 0 Then TextoPagamento = TextoPagamento & ComCLS.Expandido & "Entrega: " & CDate(Hora).ToLongTimeString & ComCLS.PulaLinhaImpressao
            TextoPagamento = TextoPagamento & ComCLS.Normal & "========================================" & ComCLS.PulaLinhaImpressao
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Estilos / Itens Lista /"

    ''' <summary>
    ''' Hiding the digit keypad means touch code typing is turned on. FrmConfigBotao runs in both
    ''' branches so the buttons match the new setting.
    ''' </summary>
    Private Sub EstiloDigitacao()
        Try
            If btnNumero0.Visible = False Then
                'Vamos usar a digitação Balcão
                Config.Config_Balcao_Digitacao_Codigo_Touch = True
                FrmConfigBotao()
            Else
                Config.Config_Balcao_Digitacao_Codigo_Touch = False
                FrmConfigBotao()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soma True increments the counters and False decrements them, and SomaECF also moves
    ''' txtContador_ECF.
    ''' </summary>
    Private Sub ItemContadorUpdate(ByVal Soma As Boolean, ByVal SomaECF As Boolean, ByVal fracao As Boolean, ByVal anteriorFracao As Boolean, ByVal completouFracao As Boolean)
        Try
            If Soma Then
                If SomaECF Then txtContador_ECF.Text = C_dblCampo(txtContador_ECF.Text) + 1
                ' While a fraction continues and is not complete, the integer counter only goes
                ' from 0 to 1. For example, 0 becomes 1 but 3 stays 3, so the parts of one
                ' fractional item count as a single integer.
                If fracao And anteriorFracao And completouFracao = False Then 'Só adiciona um inteiro para a fração e caso já não tenha inteiro
                    txtContadorInteiros.Text = IIf(C_dblCampo(txtContadorInteiros.Text) > 0, C_dblCampo(txtContadorInteiros.Text), C_dblCampo(txtContadorInteiros.Text) + 1)
                Else
                    txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) + 1
                End If
            Else
                If SomaECF Then txtContador_ECF.Text = C_dblCampo(txtContador_ECF.Text) - 1
                ' Decrement has no fraction rule and no floor at zero.
                txtContadorInteiros.Text = C_dblCampo(txtContadorInteiros.Text) - 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnObservacaoDigitada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacaoDigitada.Click
        Try
            ' GetLstIndex returning -1 means nothing is selected.
            Dim Indexselecionado As Integer = GetLstIndex(lstProduto)

            If Indexselecionado = -1 Then
                MsgBox("Selecione um produto para acrescentar uma observação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            Dim itemcodigo As String = lstProduto.Items(Indexselecionado).SubItems(ColunasLista.ColCodigo).Text
            Dim itemnome As String = lstProduto.Items(Indexselecionado).SubItems(ColunasLista.Col_Produto).Text
            Dim itemitem As String = lstProduto.Items(Indexselecionado).SubItems(ColunasLista.Col_Item).Text

            ' For real product rows, cancelled items are refused. Outside counter mode, Navy rows,
            ' reported as already printed, are refused too. For detail rows only the cancelled
            ' flag blocks.
            If itemnome.StartsWith("----") = False And itemnome.StartsWith(">") = False Then
                If lstProduto.Items(Indexselecionado).SubItems(ColunasLista.Col_ItemExcluido).Text = "True" Then
                    MessageBox.Show(Me, "Observação não permitida." & Environment.NewLine & "Item já cancelado.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                ElseIf (InStr(ComCLS.FrmVenda, "Balcão") = 0 And lstProduto.Items(Indexselecionado).SubItems(ColunasLista.Col_Produto).ForeColor = Color.Navy) Then
                    MessageBox.Show(Me, "Observação não permitida." & Environment.NewLine & "Item já impresso.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            ElseIf (lstProduto.Items(Indexselecionado).SubItems(ColunasLista.Col_ItemExcluido).Text = "True") Then
                MsgBox("Selecione um produto para acrescentar uma observação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If


            ' The button is disabled while input runs. Finally turns it back on even after an
            ' error.
            btnObservacaoDigitada.Enabled = False

            TecladoQwerty()

            ' Saves lblObservacao's accumulated text as the condiment text of the selected item,
            ' keyed by mesa, item number and code.
            ProdutoCondimentoUpdate(txtMesa.Text, itemitem, lblObservacao.Text, itemcodigo, True)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            btnObservacaoDigitada.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Requires ProdutoFoiDigitado. The Timer2 state is saved and TempoParado reset before the
    ''' keyboard opens, and every later exit puts the timer back as it was.
    ''' </summary>
    Private Function TecladoQwerty() As Boolean
        TecladoQwerty = False
        Try
            Dim ativado As Boolean

            If ProdutoFoiDigitado() Then
                ativado = Timer2.Enabled 'Guarda o estado para voltar à condição original depois do input
                TempoParado = 0
                Timer2.Enabled = False
            Else
                MsgBox("Digite o produto e em seguida a observação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' A cancelled keyboard returns False without adding anything.
            If TecladoQwertyFuncao("Digite o texto") = False Then
                Timer2.Enabled = ativado
                Return False
            End If

            Dim indice As Integer = CInt(lstProduto.SelectedItems(0).Index.ToString)
            ' The typed text becomes a condiment row inserted right after the selected row (indice
            ' + 1), linked to that row's code.
            If Not VendeCondimento(lstProduto, VariavelInputPadrao, lstProduto.SelectedItems(0).SubItems(ColunasLista.ColCodigo).Text, indice + 1) Then
                MsgBox("Erro ao inserir a observação na lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Timer2.Enabled = ativado
                Exit Function
            End If

            ' Text is appended with a trailing space. For example, "SEM SAL " plus "BEM PASSADO"
            ' gives "SEM SAL BEM PASSADO ".
            If lblObservacao.Text = "" Then
                Timer2.Enabled = ativado
                TecladoQwerty = True
                lblObservacao.Text = VariavelInputPadrao & Space(1)
            Else
                Timer2.Enabled = ativado
                TecladoQwerty = True
                lblObservacao.Text = lblObservacao.Text & VariavelInputPadrao & Space(1)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opening text for the fiscal printer. In counter mode it reads "Abertura de Pedido".
    ''' Otherwise the sale type and trimmed table are added, so FrmVenda "Mesa" with txtMesa " 12 "
    ''' gives "Abertura de Mesa: 12".
    ''' </summary>
    Private Function TextoAbreECF() As String
        TextoAbreECF = Nullo
        Try
            ' When the configured model name contains a specific brand string (compared in upper
            ' case), a blank line is placed first.
            If InStr(UCase(Config.Config_Perifericos_Modelo_ECF), "BEMATECH") <> 0 Then
                TextoAbreECF = TextoAbreECF & Space(1) & vbCrLf
            End If
            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                TextoAbreECF = TextoAbreECF & "Abertura de Pedido"
            Else
                TextoAbreECF = TextoAbreECF & "Abertura de " & ComCLS.FrmVenda & ": " & Trim(txtMesa.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the cash-removal screen only when ValidaEmDigitacao passes, and returns that screen's
    ''' result. Exceptions leave False.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        CaixaRemove = False
        Try
            If ValidaEmDigitacao() = False Then Return False

            If TelaCaixaRemove() = False Then Return False
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same gate as CaixaRemove, then returns the result of TelaVisualizaProdutoHora(True).
    ''' </summary>
    Private Function ProdutoVendidoHora() As Boolean
        ProdutoVendidoHora = False
        Try
            If ValidaEmDigitacao() = False Then Return False

            If TelaVisualizaProdutoHora(True) Then Return True Else Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Any error from GrupoMaisVendido is ignored with no message.
    ''' </summary>
    Private Sub PWBTMaisVendidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaisVendidos.Click
        Try
            GrupoMaisVendido()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the additionals screen for the selected row, with the same selection and cancelled or
    ''' printed checks as the observation button. Exceptions are swallowed.
    ''' </summary>
    Private Sub PwBtAdicional_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicional.Click
        Try
            Dim Index As Integer = GetLstIndex(lstProduto)

            If Index = -1 Then
                MsgBox("Selecione um produto para acrescentar um adicional !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            Dim ItemCodigo As String = lstProduto.Items(Index).SubItems(ColunasLista.ColCodigo).Text
            Dim ItemNome As String = lstProduto.Items(Index).SubItems(ColunasLista.Col_Produto).Text
            Dim ItemItem As String = lstProduto.Items(Index).SubItems(ColunasLista.Col_Item).Text
            Dim ItemQuantidade As String = lstProduto.Items(Index).SubItems(ColunasLista.Col_Qtde).Text

            If ItemNome.StartsWith("----") = False And ItemNome.StartsWith(">") = False Then
                If lstProduto.Items(Index).SubItems(ColunasLista.Col_ItemExcluido).Text = "True" Then
                    MessageBox.Show(Me, "Não é possível abrir tela de Adicionais e Composição." & Environment.NewLine & "Item já cancelado.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                ElseIf (InStr(ComCLS.FrmVenda, "Balcão") = 0 And lstProduto.Items(Index).SubItems(ColunasLista.Col_Produto).ForeColor = Color.Navy) Then
                    MessageBox.Show(Me, "Não é possível abrir tela de Adicionais e Composição." & Environment.NewLine & "Item já impresso.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            ElseIf (Index = -1) Then
                MsgBox("Selecione um produto para acrescentar um adicional !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' Detail rows never open the specials screen, even when they are not cancelled.
            If ItemNome.StartsWith("----") Then Exit Sub
            If ItemNome.StartsWith(">") Then Exit Sub

            ' itemSubgrupo True makes EscolheComplemento use this row's code and name instead of
            ' the last list row. The row's quantity becomes the multiplier for removals.
            EscolheComplemento(False, True, ItemCodigo, ItemNome, False, ItemQuantidade, ItemItem)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Walks up from the last row while column 3 is empty. It returns column 0 of the first row
    ''' found with column 3 filled.
    ''' </summary>
    Private Function ItemNomeLast() As String
        ComCLS.EmBranco(ItemNomeLast)
        Try
            Dim i As Integer = lstProduto.Items.Count - 1

            Do While GetLstTexto(lstProduto, i, 3) = ""
                i = i - 1
            Loop

            ItemNomeLast = GetLstTexto(lstProduto, i, 0)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns False unless ComPromo. Scanning from the bottom, a product row met first gives False
    ''' and a complement row met first gives True. If neither is found, it stays False.
    ''' </summary>
    Private Function ItemEspecialLast() As Boolean
        ItemEspecialLast = False
        Try
            Dim i As Integer = 0
            Dim indexrow As Integer = lstProduto.Items.Count - 1

            If Not ComPromo() Then Return False

            For i = indexrow To 0 Step -1
                If YesUmProduto(i) Then
                    Return False
                ElseIf YesUmComplemento(i) Then
                    Return True
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works only when the list has rows and the last row's column 3 is numeric. The last row's
    ''' image must also fit the mode: 2 outside counter mode, 0 in counter or contingency mode.
    ''' Otherwise the operator is told to type the product first.
    ''' </summary>
    Private Function EscolheComplemento(ByVal emCascata As Boolean, ByVal itemSubgrupo As Boolean, ByVal itemCodigo As String, ByVal itemNome As String, Optional ByVal vendafracionada As Boolean = False, Optional ByVal QuantidadeItem As String = "", Optional ByVal contadorInteiro As String = "0") As Boolean
        EscolheComplemento = False
        Dim dQtde As String
        Try
            dQtde = lblQtde.Text
            If lstProduto.Items.Count = 0 Then
                MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
            ElseIf ((InStr(ComCLS.FrmVenda, "Balcão") = 0 And GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 2) Or _
                    (InStr(ComCLS.FrmVenda, "Balcão") > 0 And GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 0) Or _
                    (InStr(ComCLS.FrmVenda, "Contingência") > 0 And GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 0)) And IsNumeric(GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 3)) Then

                ' Also used below as the multiplier for the removed-ingredient quantities.
                FRM_Especial.QuantidadeVendidaItem = QuantidadeItem

                ' itemSubgrupo forces cascade mode with the caller's code and name. Otherwise
                ' cascade, code and name come from the last rows of the list.
                If itemSubgrupo Then
                    FRM_Especial.EspecialCascata = True
                    FRM_Especial.FinalizouEspecial = False
                    FRM_Especial.CodigoProduto = itemCodigo
                    FRM_Especial.NomeProduto = itemNome

                    FRM_Especial.ShowDialog()
                Else
                    FRM_Especial.EspecialCascata = ItemEspecialLast()
                    FRM_Especial.FinalizouEspecial = False
                    FRM_Especial.CodigoProduto = ItemCodigoLast(False, False)
                    FRM_Especial.NomeProduto = ItemNomeLast()
                    FRM_Especial.ShowDialog()
                End If

                'Caso não tenha finalizado ou cancelado o item anterior então não abre o especial !!!!
                If FRM_Especial.FinalizouEspecial = False Then
                    If FRM_Especial.CancelaItemAnterior = True Then
                        FRM_Cancela_Ultimo(True, FRM_Especial.FinalizouEspecial)
                        Exit Function
                    Else
                        'Procedimento alternativo no caso só digitar os itens de adicional obrigatório(EscolheAdicional - Frm_VendasAdicionais.vb)
                        'Query que pega o index do lstProduto, para não passar o index quando já estiver no lstCancela
                        Dim indexListaProduto As Integer = ListaIndexRetorna()
                        FRM_Complemento_Minimo_Verifica(indexListaProduto)
                        Return False
                    End If
                Else
                    ' When the dialog finished, ItemCodigoLast runs again with its first flag
                    ' flipped for fractional sales. Its return value is ignored.
                    ItemCodigoLast(Not vendafracionada, False)
                End If

                Dim i As Integer, codigoAdicional As String
                Dim itemNovaQuantidade As String, nomeAdicional As String, b As Boolean, itemQuantidade As String

                FrmEvento()

                'Verificar se o produto é composto
                If InStr(lblQtde.Text, "/") > 0 Then
                    itemQuantidade = QuantidadeUltimoItem()
                Else
                    itemQuantidade = lblQtde.Text
                End If

                Dim contadorComplementoObrigatorio As Integer

                ' Each GridView2 row with empty "Marcado" is recorded with a negative quantity.
                ' For example, a row quantity of 1 with QuantidadeItem 2 records -2. Then an "S/
                ' name" line is added after the selected row.
                For i = 0 To FRM_Especial.GridView2.DataRowCount - 1
                    If FRM_Especial.GridView2.GetRowCellDisplayText(i, "Marcado") = "" Then 'Marcado significa que não deve ser inserido na lista
                        If Not ComCLS.VendaEspecialInsert(Config.ConexaoDados, txtMesa.Text, FRM_Especial.GridView2.GetRowCellDisplayText(i, "Código Produto"), (-C_dblCampo(FRM_Especial.GridView2.GetRowCellDisplayText(i, "Quantidade")) * C_dblCampo(QuantidadeItem)), txtContadorInteiros.Text, Config.TerminalNumero, False, False, "") Then
                            Return False
                        End If

                        Dim itemCodigoProdutoPrincipal As String
                        ' The main item is the currently selected row. Its code and Col_Item
                        ' number link the removal line and its text.
                        Dim indexItemCodigoProdutoPrincipal As Integer = GetLstIndex(lstProduto)
                        itemCodigoProdutoPrincipal = lstProduto.Items(indexItemCodigoProdutoPrincipal).SubItems(ColunasLista.ColCodigo).Text

                        Dim index As String = lstProduto.SelectedItems(0).Index.ToString()
                        If VendeCondimento(lstProduto, "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(i, "Nome Produto"), itemCodigoProdutoPrincipal, index + 1) Then '"S/" apenas para ficar claro que é um famoso sem
                            FrmEvento()
                            itemCondimento = "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(i, "Nome Produto") & Space(1)

                        Else
                            Return False
                        End If

                        'Lança as observações também, caso o item de famoso seja famoso sem...
                        If Trim(itemCondimento) <> "" Then
                            Dim itemItemNumero As String = lstProduto.Items(indexItemCodigoProdutoPrincipal).SubItems(ColunasLista.Col_Item).Text
                            ' itemCondimento is cleared after a successful save so the next grid
                            ' row starts empty. Any failure returns False, and rows already
                            ' recorded stay.
                            If ProdutoCondimentoUpdate(txtMesa.Text, itemItemNumero, itemCondimento, itemCodigoProdutoPrincipal, True) Then
                                FrmEvento()
                                itemCondimento = ""
                            Else
                                Return False
                            End If
                        End If

                    End If
                Next

                ' Only GridView1 rows with a nonzero quantity are sold. The dialog's
                ' CodigoProduto, the row observation and contadorInteiro are passed on.
                For i = 0 To FRM_Especial.GridView1.DataRowCount - 1
                    If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade")) <> 0 Then
                        itemNovaQuantidade = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade")
                        nomeAdicional = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Nome Produto")
                        codigoAdicional = FRM_Especial.GridView1.GetRowCellDisplayText(i, "Código Adicional")
                        b = FRM_Especial.GridView1.GetRowCellValue(i, "Nao Vender Adicional")

                        If VendeItemEspecial(FRM_Especial.GridView1.GetRowCellDisplayText(i, "Código Adicional"), FRM_Especial.GridView1.GetRowCellDisplayText(i, "Nome Produto"), FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade"), CampoLast(i), FRM_Especial.CodigoProduto, FRM_Especial.GridView1.GetRowCellDisplayText(i, "Observação"), contadorInteiro) Then
                            contadorComplementoObrigatorio += 1
                            FrmEvento()

                        Else
                            Return False
                        End If
                    End If
                Next

                ' True only after both grids were processed with no failed insert.
                Return True

            Else
                MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' Always runs. It re-enables btnRecebimento, clears the dialog, and restores the
            ' lblQtde value captured on entry, undoing whatever was written there meanwhile.
            btnRecebimento.Enabled = True
            FRM_Especial.FrmErase()
            lblQtde.Text = dQtde
        End Try
    End Function


End Class
