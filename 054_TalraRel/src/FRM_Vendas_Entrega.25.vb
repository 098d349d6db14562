' Handles the specials step of a sale on this form: the FRM_Especial dialog is opened for the
' latest product in lstProduto, then removed ingredients and added items are recorded. Unchecked
' rows in the dialog's GridView2 are saved as negative-quantity complements, and each also gets an
' "S/ name" note on the product's observation. GridView1 rows with a nonzero quantity are sold
' through VendeItemEspecial and VendeItemProduto. The helpers read lstProduto from the bottom up:
' column 11 "0" marks a product, "1" marks a complement, and rows with image 3 are skipped. Shared
' Armazena* fields carry quantity, price and code between these calls, so their order matters.
Imports DevExpress.XtraEditors
Imports RenroNex
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports Util.Conversoes.Converters
Imports Util.Formulario

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the dialog was finished and every removal insert and note update
    ''' succeeded. emCascata is not read; with itemSubgrupo False, the code and name come from the
    ''' list instead of the arguments.
    ''' </summary>
    Private Function EscolheComplemento(ByVal emCascata As Boolean, ByVal itemSubgrupo As Boolean, ByVal itemCodigo As String, ByVal itemNome As String, Optional ByVal QuantidadeItem As String = "") As Boolean
        EscolheComplemento = False
        Try
            Dim mDesc, mCodigo, mItemId, mNomeItem, mObservacao As String
            Dim mNaoVender As Boolean
            If lstProduto.Items.Count <> 0 Then

                ' Needs a last row with image 4 or 2 and a numeric counter in column 6; any other
                ' case falls through to the prompt below.
                If (GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 4 Or GetLstImage(lstProduto, lstProduto.Items.Count - 1) = 2) And GetLstImage(lstProduto, lstProduto.Items.Count - 1) <> 3 And IsNumeric(GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 6)) = True Then

                    ' The dialog's properties are set before ShowDialog so it opens with the right
                    ' product and quantity; FrmErase in Finally resets it for the next use.
                    FRM_Especial.QuantidadeVendidaItem = QuantidadeItem
                    If itemSubgrupo Then
                        FRM_Especial.EspecialCascata = True
                        FRM_Especial.FinalizouEspecial = False
                        FRM_Especial.CodigoProduto = itemCodigo
                        FRM_Especial.NomeProduto = itemNome
                        FRM_Especial.ShowDialog()
                    Else
                        FRM_Especial.EspecialCascata = ItemEspecialLast()
                        FRM_Especial.FinalizouEspecial = False
                        FRM_Especial.CodigoProduto = ItemCodigoLast(False)
                        FRM_Especial.NomeProduto = ItemNomeLast()
                        FRM_Especial.ShowDialog()
                    End If

                    ' Closing without finishing can also undo the previous item through
                    ' AnalisaMenos when the dialog asks for it.
                    If FRM_Especial.FinalizouEspecial = False Then
                        If FRM_Especial.CancelaItemAnterior = True Then
                            Call AnalisaMenos()
                        End If
                        Return False
                    End If
                    ' Stores the last product or complement's column 2 quantity in
                    ' ArmazenaQuantidade; the removal quantities below are multiplied by it.
                    Call ItemCodigoLast(True)

                    FrmEvento()
                    Dim c As Integer
                    Dim mQuantidadeNegativa = ArmazenaQuantidade

                    ' Each unchecked ingredient becomes a negative complement: a row quantity of 2
                    ' with ArmazenaQuantidade "3" inserts "-6". A quantity containing "/" is first
                    ' passed through ConverteQTDE, with the flag True only for the first row.
                    For c = 0 To FRM_Especial.GridView2.DataRowCount - 1
                        'VERIFICA SE A QUANTIDADE É UM DIVISOR
                        If ArmazenaQuantidade.IndexOf("/") <> -1 Then
                            ArmazenaQuantidade = ComCLS.ConverteQTDE(ArmazenaQuantidade, c = 0)
                        End If
                        If FRM_Especial.GridView2.GetRowCellDisplayText(c, "Marcado") = "" Then
                            'cria um complemento com a quantidade negativa
                            If Not ComCLS.VendaEspecialInsert(Config.ConexaoDados, itemNumero, FRM_Especial.GridView2.GetRowCellDisplayText(c, "Código Produto"), CStr(-C_dblCampo(FRM_Especial.GridView2.GetRowCellDisplayText(c, "Quantidade")) * C_dblCampo(ArmazenaQuantidade)), txtContadorInteiros.Text, Config.TerminalNumero, False, False, "") Then
                                Return False
                            End If
                            FrmEvento()

                            ' Builds the note with a trailing space, so Trim never yields empty
                            ' here; the note is appended to the last product's observation.
                            itemCondimento = "S/ " & FRM_Especial.GridView2.GetRowCellDisplayText(c, "Nome Produto") & Microsoft.VisualBasic.Space(1)
                            If Trim(itemCondimento) <> "" Then
                                If ProdutoCondimentoUpdate(itemNumero, ItemContadorLast(False), itemCondimento, ItemCodigoLast(False, True), True) Then
                                    FrmEvento()
                                    itemCondimento = ""
                                Else
                                    Return False
                                End If
                            End If
                        End If
                    Next

                    Dim d As Integer
                    ' Only GridView1 rows with a nonzero quantity are sold. CampoLast tells
                    ' VendeItemEspecial whether the row is the last one left to sell.
                    For d = 0 To FRM_Especial.GridView1.DataRowCount - 1

                        If C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(d, "Quantidade")) <> 0 Then

                            mQuantidadeNegativa = FRM_Especial.GridView1.GetRowCellDisplayText(d, "Quantidade")
                            mNomeItem = FRM_Especial.GridView1.GetRowCellDisplayText(d, "Nome Produto")
                            mItemId = FRM_Especial.GridView1.GetRowCellDisplayText(d, "Código Adicional")
                            mNaoVender = FRM_Especial.GridView1.GetRowCellValue(d, "Nao Vender Adicional")
                            mObservacao = FRM_Especial.GridView1.GetRowCellDisplayText(d, "Observação")
                            ArmazenaObservacao = mObservacao

                            If VendeItemEspecial(FRM_Especial.GridView1.GetRowCellDisplayText(d, "Código Adicional"), FRM_Especial.GridView1.GetRowCellDisplayText(d, "Nome Produto"), FRM_Especial.GridView1.GetRowCellDisplayText(d, "Quantidade"), CampoLast(d), FRM_Especial.CodigoProduto) Then
                                c = c + 1
                                FrmEvento()
                            End If


                        End If

                    Next
                    Return True

                End If

            End If
            ' Reached only when the list is empty or the last row fails the check above, because
            ' every path inside that check returns first.
            MsgBox("Digite o produto em seguida clique no botão especiais !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including errors, so a leftover note or dialog state never
            ' carries into the next item.
            itemCondimento = ""
            FRM_Especial.FrmErase()
        End Try
    End Function

    ''' <summary>
    ''' Sells one added item under the special. ArmazenaPreco and ArmazenaUmTerco are saved first
    ''' and put back on both return paths, so the main product's values come back after the sale.
    ''' </summary>
    Private Function VendeItemEspecial(ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal ItemLast As Boolean, ByVal CodigoAdicional As String) As Boolean

        VendeItemEspecial = False

        Dim criaText As New TextBox
        Try

            Dim ArmazenaPrecoItem As String
            ArmazenaPrecoItem = ArmazenaPreco
            Dim mDataSet As DataSet
            Dim opcaoUmTerco As Boolean = False
            opcaoUmTerco = ArmazenaUmTerco

            ' Clears the fractional surcharge so a value left by an earlier item is not applied to
            ' this add-on.
            acrescimoFracionadoItem = 0

            ' For a numeric add-on code the one-third option is turned off, and the price is
            ' replaced by the stock sale price of Codigo in the configured store. No row or a null
            ' price keeps the stored price.
            If IsNumeric(CodigoAdicional) Then
                ArmazenaUmTerco = False
                'REGRA 16/10/2011 especial nao usa 1/3

                Dim mSql As String
                'caso especial sem adicional pega o valor normal
                mSql = " select [preço venda] from estoque where [código produto]=" & Val(Codigo) & " and loja = " & ClasseFuncoesGerais.ConfigLoja

                mDataSet = New DataSet
                mDataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, mSql, False, True)

                If mDataSet.Tables(0).Rows.Count = 0 Then
                Else
                    If Not IsDBNull(mDataSet.Tables(0).Rows(0).Item("preço venda")) Then
                        ArmazenaPreco = mDataSet.Tables(0).Rows(0).Item("preço venda")
                    End If
                End If

            End If

            ArmazenaCodigo = Codigo

            ' CodigoAdicional is converted with CInt; if the text is not numeric the Catch shows
            ' the error and the function returns False.
            If VendeItemProduto(False, True, ItemLast, True, CInt(CodigoAdicional), 0D, Quantidade, Nothing) Then

                ArmazenaPreco = ArmazenaPrecoItem
                ArmazenaUmTerco = opcaoUmTerco
                Return True
            End If
            ArmazenaPreco = ArmazenaPrecoItem
            ArmazenaUmTerco = opcaoUmTerco
            Return False

        Catch f As Exception
            MsgBox(f.Message)
        Finally
            criaText.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Walks up from the bottom and returns column 0 of the first product, or of the first
    ''' complement when SemADD is False and its image is not 3. It returns "" when none match; with
    ''' EmQTDE it also stores that row's quantity.
    ''' </summary>
    Private Function ItemCodigoLast(ByVal EmQTDE As Boolean, Optional ByVal SemADD As Boolean = False, Optional ByVal coluna As Integer = 11) As String
        Dim itemCodigo As String
        itemCodigo = ""
        Try

            For i As Integer = lstProduto.Items.Count - 1 To 0 Step -1
                If (YesUmProduto(i, coluna)) Or (YesUmComplemento(i, coluna) And SemADD = False And GetLstImage(lstProduto, i) <> 3) Then
                    itemCodigo = GetLstTexto(lstProduto, i, 0)
                    If EmQTDE Then
                        ArmazenaQuantidade = GetLstTexto(lstProduto, i, 2)
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return itemCodigo

    End Function
    ''' <summary>
    ''' Returns column 1 of the lowest row that has a counter in column 6 and an image other than 3.
    ''' </summary>
    Private Function ItemNomeLast() As String
        ComCLS.EmBranco(ItemNomeLast)
        Try
            For i As Integer = lstProduto.Items.Count - 1 To 0 Step -1
                If (GetLstTexto(lstProduto, i, 6) <> "") And (GetLstImage(lstProduto, i) <> 3) Then
                    Return GetLstTexto(lstProduto, i, 1)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' True only when promotions apply and the lowest row without image 3 is a complement rather
    ''' than a product.
    ''' </summary>
    Private Function ItemEspecialLast() As Boolean
        ItemEspecialLast = False
        Try
            Dim ultimoItem As Integer = lstProduto.Items.Count - 1
            If Not ComPromo() Then
                Return False
            End If
            For i As Integer = ultimoItem To 0 Step -1
                If (YesUmProduto(i) And GetLstImage(lstProduto, i) <> 3) Then
                    Return False
                End If
                If (YesUmComplemento(i) And GetLstImage(lstProduto, i) <> 3) Then
                    Return True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Checks whether any later GridView1 row still has a quantity: with quantities 1, 0, 2,
    ''' CampoLast(0) is False and CampoLast(2) is True.
    ''' </summary>
    Private Function CampoLast(ByVal itemCount As Integer) As Boolean
        CampoLast = True
        Try
            For i As Integer = itemCount + 1 To FRM_Especial.GridView1.DataRowCount - 1
                If (C_dblCampo(FRM_Especial.GridView1.GetRowCellDisplayText(i, "Quantidade")) <> 0) Then
                    Return False
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the column 6 counter of the lowest product row, or "" when there is none; EmQTDE is
    ''' not read.
    ''' </summary>
    Private Function ItemContadorLast(ByVal EmQTDE As Boolean) As String
        ItemContadorLast = ""
        Try
            For i As Integer = lstProduto.Items.Count - 1 To 0 Step -1
                If YesUmProduto(i) Then
                    Return GetLstTexto(lstProduto, i, 6)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' With arzCompleta, the stored observation is fetched first and the new text is added after
    ''' it: "BEM PASSADO" plus "S/ CEBOLA " saves "BEM PASSADO S/ CEBOLA ". The list is changed only
    ''' after the database update succeeds.
    ''' </summary>
    Private Function ProdutoCondimentoUpdate(ByVal mEsa As String, ByVal arzCount As String, ByVal itemCondimento As String, ByVal arzCodigo As String, ByVal arzCompleta As Boolean) As Boolean
        ProdutoCondimentoUpdate = False
        Try
            Dim mSql As String
            Dim indice As Integer
            If arzCompleta Then
                mSql = "Execute Produto_Seleciona_Observacao "
                mSql = mSql & C_numCampo(mEsa, False)
                mSql = mSql & "," & C_numCampo(arzCount, False)
                mSql = mSql & "," & C_numCampo(arzCodigo, False)
                If Not ComCLS.CampoOptional(Config.ConexaoDados, mSql, False, True, "Observação", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    Return False
                End If
                If Not SeVazio(ComCLS.Retorno1) Then
                    itemCondimento = Trim(ComCLS.Retorno1) & Microsoft.VisualBasic.Space(1) & itemCondimento
                End If
            End If

            If ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, mEsa, arzCodigo, arzCount, itemCondimento) Then
                For indice = 0 To lstProduto.Items.Count() - 1
                    ' Rows whose first column starts with "---" are skipped; every other row with
                    ' the same item counter gets the new observation.
                    If Not lstProduto.Items(indice).SubItems(0).Text.StartsWith("---") Then
                        If lstProduto.Items(indice).SubItems(ColunasLista.Col_Item).Text = arzCount.ToString Then

                            lstProduto.Items(indice).SubItems(ColunasLista.Col_Observacao).Text = itemCondimento

                        End If
                    End If
                Next
                Return True
            Else
                MsgBox("Erro ao alterar observação do produto !", MsgBoxStyle.Critical, Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A row counts as a product when the given column (11 by default) reads exactly "0"; an error
    ''' shows a message and returns False.
    ''' </summary>
    Private Function YesUmProduto(ByVal iCount As Integer, Optional ByVal coluna As Integer = 11) As Boolean
        YesUmProduto = False
        Try
            If GetLstTexto(lstProduto, iCount, coluna) = "0" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' A row counts as a complement when the given column reads exactly "1".
    ''' </summary>
    Private Function YesUmComplemento(ByVal iCount As Integer, Optional ByVal coluna As Integer = 11) As Boolean
        YesUmComplemento = False
        Try
            If GetLstTexto(lstProduto, iCount, coluna) = "1" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns the index of the first selected row. With nothing selected the function ends without
    ''' Return and yields 0, the same value as the first row.
    ''' </summary>
    Private Function ListaIndexGet() As Integer
        Try
            Dim li As New ListViewItem
            For Each li In lstProduto.Items
                If lstProduto.Items(li.Index).Selected = True Then
                    Return li.Index
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' An index past the end changes nothing yet still returns True; a negative index throws, and
    ''' the Catch makes it return False.
    ''' </summary>
    Private Function ListaIndexSet(ByVal Index As Integer) As Boolean
        ListaIndexSet = False
        Try
            If lstProduto.Items.Count > 0 Then
                If Index <= lstProduto.Items.Count - 1 Then
                    lstProduto.Items(Index).Selected = True
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Moves the selection up one row and wraps to the last row from the top; with nothing selected
    ''' it also jumps to the last row. The Do loop always exits on its first pass.
    ''' </summary>
    Private Sub ListaSobeItem()
        Try
            Do
                Dim li As New ListViewItem
                Dim itemCheck As Integer = -1
                'localiza o item ativo da lista
                For Each li In lstProduto.Items
                    If lstProduto.Items(li.Index).Selected Then
                        itemCheck = li.Index
                        Exit For
                    End If
                Next

                'sobe a barra de seleção em 1 item
                'posiciona na ultima linha da lista caso atinja a primeira linha
                If itemCheck - 1 >= 0 Then

                    ' Scrolls before selecting so the new row is shown; evento then reacts to the
                    ' changed selection.
                    lstProduto.EnsureVisible(itemCheck - 1)

                    lstProduto.Items(itemCheck - 1).Selected = True

                    evento()

                    Exit Do
                Else

                    ListaIndexSet(lstProduto.Items.Count - 1)

                    Exit Do
                End If
            Loop

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuProdutosEspeciais_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuProdutosEspeciais.ItemClick
        Try

            ' The numbers are converted to False and "0", so the dialog always takes its product
            ' from the list; any error here is ignored.
            EscolheComplemento(0, False, 0, "", "")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuConferencia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConferencia.ItemClick
        Try
            ' Unlike the specials button, errors here go to the error log instead of a message
            ' box.
            Call ImprimeConferenciaContaCliente()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
