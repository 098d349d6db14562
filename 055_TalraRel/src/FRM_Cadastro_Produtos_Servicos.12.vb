' Loads one product, chosen by code and the current store, from the Produtos_Seleciona_Registro
' stored procedure and copies each column of the first result row into the matching control on the
' form. A flag field is written only when its column is not DBNull; fields whose column is null
' keep whatever state FrmErase leaves. Besides plain fields, it also fills the composition and
' add-on grids, the touch-button image and colours, the price-lock state, the auxiliary stock
' total and the marketing flag. Some loaded values are also copied into form fields such as
' TributoAnterior and PreviousOrdemSubgrupo, so the value as loaded stays available after the user
' edits the control. The function returns True once the row has been copied. It returns False when
' loading the auxiliary stock fails, or when any exception is caught and its message shown.
Imports MisterChefNet.ClassesMisterChefNet
Imports System.Net.Mail
Imports System.IO
Imports System.Drawing.Imaging
Imports Util
Imports Controles
Imports Seguranca

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The TemGUID argument is not read anywhere in this body. Codigo is passed through C_numCampo
    ''' into three stored-procedure calls: the main record, the composition and the add-ons. Each
    ''' call also carries UsarCLS.ConfigLoja, so results are scoped to the configured store.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        'Variáveis
        Dim Linha As Integer
        Dim S_SQL As String
        Dim ds As DataSet

        ' Presetting the result matters because the Catch block never assigns one. Any exception
        ' therefore ends with the function returning this False.
        SelecionaRegistro = False

        ' Records a routine label on the shared UsarCLS object before any work begins.
        UsarCLS.RotinaErro = "SelecionaRegistro1"

        Try

            ' The wait cursor is reset in the Finally block, so it is restored on every exit:
            ' normal return, the early Return False and caught exceptions.
            Cursor.Current = Cursors.WaitCursor
            ' Clearing runs before any field is written, because later assignments are skipped for
            ' null columns and would otherwise leave parts of the form in their earlier state.
            FrmErase()

            S_SQL = "Execute Produtos_Seleciona_Registro " & C_numCampo(Codigo) & "," & C_numCampo(UsarCLS.ConfigLoja)

            ' The main record is read through ConexaoFuncoesDados, while the composition and
            ' add-on grids below use UsarCLS.ConexaoDados.
            ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, S_SQL, UsarCLS.TemWEB)

            ' Every pass reads row 0 of the first table, so several rows only repeat the same
            ' assignments. With zero rows the body never runs, and the function returns True with
            ' the form as FrmErase left it.
            For Linha = 0 To ds.Tables(0).Rows.Count - 1

                If IsDBNull(ds.Tables(0).Rows(0).Item("Código Produto")) = False Then
                    txtCodigoProduto.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Código Produto"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Operador")) = False Then
                    ' Mid keeps at most the first 20 characters of the operator name. For example,
                    ' a 25-character name is shown cut to its first 20.
                    txtOperador.Text = Convert.ToString(Mid(ds.Tables(0).Rows(0).Item("Operador"), 1, 20))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Data Atualização")) = False Then

                    ' A stored value equal to 01/01/1900 is shown as an empty box instead of a
                    ' date. Any other value is formatted with GeneralDate.
                    If ds.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = FormatDateTime(ds.Tables(0).Rows(0).Item("Data Atualização"), DateFormat.GeneralDate)
                    End If

                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Código Produto")) = False Then

                    txtCodigoProduto.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Código Produto"))

                    ' The image file is looked up by product code in a fixed folder, for example
                    ' code 123 maps to 123.jpg there. When no such file exists, the button image
                    ' is not set by this routine.
                    Dim objectW As New System.IO.FileInfo("C:\Ms\Misterchefnet\Imagens\" + ds.Tables(0).Rows(0).Item("Código Produto") + ".jpg")

                    If objectW.Exists Then 'check existence of file

                        PButtonTouch.Image = Image.FromFile("c:\ms\misterchefnet\imagens\" + ds.Tables(0).Rows(0).Item("Código Produto") + ".jpg")

                    End If

                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Código Referência")) = False Then
                    txtCodigoReferencia.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Código Referência"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Nome Produto")) = False Then
                    txtNomeProduto.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Nome Produto"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Descrição Produto")) = False Then
                    txtDescricaoProduto.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Descrição Produto"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Preço Compra")) = False Then
                    txtPrecoCompra.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Preço Compra"), 2)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Preço Venda")) = False Then
                    txtPrecoVenda.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Preço Venda"), 2)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Margem Lucro")) = False Then
                    txtMargemLucro.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Margem Lucro"), 2)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Grupo")) = False Then
                    txtGrupo.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Grupo"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Subgrupo")) = False Then
                    txtSubgrupo.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Subgrupo"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Fornecedor")) = False Then
                    txtFornecedor.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Fornecedor"))
                End If


                If IsDBNull(ds.Tables(0).Rows(0).Item("Local Impressão")) = False Then
                    cbLocalImpressao.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Local Impressão"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Produto Composto")) = False Then
                    ' The column text is assigned to a Boolean property, so the language converts
                    ' it. "True" or "False" work, and any text it cannot convert raises an
                    ' exception that aborts the whole load.
                    chkProdutoComposto.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Produto Composto"))

                    ' The composition grid is queried only for composite products. An unchecked
                    ' flag unbinds the grid instead of leaving the previous product's rows.
                    If chkProdutoComposto.Checked = False Then
                        gcComposicao.DataSource = Nothing
                    Else
                        gcComposicao.DataSource = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Composicao_Select " & C_numCampo(Codigo) & "," & C_numCampo(UsarCLS.ConfigLoja), UsarCLS.TemWEB).Tables(0)
                    End If

                End If

                ' Failures of the add-on query are swallowed, so the grid keeps its earlier data
                ' source while the rest of the record still loads.
                Try
                    gcAdicional.DataSource = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Adicional_Select " & C_numCampo(Codigo) & "," & C_numCampo(UsarCLS.ConfigLoja), UsarCLS.TemWEB).Tables(0)
                Catch ex As Exception
                End Try

                If IsDBNull(ds.Tables(0).Rows(0).Item("Pesável")) = False Then
                    chkPesavel.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Pesável"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Não Exibir no Cardápio")) = False Then
                    chkNaoExibirCardapio.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Não Exibir no Cardápio"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Processado")) = False Then
                    chkProcessado.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Processado"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Quantidade Estoque")) = False Then
                    ' Stock is shown with three decimals, for example 12.5 becomes 12,500 or
                    ' 12.500 depending on the regional number format.
                    txtEstoque.Text = FormatNumber(Convert.ToString(ds.Tables(0).Rows(0).Item("Quantidade Estoque")), 3)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Unidade")) = False Then
                    txtUnidadeVenda.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Unidade"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Dividido por")) = False Then
                    txtFator.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Dividido por"))
                End If

                Try
                    ' Derived stock is stock divided by the "Dividido por" factor, for example
                    ' 12.000 / 6 gives 2.000. Because the factor box must already be filled, this
                    ' line has to stay after the Unidade and Dividido por assignments. Text that
                    ' CDbl cannot parse, such as an empty factor, is caught and leaves the box
                    ' unchanged.
                    txtQuantidadeEstoque.Text = FormatNumber(CDbl(txtEstoque.Text) / CDbl(txtFator.Text), 3)
                Catch ex As Exception
                End Try

                If IsDBNull(ds.Tables(0).Rows(0).Item("Unidade Compra")) = False Then
                    txtUnidadeCompra.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Unidade Compra"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Quantidade Mínima")) = False Then
                    txtQuantidadeMinima.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Quantidade Mínima"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Data Última Compra")) = False Then

                    If ds.Tables(0).Rows(0).Item("Data Última Compra") = "01/01/1900" Then
                        txtDataUltimaCompra.Text = ""
                    Else
                        txtDataUltimaCompra.Text = FormatDateTime(ds.Tables(0).Rows(0).Item("Data Última Compra"), DateFormat.GeneralDate)
                    End If

                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Encomendado")) = False Then
                    txtQuantidadeEncomendada.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Encomendado"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Periodicidade Inventario")) = False Then
                    txtPeriodicidadeInventario.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Periodicidade Inventario"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Quantidade Venda")) = False Then
                    txtQuantidadeMaximaVenda.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Quantidade Venda"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Tecla Terminal")) = False Then
                    txtTeclaTerminal.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Tecla Terminal"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Pontos")) = False Then
                    ' A digit count of -1 tells FormatNumber to use the regional default number of
                    ' decimals for points.
                    txtPontosFidelidade.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Pontos"), -1)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Créditos")) = False Then
                    txtCreditosPromoter.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Créditos"), 2)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Auditoria")) = False Then
                    chkAuditoria.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Auditoria"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Cobrar Serviço")) = False Then
                    chkCobrarServico.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Cobrar Serviço"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Cobrar Consumação")) = False Then
                    chkCobrarConsumacao.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Cobrar Consumação"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Texto Fiscal")) = False Then
                    txtTextoFiscal.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Texto Fiscal"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Imposto")) = False Then
                    txtImposto.Text = FormatNumber(ds.Tables(0).Rows(0).Item("Imposto"), 2)
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Tributo")) = False Then
                    cbTributo.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Tributo"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Tributo")) = False Then
                    ' The loaded tax code is kept in TributoAnterior as well as in the combo box,
                    ' so the value as loaded survives user edits.
                    TributoAnterior = Convert.ToString(ds.Tables(0).Rows(0).Item("Tributo"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Setor")) = False Then
                    txtSetor.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Setor"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Receita")) = False Then
                    txtReceita.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Receita"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Validade1")) = False Then
                    txtValidade1.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Validade1"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Validade2")) = False Then
                    txtValidade2.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Validade2"))
                End If

                ' When the touch-button text is null or only whitespace, the product name is used
                ' instead. For example, "  " becomes the value of txtNomeProduto, which is why the
                ' name must be loaded before this block.
                If IsDBNull(ds.Tables(0).Rows(0).Item("Texto Botão Touch")) = True Then
                    txtTextoBotao.Text = txtNomeProduto.Text
                ElseIf CStr(ds.Tables(0).Rows(0).Item("Texto Botão Touch")).Trim() = "" Then
                    txtTextoBotao.Text = txtNomeProduto.Text
                Else
                    txtTextoBotao.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Texto Botão Touch"))
                End If

                ' Copies the chosen text onto the touch-button preview. Any failure here is
                ' ignored so the load continues.
                Try
                    PButtonTouch.Text = txtTextoBotao.Text
                Catch ex As Exception
                End Try

                ' Unlike the touch text, this test has no Trim, so only null or an exactly empty
                ' string falls back to the product name. A value made of spaces is kept as it is.
                If IsDBNull(ds.Tables(0).Rows(0).Item("Texto Botao Pocket")) = True Then
                    txtTextoPocket.Text = txtNomeProduto.Text
                ElseIf ds.Tables(0).Rows(0).Item("Texto Botao Pocket") = "" Then
                    txtTextoPocket.Text = txtNomeProduto.Text
                Else
                    txtTextoPocket.Text = ds.Tables(0).Rows(0).Item("Texto Botao Pocket")
                End If

                Try
                    ' The pocket preview label shows the text after UsarCLS.TextoPrimeiraUPPER. An
                    ' exception there is ignored and the label keeps its previous text.
                    lblPrdPocket.Text = UsarCLS.TextoPrimeiraUPPER(txtTextoPocket.Text)
                Catch ex As Exception
                End Try

                If IsDBNull(ds.Tables(0).Rows(0).Item("Permitir Venda Fracionada")) = False Then
                    chkPermitirVendaFracionada.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Permitir Venda Fracionada"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Imprimir Boqueta")) = False Then
                    chkImprimir_Boqueta.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Imprimir Boqueta"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Imprimir Monitor")) = False Then
                    chkImprimirMonitor.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Imprimir Monitor"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Imprimir Ticket 1 a 1")) = False Then
                    chkImprimir_Ticket_1a1.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Imprimir Ticket 1 a 1"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("contabilizar_ticket_medio")) = False Then
                    chkContabilizarTicketMedio.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("contabilizar_ticket_medio"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Complemento")) = False Then
                    ChkComplemento.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Complemento"))
                End If


                'desconto automatico

                If IsDBNull(ds.Tables(0).Rows(0).Item("Desconto Automatico")) = False Then
                    ChkDescontoAutomatico.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Desconto Automatico"))
                End If


                ' Each of the three colours is resolved the same way. Null gives a fixed default,
                ' here RGB 67, 97, 161. When RetornaRGB returns False, the stored text is taken as
                ' a colour name. Otherwise the CorR, CorG and CorB values held on UsarCLS are
                ' used, so this branch relies on RetornaRGB having just been called for this same
                ' column.
                If IsDBNull(ds.Tables(0).Rows(0).Item("Botao Touch Cor 1")) = True Then
                    ColorEdit1.Color = Color.FromArgb(67, 97, 161)
                ElseIf UsarCLS.RetornaRGB(ds.Tables(0).Rows(0).Item("Botao Touch Cor 1")) = False Then
                    ColorEdit1.Color = Color.FromName(ds.Tables(0).Rows(0).Item("Botao Touch Cor 1"))
                Else
                    ' CByte throws for any component outside 0 to 255. That exception is caught by
                    ' the outer handler, which stops the load and returns False.
                    ColorEdit1.Color = Color.FromArgb(CByte(UsarCLS.CorR), CByte(UsarCLS.CorG), CByte(UsarCLS.CorB))
                End If


                If IsDBNull(ds.Tables(0).Rows(0).Item("Botao Touch Cor 2")) = True Then
                    ' The default for the second colour is RGB 135, 206, 250.
                    ColorEdit2.Color = Color.FromArgb(135, 206, 250)
                ElseIf UsarCLS.RetornaRGB(ds.Tables(0).Rows(0).Item("Botao Touch Cor 2")) = False Then
                    ColorEdit2.Color = Color.FromName(ds.Tables(0).Rows(0).Item("Botao Touch Cor 2"))
                Else
                    ColorEdit2.Color = Color.FromArgb(CByte(UsarCLS.CorR), CByte(UsarCLS.CorG), CByte(UsarCLS.CorB))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Botao Touch Cor 3")) = True Then
                    ' The default for the third colour is the named colour Navy rather than an RGB
                    ' triple.
                    ColorEdit3.Color = Color.FromName("Navy")
                ElseIf UsarCLS.RetornaRGB(ds.Tables(0).Rows(0).Item("Botao Touch Cor 3")) = False Then
                    ColorEdit3.Color = Color.FromName(ds.Tables(0).Rows(0).Item("Botao Touch Cor 3"))
                Else
                    ColorEdit3.Color = Color.FromArgb(CByte(UsarCLS.CorR), CByte(UsarCLS.CorG), CByte(UsarCLS.CorB))
                End If


                If IsDBNull(ds.Tables(0).Rows(0).Item("CFOP")) = False Then
                    txtCfopCompra.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("CFOP"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("CST")) = False Then
                    ' The code is formatted to three digits, so a stored 40 is shown as 040 and a
                    ' stored 0 as 000.
                    txtCST.Text = c_double(Convert.ToString(ds.Tables(0).Rows(0).Item("CST"))).ToString("000")
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("IPI")) = False Then
                    txtIPI.Text = FormataPreco(ds.Tables(0).Rows(0).Item("IPI"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Redução ICMS")) = False Then
                    txtReducaoICMS.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Redução ICMS"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Exige Observação")) = False Then
                    chkExigeObservacao.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Exige Observação"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Tributo Compra")) = False Then
                    cbTributoCompra.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Tributo Compra"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Tributo Compra")) = False Then
                    ' TributoCompraAnterior keeps the purchase tax code as loaded, next to the
                    ' combo that the user may change.
                    TributoCompraAnterior = Convert.ToString(ds.Tables(0).Rows(0).Item("Tributo Compra"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Tempo Adicional Entrega")) = False Then
                    txtTempoEntregaAdicional.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Tempo Adicional Entrega"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Estoque Online")) = False Then
                    chkNaoEstoqueOnLine.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Estoque Online"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Inventario no Fechamento")) = False Then
                    chkInventario.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Inventario no Fechamento"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Integracao Digitot")) = False Then
                    chkDigitot.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Integracao Digitot"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Medidor Fluxo Digitot")) = False Then
                    txtDigitotMedidor.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Medidor Fluxo Digitot"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Integracao Chopp Control")) = False Then
                    chkChoppControl.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Integracao Chopp Control"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Produto Happy Hour")) = False Then
                    chkProdutoHappyHour.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Produto Happy Hour"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Abate Produto Happy Hour")) = False Then
                    chkAbateProdutoHappyHour.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Abate Produto Happy Hour"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Codigo Happy Hour")) = False Then
                    txtCodigoHappyHour.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Codigo Happy Hour"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Menor de Idade")) = False Then
                    chkMenorIdade.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Menor de Idade"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Pontos Para Troca")) = False Then
                    txtPontoDesconto.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Pontos Para Troca"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Bloquear Preço")) = False Then
                    chkBloquearPreco.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Bloquear Preço"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Atualizacao Preço")) = False Then
                    ' CDate2 handles the date conversion for this box and for the later CDate2
                    ' fields. The 01/01/1900 check used for the update dates is not applied here.
                    txtDataAtualizacaoPreco.Text = CDate2(ds.Tables(0).Rows(0).Item("Atualizacao Preço"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Novo Preço")) = False Then
                    txtNovoPreco.Text = FormataPreco(Convert.ToString(ds.Tables(0).Rows(0).Item("Novo Preço")))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("IAT")) = False Then
                    cbIAT.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("IAT"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("IPPT")) = False Then
                    cbIPPT.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("IPPT"))
                End If


                If IsDBNull(ds.Tables(0).Rows(0).Item("Data Atualização Não Exibir no Cardápio")) = False Then
                    txtDataAtualizacaoNaoExibirnoCardapio.Text = CDate2(ds.Tables(0).Rows(0).Item("Data Atualização Não Exibir no Cardápio"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Atualização Não exibir no Cardápio")) = False Then
                    chkAtualizacaoNaoExibirCardapio.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Atualização Não exibir no Cardápio"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Ordem Touch")) = False Then
                    txtOrdemSubgrupo.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Ordem Touch"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Ordem Touch")) = False Then
                    ' The loaded touch order is stored separately from the text box, so the value
                    ' as loaded stays available after the user edits it.
                    PreviousOrdemSubgrupo = Convert.ToString(ds.Tables(0).Rows(0).Item("Ordem Touch"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Mais Vendidos")) = False Then
                    chkMaisVendido.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Mais Vendidos"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Mais Vendidos")) = False Then
                    ' The loaded best-seller flag and, below, its order are also kept in Previous
                    ' fields alongside the controls.
                    PreviousMaisVendido = Convert.ToString(ds.Tables(0).Rows(0).Item("Mais Vendidos"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Ordem Mais Vendidos")) = False Then
                    txtOrdemMaisVendido.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Ordem Mais Vendidos"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Ordem Mais Vendidos")) = False Then
                    PreviousOrdemMaisVendido = Convert.ToString(ds.Tables(0).Rows(0).Item("Ordem Mais Vendidos"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Plano de Contas")) = False Then
                    txtPlano1.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Plano de Contas"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Plano de Contas2")) = False Then
                    txtPlano2.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Plano de Contas2"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Código Fornecedor")) = False Then
                    ' Text shows the supplier from the Fornecedor column, while Tag carries the
                    ' separate supplier code column.
                    txtFornecedor.Tag = Convert.ToString(ds.Tables(0).Rows(0).Item("Código Fornecedor"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Nao Vendavel")) = False Then
                    chkNaoVendavel.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Nao Vendavel"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Habilitado")) = False Then
                    chkPromoHabilitado.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Habilitado"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Data Inicio")) = False Then
                    txtPromoDataInicio.Text = CDate2(ds.Tables(0).Rows(0).Item("Promo Data Inicio"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Data Fim")) = False Then
                    txtPromoDataFim.Text = CDate2(ds.Tables(0).Rows(0).Item("Promo Data Fim"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Hora Inicio")) = False Then
                    txtPromoHoraInicio.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Hora Inicio"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Hora Fim")) = False Then
                    txtPromoHoraFim.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Hora Fim"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Domingo")) = False Then
                    chkPromoDomingo.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Domingo"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Segunda")) = False Then
                    chkPromoSegunda.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Segunda"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Terça")) = False Then
                    chkPromoTerca.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Terça"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Quarta")) = False Then
                    chkPromoQuarta.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Quarta"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Quinta")) = False Then
                    chkPromoQuinta.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Quinta"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Sexta")) = False Then
                    chkPromoSexta.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Sexta"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Sabado")) = False Then
                    chkPromoSabado.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Sabado"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Preço")) = False Then
                    txtPromoPreco.Text = FormataPreco(ds.Tables(0).Rows(0).Item("Promo Preço"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Promo Percentual")) = False Then
                    chkPromoPercentual.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Promo Percentual"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Vender Apenas em Promo")) = False Then
                    chkVenderEmPromocao.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Vender Apenas em Promo"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Exibe Adicional")) = False Then
                    chkExibeAdicional.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Exibe Adicional"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Exibe Adicional em Cascata")) = False Then
                    chkAdicionalApenasCascata.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Exibe Adicional em Cascata"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Um Adicional")) = False Then
                    chkApenasUmAdicional.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Um Adicional"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Nao Vender Adicional")) = False Then
                    chkNaoVenderAdicional.Checked = Convert.ToString(ds.Tables(0).Rows(0).Item("Nao Vender Adicional"))
                End If

                If IsDBNull(ds.Tables(0).Rows(0).Item("Quantidade Maxima Adicionais")) = False Then
                    txtQuantidadeMaximaAdicionais.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Quantidade Maxima Adicionais"))
                End If

                'NCM
                If IsDBNull(ds.Tables(0).Rows(0).Item("COD_NCM")) = False Then
                    txtNCM.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("COD_NCM"))
                End If

                'Linha Wisr
                If IsDBNull(ds.Tables(0).Rows(0).Item("linha_wisr")) = False Then
                    txtLinhaWisr.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("linha_wisr"))
                End If

                ' The multi-store setting takes priority: when it is on, the price fields stay
                ' editable even if Bloquear Preço is checked. Only when that setting is off does a
                ' checked lock make the sale price, new price, update date and margin read-only
                ' and disable margin recalculation. This block must run after chkBloquearPreco has
                ' been set from the record.
                If UsarCLS.Config_MultiLojas_Nao_Importar_Preco_Venda Then
                    txtPrecoVenda.ReadOnly = False
                    txtDataAtualizacaoPreco.ReadOnly = False
                    txtNovoPreco.ReadOnly = False
                    txtMargemLucro.ReadOnly = False
                    btCalcularMargemLucro.Enabled = True
                ElseIf chkBloquearPreco.Checked = True Then
                    txtPrecoVenda.ReadOnly = True
                    txtDataAtualizacaoPreco.ReadOnly = True
                    txtNovoPreco.ReadOnly = True
                    txtMargemLucro.ReadOnly = True
                    btCalcularMargemLucro.Enabled = False
                Else
                    txtPrecoVenda.ReadOnly = False
                    txtDataAtualizacaoPreco.ReadOnly = False
                    txtNovoPreco.ReadOnly = False
                    txtMargemLucro.ReadOnly = False
                    btCalcularMargemLucro.Enabled = True
                End If

                ' Loading the auxiliary stock grid decides the outcome. On success, the total is
                ' the main stock plus the grid's quantity summary with four decimals, for example
                ' 10 plus 2.5 gives 12.5000. On failure, the function returns False at once, skips
                ' the marketing check, and the Finally block still restores the cursor.
                If CarregaEstoqueAxuiliar(GradeEstoqueAux, txtCodigoProduto.Text, UsarCLS.ConfigLoja) Then
                    txtEstoqueTotal.Text = FormatNumber(c_double(txtEstoque.Text) + c_double(Col_QtdeAux.SummaryText), 4)
                Else
                    Return False
                End If

                'INICIO - Verifica se o produto é marketing e inicia os valores de dias e da checkbox

                If UsarCLS.ProdutoMarketing(UsarCLS.ConexaoDados, txtCodigoProduto.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                    chkProdutoMarkentig.Checked = True
                    txtnDiasProdutoMarketing.Text = c_double(UsarCLS.Retorno1)
                Else
                    chkProdutoMarkentig.Checked = False
                    txtnDiasProdutoMarketing.Text = 0
                End If

                'FIM - Verifica se o produto é marketing e inicia os valores de dias e da checkbox

            Next

            ' This point is reached after the loop, or at once when no rows came back.
            Return True

        Catch ex As Exception
            ' The exception text is shown in a message box and is not rethrown. The caller only
            ' sees the False preset at the start.
            MsgBox(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function
End Class
