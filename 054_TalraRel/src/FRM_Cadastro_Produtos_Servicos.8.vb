' Loads one product or service record into the registration form. A stored procedure returns the
' product row for the given code and the configured store, and each non-null column is copied into
' a text box, check box, combo or color editor, including the fiscal-data user control. Related
' grids (composition, add-ons, suppliers, happy-hour items, prices per sector) are filled by
' separate procedure calls keyed by the same code and store. A few loaded values are also kept in
' form fields apart from their editors. Derived values, such as stock divided by the factor, total
' stock and cost, are computed after the fields are set, and the price editors are locked or
' unlocked. The function returns True only when every step finishes.
Imports DevExpress.XtraEditors
Imports System
Imports System.Data
Imports System.Linq
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Classes.Pessoas
Imports ClassesMisterChefNet.Classes
Imports Util
Imports Util.Conversoes.Converters
Imports System.IO.File

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm
    'Rotinas de Cadastro de Produtos - Serviços

    'Seleciona Registro
    Private Function SelecionaRegistro(ByVal Codigo As String, Optional ByVal TemGUID As Boolean = False) As Boolean
        ' Start from False so that each early exit reports failure to the caller: the 14-character
        ' check, the Return False after the auxiliary stock load, and the Exit Function in the
        ' Catch.
        SelecionaRegistro = False
        ' One Try spans the whole load, so the Finally block puts the cursor back on every path,
        ' including Return False and Exit Function.
        Try
            Dim TabelaSel As DataSet
            Dim Cont As Integer
            Dim ImagemBotao As String
            Dim ImagemBotaoF As String
            'Seleciona os Dados da Tabela
            If Codigo.Length <= 14 Then
                'Coloca Ampulheta
                Cursor.Current = Cursors.WaitCursor
                ' Runs before any field is filled. Every assignment below is guarded by IsDBNull
                ' and leaves its control alone on a null column, so for a null column the control
                ' keeps whatever state FrmErase left in it.
                FrmErase()

                ' The command text is built by concatenation as "Execute
                ' Produtos_Seleciona_Registro <code>,<store>", each argument passed through
                ' C_numCampo. This query uses ConexaoFuncoesDados, while every grid query below
                ' uses Config.ConexaoDados.
                TabelaSel = ComCLS.RetornaDataSet(ConexaoFuncoesDados, "Execute Produtos_Seleciona_Registro " & C_numCampo(Codigo, False) & "," & C_numCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True)
                ' The body runs once for each returned row. With no rows nothing is filled, but
                ' execution still reaches the multiple PIS/COFINS loads, sector prices and
                ' suppliers below, and the function returns True.
                For Cont = 0 To (TabelaSel.Tables(0).Rows.Count - 1)
                    'Captura os dados  
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Código Produto"))) Then
                        txtCodigoProduto.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Código Produto"))
                    End If
                    ' Mid with start 1 and length 20 keeps at most the first 20 characters of the
                    ' operator. A 25-character value shows only its first 20, and a shorter one is
                    ' shown whole.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Operador"))) Then
                        txtOperador.Text = Convert.ToString(Mid(TabelaSel.Tables(0).Rows(0)("Operador"), 1, 20))
                    End If
                    ' A stored update date equal to 1 January 1900 is shown as an empty box. Any
                    ' other date is formatted with GeneralDate, which includes the time part when
                    ' there is one.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Data Atualização"))) Then
                        If TabelaSel.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                            txtDataAtualizacao.Text = ""
                        Else
                            txtDataAtualizacao.Text = FormatDateTime(TabelaSel.Tables(0).Rows(0)("Data Atualização"), DateFormat.GeneralDate)
                        End If
                    End If
                    ' The product code is read again here because it also names the button images.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Código Produto"))) Then
                        txtCodigoProduto.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Código Produto"))
                        ' Two image paths are built in a fixed folder from the product code:
                        ' "<code>.jpg" and "<code>F.jpg". For code 1050 these are 1050.jpg and
                        ' 1050F.jpg.
                        ImagemBotao = "C:\Ms\Misterchefnet\Imagens\" & TabelaSel.Tables(0).Rows(0)("Código Produto") & ".jpg"
                        ' Dir returns an empty string when the file does not exist, so
                        ' CarregarImagem runs only for files that are present. The first image is
                        ' passed True and the "F" image False. A missing file leaves that image as
                        ' it was.
                        If Dir(ImagemBotao) <> "" Then CarregarImagem(ImagemBotao, True)
                        ImagemBotaoF = "C:\Ms\Misterchefnet\Imagens\" & TabelaSel.Tables(0).Rows(0)("Código Produto") & "F.jpg"
                        If Dir(ImagemBotaoF) <> "" Then CarregarImagem(ImagemBotaoF, False)
                    End If
                    ' The bar-code and happy-hour display flags go through Convert.ToBoolean
                    ' directly. Most check boxes further down receive a string instead.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("UtilizaCodigoBarras"))) Then
                        chkCodigoBarras.Checked = Convert.ToBoolean(TabelaSel.Tables(0).Rows(0)("UtilizaCodigoBarras"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("ExibirComoHappyHour"))) Then
                        chkExibirHappyHour.Checked = Convert.ToBoolean(TabelaSel.Tables(0).Rows(0)("ExibirComoHappyHour"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Nome Produto"))) Then
                        txtNomeProduto.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Nome Produto"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Descrição Produto"))) Then
                        txtDescricaoProduto.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Descrição Produto"))
                    End If
                    ' Prices and margin are shown with two decimals by FormatNumber, which follows
                    ' the current culture. A purchase price of 12.5 is shown as 12.50 with the
                    ' culture's decimal separator.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Preço Compra"))) Then
                        txtPrecoCompra.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("Preço Compra"), 2)
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Preço Venda"))) Then
                        txtPrecoVenda.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("Preço Venda"), 2)
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Margem Lucro"))) Then
                        txtMargemLucro.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("Margem Lucro"), 2)
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Grupo"))) Then
                        txtGrupo.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Grupo"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Subgrupo"))) Then
                        txtSubgrupo.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Subgrupo"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Local Impressão"))) Then
                        cbLocalImpressao.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Local Impressão"))
                    End If
                    ' Supplier name, reference code and supplier code are not shown in controls
                    ' here. They are kept in the form fields FornNomeAnt, RefAnt and FornAnt as
                    ' loaded.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Fornecedor"))) Then
                        FornNomeAnt = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Fornecedor"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Código Referência"))) Then
                        RefAnt = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Código Referência"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Código Fornecedor"))) Then
                        FornAnt = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Código Fornecedor"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Produto Composto"))) Then
                        ' The check box is given the column as a string. VB converts that text to
                        ' Boolean implicitly, and text it cannot convert throws into the outer
                        ' Catch, which ends the load.
                        chkProdutoComposto.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Produto Composto"))
                        ' The composition grid is only queried for composite products. For the
                        ' others its data source is cleared, so no rows from a previous product
                        ' remain.
                        If chkProdutoComposto.Checked = False Then
                            gcComposicao.DataSource = Nothing
                        Else
                            ' Unlike the three grids below, this call has no Try of its own. A
                            ' failure here goes to the outer Catch and stops the rest of the load.
                            gcComposicao.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Composicao_Select " & C_numCampo(Codigo, False) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True).Tables(0)
                        End If
                    End If
                    'Seleciona Adicionais

                    Try
                        ' A failing add-on query only empties this grid. The load then continues
                        ' with the next grids and fields.
                        gcAdicional.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Adicional_Select " & C_numCampo(Codigo, False) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True).Tables(0)
                    Catch ex As Exception
                        gcAdicional.DataSource = Nothing
                    End Try

                    Try
                        ' The per-product supplier stock grid uses the same code and store
                        ' arguments, and it is cleared instead of aborting when the query fails.
                        gcFornecedores.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute EstoqueFornecedor_Select " & C_numCampo(Codigo, False) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True).Tables(0)
                    Catch ex As Exception
                        gcFornecedores.DataSource = Nothing
                    End Try

                    Try
                        ' The happy-hour items grid follows the same rule: it is cleared on any
                        ' exception, and the rest of the record still loads.
                        gcItensHappyHour.DataSource = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute ProdutoHappyHour_Select " & C_numCampo(Codigo, False) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), Config.TemWEB, True).Tables(0)

                    Catch ex As Exception
                        gcItensHappyHour.DataSource = Nothing
                    End Try

                    ' Pesável, Não Exibir no Cardápio and Processado use the same
                    ' string-to-Boolean assignment as the composite flag above.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Pesável"))) Then
                        chkPesavel.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Pesável"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Não Exibir no Cardápio"))) Then
                        chkNaoExibirCardapio.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Não Exibir no Cardápio"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Processado"))) Then
                        chkProcessado.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Processado"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Quantidade Estoque"))) Then
                        ' Stock is shown with three decimals. The text produced here is parsed
                        ' again by the stock-per-factor and total-stock steps below.
                        txtEstoque.Text = FormatNumber(Convert.ToString(TabelaSel.Tables(0).Rows(0)("Quantidade Estoque")), 3)
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Unidade"))) Then
                        txtUnidadeVenda.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Unidade"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Dividido por"))) Then
                        ' "Dividido por" is the divisor used a few lines below to derive the
                        ' quantity shown in txtQuantidadeEstoque.
                        txtFator.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Dividido por"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("ExibirComoAdicional"))) Then
                        chkExibiComoAdicional.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("ExibirComoAdicional"))
                    End If
                    ' This must run after both txtEstoque and txtFator are filled.
                    Try
                        ' Stock divided by factor, with three decimals. Stock 12.000 with factor 6
                        ' gives 2.000. If the factor box is empty or not numeric, CDbl throws, the
                        ' empty Catch swallows it, and txtQuantidadeEstoque keeps its previous
                        ' text.
                        txtQuantidadeEstoque.Text = FormatNumber(CDbl(txtEstoque.Text) / CDbl(txtFator.Text), 3)
                    Catch ex As Exception
                    End Try

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Unidade Compra"))) Then
                        txtUnidadeCompra.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Unidade Compra"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Quantidade Mínima"))) Then
                        txtQuantidadeMinima.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Quantidade Mínima"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Data Última Compra"))) Then
                        ' The last purchase date uses the same rule as the update date: 1 January
                        ' 1900 is shown as an empty box, and any other value is formatted with
                        ' GeneralDate.
                        If TabelaSel.Tables(0).Rows(0)("Data Última Compra") = "01/01/1900" Then
                            txtDataUltimaCompra.Text = ""
                        Else
                            txtDataUltimaCompra.Text = FormatDateTime(TabelaSel.Tables(0).Rows(0)("Data Última Compra"), DateFormat.GeneralDate)
                        End If
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Encomendado"))) Then
                        txtQuantidadeEncomendada.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Encomendado"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Periodicidade Inventario"))) Then
                        txtPeriodicidadeInventario.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Periodicidade Inventario"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Quantidade Venda"))) Then
                        txtQuantidadeMaximaVenda.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Quantidade Venda"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Tecla Terminal"))) Then
                        txtTeclaTerminal.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Tecla Terminal"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Pontos"))) Then
                        ' FormatNumber is called without a digit count here, so the number of
                        ' decimals comes from the machine's regional settings. The credits on the
                        ' next field are fixed at two.
                        txtPontosFidelidade.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("Pontos"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Créditos"))) Then
                        txtCreditosPromoter.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("Créditos"), 2)
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Auditoria"))) Then
                        chkAuditoria.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Auditoria"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Cobrar Serviço"))) Then
                        chkCobrarServico.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Cobrar Serviço"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Cobrar Consumação"))) Then
                        chkCobrarConsumacao.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Cobrar Consumação"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Texto Fiscal"))) Then
                        ' Fiscal text, tax rate and tax code go into controls inside the
                        ' UcDadosFiscais1 user control, not into controls of this form.
                        UcDadosFiscais1.txtTextoFiscal.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Texto Fiscal"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Imposto"))) Then
                        UcDadosFiscais1.txtImposto.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("Imposto"), 2)
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Tributo"))) Then
                        UcDadosFiscais1.cbTributo.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Tributo"))
                    End If
                    ' The tax code is read a second time to keep its loaded value in
                    ' TributoAnterior, separate from the combo the user can change.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Tributo"))) Then
                        TributoAnterior = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Tributo"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Setor"))) Then
                        txtSetor.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Setor"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Receita"))) Then
                        txtReceita.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Receita"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Validade1"))) Then
                        txtValidade1.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Validade1"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Validade2"))) Then
                        txtValidade2.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Validade2"))
                    End If
                    ' The touch button text falls back to the product name when the column is null
                    ' or only spaces, because of the Trim. A stored "   " shows the name. This
                    ' block must stay after Nome Produto is loaded.
                    If (IsDBNull(TabelaSel.Tables(0).Rows(0)("Texto Botão Touch"))) Then
                        txtTextoBotao.Text = txtNomeProduto.Text
                    Else
                        If CType(TabelaSel.Tables(0).Rows(0)("Texto Botão Touch"), String).Trim = "" Then
                            txtTextoBotao.Text = txtNomeProduto.Text
                        Else
                            txtTextoBotao.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Texto Botão Touch"))
                        End If
                    End If
                    ' Copies the chosen text onto the preview button. Any error is ignored, so the
                    ' preview never stops the load.
                    Try
                        btnTouch.Text = txtTextoBotao.Text
                    Catch ex As Exception

                    End Try
                    ' Same fallback for the pocket button text, but the comparison has no Trim.
                    ' Only a null or exactly empty value is replaced by the product name, and a
                    ' value made only of spaces is kept as stored.
                    If (IsDBNull(TabelaSel.Tables(0).Rows(0)("Texto Botao Pocket"))) Then
                        txtTextoPocket.Text = txtNomeProduto.Text
                    Else
                        If TabelaSel.Tables(0).Rows(0)("Texto Botao Pocket") = "" Then
                            txtTextoPocket.Text = txtNomeProduto.Text
                        Else
                            txtTextoPocket.Text = TabelaSel.Tables(0).Rows(0)("Texto Botao Pocket")
                        End If
                    End If
                    Try
                        ' The preview label shows the pocket text after ComCLS.TextoPrimeiraUPPER.
                        ' Errors from that call are ignored.
                        Me.lblPrdPocket.Text = ComCLS.TextoPrimeiraUPPER(txtTextoPocket.Text)
                    Catch ex As Exception
                    End Try
                    ' Fractional sale, identification number, the print options, average-ticket
                    ' counting, complement and automatic discount are all string-to-Boolean check
                    ' box assignments.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Permitir Venda Fracionada"))) Then
                        chkPermitirVendaFracionada.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Permitir Venda Fracionada"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PERMITE_NUMIDENTIFICACAO"))) Then
                        chkPermitirIdentificacao.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("PERMITE_NUMIDENTIFICACAO"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Imprimir Boqueta"))) Then
                        chkImprimir_Boqueta.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Imprimir Boqueta"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Imprimir Monitor"))) Then
                        chkImprimirMonitor.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Imprimir Monitor"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Imprimir Ticket 1 a 1"))) Then
                        chkImprimir_Ticket_1a1.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Imprimir Ticket 1 a 1"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("contabilizar_ticket_medio"))) Then
                        chkContabilizarTicketMedio.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("contabilizar_ticket_medio"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Complemento"))) Then
                        ChkComplemento.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Complemento"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Desconto Automatico"))) Then
                        Me.ChkDescontoAutomatico.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Desconto Automatico"))
                    End If
                    ' A null first button color falls back to a fixed RGB default.
                    If (IsDBNull(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 1"))) Then
                        ColorEdit1.Color = Color.FromArgb(67, 97, 161) ' Global Default
                    Else
                        ' The stored value is first given to ComCLS.RetornaRGB. When it returns
                        ' True, the components are read right away from ComCLS.CorR, CorG and
                        ' CorB, which that call sets. When it returns False, the text is treated
                        ' as a color name for Color.FromName.
                        If Not ComCLS.RetornaRGB(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 1")) Then
                            ColorEdit1.Color = Color.FromName(CType(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 1"), String))
                        Else
                            ' CByte throws for a component outside 0 to 255. The exception reaches
                            ' the outer Catch and ends the load.
                            ColorEdit1.Color = Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))
                        End If
                    End If
                    ' The second button color follows the same rules as the first, with its own
                    ' fixed RGB default when null.
                    If (IsDBNull(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 2"))) Then
                        ColorEdit2.Color = Color.FromArgb(135, 206, 250) ' Global Default
                    Else
                        If Not ComCLS.RetornaRGB(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 2")) Then
                            ColorEdit2.Color = Color.FromName(CType(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 2"), String))
                        Else
                            ColorEdit2.Color = Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))
                        End If
                    End If
                    ' The third button color defaults to the named color "Navy". Otherwise it uses
                    ' the same RGB-or-name parsing as the first two.
                    If (IsDBNull(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 3"))) Then
                        ColorEdit3.Color = Color.FromName("Navy") ' Global Default
                    Else
                        If Not ComCLS.RetornaRGB(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 3")) Then
                            ColorEdit3.Color = Color.FromName(CType(TabelaSel.Tables(0).Rows(0)("Botao Touch Cor 3"), String))
                        Else
                            ColorEdit3.Color = Color.FromArgb(CByte(ComCLS.CorR), CByte(ComCLS.CorG), CByte(ComCLS.CorB))
                        End If
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CFOP"))) Then
                        ' The purchase CFOP goes into a form text box. The sale CFOP further down
                        ' goes into the fiscal user control.
                        txtCfopCompra.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CFOP"))
                    End If
                    ' Both the CSOSN_Entrada flag and CST must be non-null. The flag then decides
                    ' which box receives the code: txtCSOSN when True, txtCST when False. The
                    ' other box is not touched.
                    If ((Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CSOSN_Entrada"))) And (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST")))) Then
                        If (CBool(TabelaSel.Tables(0).Rows(0)("CSOSN_Entrada"))) Then
                            ' The code is converted to a number and printed with at least three
                            ' digits, so a stored 60 becomes "060" and 102 stays "102".
                            txtCSOSN.Text = CStr(Numero.c_double(Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST"))).ToString("000"))
                        Else
                            txtCST.Text = CStr(Numero.c_double(Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST"))).ToString("000"))
                        End If
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("IPI"))) Then
                        ' IPI and the ICMS reduction go through FormataPreco with its default
                        ' precision. The PIS and COFINS rates below pass 4.
                        txtIPI.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("IPI"), String))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Redução ICMS"))) Then
                        txtReducaoICMS.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("Redução ICMS"), String))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Exige Observação"))) Then
                        chkExigeObservacao.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Exige Observação"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Tributo Compra"))) Then
                        cbTributoCompra.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Tributo Compra"))
                    End If
                    ' The purchase tax code is also kept in TributoCompraAnterior, next to the
                    ' combo showing it.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Tributo Compra"))) Then
                        TributoCompraAnterior = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Tributo Compra"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Tempo Adicional Entrega"))) Then
                        txtTempoEntregaAdicional.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Tempo Adicional Entrega"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Estoque Online"))) Then
                        chkNaoEstoqueOnLine.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Estoque Online"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Inventario no Fechamento"))) Then
                        chkInventario.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Inventario no Fechamento"))
                    End If
                    ' Two integration flags and a flow meter identifier are loaded here as a check
                    ' box, a check box and a text box.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Integracao Digitot"))) Then
                        chkDigitot.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Integracao Digitot"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Medidor Fluxo Digitot"))) Then
                        txtDigitotMedidor.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Medidor Fluxo Digitot"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Integracao Chopp Control"))) Then
                        chkChoppControl.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Integracao Chopp Control"))
                    End If
                    ' The happy-hour product flag, the flag for deducting the happy-hour product,
                    ' and the linked happy-hour code all come from the main row. The happy-hour
                    ' item grid was filled earlier.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Produto Happy Hour"))) Then
                        chkProdutoHappyHour.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Produto Happy Hour"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Abate Produto Happy Hour"))) Then
                        chkAbateProdutoHappyHour.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Abate Produto Happy Hour"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Codigo Happy Hour"))) Then
                        txtCodigoHappyHour.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Codigo Happy Hour"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Menor de Idade"))) Then
                        chkMenorIdade.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Menor de Idade"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Pontos Para Troca"))) Then
                        txtPontoDesconto.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Pontos Para Troca"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Bloquear Preço"))) Then
                        ' chkBloquearPreco is filled here and read later, when the price editors
                        ' are locked or unlocked. That step must therefore stay after this line.
                        chkBloquearPreco.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Bloquear Preço"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Atualizacao Preço"))) Then
                        ' Dates such as the price update date go through CDate2 before being
                        ' shown, not through FormatDateTime.
                        txtDataAtualizacaoPreco.Text = CDate2(TabelaSel.Tables(0).Rows(0)("Atualizacao Preço"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Novo Preço"))) Then
                        txtNovoPreco.Text = FormataPreco(Convert.ToString(TabelaSel.Tables(0).Rows(0)("Novo Preço")))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("IAT"))) Then
                        UcDadosFiscais1.cbIAT.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("IAT"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("IPPT"))) Then
                        UcDadosFiscais1.cbIPPT.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("IPPT"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Data Atualização Não Exibir no Cardápio"))) Then
                        txtDataAtualizacaoNaoExibirnoCardapio.Text = CDate2(TabelaSel.Tables(0).Rows(0)("Data Atualização Não Exibir no Cardápio"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Atualização Não exibir no Cardápio"))) Then
                        chkAtualizacaoNaoExibirCardapio.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Atualização Não exibir no Cardápio"))
                    End If
                    ' Ordem Touch fills the subgroup order box and is also kept in
                    ' PreviousOrdemSubgrupo.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Ordem Touch"))) Then
                        txtOrdemSubgrupo.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Ordem Touch"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Ordem Touch"))) Then
                        PreviousOrdemSubgrupo = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Ordem Touch"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Mais Vendidos"))) Then
                        chkMaisVendido.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Mais Vendidos"))
                    End If
                    ' The best-seller flag is kept as a Boolean in PreviousMaisVendido. Its order
                    ' is kept as text in PreviousOrdemMaisVendido, next to the editors that show
                    ' them.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Mais Vendidos"))) Then
                        PreviousMaisVendido = CBool(Convert.ToString(TabelaSel.Tables(0).Rows(0)("Mais Vendidos")))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Ordem Mais Vendidos"))) Then
                        txtOrdemMaisVendido.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Ordem Mais Vendidos"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Ordem Mais Vendidos"))) Then
                        PreviousOrdemMaisVendido = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Ordem Mais Vendidos"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Plano de Contas"))) Then
                        txtPlano1.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Plano de Contas"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Plano de Contas2"))) Then
                        txtPlano2.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Plano de Contas2"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Nao Vendavel"))) Then
                        chkNaoVendavel.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Nao Vendavel"))
                    End If
                    ' Promotion settings follow: enabled flag, date range, time range, one check
                    ' box for each weekday, price, whether the price is a percentage, and whether
                    ' the product sells only during the promotion.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Habilitado"))) Then
                        chkPromoHabilitado.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Habilitado"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Data Inicio"))) Then
                        txtPromoDataInicio.Text = CDate2(TabelaSel.Tables(0).Rows(0)("Promo Data Inicio"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Data Fim"))) Then
                        txtPromoDataFim.Text = CDate2(TabelaSel.Tables(0).Rows(0)("Promo Data Fim"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Hora Inicio"))) Then
                        txtPromoHoraInicio.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Hora Inicio"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Hora Fim"))) Then
                        txtPromoHoraFim.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Hora Fim"))
                    End If
                    ' Each weekday is a separate column and check box, Sunday through Saturday. A
                    ' null day leaves that box as it was.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Domingo"))) Then
                        chkPromoDomingo.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Domingo"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Segunda"))) Then
                        chkPromoSegunda.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Segunda"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Terça"))) Then
                        chkPromoTerca.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Terça"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Quarta"))) Then
                        chkPromoQuarta.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Quarta"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Quinta"))) Then
                        chkPromoQuinta.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Quinta"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Sexta"))) Then
                        chkPromoSexta.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Sexta"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Sabado"))) Then
                        chkPromoSabado.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Sabado"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Preço"))) Then
                        ' The promotion price is passed to FormataPreco without Convert.ToString,
                        ' so the column value is converted implicitly.
                        txtPromoPreco.Text = FormataPreco(TabelaSel.Tables(0).Rows(0)("Promo Preço"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Promo Percentual"))) Then
                        chkPromoPercentual.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Promo Percentual"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Vender Apenas em Promo"))) Then
                        chkVenderEmPromocao.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Vender Apenas em Promo"))
                    End If
                    ' Add-on display rules come next: show add-ons, cascade only, a single add-on,
                    ' do not sell add-ons, and the maximum count. The minimum count comes a few
                    ' blocks later.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Exibe Adicional"))) Then
                        chkExibeAdicional.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Exibe Adicional"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Exibe Adicional em Cascata"))) Then
                        chkAdicionalApenasCascata.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Exibe Adicional em Cascata"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Um Adicional"))) Then
                        chkApenasUmAdicional.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Um Adicional"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Nao Vender Adicional"))) Then
                        chkNaoVenderAdicional.Checked = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Nao Vender Adicional"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Quantidade Maxima Adicionais"))) Then
                        txtQuantidadeMaximaAdicionais.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Quantidade Maxima Adicionais"))
                    End If

                    ' The NCM code belongs to the fiscal user control. The other two codes here
                    ' are plain text boxes on the form.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COD_NCM"))) Then
                        UcDadosFiscais1.txtNCM.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("COD_NCM"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("linha_wisr"))) Then
                        txtLinhaWisr.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("linha_wisr"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CodigoExportacao"))) Then
                        txtCodigoExportacao.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CodigoExportacao"))
                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PIS"))) Then

                        ' PIS and COFINS percentages are formatted with four decimals by passing 4
                        ' to FormataPreco.
                        UcDadosFiscais1.txtAliquotaPISPer.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("PIS"), String), 4)

                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COFINS"))) Then

                        UcDadosFiscais1.txtAliquotaCOFINSPer.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("COFINS"), String), 4)

                    End If
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("Quantidade Minima Adicionais"))) Then
                        txtQuantidadeMinimaAdicionais.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("Quantidade Minima Adicionais"))
                    End If
                    ' An empty TIPO_ITEM selects the value "00" in the item-type combo. A null
                    ' column leaves the combo's selection unchanged.
                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("TIPO_ITEM"))) Then
                        If (Convert.ToString(TabelaSel.Tables(0).Rows(0)("TIPO_ITEM")) = "") Then
                            UcDadosFiscais1.cbTipoItem.SelectedValue = "00"
                        Else
                            UcDadosFiscais1.cbTipoItem.SelectedValue = Convert.ToString(TabelaSel.Tables(0).Rows(0)("TIPO_ITEM"))
                        End If
                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PIS_valor"))) Then

                        UcDadosFiscais1.txtAliquotaPISValor.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("PIS_valor"), String), 4)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PIS_Tipo_Calculo"))) Then

                        ' The calculation-type combos are set through SelectedItem. The stored
                        ' text must match one of the combo's items for a choice to appear.
                        UcDadosFiscais1.cbTipoCalculoPIS.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("PIS_Tipo_Calculo"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST_PIS"))) Then

                        UcDadosFiscais1.txtCstPIS.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_PIS"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COFINS_valor"))) Then

                        UcDadosFiscais1.txtAliquotaCOFINSValor.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("COFINS_valor"), String), 4)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COFINS_Tipo_Calculo"))) Then

                        UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("COFINS_Tipo_Calculo"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST_COFINS"))) Then

                        UcDadosFiscais1.txtCstCOFINS.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_COFINS"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PER_REDUCAO_BC_ICMS"))) Then

                        UcDadosFiscais1.txtRedBaseICMS.Text = FormatNumber(TabelaSel.Tables(0).Rows(0)("PER_REDUCAO_BC_ICMS"), 2)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CFOP_Venda"))) Then

                        ' The CFOP_Venda column is shown in the fiscal control's txtCFOP_Entrada
                        ' box.
                        UcDadosFiscais1.txtCFOP_Entrada.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CFOP_Venda"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST_CSOSN_Venda"))) Then

                        ' The sale CST/CSOSN value is always placed in the CST combo first when it
                        ' is not null.
                        UcDadosFiscais1.cbCST_DadosFiscais.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_CSOSN_Venda"))

                    End If

                    ' When the CSOSN flag is also non-null, the value is routed again. True puts
                    ' it in the CSOSN combo, and the CST combo keeps the value from the previous
                    ' step. False sets the CST combo again.
                    If ((Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CSOSN"))) And (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST_CSOSN_Venda")))) Then

                        If (CBool(TabelaSel.Tables(0).Rows(0)("CSOSN"))) Then
                            UcDadosFiscais1.cbCSOSN_DadosFiscais.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_CSOSN_Venda"))
                        Else
                            UcDadosFiscais1.cbCST_DadosFiscais.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_CSOSN_Venda"))
                        End If
                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PIS_Valor_Entrada"))) Then

                        ' Purchase-side PIS and COFINS values and percentages use four decimals
                        ' and go into form controls, not the fiscal user control.
                        txtAliquotaPISValorEntrada.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("PIS_Valor_Entrada"), String), 4)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PIS_Per_Entrada"))) Then

                        txtAliquotaPISPerEntrada.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("PIS_Per_Entrada"), String), 4)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("PIS_Tipo_Calculo_Entrada"))) Then

                        cbTipoCalculoPisEntrada.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("PIS_Tipo_Calculo_Entrada"))

                    End If


                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST_PIS_Entrada"))) Then

                        txtCSTPISEntrada.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_PIS_Entrada"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COFINS_Valor_Entrada"))) Then

                        txtAliquotaCOFINSValorEntrada.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("COFINS_Valor_Entrada"), String), 4)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COFINS_Per_Entrada"))) Then

                        txtAliquotaCOFINSPerEntrada.Text = FormataPreco(CType(TabelaSel.Tables(0).Rows(0)("COFINS_Per_Entrada"), String), 4)

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("COFINS_Tipo_Calculo_Entrada"))) Then

                        cbTipoCalculoCofinsEntrada.SelectedItem = Convert.ToString(TabelaSel.Tables(0).Rows(0)("COFINS_Tipo_Calculo_Entrada"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CST_COFINS_Entrada"))) Then

                        txtCSTCOFINSEntrada.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CST_COFINS_Entrada"))

                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CodigoNaturezaReceita"))) Then

                        ' Revenue nature code for the fiscal control.
                        UcDadosFiscais1.txtNaturezaReceita.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CodigoNaturezaReceita"))

                    End If

                    ' The PIS calculation-type combo is enabled only when the CST text is exactly
                    ' "49" or "99". No branch here disables it, so for any other CST it keeps its
                    ' earlier state.
                    If UcDadosFiscais1.txtCstPIS.Text = "49" Or UcDadosFiscais1.txtCstPIS.Text = "99" Then

                        UcDadosFiscais1.cbTipoCalculoPIS.Enabled = True

                    End If

                    ' The same "49"/"99" rule enables the COFINS calculation-type combo.
                    If UcDadosFiscais1.txtCstCOFINS.Text = "49" Or UcDadosFiscais1.txtCstCOFINS.Text = "99" Then

                        UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = True

                    End If

                    ' The same rule is applied to the boxes for multiple PIS and COFINS entries,
                    ' reading whatever text they hold at this point.
                    If UcDadosFiscais1.txtCstPISMultiplos.Text = "49" Or UcDadosFiscais1.txtCstPISMultiplos.Text = "99" Then

                        UcDadosFiscais1.cbTipoCalculoPISMultiplos.Enabled = True

                    End If

                    If UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "49" Or UcDadosFiscais1.txtCstCOFINSMultiplos.Text = "99" Then

                        UcDadosFiscais1.cbTipoCalculoCOFINSMultiplos.Enabled = True

                    End If

                    ' On the purchase side, any non-empty CST enables the matching
                    ' calculation-type combo.
                    If txtCSTPISEntrada.Text <> "" Then

                        cbTipoCalculoPisEntrada.Enabled = True

                    End If

                    If txtCSTCOFINSEntrada.Text <> "" Then

                        cbTipoCalculoCofinsEntrada.Enabled = True

                    End If

                    ' The multi-store setting that skips importing the sale price wins over
                    ' Bloquear Preço. With it on, price, price date, new price and margin are
                    ' editable and the margin button works, even for a product flagged as
                    ' price-locked.
                    If ClassesMisterChefNet.Configuracoes.Config.Config_MultiLojas_Nao_Importar_Preco_Venda Then

                        txtPrecoVenda.ReadOnly = False
                        txtDataAtualizacaoPreco.ReadOnly = False
                        txtNovoPreco.ReadOnly = False
                        txtMargemLucro.ReadOnly = False
                        btCalcularMargemLucro.Enabled = True

                    ElseIf chkBloquearPreco.Checked Then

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

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("CodServicoAbrasf"))) Then
                        UcDadosFiscais1.txtCodigoServicoAbrasf.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("CodServicoAbrasf"))
                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("ExigibilidadeISS"))) Then
                        ' Both ISS texts are upper-cased as they are loaded.
                        UcDadosFiscais1.txtExigibilidadeIss.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("ExigibilidadeISS")).ToUpper
                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("IndicadorIncentivoFiscal"))) Then
                        ' The fiscal incentive indicator uses Convert.ToBoolean, like the bar-code
                        ' flag near the top.
                        UcDadosFiscais1.chkIndicadorIncentivoFiscal.Checked = Convert.ToBoolean(TabelaSel.Tables(0).Rows(0)("IndicadorIncentivoFiscal"))
                    End If

                    If (Not IsDBNull(TabelaSel.Tables(0).Rows(0)("NaturezaOperacaoISSQN"))) Then
                        UcDadosFiscais1.txtNaturezaOperacaoISSQN.Text = Convert.ToString(TabelaSel.Tables(0).Rows(0)("NaturezaOperacaoISSQN")).ToUpper
                    End If
                    ' Runs after prices, stock and fiscal fields are in their controls, so the
                    ' cost calculation reads the loaded values.
                    CalculaPrecoCustoSaida()
                    ' Fills the auxiliary stock grid for this product and store. If that fails,
                    ' the function returns False at once: the Finally still resets the cursor, but
                    ' the multiple PIS/COFINS, sector prices and supplier loads below are skipped.
                    If CarregaEstoqueAxuiliar(GradeEstoqueAux, txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja) Then
                        ' Total stock is the main stock plus the summary of the auxiliary quantity
                        ' column, with four decimals. Stock 10.000 and an auxiliary sum of 2.5
                        ' give 12.5000.
                        txtEstoqueTotal.Text = FormatNumber(Numero.c_double(txtEstoque.Text) + Numero.c_double(Col_QtdeAux.SummaryText), 4)
                    Else
                        Return False
                    End If

                    ' ComCLS.ProdutoMarketing returns whether the product takes part in marketing
                    ' and leaves the day count in ComCLS.Retorno1. The count is read immediately
                    ' after the call.
                    If ComCLS.ProdutoMarketing(Config.ConexaoDados, txtCodigoProduto.Text, ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) Then
                        chkProdutoMarkentig.Checked = True
                        txtnDiasProdutoMarketing.Text = Numero.c_double(ComCLS.Retorno1)
                    Else
                        chkProdutoMarkentig.Checked = False
                        ' A product not in marketing shows zero days and an unchecked box.
                        txtnDiasProdutoMarketing.Text = 0
                    End If

                Next Cont
                ' The per-product lists of PIS, COFINS and IPI are loaded only when the fiscal
                ' setting allows several of them per product.
                If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto Then
                    carregarPIS(Codigo)
                    carregarCOFINS(Codigo)
                    carregarIPI(Codigo)
                End If
                'Carrega Preços por Setor
                If Codigo <> "" Then
                    ' Skipped for an empty code. The sale price is taken from the text box after
                    ' the loop, so it is the loaded price, or whatever the box held if no row came
                    ' back.
                    CarregaGridPrecoSetor(Codigo, C_dblCampo(txtPrecoVenda.Text))
                End If
                ' Called without arguments after all fields are set, as the last load step before
                ' success.
                CarregaFornecedores()
                ' Reached only after the row loop, the optional tax lists, sector prices and
                ' suppliers have all completed.
                SelecionaRegistro = True
            Else
                ' A code longer than 14 characters is rejected with a message before any query
                ' runs. A 14-character code is accepted and a 15-character one is not.
                MsgBox("Código Inválido!" & Environment.NewLine & "Máximo Permitido - 14 Carácteres")
                Exit Function
            End If
        Catch ex As Exception
            ' Any exception is logged with this form as context, and the function returns False.
            ' Fields filled before the failure stay on the form as they were set.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Exit Function
        Finally
            'Retorna ao padrão
            Cursor.Current = Cursors.Default
        End Try
    End Function
End Class
