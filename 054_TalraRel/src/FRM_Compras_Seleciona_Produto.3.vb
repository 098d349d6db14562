' Resolves a typed product code or supplier reference into a full product record for a purchase
' entry, fills the price and tax fields, and keeps quantity, unit price and total in step as the
' user edits. AnalisaEnterProduto runs a lookup through ComCLS.ProcuraCampos25 and reads the row
' back as ComCLS.Retorno1 to Retorno26, in the order of the column list. It then copies those
' values into the form's controls and moves focus to the quantity box. The TextChanged handlers
' then recompute the total from quantity times unit price, or the unit price from total over
' quantity. Each handler acts only while its own box has focus, so values set by code do not set
' off a chain of recalculations. Form-level state shared with the rest of the class includes
' FrmOpen, validaInventarioPendente, TemDireito, TributoAnterior, TotalCalculadora and
' ArmazenaCodigoCardapio.
Imports TalraRel.FuncoesDados
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet
Imports Util.Conversoes

Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas de Tela"


    ''' <summary>
    ''' Returns True only when a product is found, is not composite, has no pending inventory in the
    ''' current store, and its data has been copied into the form. The name of Campo decides the
    ''' lookup: txtCodigoReferencia searches by supplier reference, and any other box searches by
    ''' product code. validaInventarioPendente is set True on entry and is cleared only on the
    ''' pending-inventory path.
    ''' </summary>
    Private Function AnalisaEnterProduto(ByVal Campo As TextBox) As Boolean
        AnalisaEnterProduto = False
        validaInventarioPendente = True
        Try
            ' An empty box returns False quietly, with no message and no change of focus.
            If Campo.Text = "" Then
                Exit Function
            Else
                ' The reference lookup uses an inner join, so it matches only products that have a
                ' reference row for this supplier in the same store as the stock row.
                If Campo.Name = "txtCodigoReferencia" Then
                    If Not ComCLS.ProcuraCampos25("Código Produto",
                                                  "Código Referência",
                                                  "Nome Produto",
                                                  "Grupo",
                                                  "Subgrupo",
                                                  "Unidade Compra",
                                                  "Preço Compra",
                                                  "CFOP",
                                                  "CST",
                                                  "Redução ICMS",
                                                  "IPI",
                                                  "Produto Composto",
                                                  "Tributo Compra",
                                                  "Dividido Por",
                                                  "Plano de Contas",
                                                  "Plano de Contas2",
                                                  "Unidade",
                                                  "PIS_Valor_Entrada",
                                                  "PIS_Per_Entrada",
                                                  "PIS_Tipo_Calculo_Entrada",
                                                  "CST_PIS_Entrada",
                                                  "COFINS_Valor_Entrada",
                                                  "COFINS_Per_Entrada",
                                                  "COFINS_Tipo_Calculo_Entrada",
                                                  "CST_COFINS_Entrada",
                                                  "CSOSN_Entrada",
                                                  "", "", "", "",
                                                  Config.ConexaoDados, "SELECT [Código Produto], b.CodigoReferencia as [Código Referência], [Nome Produto], [Grupo], [Subgrupo], [Unidade Compra], [Preço Compra], [CFOP], [CST], [Redução ICMS], [IPI], [Produto Composto], [Tributo Compra], [Dividido Por], [Plano de Contas], [Plano de Contas2], [Unidade], [PIS_Valor_Entrada], [PIS_Per_Entrada], [PIS_Tipo_Calculo_Entrada], [CST_PIS_Entrada], [COFINS_Valor_Entrada], [COFINS_Per_Entrada], [COFINS_Tipo_Calculo_Entrada], [CST_COFINS_Entrada], [CSOSN_Entrada]" & vbNewLine &
                                                                                        "FROM [Estoque] a " & vbNewLine &
                                                                                        "join [EstoqueFornecedores] b " & vbNewLine &
                                                                                        "   on a.[Código Produto] = b.CodigoProduto_FK " & vbNewLine &
                                                                                        "   and b.CodigoFornecedor_FK = " & crtNumero(CodigoFornecedor) & vbNewLine &
                                                                                        "   and b.CodigoLoja_FK = a.[Loja]" & vbNewLine &
                                                                                        "WHERE b.[CodigoReferencia] = " & crtTexto(Campo.Text.Trim) & vbNewLine &
                                                                                        "      and a.[Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) Then
                        ' On a failed lookup the reference box is cleared and refocused, and the
                        ' function returns the False set at entry.
                        MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtCodigoReferencia, False)
                        Exit Function
                    End If
                Else
                    ' The code lookup uses a left join, so a product with no link to this supplier
                    ' is still found; its Código Referência then comes back empty.
                    If Not ComCLS.ProcuraCampos25("Código Produto",
                                                  "Código Referência",
                                                  "Nome Produto",
                                                  "Grupo",
                                                  "Subgrupo",
                                                  "Unidade Compra",
                                                  "Preço Compra",
                                                  "CFOP",
                                                  "CST",
                                                  "Redução ICMS",
                                                  "IPI",
                                                  "Produto Composto",
                                                  "Tributo Compra",
                                                  "Dividido Por",
                                                  "Plano de Contas",
                                                  "Plano de Contas2",
                                                  "Unidade",
                                                  "PIS_Valor_Entrada",
                                                  "PIS_Per_Entrada",
                                                  "PIS_Tipo_Calculo_Entrada",
                                                  "CST_PIS_Entrada",
                                                  "COFINS_Valor_Entrada",
                                                  "COFINS_Per_Entrada",
                                                  "COFINS_Tipo_Calculo_Entrada",
                                                  "CST_COFINS_Entrada",
                                                  "CSOSN_Entrada",
                                                  "", "", "", "",
                                                  Config.ConexaoDados, "SELECT [Código Produto], b.CodigoReferencia as [Código Referência], [Nome Produto], [Grupo], [Subgrupo], [Unidade Compra], [Preço Compra], [CFOP], [CST], [Redução ICMS], [IPI], [Produto Composto], [Tributo Compra], [Dividido Por], [Plano de Contas], [Plano de Contas2], [Unidade], [PIS_Valor_Entrada], [PIS_Per_Entrada], [PIS_Tipo_Calculo_Entrada], [CST_PIS_Entrada], [COFINS_Valor_Entrada], [COFINS_Per_Entrada], [COFINS_Tipo_Calculo_Entrada], [CST_COFINS_Entrada], [CSOSN_Entrada]" & vbNewLine &
                                                                                        "FROM [Estoque] a" & vbNewLine &
                                                                                        "left join [EstoqueFornecedores] b " & vbNewLine &
                                                                                        "   on a.[Código Produto] = b.CodigoProduto_FK " & vbNewLine &
                                                                                        "   and b.CodigoFornecedor_FK = " & crtNumero(CodigoFornecedor) & vbNewLine &
                                                                                        "   and b.CodigoLoja_FK = a.[Loja]" & vbNewLine &
                                                                                        "WHERE [Código Produto] = " & crtNumero(Campo.Text.Trim) & vbNewLine &
                                                                                        "      and a.[Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) Then
                        MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtCodigoProduto, False)

                        Exit Function
                    End If
                End If
            End If

            ' A lookup can report success and still return a blank product code; that case gets
            ' the same "not found" handling, applied to whichever box was used.
            If Trim(ComCLS.Retorno1) = "" Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                If Campo.Name = "txtCodigoReferencia" Then
                    LimpaeFoco(txtCodigoReferencia, False)
                Else
                    LimpaeFoco(txtCodigoProduto, False)
                End If

                Exit Function
            Else
                ' Retorno12 holds the Produto Composto column, and composite products are rejected
                ' for purchase entry.
                If CBool2(ComCLS.Retorno12) Then
                    MsgBox("Produtos compostos não são permitidos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    If Campo.Name = "txtCodigoReferencia" Then
                        LimpaeFoco(txtCodigoReferencia, False)
                    Else
                        LimpaeFoco(txtCodigoProduto, False)
                    End If

                    Exit Function
                End If
                ' Checks the Inventario Pendente table for this product code in the configured
                ' store; any row there blocks the entry.
                Dim dt = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Inventario Pendente] WHERE [Código Produto] = " & crtNumero(ComCLS.Retorno1) & " AND [Loja] = " & crtNumero(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB, True)
                If dt.Tables(0).Rows.Count > 0 Then
                    Application.DoEvents()
                    If Campo.Name = "txtCodigoReferencia" Then
                        LimpaeFoco(txtCodigoReferencia, False)
                    Else
                        LimpaeFoco(txtCodigoProduto, False)
                    End If
                    ' Both TemDireito and validaInventarioPendente are set False here, and the box
                    ' is cleared before the message is shown.
                    TemDireito = False
                    AnalisaEnterProduto = False
                    validaInventarioPendente = False
                    MsgBox("Produto (" & ComCLS.Retorno1 & " - " & ComCLS.Retorno3 & ") com inventário pendente, não é possível dar entrada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

                dt.Dispose()
                ' FrmOpen stays True while the fields are being filled; the Finally block sets it
                ' back to False on every exit, including the early ones and errors.
                FrmOpen = True
                txtCodigoProduto.Text = ComCLS.Retorno1
                txtCodigoReferencia.Text = ComCLS.Retorno2
                txtNomeProduto.Text = ComCLS.Retorno3
                txtGrupo.Text = ComCLS.Retorno4
                txtSubgrupo.Text = ComCLS.Retorno5
                txtUnCompra.Text = ComCLS.Retorno6
                ' The total starts equal to the purchase price, as for a quantity of one. These
                ' assignments do not trigger the TextChanged recalculations, because those boxes
                ' do not have focus.
                txtPrecoUn.Text = FormataPreco(ComCLS.Retorno7)
                txtValor.Text = FormataPreco(ComCLS.Retorno7)
                cb_CFOP.Text = ComCLS.Retorno8
                ' Both tax-code boxes are cleared first so only one of them ends up filled, chosen
                ' by the CSOSN_Entrada flag in Retorno26.
                cb_CSOSN.Text = ""
                cb_CST.Text = ""

                If ComCLS.Retorno9 <> "" Then
                    ' A blank CSOSN flag is treated as "0" so CBool does not fail, and the CST
                    ' path is taken.
                    If ComCLS.Retorno26.Trim = "" Then
                        ComCLS.Retorno26 = "0"
                    End If

                    If CBool(ComCLS.Retorno26) Then
                        ' When the flag is true, the CST value from Retorno9 goes into the CSOSN
                        ' box, formatted by crtNumeroFixo with 3 and 0.
                        cb_CSOSN.Text = Util.Conversoes.Converters.crtNumeroFixo(ComCLS.Retorno9, 3, 0)
                    Else
                        cb_CST.Text = Converters.crtNumeroFixo(ComCLS.Retorno9, 3, 0)
                    End If
                End If
                txtICMS.Text = FormataPreco(ComCLS.Retorno10)
                txtAliquotaIPI.Text = FormataPreco(ComCLS.Retorno11)
                ' IPI is the rate divided by 100 times the unit price; for example, a rate of 10
                ' and a price of 25,00 gives 2,50.
                txtIPI.Text = FormataPreco(CDbl2(CDbl2(ComCLS.Retorno11) / 100) * CDbl2(ComCLS.Retorno7))
                ' The product's stored tributação code is kept in TributoAnterior and also shown
                ' in cb_Tributo.
                TributoAnterior = ComCLS.Retorno13
                cb_Tributo.Text = TributoAnterior
                txtFator.Text = ComCLS.Retorno14
                TxtPlano1.Text = ComCLS.Retorno15
                TxtPlano2.Text = ComCLS.Retorno16
                txtUnVenda.Text = ComCLS.Retorno17
                txtAliqValorPis.Text = ComCLS.Retorno18
                txtAliqPerPis.Text = ComCLS.Retorno19
                ' The PIS and COFINS calculation types are chosen by setting SelectedItem to the
                ' stored text, so they must match an item in the combo's list.
                cbTipoCalculoPis.SelectedItem = ComCLS.Retorno20
                txtCstPis.Text = ComCLS.Retorno21
                txtAliqValorCofins.Text = ComCLS.Retorno22
                txtAliqPerCofins.Text = ComCLS.Retorno23
                cbTipoCalcCofins.SelectedItem = ComCLS.Retorno24
                txtCstCofins.Text = ComCLS.Retorno25
                Application.DoEvents()
                ' On success, focus moves to the quantity box, which starts the next step of the
                ' entry.
                LimpaeFoco(txtQtde, True)
                AnalisaEnterProduto = True
                Exit Function
            End If
        Catch ex As Exception
            ' Any exception is shown to the user, and the function returns the False set at entry.
            MsgBox(ex.Message)
        Finally
            FrmOpen = False
        End Try

    End Function

    ''' <summary>
    ''' With a quantity typed, Enter validates it and then moves to the unit price when the factor
    ''' box is read-only, or to the factor box otherwise. The Add key opens the calculator instead,
    ''' and a non-blank result in TotalCalculadora replaces the quantity.
    ''' </summary>
    Private Sub txtQtde_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtQtde.KeyDown
        Try
            If e.KeyValue = Keys.Enter And txtQtde.Text <> "" Then
                If AnalizeQuantidade() = False Then
                    e.Handled = False
                    Exit Sub
                Else
                    If txtFator.ReadOnly = True Then
                        LimpaeFoco(txtPrecoUn, False)
                        e.Handled = False
                        Exit Sub
                    Else
                        LimpaeFoco(txtFator, False)
                        e.Handled = False
                        Exit Sub
                    End If
                End If
            ElseIf e.KeyCode = Keys.Add Then
                AbreTelaCalculadora()
                If Trim(TotalCalculadora) = "" Then
                    e.Handled = False
                    Exit Sub
                Else
                    txtQtde.Text = TotalCalculadora
                    ' The total is kept and the unit price is derived from it, because the
                    ' quantity was changed by code and its TextChanged handler ignores changes
                    ' made without focus.
                    Call CalculaPrecoUn()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the quantity and the ICMS settings before the entry moves on, returning False on
    ''' any failure. Each failure with a message focuses the field at fault. Exit Function leaves
    ''' the local result at its initial False.
    ''' </summary>
    Private Function AnalizeQuantidade() As Boolean
        Dim ResultadoAnaliseQuantidade As Boolean = False
        Try
            ' With no product loaded, it returns False without a message.
            If Trim(txtNomeProduto.Text) = "" Then
                ResultadoAnaliseQuantidade = False
                Exit Function
            End If

            If Trim(txtQtde.Text) = "" Then
                MsgBox("Digite uma quantidade...", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtde, False)
                Exit Function
            End If

            If CDbl2(txtQtde.Text) <= 0 Then
                MsgBox("Quantidade inválida...", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtde, False)
                Exit Function
            End If

            If CDbl2(txtICMS.Text) < 0 Then
                MsgBox("Alíquota de ICMS inválida...", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtICMS, False)
                Exit Function
            End If

            ' A zero rate with tributação "T", or a positive rate with any other code, needs the
            ' user to confirm; answering No returns False and focuses the ICMS box.
            If CDbl2(txtICMS.Text) = 0 And cb_Tributo.Text = "T" Then
                If MsgBox("Alíquota 0,00 % com tributação 'T', (Verifique se é válida em seu estado), deseja continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtICMS, False)
                    Exit Function
                End If
            ElseIf CDbl2(txtICMS.Text) > 0 And cb_Tributo.Text <> "T" Then
                If MsgBox("Alíquota " & CDbl2(txtICMS.Text) & " com tributação " & cb_Tributo.Text & ", (Verifique se é válida em seu estado), deseja continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtICMS, False)
                    Exit Function
                End If
            End If

            ResultadoAnaliseQuantidade = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ResultadoAnaliseQuantidade

    End Function

    ''' <summary>
    ''' Closes the form; any exception raised while closing is ignored.
    ''' </summary>
    Private Sub FechaTela()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the item picker for the "Unidade" list, writing the choice into the purchase unit box.
    ''' </summary>
    Private Sub AbreUnidade()
        Try
            TelaEscolheItem("Unidade", txtUnCompra, "", True, "", "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product catalogue for purchases with the current supplier code. A code left in
    ''' ArmazenaCodigoCardapio is put in the code box and goes through the same lookup as one typed
    ''' by hand.
    ''' </summary>
    Private Sub AbreCardapio(ByVal Sender As Object)
        Try
            TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", CodigoFornecedor, False)
            If ArmazenaCodigoCardapio <> "" Then
                txtCodigoProduto.Text = ArmazenaCodigoCardapio
                AnalisaEnterProduto(txtCodigoProduto)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the total; CalculaPrecoTotal uses only the quantity and the unit price.
    ''' </summary>
    Private Sub txtValorAcrescimo_TextChanged(sender As Object, e As EventArgs) Handles txtValorAcrescimo.TextChanged
        Try
            Call CalculaPrecoTotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtValorDesconto_TextChanged(sender As Object, e As EventArgs) Handles txtValorDesconto.TextChanged
        Try
            Call CalculaPrecoTotal()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while the user is typing in the quantity box. The total is recalculated first, so
    ''' the PERCENTUAL bases copy the new total; the VALOR bases copy the quantity itself.
    ''' </summary>
    Private Sub txtQtde_TextChanged(sender As Object, e As EventArgs) Handles txtQtde.TextChanged
        Try
            If txtQtde.Focused = True Then
                Call CalculaPrecoTotal()
                If cbTipoCalculoPis.Text = "VALOR" Then
                    txtBaseCalcPis.Text = txtQtde.Text
                End If
                If cbTipoCalculoPis.Text = "PERCENTUAL" Then
                    txtBaseCalcPis.Text = txtValor.Text
                End If

                If cbTipoCalcCofins.Text = "VALOR" Then
                    txtBaseCalcCofins.Text = txtQtde.Text
                End If
                If cbTipoCalcCofins.Text = "PERCENTUAL" Then
                    txtBaseCalcCofins.Text = txtValor.Text
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The focus check breaks a cycle: CalculaPrecoTotal writes txtValor, whose handler would
    ''' otherwise write txtPrecoUn again.
    ''' </summary>
    Private Sub txtPrecoUn_TextChanged(sender As Object, e As EventArgs) Handles txtPrecoUn.TextChanged
        Try
            If txtPrecoUn.Focused = True Then
                Call CalculaPrecoTotal()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Editing the total by hand derives the unit price; when the change comes from code, the box
    ''' has no focus and the handler does nothing.
    ''' </summary>
    Private Sub txtValor_TextChanged(sender As Object, e As EventArgs) Handles txtValor.TextChanged
        Try
            If txtValor.Focused = True Then
                Call CalculaPrecoUn()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CalculaPrecoTotal()
        Try
            ' Total equals quantity times unit price; for example, 3 × 2,50 gives 7,50.
            txtValor.Text = FormataPreco(C_decCampo(txtQtde.Text) * C_decCampo(txtPrecoUn.Text))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CalculaPrecoUn()
        Try
            ' The quotient is a Double converted to text, so dividing by a zero or blank quantity
            ' gives localized text for NaN or infinity instead of an error. For example, 10 / 4
            ' shows as 2,5000, while 10 / 0 gives "+Infinito" and the unit price falls back to the
            ' total.
            Dim ValorUn As String = CDbl2(txtValor.Text) / CDbl2(txtQtde.Text)
            ' IPI is recomputed from the total, not from the unit price: the rate divided by 100
            ' times the total.
            Dim ValorIPI As String = FormataPreco(CDbl2(CDbl2(txtAliquotaIPI.Text) / 100) * CDbl2(txtValor.Text))
            If InStr(ValorUn, "NaN (Não é u") > 0 Or ValorUn = "+Infinito" Then
                txtPrecoUn.Text = FormataPreco(CDbl2(txtValor.Text))
            Else
                txtPrecoUn.Text = FormatNumber(ValorUn, 4)
            End If

            If InStr(ValorIPI, "NaN (Não é u") > 0 Or ValorIPI = "+Infinito" Then
                txtIPI.Text = FormataPreco(0)
            Else
                txtIPI.Text = FormataPreco(ValorIPI)
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The Add key opens the calculator, and a non-blank result replaces the total. Because the box
    ''' has focus, the new text also runs CalculaPrecoUn through txtValor_TextChanged.
    ''' </summary>
    Private Sub txtValor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValor.KeyDown
        Try
            If e.KeyCode = Keys.Add Then
                AbreTelaCalculadora()
                If TotalCalculadora <> "" Then
                    txtValor.Text = TotalCalculadora
                    CalculaPrecoUn()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try

    End Sub
#End Region

End Class
