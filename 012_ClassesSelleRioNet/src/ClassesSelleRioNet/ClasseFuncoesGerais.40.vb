' Issues a fiscal document for a table, counter, delivery or order sale, or for a return, in one
' of two ways chosen by nfe_Emite. With nfe_Emite set, the electronic path hands the loaded items
' to EmiteNFe. It then writes item and header log records, order discounts, the delivery fee,
' carrier data and referenced-note data against the number EmiteNFe returned. Without it, the
' printed path builds a fixed-layout text file for each page of up to ten lines and writes it to a
' spool folder, then stamps the note number on the sale rows through ColocaNumeroNFD and logs
' items and totals. Both paths read lookup results through the shared Retorno1, Retorno2… slots
' that CampoOptional, ProcuraCampos, EmiteNFe and GeraNumeroNFD fill, so each value must be copied
' out before the next such call. The note number goes back to callers in Retorno1.
Imports ElroTor.ACBr

Imports System.Text
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.MensagensComunicacao

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
	''' <summary>
	''' Returns True when the document was issued or when there was nothing to issue. It returns
	''' False after a failed lookup or write, or after an exception, which the Catch logs. Comando
	''' must return the item rows in Tables(0), and for a cancelled printed note (CancelNFD "S")
	''' also a second table. Many money arguments arrive as strings and go through CDbl, CDbl2 or
	''' C_decCampo, so a non-numeric one raises and ends in False. QuantidadeNFD divides every item
	''' quantity: a quantity of 6 with QuantidadeNFD 3 is printed and logged as 2.
	''' </summary>
	Public Function EmiteImpressoNFD2(ByVal Numero As Long, ByVal Cliente As String, ByVal ClienteLj As String,
									  ByVal Valor_Desconto_NFD As String, ByVal arzMesa As String, ByVal StringConnR As String,
									  ByVal Impressora As String, ByVal ArquivoIni As String, ByVal Terminal As String, ByVal Comando As String, ByVal Valor_Servico_NFD As String, ByVal Loja As String,
									  Optional ByVal Devolucao As Boolean = False, Optional ByVal Web As Boolean = False, Optional ByVal Valor_Mesa_NFD As String = "", Optional ByVal Cliente_F1 As String = "", Optional ByVal CPF_CNPJ_F1 As String = "",
									  Optional ByVal Endereco_F1 As String = "", Optional ByVal Bairro_F1 As String = "", Optional ByVal CEP_F1 As String = "", Optional ByVal Cidade_F1 As String = "", Optional ByVal Telefone_F1 As String = "",
									  Optional ByVal Estado_F1 As String = "", Optional ByVal Inscricao_F1 As String = "", Optional ByVal QuantidadeNFD As String = "", Optional ByVal ValorCortesia As String = "", Optional ByVal TelaTP As String = "",
									  Optional ByVal StringConnL As String = "", Optional ByVal arzCaixa As String = "", Optional ByVal comTempECF As Boolean = False, Optional ByVal ValorDinheiro As String = "",
									  Optional ByVal ValorCheque As String = "", Optional ByVal ValorCartao As String = "", Optional ByVal ValorTicket As String = "", Optional ByVal ValorCV As String = "", Optional ByVal ValorPendura As String = "", Optional ByVal CancelNFD As String = "", Optional arzPendente As Boolean = False,
									  Optional ByVal TipoCliente_F1 As String = "",
									  Optional ByVal Numero_F1 As String = "", Optional ByVal Complemento_F1 As String = "", Optional ByVal DDD_F1 As String = "", Optional ByVal nfe_Emite As Boolean = False, Optional ByVal eMail_F1 As String = "",
									  Optional naturezaOperacao As String = "",
									  Optional ByVal tipoNota As Integer = 0,
									  Optional ByVal informacoesComplementares As String = "",
									  Optional ByVal chaveNfePedidoOriginal As String = "",
									  Optional ByVal numPedido As Integer = 0,
									  Optional ByVal PedidoDescontoSocioTorcedor As Decimal = 0,
									  Optional ByVal PedidoDescontoOutros As Decimal = 0,
									  Optional ByVal TaxaEntrega As Decimal = 0,
									  Optional ByVal GuidNf As String = Nothing, Optional ByVal tipoNotaFiscal As Integer = 0,
									  Optional ByVal guidVendaGravar As String = Nothing,
									  Optional ByVal pedidoVendaConfig As PedidoVenda = Nothing) As Boolean

		Dim result As Boolean = False

		Try
			Dim i As Integer = 0
			Dim vl_BC_ICMSST_Entrada As Decimal = 0
			Dim vl_ValorIcmsUnitario_Entrada As Decimal = 0
			Dim vl_codigoFornecedorST As Integer
			Dim str_nota_fiscal_entrada_ST As String
			Dim str_serie_nota_fiscal_entrada_ST As String
			Dim Ds_Nota As DataSet = Nothing
			Dim RetornoCpf As String = Nothing
			Dim Str_NomeCli_F1 As String = Nothing
			Dim Str_Retorno As String = Nothing
			Dim Str_Coo As String = Nothing
			Dim cfop As String = Nothing
			Dim cst As String = Nothing
			' cpfCnpj starts from the argument; in the printed path the customer or supplier
			' lookup replaces it. It is printed on the form and logged with the header record.
			Dim cpfCnpj As String = CPF_CNPJ_F1
			Dim str_Desconto As String = 0
			Dim str_Desconto_NFD As String = 0
			Dim str_Desconto_Individual As String = 0
			Dim vl_Base_Calculo_ICMS_Total As String = 0
			Dim VL_Valor_Ipi_Total As String = 0
			Dim VL_Total_IPI_Produtos As String = 0
			Dim vl_Valor_Total_Produtos As String = 0
			Dim csOSOSN As Boolean = False
			Dim guidVenda As String = GuidNf
			Dim texto As String = String.Empty
			' texto only names the note type in error messages; a tipoNota outside 1 to 7 leaves
			' it empty.
			Select Case tipoNota
				Case 1
					texto = "Venda"
				Case 2
					texto = "Comodato"
				Case 3
					texto = "Consignação"
				Case 4
					texto = "Bonificação"
				Case 5
					texto = "Devolução Consignação"
				Case 6
					texto = "Retorno Comodato"
				Case 7
					texto = "Venda Consignada"
			End Select
			' For tipoNota 6 the text "ON A.[ID_TIPO_NOTA]" in Comando becomes "ON 6", so that
			' join compares the literal 6 instead of the row's column. This has an effect only if
			' Comando contains exactly that text.
			If tipoNota = 6 Then
				If RetornaConsulta(Ds_Nota, StringConnR, Comando.Replace("ON A.[ID_TIPO_NOTA]", "ON 6"), Web, True) = False Then
					Return False
				End If
			Else
				If RetornaConsulta(Ds_Nota, StringConnR, Comando, Web, True) = False Then
					Return False
				End If
			End If
			' FrmVenda is class state, not a parameter, and selects the order flow. An order with
			' no items is not an error: Retorno1 is set to 0 and True is returned before anything
			' is written. An empty naturezaOperacao is reported as a missing note-type/CFOP
			' setting.
			If FrmVenda = "PedidoVenda" Then
				If Ds_Nota.Tables.Count = 0 Or Ds_Nota.Tables(0).Rows.Count = 0 Then
					Retorno1 = 0
					Return True
				End If
				If naturezaOperacao = String.Empty Then
					MontaMsgBox("Configuração de Tipo de Nota x CFOP não encontrada para o Tipo de Nota: " + texto + "!", 3, Config.paf_nome)
					Return False
				End If
			End If
			Dim dsInfor As New DataSet()
			' Any infCpl text configured for this tipoNota is appended to the complementary
			' information passed in; a failed or empty lookup leaves it unchanged. tipoNota is an
			' Integer, so the concatenated SQL only ever gains digits.
			If RetornaConsulta(dsInfor, StringConnR, "SELECT infCpl FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = " & tipoNota, Web, True) Then
				If dsInfor.Tables.Count > 0 And dsInfor.Tables(0).Rows.Count > 0 Then
					informacoesComplementares += dsInfor.Tables(0).Rows(0)("infCpl").ToString()
				End If
			End If
			' Each item's CFOP is classified by its first digit. A 1, 2 or 3 adds 0 to
			' NotasReferencia, any other digit adds 1, and each value is added at most once. The
			' result becomes TipoNotaReferencia, which goes to EmiteNFe and to every log call.
			' Example: first digits 5 and 5 give [1]; first digits 1 and 5 give [0, 1], and the
			' note is refused below.
			Dim NotasReferencia As New ArrayList
			Dim TipoNotaReferencia As Integer
			For i = 0 To Ds_Nota.Tables(0).Rows.Count - 1
				' The row's own CFOP wins. Outside the order flow a null CFOP falls back to
				' CFOPItem, derived from the Tributo code.
				If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("CFOP")) = False Then
					cfop = Convert.ToString(Ds_Nota.Tables(0).Rows(i).Item("CFOP"))
				Else
					If FrmVenda <> "PedidoVenda" Then
						cfop = CFOPItem(Ds_Nota.Tables(0).Rows(i).Item("Tributo"), "")
					End If
				End If
				If cfop <> "" Then
					' Convert.ToInt16 raises when the first character is not a digit, which ends
					' in the Catch with False.
					Dim cfopEntSai As Integer = Convert.ToInt16(cfop.Substring(0, 1))
					Select Case cfopEntSai
						Case 1, 2, 3
							If Not NotasReferencia.Contains(0) Then
								NotasReferencia.Add(0)
							End If
						Case Else
							If Not NotasReferencia.Contains(1) Then
								NotasReferencia.Add(1)
							End If
					End Select
				Else
					' An empty CFOP is fatal only when it belongs to the single item. With more
					' rows, that item is simply left out of the classification.
					If Ds_Nota.Tables(0).Rows.Count = 1 Then
						MontaMsgBox("CFOP do produto não está cadastrado!", 3, Config.paf_nome)
						Return False
					End If
				End If
			Next
			' A note that mixes entry and exit CFOPs is refused. When there is a single class,
			' TipoNotaReferencia takes it.
			If NotasReferencia.Count > 1 Then
				MontaMsgBox("Existem produtos com CFOP de entrada e saída para mesmo tipo de nota (" + texto + ")!", 3, Config.paf_nome)
				Return False
			Else
				' If rows exist but no CFOP was classified the list is empty; indexing it raises,
				' and the Catch returns False.
				If Ds_Nota.Tables(0).Rows.Count > 0 Then
					TipoNotaReferencia = NotasReferencia(0)
				End If
			End If
			' If nfe_Emite is set but CancelNFD is anything other than "N", neither path runs and
			' the method returns True without issuing anything.
			If nfe_Emite Then
				If CancelNFD = "N" Then
					If FrmVenda = "PedidoVenda" Then
						' An order needs its PedidoVenda settings, such as freight billing and
						' modality. When none are passed they are loaded once here, before
						' EmiteNFe and the later CobrarTaxaEntregaComoFrete checks read them.
						If pedidoVendaConfig Is Nothing Then
							pedidoVendaConfig = New PedidoVenda(Me)
							pedidoVendaConfig.PesquisaConfiguracao()
						End If
					End If
					' EmiteNFe issues the electronic note from Ds_Nota and the customer fields. On
					' success it leaves the note number in Retorno1, which becomes Str_Coo and
					' keys every record written below.
					If EmiteNFe(Valor_Desconto_NFD, StringConnR, Valor_Servico_NFD,
								Loja,
								Valor_Mesa_NFD, TipoCliente_F1, Cliente_F1, CPF_CNPJ_F1, Endereco_F1,
								Numero_F1, Complemento_F1, Bairro_F1,
								CEP_F1, Cidade_F1, DDD_F1, Telefone_F1,
								Estado_F1, Inscricao_F1, Ds_Nota, RetornoCpf, eMail_F1, naturezaOperacao,
								tipoNota, False, informacoesComplementares, TipoNotaReferencia, chaveNfePedidoOriginal, numPedido, pedidoVendaConfig) Then
						Str_Coo = Retorno1
					Else
						Return False
					End If
					' When the delivery fee is billed as freight, it moves out of
					' Valor_Servico_NFD into vl_TotalProd. The zeroed service value keeps the
					' service-line block below from running, and vl_TotalProd is added to the
					' logged subtotal and passed to logECF instead. Example: a fee of 8.00 gives
					' vl_TotalProd 8 and Valor_Servico_NFD "0".
					Dim vl_DescServ, vl_TotalProd As Decimal
					vl_DescServ = 0
					vl_TotalProd = 0
					If FrmVenda = "PedidoVenda" Then
						If pedidoVendaConfig.CobrarTaxaEntregaComoFrete Then
							vl_TotalProd = Valor_Servico_NFD
							Valor_Servico_NFD = 0
						End If
					End If
					For i = 0 To Ds_Nota.Tables(0).Rows.Count - 1
						' Outside PED mode the caller's GuidNf is cleared for every row, so only
						' PED mode carries it into the item logs; in the order flow a non-empty
						' GuidNfe column can still set it. After the loop, guidVenda holds
						' whatever the last row left, and the header, carrier and discount records
						' reuse that value.
						If Config.MODO_SISTEMA <> ModoSistema.PED Then
							guidVenda = String.Empty
						End If
						If FrmVenda <> "PedidoVenda" Then
							' Outside orders, each sale row for this table and product is stamped
							' with the new number. One failed update returns False, and rows
							' stamped before it keep their number.
							If ColocaNumeroNFD(StringConnR, Str_Coo, Ds_Nota.Tables(0).Rows(i).Item("Código Produto"), arzMesa, False) = False Then
								Return False
							End If
						End If
						' All item, header, discount and fee logging in this path happens only
						' with comTempECF. Without it, the path issues the note, stamps the rows
						' and returns the number.
						If comTempECF Then
							csOSOSN = False
							' The CSOSN flag is read only when the row has its own CST. A CST
							' derived from Tributo keeps the flag False.
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("CST")) = False Then
								cst = Convert.ToString(Ds_Nota.Tables(0).Rows(i).Item("CST"))
								If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("CSOSN")) = False Then
									csOSOSN = Ds_Nota.Tables(0).Rows(i).Item("CSOSN")
								End If
							Else
								cst = CSTItem(Ds_Nota.Tables(0).Rows(i).Item("Tributo"))
							End If
							' These ST values are cleared for each row and change only when the
							' row has a non-blank value. A row without them is logged with zero or
							' empty values.
							vl_BC_ICMSST_Entrada = 0
							vl_ValorIcmsUnitario_Entrada = 0
							vl_codigoFornecedorST = 0
							str_nota_fiscal_entrada_ST = Nothing
							str_serie_nota_fiscal_entrada_ST = Nothing
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("BC_ICMSST_Entrada")) = False Then
								If String.IsNullOrWhiteSpace(Ds_Nota.Tables(0).Rows(i).Item("BC_ICMSST_Entrada")) = False Then
									vl_BC_ICMSST_Entrada = Convert.ToDecimal(Ds_Nota.Tables(0).Rows(i).Item("BC_ICMSST_Entrada"))
								End If
							End If
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada")) = False Then
								If String.IsNullOrWhiteSpace(Ds_Nota.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada")) = False Then
									vl_ValorIcmsUnitario_Entrada = Convert.ToDecimal(Ds_Nota.Tables(0).Rows(i).Item("Valor_ICMSST_Entrada"))
								End If
							End If
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("Cod_Fornecedor_ST")) = False Then
								If String.IsNullOrWhiteSpace(Ds_Nota.Tables(0).Rows(i).Item("Cod_Fornecedor_ST")) = False Then
									vl_codigoFornecedorST = Convert.ToDecimal(Ds_Nota.Tables(0).Rows(i).Item("Cod_Fornecedor_ST"))
								End If
							End If
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("NF_Fornec_ST")) = False Then
								If String.IsNullOrWhiteSpace(Ds_Nota.Tables(0).Rows(i).Item("NF_Fornec_ST")) = False Then
									str_nota_fiscal_entrada_ST = Convert.ToDecimal(Ds_Nota.Tables(0).Rows(i).Item("NF_Fornec_ST"))
								End If
							End If
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("Serie_NF_ST")) = False Then
								If String.IsNullOrWhiteSpace(Ds_Nota.Tables(0).Rows(i).Item("Serie_NF_ST")) = False Then
									str_serie_nota_fiscal_entrada_ST = Ds_Nota.Tables(0).Rows(i).Item("Serie_NF_ST")
								End If
							End If
							If FrmVenda = "PedidoVenda" Then
								' A Guid.Empty value in GuidNfe is treated like null and leaves
								' guidVenda as it was.
								If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("GuidNfe")) = False Then
									If Not Guid.Empty.Equals(Ds_Nota.Tables(0).Rows(i).Item("GuidNfe")) Then
										guidVenda = Ds_Nota.Tables(0).Rows(i).Item("GuidNfe").ToString
									End If
								End If
							End If

							' CFOP is read again per row because the classification loop above
							' left cfop holding the last row's value.
							If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("CFOP")) = False Then
								cfop = Convert.ToString(Ds_Nota.Tables(0).Rows(i).Item("CFOP"))
							Else
								If FrmVenda <> "PedidoVenda" Then
									cfop = CFOPItem(Ds_Nota.Tables(0).Rows(i).Item("Tributo"), "")
								End If
							End If
							Dim str_Desconto_Rateado As String = "0"
							Dim str_Preco_Liquido As String = "0"
							Dim Desconto_normal As String = "0"
							Dim BaseIcmsStMonoFas As String = "0"
							Dim Desc_Corte As String = "0"
							Dim vl_FreteUnitarioRateado As Decimal = 0
							' Only order rows with freight billing carry a per-item freight share,
							' taken from the FreteRateado column. Every other case logs zero
							' freight.
							If FrmVenda = "PedidoVenda" Then
								If pedidoVendaConfig.CobrarTaxaEntregaComoFrete Then
									vl_FreteUnitarioRateado = C_decCampo(Ds_Nota.Tables(0).Rows(i).Item("FreteRateado"))
								Else
									vl_FreteUnitarioRateado = 0
								End If
							Else
								vl_FreteUnitarioRateado = 0
							End If
							' Valor_Desconto_NFD has two meanings. In an order with a positive
							' value, each item's discount is its own Desconto times Quantidade,
							' and its net price is Valor_Liquido; Desconto 0.50 and Quantidade 4
							' give 2.00. Otherwise Valor_Desconto_NFD itself, converted to
							' Decimal, is the discount to spread.
							If FrmVenda = "PedidoVenda" And CDbl(Valor_Desconto_NFD) > 0 Then
								Desconto_normal = FormataPreco(Ds_Nota.Tables(0).Rows(i).Item("Desconto") * Ds_Nota.Tables(0).Rows(i).Item("Quantidade"))
								str_Preco_Liquido = Ds_Nota.Tables(0).Rows(i).Item("Valor_Liquido")
							Else
								Desconto_normal = Convert.ToString(Convert.ToDecimal(Valor_Desconto_NFD))
								' Outside orders, the row's valorDesconto goes into
								' BaseIcmsStMonoFas. With the sócio torcedor feature on and its
								' download complete, descontoSocioTorcedor goes into Desc_Corte.
								' Both are taken out of the amount rated below and added back
								' afterwards.
								If FrmVenda <> "PedidoVenda" Then
									If IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("valorDesconto")) = False Then
										BaseIcmsStMonoFas = Ds_Nota.Tables(0).Rows(i).Item("valorDesconto")
									End If
								End If
								If FrmVenda <> "PedidoVenda" And Config.Config_SocioTorcedor.Habilitado Then
									If SocioTorcedor IsNot Nothing Then
										If SocioTorcedor.DownloadCompleto Then
											If Not IsDBNull(Ds_Nota.Tables(0).Rows(i).Item("descontoSocioTorcedor")) Then
												Desc_Corte = CType(Ds_Nota.Tables(0).Rows(i).Item("descontoSocioTorcedor"), String)
											End If
										End If
									End If
								End If
								str_Preco_Liquido = Ds_Nota.Tables(0).Rows(i).Item("Preço")
								vl_DescServ += FormataPreco(Ds_Nota.Tables(0).Rows(i).Item("Preço Original") * (Ds_Nota.Tables(0).Rows(i).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD)))
							End If
							' Total_Prod is shared state, not a local. Each logged row adds
							' quantity times price, rounded by Util.Numero.moeda, without dividing
							' by QuantidadeNFD, and nothing here resets it first.
							Total_Prod += Util.Numero.moeda(Util.Conversoes.Converters.C_decCampo(Ds_Nota.Tables(0).Rows(i).Item("Quantidade")) * (Util.Conversoes.Converters.C_decCampo(Ds_Nota.Tables(0).Rows(i).Item("Preço"))))
							Dim str_Desconto_ItemRateado As Decimal
							If FrmVenda = "PedidoVenda" Then
								If (pedidoVendaConfig.CobrarTaxaEntregaComoFrete) Then
									RateiaValorFrete(Ds_Nota, C_decCampo(Valor_Servico_NFD))
								End If
							End If
							' Outside orders, RateiaDescontoNFe spreads the discount over the
							' table value. It uses the item's gross value plus freight, less the
							' sócio torcedor amount and valorDesconto; those two are then added
							' back, so the logged discount is the item's share plus its own
							' deductions. Example: 2 × 10.00 with 1.00 sócio torcedor and 0.50
							' valorDesconto rates 18.50; if RateiaDescontoNFe returns 1.85, the
							' logged discount is 3.35. In orders the per-item discount from above
							' is used unchanged.
							If FrmVenda <> "PedidoVenda" Then
								str_Desconto_ItemRateado = Util.Conversoes.Converters.C_decCampo(RateiaDescontoNFe(Valor_Mesa_NFD, C_decCampo(Desconto_normal).ToString,
								((Util.Conversoes.Converters.C_decCampo(Ds_Nota.Tables(0).Rows(i).Item("Quantidade")) * (Util.Conversoes.Converters.C_decCampo(Ds_Nota.Tables(0).Rows(i).Item("Preço"))) + C_decCampo(vl_FreteUnitarioRateado) - C_decCampo(Desc_Corte)) - C_decCampo(BaseIcmsStMonoFas)).ToString,
								Valor_Servico_NFD))
								str_Desconto_ItemRateado = str_Desconto_ItemRateado + C_decCampo(Desc_Corte) + C_decCampo(BaseIcmsStMonoFas)
							Else
								str_Desconto_ItemRateado = Util.Conversoes.Converters.C_decCampo(Desconto_normal)
							End If
							str_Desconto_Rateado = CStr(str_Desconto_ItemRateado)
							' The item number is the row position plus one, and the logged
							' quantity is the row quantity divided by QuantidadeNFD. The record
							' goes to the local data connection, tagged with the note number,
							' CFOP, CST, the PIS/COFINS columns, the entry ST values and both
							' guids. A False return stops the method with False; item records
							' written before it remain.
							If GravaLogItemECF(Config.ConexaoDadosLocal, False, "", 0, Str_Coo, 0, (i + 1).ToString, Ds_Nota.Tables(0).Rows(i).Item("Código Produto"), Ds_Nota.Tables(0).Rows(i).Item("Nome Produto"),
							  Ds_Nota.Tables(0).Rows(i).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD), Ds_Nota.Tables(0).Rows(i).Item("Unidade"),
							  Ds_Nota.Tables(0).Rows(i).Item("Preço"), str_Desconto_Rateado, 0, str_Preco_Liquido,
							  Ds_Nota.Tables(0).Rows(i).Item("Imposto"), Ds_Nota.Tables(0).Rows(i).Item("Tributo"), CancelNFD, 0, 0, 0, 3, 2,
							  Util.Conversoes.Converters.CDate2(Now, False), Now,
							  arzCaixa, Loja, False, True, False, cfop, cst, True,
							  Ds_Nota.Tables(0).Rows(i).Item("CST_PIS"),
							  Ds_Nota.Tables(0).Rows(i).Item("PIS_Tipo_Calculo"),
							  Ds_Nota.Tables(0).Rows(i).Item("PIS_valor"),
							  Ds_Nota.Tables(0).Rows(i).Item("PIS"),
							  Ds_Nota.Tables(0).Rows(i).Item("TIPO_ITEM"),
							  Ds_Nota.Tables(0).Rows(i).Item("CST_COFINS"),
							  Ds_Nota.Tables(0).Rows(i).Item("COFINS_Tipo_Calculo"),
							  Ds_Nota.Tables(0).Rows(i).Item("COFINS_valor"),
							  Ds_Nota.Tables(0).Rows(i).Item("COFINS"),
							  Ds_Nota.Tables(0).Rows(i).Item("PER_REDUCAO_BC_ICMS"), TipoNotaReferencia,
							  csOSOSN, vl_BC_ICMSST_Entrada, vl_ValorIcmsUnitario_Entrada, vl_codigoFornecedorST, str_nota_fiscal_entrada_ST, str_serie_nota_fiscal_entrada_ST, guidVenda, guidVendaGravar, vl_FreteUnitarioRateado) = False Then
								Return False
							End If
						End If
					Next i
					Dim vl_TotalDescontoServico As Decimal = 0
					Dim str_ValorServicoUnit As String = Nothing
					' AndAlso binds tighter than Or, so this reads: service value not zero, and
					' either Retaguarda mode without freight billing or PED mode. And does not
					' short-circuit, so in Retaguarda mode pedidoVendaConfig is always checked
					' here; without a config the fee is not billed as freight.
					If Util.Conversoes.Converters.CDbl2(Valor_Servico_NFD) <> 0 And (Config.MODO_SISTEMA = ModoSistema.Retaguarda AndAlso (pedidoVendaConfig Is Nothing OrElse Not pedidoVendaConfig.CobrarTaxaEntregaComoFrete) Or Config.MODO_SISTEMA = ModoSistema.PED) Then
						' Product 997 is used for the service line on the delivery and order
						' screens, and 999 everywhere else. The lookup returns the product's
						' fields in Retorno1 to Retorno20 in the order the names are listed:
						' Retorno18 and Retorno19 are CFOP_Venda and CST_CSOSN_Venda, and
						' Retorno20 is CSOSN.
						Dim produto_Servico As String
						If (FrmVenda = "Entrega" Or FrmVenda = "PedidoVenda") Then
							produto_Servico = 997
						Else
							produto_Servico = 999
						End If
						If CampoOptional(StringConnR, "EstoqueSelectProduto " & produto_Servico & "," & Util.Conversoes.Converters.crtNumero(Loja), Web, True,
						  "Código Produto", "Nome Produto", "Tributo", "Imposto", "Unidade", "CFOP", "CST",
						  "CST_PIS",
						  "PIS_Tipo_Calculo",
						  "PIS_valor",
						  "PIS",
						  "TIPO_ITEM",
						  "CST_COFINS",
						  "COFINS_Tipo_Calculo",
						  "COFINS_valor",
						  "COFINS",
						  "PER_REDUCAO_BC_ICMS",
						  "CFOP_Venda",
						  "CST_CSOSN_Venda",
						  "CSOSN",
						  "", "", "", "", "", "", "", "", "", "",
						  "", "", "", "", "", "", "", "", "", "",
						  "", "", "", "", "", "", "", "", "", "",
						  "", "", "", "", "", "", "", "", "", "") = False Then
							MsgBox("Produto " & produto_Servico & " não cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
							Return False
						End If
						' Retorno1 replaces produto_Servico with the code as stored. The service
						' line is always one unit priced at the whole service value.
						produto_Servico = Retorno1
						Dim Nome_Produto_Serv As String = Retorno2
						Dim str_TipoAliq As String = Retorno3
						Dim Aliquota_Servico As String = Retorno4
						Dim Unidade_Servico As String = Retorno5
						Dim qtd_Servico As String = 1
						str_ValorServicoUnit = Util.Conversoes.Converters.C_decCampo(Valor_Servico_NFD)
						' The service line takes the number after the last item. The For loop
						' above leaves i at Rows.Count, so with 3 items the service is logged as
						' item 4. CFOP and CST come from the product's sale settings when those
						' are filled, otherwise from its Tributo code.
						If comTempECF Then
							If Retorno18 = "" Then
								cfop = CFOPItem(str_TipoAliq, "")
							Else
								cfop = Retorno18
							End If
							If Retorno19 = "" Then
								cst = CSTItem(str_TipoAliq)
							Else
								cst = Retorno19
							End If
							If GravaLogItemECF(Config.ConexaoDadosLocal, False, "", 0, Str_Coo, 0, i + 1, produto_Servico, Nome_Produto_Serv, Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD), Unidade_Servico, str_ValorServicoUnit, 0, 0, str_ValorServicoUnit, Aliquota_Servico, str_TipoAliq, CancelNFD, 0, 0, 0, 3, 2, Util.Conversoes.Converters.CDate2(Now, False), Now, arzCaixa, Loja, False, True, False, cfop, cst, True, Retorno8, Retorno9, Retorno10, Retorno11, Retorno12, Retorno13, Retorno14, Retorno15, Retorno16, Retorno17, TipoNotaReferencia, Util.Conversoes.Converters.CBool2(Retorno20), 0, 0, 0, "", "", guidVenda, guidVendaGravar, 0) = False Then
								Return False
							End If
						End If
					End If
					' Header totals. Outside orders, Valor_Desconto_NFD is a rate applied to the
					' table value Valor_Mesa_NFD; in orders it is already an amount. Example: a
					' rate of 0.1 on 150.00 gives a discount of 15.00 and a subtotal of 135.00,
					' and an order discount of 15.00 on 150.00 gives the same subtotal.
					If comTempECF Then
						Dim str_PercentualDescontoAplicado As String
						Dim VL_SubTotal As String
						If FrmVenda <> "PedidoVenda" Then
							str_PercentualDescontoAplicado = FormataPreco(CDbl(Valor_Desconto_NFD) * CDbl(Valor_Mesa_NFD))
							VL_SubTotal = FormataPreco(Util.Conversoes.Converters.C_decCampo(Valor_Mesa_NFD) - CDbl(FormataPreco(Util.Conversoes.Converters.C_decCampo(CDbl(Valor_Desconto_NFD) * CDbl(Valor_Mesa_NFD)))))
						Else
							str_PercentualDescontoAplicado = Valor_Desconto_NFD
							VL_SubTotal = FormataPreco(Util.Conversoes.Converters.C_decCampo(Valor_Mesa_NFD) - CDbl(FormataPreco(Util.Conversoes.Converters.C_decCampo(Valor_Desconto_NFD))))
						End If
						' With freight billing, the fee moved into vl_TotalProd is added back to
						' the subtotal, e.g. 135.00 + 8.00 = 143.00.
						If FrmVenda = "PedidoVenda" Then
							If (pedidoVendaConfig.CobrarTaxaEntregaComoFrete) Then
								VL_SubTotal = C_decCampo(VL_SubTotal) + vl_TotalProd
							End If
						End If
						' logECF writes the header record for Str_Coo with the table value,
						' discount, subtotal, payment split and customer data. serieNFe and
						' natOperacao are class state and are not set in this method. CDec turns
						' the service value into 0 when no service line was logged, because
						' str_ValorServicoUnit is then still Nothing.
						If logECF(Config.ConexaoDadosLocal, False, "", 0, Str_Coo, Now, FormataPreco(Valor_Mesa_NFD), str_PercentualDescontoAplicado, "V", 0, "V", VL_SubTotal, CancelNFD, 0, "", Str_NomeCli_F1, cpfCnpj, False, Util.Conversoes.Converters.CDate2(Now, False), arzCaixa, Loja, 0, 0, 0, 0, "", False, False, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, True, False, False, True, Cliente, ClienteLj, RetornoCpf, Config.ConfigDataCaixa, Config.ConfigPeriodo, Config.CupomPgto, serieNFe, natOperacao, informacoesComplementares, TipoNotaReferencia, CDec(str_ValorServicoUnit), "", guidVenda, tipoNota, guidVendaGravar, False, Nothing, Nothing, Nothing, vl_TotalProd) = False Then
							Return False
						End If
						' Order notes of types 1 to 4 get a carrier record, keyed by both guids,
						' with only the freight modality filled and every other field null, empty
						' or zero. It goes to the main data connection, not the local one.
						If FrmVenda = "PedidoVenda" And tipoNota >= 1 And tipoNota <= 4 Then
							Dim sql As New StringBuilder
							sql.AppendFormat("P_Inserir_Transportadora {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}, {11}, {12}",
											 Util.Numero.banco(pedidoVendaConfig.ModalidadeFrete, False),
											 "NULL",
											 "NULL",
											 "NULL",
											 "0",
											 Util.Texto.banco("", 0, False),
											 Util.Texto.banco("", 0, False),
											 Util.Texto.banco("", 0, False),
											 "0",
											 "0",
											 Util.Texto.banco(Config.ConfigUsuarioNome, 0, False),
											 Util.Texto.banco(guidVenda, 0, False),
											 Util.Texto.banco(guidVendaGravar, 0, False))
							If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sql.ToString, Config.TemWEB, True, False) Then
								MsgBox("Erro ao gravar a transporte !", MsgBoxStyle.Critical, Config.paf_nome)
								Return False
							End If
						End If
						' Order discounts are written against VL_SubTotal with both guids, for
						' tipoNota 1 and 7 only. Example: 5.00 sócio torcedor and no other
						' discount makes one pass that writes the sócio torcedor record; 0 sócio
						' torcedor and 3.00 other also makes one pass, which writes the other
						' discount.
						Dim qtdOutrosDesconto As Integer = 0
						If PedidoDescontoOutros > 0 Or PedidoDescontoSocioTorcedor > 0 Then
							qtdOutrosDesconto = 1
						End If
						If PedidoDescontoOutros > 0 And PedidoDescontoSocioTorcedor > 0 Then
							qtdOutrosDesconto = 2
						End If
						For i = 1 To qtdOutrosDesconto
							If tipoNota = 1 Or tipoNota = 7 Then
								If PedidoDescontoSocioTorcedor > 0 And i = 1 Then
									If Not DescontoInsert(Config.ConexaoDadosLocal, Config.ConexaoDados, PedidoDescontoSocioTorcedor, VL_SubTotal, "", Config.ConfigPeriodo, Config.CupomPgto, Now, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, False, "PEDIDO DE VENDA", False, "PEDIDO DE VENDA - SOCIO TORCEDOR", "", guidVenda, "", guidVendaGravar, False) Then
										Return False
									End If
								Else
									If Not DescontoInsert(Config.ConexaoDadosLocal, Config.ConexaoDados, PedidoDescontoOutros, VL_SubTotal, "", Config.ConfigPeriodo, Config.CupomPgto, Now, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, False, "PEDIDO DE VENDA", False, "PEDIDO DE VENDA", "", guidVenda, "", guidVendaGravar, False) Then
										Return False
									End If
								End If
							End If
						Next
						' A positive delivery fee is recorded through ComissaoPagamentoInsert for
						' the screen TelaTP and the current user, whatever the freight setting.
						If TaxaEntrega > 0 Then
							If Not ComissaoPagamentoInsert(Config.ConexaoDadosLocal, TelaTP, Config.ConfigUsuarioCodigo, Now, Config.CupomPgto, TaxaEntrega, Config.ConfigUsuarioNome, False, "", False, guidVenda, guidVendaGravar, False) Then
								MsgBox("Erro ao gravar a taxa de entrega !", MsgBoxStyle.Critical, Config.paf_nome)
								Return False
							End If
						End If

						' When this note refers to an earlier one, both notes are looked up in the
						' union of the local and main log tables. The original is found by key,
						' first through StringConnL and then StringConnR; this note is found by
						' number, first through StringConnR and then StringConnL. Quotes are
						' doubled before the key and the number go into the SQL text.
						If Not String.IsNullOrEmpty(chaveNfePedidoOriginal) Then
							Dim sqlConsulta As Object = String.Format(" select e.* from (select * from [ecf log local] union select * from [ecf log]) e where e.chave_nfe = '{0}'", chaveNfePedidoOriginal.Replace("'", "''"))
							Dim numeroNotaOriginal As Object = Nothing
							Dim data As Object = Nothing
							If CampoOptional(StringConnL, sqlConsulta, Web, True, "COO", "Data/Hora Emissao",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "") Then
								' COO arrives in Retorno1 and Data/Hora Emissao in Retorno2. When
								' the first connection finds nothing, numeroNotaOriginal stays
								' Nothing, which compares equal to "" and triggers the second
								' lookup.
								numeroNotaOriginal = Retorno1
								data = Retorno2
							End If
							If numeroNotaOriginal = "" Then
								If CampoOptional(StringConnR, sqlConsulta, Web, True, "COO", "Data/Hora Emissao",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "") Then
									numeroNotaOriginal = Retorno1
									data = Retorno2
								End If
							End If
							sqlConsulta = String.Format(" select e.* from (select * from [ecf log local] union select * from [ecf log]) e where e.COO = '{0}'", Str_Coo.Replace("'", "''"))
							Dim numeroNota As Object = Nothing
							Dim dataEmissao As Object = Nothing
							Dim serieNota As Object = Nothing
							If CampoOptional(StringConnR, sqlConsulta, Web, True, "COO", "Data/Hora Emissao", "Num_Serie_NF",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "", "", "", "",
							  "", "", "", "", "", "", "") Then
								numeroNota = Retorno1
								dataEmissao = Retorno2
								serieNota = Retorno3
							End If
							If numeroNota = "" Then
								If CampoOptional(StringConnL, sqlConsulta, Web, True, "COO", "Data/Hora Emissao", "Num_Serie_NF",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "", "", "", "",
								  "", "", "", "", "", "", "") Then
									numeroNota = Retorno1
									dataEmissao = Retorno2
									serieNota = Retorno3
								End If
							End If
							' The reference record links this note's number, date and series to
							' the original note's number and date. CLng and CDate raise on values
							' that do not convert, which ends in the Catch with False.
							Dim arg = New GravarNFeReferenciadaParams(CLng(numeroNota), CStr(dataEmissao), String.Empty, CLng(numeroNotaOriginal), CDate(data), True, False, 55, CStr(serieNota), Nothing)
							GravarNFeReferenciadaDB(arg, Config.ConexaoDadosLocal, Web)
						End If
					End If
					' The lookups above overwrote Retorno1, so the note number is put back for the
					' caller.
					Retorno1 = Str_Coo
				End If
			Else
				Dim Str_Inscricao_F1, str_Endereco_F1, Str_Bairro_F1, Str_Cep_F1, Str_Cidade_F1, Str_Telefone_F1, Str_Estado_F1 As String
				' Printed path. Customer fields come, in this order, from the F1 arguments when
				' Cliente_F1 is filled; from the Clientes row for Cliente and ClienteLj; or from a
				' generic CONSUMIDOR with the configured city and state. A return uses the
				' Fornecedores row for Cliente and fails when it is missing.
				If Devolucao = False Then
					If Cliente_F1 <> "" Then
						Str_NomeCli_F1 = Cliente_F1
						cpfCnpj = CPF_CNPJ_F1
						str_Endereco_F1 = Endereco_F1
						Str_Bairro_F1 = Bairro_F1
						Str_Cep_F1 = CEP_F1
						Str_Cidade_F1 = Cidade_F1
						Str_Telefone_F1 = Telefone_F1
						Str_Estado_F1 = Estado_F1
						Str_Inscricao_F1 = Inscricao_F1
					Else
						If Cliente <> "" Then
							' ProcuraCampos fills Retorno1 to Retorno10 in the order the names are
							' listed. The CGC wins, and the CPF in Retorno10 is used only when CGC
							' is empty. A customer that is found jumps past the CONSUMIDOR
							' default; a missing one falls through to it.
							If ProcuraCampos("Nome Cliente", "CGC", "Endereço", "Bairro", "CEP", "Cidade", "Telefone", "Estado", "Inscrição Estadual", "CPF", StringConnR, "SELECT * FROM Clientes WHERE [Código Cliente] = " & Util.Conversoes.Converters.crtNumero(Cliente) & " AND [Loja] = " & Util.Conversoes.Converters.crtNumero(ClienteLj), Web) = False Then
							Else
								If Retorno2 <> "" Then
									cpfCnpj = Retorno2
								Else
									cpfCnpj = Retorno10
								End If
								Str_NomeCli_F1 = Retorno1
								str_Endereco_F1 = Retorno3
								Str_Bairro_F1 = Retorno4
								Str_Cep_F1 = Retorno5
								Str_Cidade_F1 = Retorno6
								Str_Telefone_F1 = Retorno7
								Str_Estado_F1 = Retorno8
								Str_Inscricao_F1 = Retorno9
								GoTo LerProximo
							End If
						End If
						' Only the name, city and state are set for CONSUMIDOR. Address, district,
						' ZIP, phone and registration stay Nothing.
						Str_NomeCli_F1 = "CONSUMIDOR"
						Str_Cidade_F1 = Config.ConfigCidade
						Str_Estado_F1 = Config.ConfigEstado
					End If
				Else
					If ProcuraCampos("Nome Fornecedor", "CGC", "Endereço", "Bairro", "CEP", "Cidade", "Telefone", "Estado", "Inscrição Estadual", "", StringConnR, "SELECT * FROM [Fornecedores] WHERE [Código Fornecedor] = " & Util.Conversoes.Converters.crtNumero(Cliente), Web) = False Then
						MontaMsgBox("Fornecedor não encontrado !", 2, Config.paf_nome)
						Return False
					End If
					Str_NomeCli_F1 = Retorno1
					cpfCnpj = Retorno2
					str_Endereco_F1 = Retorno3
					Str_Bairro_F1 = Retorno4
					Str_Cep_F1 = Retorno5
					Str_Cidade_F1 = Retorno6
					Str_Telefone_F1 = Retorno7
					Str_Estado_F1 = Retorno8
					Str_Inscricao_F1 = Retorno9
				End If
LerProximo:
				Dim arzMesa2, arzMesa3, arzMesa4, arzMesa5 As String
				' Four footer lines. A return prints its own caption; a sale prints its origin
				' (table or card number, delivery or counter) followed by the three configured
				' promotional messages.
				If Devolucao = True Then
					arzMesa2 = "Devolucao referente a:"
					arzMesa3 = ""
					arzMesa4 = ""
					arzMesa5 = ""
				Else
					Select Case TelaTP
						Case "Mesa", "Cartão"
							arzMesa2 = FrmVenda + ": " & arzMesa
						Case "Entrega"
							arzMesa2 = "Entrega"
						Case Else
							arzMesa2 = "Venda Balcao"
					End Select
					arzMesa3 = Config.Config_Conta_Msg_Promocional1
					arzMesa4 = Config.Config_Conta_Msg_Promocional2
					arzMesa5 = Config.Config_Conta_Msg_Promocional3
				End If


				Dim tributacaoTotalT As Boolean = False
				Dim tributacaoTotalF As Boolean = False
				Dim indiceCorte As Integer = 0
				Dim Valor_Ipi As Integer = 0
				' A cancelled note reads a second result table. Its rows with all eight printed
				' columns non-null are appended to Tables(0), so they are printed, stamped and
				' logged like the others. A note with nothing to print returns True without a
				' number, and shows a message except on the card screen.
				If CancelNFD = "S" Then
					If Ds_Nota.Tables(0).Rows.Count = 0 And Ds_Nota.Tables(1).Rows.Count = 0 Then
						If TelaTP = "Cartão" Then
							Return True
						Else
							MsgBox("A nota fiscal não será emitida, não foi encontrado nenhum produto com preço maior que zero !", MsgBoxStyle.Information, Config.paf_nome)
							Return True
						End If
					Else
						If Ds_Nota.Tables(1).Rows.Count <> 0 Then
							For indiceCorte = 0 To Ds_Nota.Tables(1).Rows.Count - 1
								If IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Código Produto")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Nome Produto")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Preço")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Imposto")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Tributo")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Quantidade")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Unidade")) = False And IsDBNull(Ds_Nota.Tables(1).Rows(indiceCorte).Item("Cobrar Serviço")) = False Then
									Dim Nova_Linha As DataRow = Ds_Nota.Tables(0).NewRow
									Nova_Linha.Item("Código Produto") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Código Produto")
									Nova_Linha.Item("Nome Produto") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Nome Produto")
									Nova_Linha.Item("Preço") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Preço")
									Nova_Linha.Item("Imposto") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Imposto")
									Nova_Linha.Item("Tributo") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Tributo")
									Nova_Linha.Item("Quantidade") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Quantidade")
									Nova_Linha.Item("Unidade") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Unidade")
									Nova_Linha.Item("Cobrar Serviço") = Ds_Nota.Tables(1).Rows(indiceCorte).Item("Cobrar Serviço")
									Ds_Nota.Tables(0).Rows.Add(Nova_Linha)
								End If
							Next
						End If
					End If
				Else
					If Ds_Nota.Tables(0).Rows.Count = 0 Then
						If TelaTP = "Cartão" Then
							Return True
						Else
							MsgBox("A nota fiscal não será emitida, não foi encontrado nenhum produto com preço maior que zero !", MsgBoxStyle.Information, Config.paf_nome)
							Return True
						End If
					End If
				End If
				' Scans Tributo across all items. Any T or any F sets the matching flag, which
				' decides the CFOP in the header. Valor_Ipi takes the Imposto of the first T item.
				For indiceCorte = 0 To Ds_Nota.Tables(0).Rows.Count - 1
					If tributacaoTotalF = False And Ds_Nota.Tables(0).Rows(indiceCorte).Item("Tributo") = "F" Then
						tributacaoTotalF = True
					End If
					If tributacaoTotalT = False And Ds_Nota.Tables(0).Rows(indiceCorte).Item("Tributo") = "T" Then
						tributacaoTotalT = True
						Valor_Ipi = CType(Ds_Nota.Tables(0).Rows(indiceCorte).Item("Imposto"), Integer)
					End If
				Next
				' Header CFOP: the courtesy CFOP when there is a courtesy amount and that CFOP is
				' configured. Otherwise it is the taxed CFOP, the substitution CFOP, or both
				' joined as "taxed/substitution" when both kinds of item exist.
				Dim CFOP_Descricao1 As String
				If Util.Conversoes.Converters.CDbl2(ValorCortesia) <> 0 And Config.ConfigCFOP_Cortesia <> Nothing Then
					CFOP_Descricao1 = Config.ConfigCFOP_Cortesia
				Else
					If tributacaoTotalT = True Then
						CFOP_Descricao1 = Config.ConfigCFOP_Tributado
					End If
					If tributacaoTotalF = True Then
						If CFOP_Descricao1 <> "" Then
							CFOP_Descricao1 = Trim(CFOP_Descricao1) & "/" + Config.ConfigCFOP_Substituicao
						Else
							CFOP_Descricao1 = Config.ConfigCFOP_Substituicao
						End If
					End If
				End If
				' A page holds 10 lines, the service line, when present, takes one line, and the
				' page count rounds up. Example: 23 items plus service need 24 lines, so 3 pages;
				' exactly 20 items without service fill 2 pages.
				Dim qtd_paginas As Integer = 1
				Dim pos_antiga As Integer = 0
				Dim Natureza_Operacao3 As String
				If Util.Conversoes.Converters.CDbl2(ValorCortesia) <> 0 And Config.ConfigCFOP_Cortesia <> Nothing Then
					Natureza_Operacao3 = "REF.CORTESIA"
				Else
					Natureza_Operacao3 = Config.ConfigNatureza_Operacao
				End If
				If Util.Conversoes.Converters.CDbl2(Valor_Servico_NFD) > 0 Then
					If Int((Ds_Nota.Tables(0).Rows.Count + 1) / 10) <> (Ds_Nota.Tables(0).Rows.Count + 1) / 10 Then
						qtd_paginas = Int((Ds_Nota.Tables(0).Rows.Count + 1) / 10) + 1
					Else
						qtd_paginas = Int((Ds_Nota.Tables(0).Rows.Count + 1) / 10)
					End If
				Else
					If Int(Ds_Nota.Tables(0).Rows.Count / 10) <> Ds_Nota.Tables(0).Rows.Count / 10 Then
						qtd_paginas = Int(Ds_Nota.Tables(0).Rows.Count / 10) + 1
					Else
						qtd_paginas = Int(Ds_Nota.Tables(0).Rows.Count / 10)
					End If
				End If

				' Normal and Expandido are class state and get the same control prefix; Normal
				' starts every printed line.
				Normal = Chr(27) & "0" + Chr(15)

				Expandido = Chr(27) & "0" + Chr(15)
				' The emission time is read once, so every page shows the same time; the date is
				' read from Now on each line.
				Dim horaEmissao As String = Now.ToShortTimeString
				i = 0
				' One text file per page. Without Avulsa the pages form one note: totals and item
				' numbering carry over, and totals print only on the last page. With
				' Config_Geral_NFD_Avulsa each page is its own note: totals and numbering restart,
				' and every page after the first gets a new number from GeraNumeroNFD.
				For Laco As Integer = 1 To qtd_paginas

					Dim Arquivo_Texto As String = MontaCabecalhoArquivoImpressao(ArquivoIni, Impressora, Terminal)
					If Arquivo_Texto = "" Then
						MsgBox("Erro ao ler arquivo " & ArquivoIni & " de impressão do ponto: " & Impressora, + MsgBoxStyle.Critical, "Erro de Impressora")
						Return False
					End If
					If Config.Config_Geral_NFD_Avulsa = True Then
						str_Desconto = 0
						vl_Base_Calculo_ICMS_Total = 0
						VL_Total_IPI_Produtos = 0
						vl_Valor_Total_Produtos = 0
					End If
					' The first page uses the Numero argument, because Str_Coo starts as Nothing,
					' which equals "". Later pages keep that number unless Avulsa is on.
					If Str_Coo = "" Then
						Str_Coo = Numero
					Else
						If Config.Config_Geral_NFD_Avulsa = True Then
							If GeraNumeroNFD(StringConnR, False) Then
								Str_Coo = Retorno1
							Else
								MsgBox("Erro ao gerar nº da nota fiscal !", + MsgBoxStyle.Critical, Config.paf_nome)
								Return False
							End If
						End If
					End If
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					' The header rows follow a fixed order: the number on the third line, starting
					' after 75 characters and cut to 10; then the nature and CFOP; the name,
					' CPF/CNPJ and date; the address, district, ZIP and date; and finally the
					' city, phone, state, registration and time.
					Arquivo_Texto = Arquivo_Texto & Normal & Space(46) & "x" & Space(28) & Mid(Str_Coo, 1, 10) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					If Devolucao = False Then
						Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(Natureza_Operacao3, 15, 1) & Space(4) & Mid(CFOP_Descricao1, 1, 10) & Chr(13) + Chr(10)
					Else
						Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo("DEVOLUCAO", 15, 1) & Space(4) & Mid(Config.Config_CFOP_Devolucao, 1, 10) & Chr(13) + Chr(10)
					End If
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(Str_NomeCli_F1, 42, 1) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(cpfCnpj, 20, 1) & Space(6) & Now.ToShortDateString & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(str_Endereco_F1, 34, 1) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(Str_Bairro_F1, 14, 1) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(Str_Cep_F1, 10, 1) & Space(6) & Now.ToShortDateString & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(Str_Cidade_F1, 20, 1) & Space(6) & Util.Conversoes.Converters.crtTextoFixo(Str_Telefone_F1, 12, 1) & Space(2) & Util.Conversoes.Converters.crtTextoFixo(Str_Estado_F1, 3, 1) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(Str_Inscricao_F1, 18, 1) & Space(12) & horaEmissao & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					' pos_antiga is where this page's items start and, after the item loop, where
					' the next page's items start. pos_Inicial keeps this page's start for the
					' stamping loop below.
					Dim Laco1 As Integer = 0
					Dim qtd_Linhas As Integer = 0
					Dim qtd_Gravados As Integer = 0
					Dim pos_Inicial As Integer = pos_antiga
					Dim str_Linha_Produto As String
					Dim str_nome_produto As String
					Dim CFOP_T As String
					Dim cst6 As String
					Dim str_Unidade As String
					Dim str_Qtd As String
					Dim str_vl_Unit As String
					Dim str_vl_Total_Item As String
					Dim str_Aliquota As String

					' Null columns print defaults: code 000, SEM DESCRICAO, unit UN and zero
					' amounts. The Simples layout uses a 30-character name and a CFOP column in
					' place of a 36-character name and a rate column.
					For Laco1 = pos_antiga To Ds_Nota.Tables(0).Rows.Count - 1
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Código Produto")) = True Then
							str_Linha_Produto = "000 "
						Else
							str_Linha_Produto = Util.Conversoes.Converters.crtTextoFixo(Format(Ds_Nota.Tables(0).Rows(Laco1).Item("Código Produto"), "000"), 4, 1)
						End If
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Nome Produto")) = True Then
							If Config.ConfigSimples_Estadual = True Then
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo("SEM DESCRICAO", 30, 1) + Space(2)
							Else
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo("SEM DESCRICAO", 36, 1) + Space(2)
							End If
						Else
							If Config.ConfigSimples_Estadual = True Then
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo(Ds_Nota.Tables(0).Rows(Laco1).Item("Nome Produto"), 30, 1) + Space(2)
							Else
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo(Ds_Nota.Tables(0).Rows(Laco1).Item("Nome Produto"), 36, 1) + Space(2)
							End If
						End If
						' The CFOP and CST chosen from Tributo are also written back into the row.
						' The stamping loop below reads them for the log, so this loop must run
						' first. F gets the substitution CFOP; every other code, or a null one,
						' gets the taxed CFOP.
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo")) = True Then
							CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
							Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = Config.ConfigCFOP_Tributado
						Else
							Select Case Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo")
								Case "T"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = Config.ConfigCFOP_Tributado
								Case "F"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Substituicao, 4, 1) + Space(2)
									Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = Config.ConfigCFOP_Substituicao
								Case "I"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = Config.ConfigCFOP_Tributado
								Case "N"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = Config.ConfigCFOP_Tributado
								Case Else
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = Config.ConfigCFOP_Tributado
							End Select
						End If
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo")) = True Then
							cst6 = "051 "
							Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "051"
						Else
							Select Case Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo")
								Case "T"
									cst6 = "000  "
									Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "000"
								Case "F"
									cst6 = "060  "
									Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "060"
								Case "I"
									cst6 = "040  "
									Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "040"
								Case "N"
									cst6 = "041  "
									Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "041"
								Case Else
									cst6 = "051  "
									Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "051"
							End Select
						End If
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Unidade")) = True Then
							str_Unidade = "UN  "
						Else
							str_Unidade = Util.Conversoes.Converters.crtTextoFixo(Ds_Nota.Tables(0).Rows(Laco1).Item("Unidade"), 2, 1) + Space(2)
						End If
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade")) = True Then
							str_Qtd = "00,00"
						Else
							' The quantity and the line total both use the row quantity divided by
							' QuantidadeNFD. Example: quantity 6, QuantidadeNFD 3 and price 4.50
							' print a quantity of 2 and a total of 9.00.
							str_Qtd = Util.Conversoes.Converters.crtTextoFixo(Format((Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / CDbl(QuantidadeNFD)), "00.00"), 5, 1)
						End If
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Preço")) = True Then
							str_vl_Unit = Util.Conversoes.Converters.crtTextoFixo(Format(0, "######0.00"), 12, 3)
						Else
							str_vl_Unit = Util.Conversoes.Converters.crtTextoFixo(Format(Ds_Nota.Tables(0).Rows(Laco1).Item("Preço"), "######0.00"), 12, 3)
						End If
						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade")) = True Then
							str_vl_Total_Item = Util.Conversoes.Converters.crtTextoFixo(Format(0, "######0.00"), 12, 3)
						Else
							str_vl_Total_Item = Util.Conversoes.Converters.crtTextoFixo(Format(Ds_Nota.Tables(0).Rows(Laco1).Item("Preço") * (Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / CDbl(QuantidadeNFD)), "######0.00"), 12, 3)
						End If


						If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Imposto")) = True Then
							str_Aliquota = Util.Conversoes.Converters.crtTextoFixo(Format(0, "00.00"), 6, 3)
						Else
							str_Aliquota = Util.Conversoes.Converters.crtTextoFixo(Format(Ds_Nota.Tables(0).Rows(Laco1).Item("Imposto"), "00.00"), 6, 3)
						End If
						If Config.ConfigSimples_Estadual = True Then
							Arquivo_Texto = Arquivo_Texto & Normal & str_Linha_Produto & str_nome_produto & CFOP_T & cst6 & str_Unidade & str_Qtd & str_vl_Unit & str_vl_Total_Item & Chr(13) + Chr(10)
						Else
							Arquivo_Texto = Arquivo_Texto & Normal & str_Linha_Produto & str_nome_produto & cst6 & str_Unidade & str_Qtd & str_vl_Unit & str_vl_Total_Item & str_Aliquota & Chr(13) + Chr(10)
						End If
						' vl_Valor_Total_Produtos carries across pages unless Avulsa resets it, so
						' on the last page it covers the whole note.
						vl_Valor_Total_Produtos = Util.Conversoes.Converters.CDbl2(vl_Valor_Total_Produtos) + Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / CDbl(QuantidadeNFD) * Ds_Nota.Tables(0).Rows(Laco1).Item("Preço")
						' Only T items add to the two tax totals. str_Desconto gets the value net
						' of the discount rate, and vl_Base_Calculo_ICMS_Total gets that value
						' times Imposto/100. Example: 2 units at 10.00 with rate 0.1 and Imposto
						' 18 add 18.00 and 3.24. Items with other codes add nothing.
						Select Case Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo")
							Case "T"
								If Valor_Desconto_NFD <> 0 Then
									str_Desconto = Util.Conversoes.Converters.CDbl2(str_Desconto) + Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * (Ds_Nota.Tables(0).Rows(Laco1).Item("Preço") - Ds_Nota.Tables(0).Rows(Laco1).Item("Preço") * Util.Conversoes.Converters.CDbl2(Valor_Desconto_NFD))
									vl_Base_Calculo_ICMS_Total = Util.Conversoes.Converters.CDbl2(vl_Base_Calculo_ICMS_Total) + Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * (Ds_Nota.Tables(0).Rows(Laco1).Item("Preço") - Ds_Nota.Tables(0).Rows(Laco1).Item("Preço") * Util.Conversoes.Converters.CDbl2(Valor_Desconto_NFD)) * (Ds_Nota.Tables(0).Rows(Laco1).Item("Imposto") / 100)
								Else
									str_Desconto = Util.Conversoes.Converters.CDbl2(str_Desconto) + Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * Ds_Nota.Tables(0).Rows(Laco1).Item("Preço")
									vl_Base_Calculo_ICMS_Total = Util.Conversoes.Converters.CDbl2(vl_Base_Calculo_ICMS_Total) + Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * Ds_Nota.Tables(0).Rows(Laco1).Item("Preço") * (Ds_Nota.Tables(0).Rows(Laco1).Item("Imposto") / 100)
								End If
						End Select
						qtd_Linhas = qtd_Linhas + 1
						' Returns also sum each row's Valor IPI, which is printed in the last
						' totals row.
						If Devolucao = True Then
							If IsDBNull(Ds_Nota.Tables(0).Rows(Laco1).Item("Valor IPI")) = False Then
								VL_Total_IPI_Produtos = Util.Conversoes.Converters.CDbl2(VL_Total_IPI_Produtos) + Ds_Nota.Tables(0).Rows(Laco1).Item("Valor IPI")
							End If
						End If
						' After 10 printed items the next page's start is saved and the page ends.
						' A shorter last page leaves pos_antiga unchanged.
						If qtd_Linhas = 10 Then
							pos_antiga = Laco1 + 1
							Exit For
						End If
					Next
					Dim produto_Servico As String
					Dim Nome_Produto_Serv As String
					Dim str_TipoAliq As String
					Dim Aliquota_Servico As String
					Dim Unidade_Servico As String
					Dim qtd_Servico As String
					Dim str_ValorServicoUnit As String
					Dim cfopServico As String
					Dim cstServico As String
					Dim cstcsosnServico As String
					Dim cofinsIpi_cstServico As String
					Dim tipoItemServ As String
					Dim calculoPisServ As String
					Dim cofinsST_cstServico As String
					Dim piscofins_cstServico As String
					Dim calculoCofinsServ As String
					Dim pisST_cstServico As String
					Dim aliquotaPISServ As String
					Dim aliquotaCOFINSServ As String
					' The service line prints only on the last page, as product 999, or 997 on the
					' delivery screen. The product's fields come back in Retorno1 to Retorno17 in
					' the order listed: Retorno6 and Retorno7 are CFOP_Venda and CST_CSOSN_Venda,
					' and Retorno8 to Retorno17 carry CST_PIS through PER_REDUCAO_BC_ICMS into the
					' variables below, in that order.
					If Util.Conversoes.Converters.CDbl2(Valor_Servico_NFD) <> 0 And qtd_paginas = Laco Then
						If FrmVenda <> "Entrega" Then
							produto_Servico = 999
						Else
							produto_Servico = 997
						End If
						If CampoOptional(StringConnR, "EstoqueSelectProduto " & produto_Servico & "," & Util.Conversoes.Converters.crtNumero(Loja), Web, True, "Código Produto", "Nome Produto", "Tributo", "Imposto", "Unidade", "CFOP_Venda", "CST_CSOSN_Venda",
								"CST_PIS",
								"PIS_Tipo_Calculo",
								"PIS_valor",
								"PIS",
								"TIPO_ITEM",
								"CST_COFINS",
								"COFINS_Tipo_Calculo",
								"COFINS_valor",
								"COFINS",
								"PER_REDUCAO_BC_ICMS",
								"", "", "", "", "", "", "", "", "", "",
								"", "", "", "", "", "", "", "", "", "",
								"", "", "", "", "", "", "", "", "", "",
								"", "", "", "", "", "", "", "", "", "",
								"", "", "") = False Then
							MsgBox("Produto " & produto_Servico & " não cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
							Return False
						End If
						produto_Servico = Retorno1
						Nome_Produto_Serv = Retorno2
						str_TipoAliq = Retorno3
						Aliquota_Servico = Retorno4
						Unidade_Servico = Retorno5
						qtd_Servico = 1
						str_ValorServicoUnit = Util.Conversoes.Converters.CDbl2(Valor_Servico_NFD)
						cfopServico = Retorno6

						cstServico = Retorno7
						cstcsosnServico = Retorno8

						cofinsIpi_cstServico = Retorno9

						tipoItemServ = Retorno10
						calculoPisServ = Retorno11
						cofinsST_cstServico = Retorno12

						piscofins_cstServico = Retorno13
						calculoCofinsServ = Retorno14
						pisST_cstServico = Retorno15

						aliquotaPISServ = Retorno16
						aliquotaCOFINSServ = Retorno17

						Dim cfop_Unitario As String
						Dim cst_Unitario As String
						' Empty lookup fields print the same defaults as item rows, so a service
						' product with missing data still yields a full-width line.
						If Retorno1 = "" Then
							str_Linha_Produto = "000 "
						Else
							str_Linha_Produto = Util.Conversoes.Converters.crtTextoFixo(Format(Util.Conversoes.Converters.CDbl2(Retorno1), "000"), 4, 1)
						End If
						If Retorno2 = "" Then
							If Config.ConfigSimples_Estadual Then
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo("SEM DESCRICAO", 30, 1) + Space(2)
							Else
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo("SEM DESCRICAO", 36, 1) + Space(2)
							End If
						Else
							If Config.ConfigSimples_Estadual Then
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo(Retorno2, 30, 1) + Space(2)
							Else
								str_nome_produto = Util.Conversoes.Converters.crtTextoFixo(Retorno2, 36, 1) + Space(2)
							End If
						End If
						If Retorno3 = "" Then
							CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
							cfop_Unitario = Config.ConfigCFOP_Tributado
						Else
							Select Case Retorno3
								Case "T"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									cfop_Unitario = Config.ConfigCFOP_Tributado
								Case "F"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Substituicao, 4, 1) + Space(2)
									cfop_Unitario = Config.ConfigCFOP_Substituicao
								Case "I"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									cfop_Unitario = Config.ConfigCFOP_Tributado
								Case "N"
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									cfop_Unitario = Config.ConfigCFOP_Tributado
								Case Else
									CFOP_T = Util.Conversoes.Converters.crtTextoFixo(Config.ConfigCFOP_Tributado, 4, 1) + Space(2)
									cfop_Unitario = Config.ConfigCFOP_Tributado
							End Select
						End If
						If Retorno3 = "" Then

							cst6 = "051  "
							cst_Unitario = "051"
						Else
							Select Case Retorno3
								Case "T"

									cst6 = "000  "
									cst_Unitario = "000"
								Case "F"

									cst6 = "060  "
									cst_Unitario = "060"
								Case "I"

									cst6 = "040  "
									cst_Unitario = "040"
								Case "N"

									cst6 = "041  "
									cst_Unitario = "041"
								Case Else

									cst6 = "051  "
									cst_Unitario = "051"
							End Select
						End If
						If Retorno5 = "" Then
							str_Unidade = "UN  "
						Else
							str_Unidade = Util.Conversoes.Converters.crtTextoFixo(Retorno5, 2, 1) + Space(2)
						End If
						If qtd_Servico = "" Then
							str_Qtd = "00,00"
						Else
							str_Qtd = Util.Conversoes.Converters.crtTextoFixo(Format(Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD), "00.00"), 5, 1)
						End If
						If str_ValorServicoUnit = "" Then
							str_vl_Unit = Util.Conversoes.Converters.crtTextoFixo(Format(0, "######0.00"), 12, 3)
						Else
							str_vl_Unit = Util.Conversoes.Converters.crtTextoFixo(Format(Util.Conversoes.Converters.CDbl2(str_ValorServicoUnit), "######0.00"), 12, 3)
						End If
						If str_ValorServicoUnit = "" Then
							str_vl_Total_Item = Util.Conversoes.Converters.crtTextoFixo(Format(0, "######0.00"), 12, 3)
						Else
							str_vl_Total_Item = Util.Conversoes.Converters.crtTextoFixo(Format(Util.Conversoes.Converters.CDbl2(str_ValorServicoUnit) * (Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD)), "######0.00"), 12, 3)
						End If
						If Retorno4 = "" Then
							str_Aliquota = Util.Conversoes.Converters.crtTextoFixo(Format(0, "00.00"), 6, 3)
						Else
							str_Aliquota = Util.Conversoes.Converters.crtTextoFixo(Format(Util.Conversoes.Converters.CDbl2(Retorno4), "00.00"), 6, 3)
						End If
						If Config.ConfigSimples_Estadual = True Then
							Arquivo_Texto = Arquivo_Texto & Normal & str_Linha_Produto & str_nome_produto & CFOP_T & cst6 & str_Unidade & str_Qtd & str_vl_Unit & str_vl_Total_Item & Chr(13) + Chr(10)
						Else
							Arquivo_Texto = Arquivo_Texto & Normal & str_Linha_Produto & str_nome_produto & cst6 & str_Unidade & str_Qtd & str_vl_Unit & str_vl_Total_Item & str_Aliquota & Chr(13) + Chr(10)
						End If
						vl_Valor_Total_Produtos = Util.Conversoes.Converters.CDbl2(vl_Valor_Total_Produtos) + Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * Util.Conversoes.Converters.CDbl2(str_ValorServicoUnit)

						' The service value counts toward the taxed totals in the same way as an
						' item, using the product's Imposto from Retorno4 as the rate.
						Select Case Retorno3
							Case "T"
								If Valor_Desconto_NFD <> 0 Then
									str_Desconto = Util.Conversoes.Converters.CDbl2(str_Desconto) + CDbl(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * (CDbl(str_ValorServicoUnit) - CDbl(str_ValorServicoUnit) * Util.Conversoes.Converters.CDbl2(Valor_Desconto_NFD))
									vl_Base_Calculo_ICMS_Total = Util.Conversoes.Converters.CDbl2(vl_Base_Calculo_ICMS_Total) + CDbl(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * (CDbl(str_ValorServicoUnit) - CDbl(str_ValorServicoUnit) * Util.Conversoes.Converters.CDbl2(Valor_Desconto_NFD)) * (CDbl(Retorno4) / 100)
								Else
									str_Desconto = Util.Conversoes.Converters.CDbl2(str_Desconto) + Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * Util.Conversoes.Converters.CDbl2(str_ValorServicoUnit)
									vl_Base_Calculo_ICMS_Total = Util.Conversoes.Converters.CDbl2(vl_Base_Calculo_ICMS_Total) + Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD) * Util.Conversoes.Converters.CDbl2(str_ValorServicoUnit) * (Util.Conversoes.Converters.CDbl2(Retorno4) / 100)
								End If
						End Select
						qtd_Linhas = qtd_Linhas + 1
					End If
					' Blank lines pad the item block to 10 lines, so the totals land at the same
					' height on every page.
					Dim iContador As Integer = 0
					If qtd_Linhas < 10 Then
						For iContador = 1 To 10 - qtd_Linhas
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
						Next
					End If
					' In Simples mode the three lines under the items hold a blank line and the
					' two configured ICMS messages.
					If Config.ConfigSimples_Estadual = True Then
						Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(Config.ConfigSimples_Mensagem_ICMS, 80, 2) & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(Config.ConfigSimples_Mensagem_ICMS_2, 80, 2) & Chr(13) + Chr(10)
					Else
						Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					End If
					' The discount line prints only when there is a discount, and only on the last
					' page unless Avulsa is on. It shows the rate times the running product total:
					' a rate of 0.05 on 200.00 prints 10.00.
					If Util.Conversoes.Converters.CDbl2(FormataPreco(Valor_Desconto_NFD)) <= 0 Then
						Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Else
						If Config.Config_Geral_NFD_Avulsa = True Or qtd_paginas = Laco Then
							Arquivo_Texto = Arquivo_Texto & Normal & "DESCONTO...................................................." & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(CDbl(Valor_Desconto_NFD) * CDbl(vl_Valor_Total_Produtos)), 8, 3) & Chr(13) + Chr(10)
						Else
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
						End If
					End If
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					If Devolucao = True Then
						' A return prints asterisks on every page but the last, unless Avulsa
						' mode is on.
						If qtd_paginas <> Laco And Config.Config_Geral_NFD_Avulsa = False Then
							Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Chr(13) + Chr(10)
						Else
							Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(str_Desconto), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(vl_Base_Calculo_ICMS_Total), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(str_Desconto_NFD), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(VL_Valor_Ipi_Total), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(vl_Valor_Total_Produtos), 14, 3) & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo("0,00", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("0,00", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("0,00", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(VL_Total_IPI_Produtos), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Util.Conversoes.Converters.CDbl2(VL_Valor_Ipi_Total) + Util.Conversoes.Converters.CDbl2(VL_Total_IPI_Produtos) + Util.Conversoes.Converters.CDbl2(vl_Valor_Total_Produtos)), 14, 3) & Chr(13) + Chr(10)
						End If
					Else
						' Intermediate pages of a multi-page sale print asterisks where the totals
						' go. The last page, or any Avulsa page, prints the totals and the amount
						' due, which is the product total less the rounded discount, e.g. 200.00 −
						' 10.00 = 190.00.
						If qtd_paginas <> Laco And Config.Config_Geral_NFD_Avulsa = False Then
							If Config.ConfigSimples_Estadual = False Then
								Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(72) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Chr(13) + Chr(10)
							Else
								Arquivo_Texto = Arquivo_Texto & Normal & Space(72) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(72) & Util.Conversoes.Converters.crtTextoFixo("********", 14, 3) & Chr(13) + Chr(10)
							End If
						Else
							If Config.ConfigSimples_Estadual = False Then
								Arquivo_Texto = Arquivo_Texto & Normal & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(str_Desconto), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(vl_Base_Calculo_ICMS_Total), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(str_Desconto_NFD), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(VL_Valor_Ipi_Total), 14, 3) & Space(4) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(vl_Valor_Total_Produtos), 14, 3) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(72) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Util.Conversoes.Converters.CDbl2(vl_Valor_Total_Produtos) - CDbl(FormataPreco(Util.Conversoes.Converters.CDbl2(CDbl(Valor_Desconto_NFD) * CDbl(vl_Valor_Total_Produtos))))), 14, 3) & Chr(13) + Chr(10)
							Else
								Arquivo_Texto = Arquivo_Texto & Normal & Space(72) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(vl_Valor_Total_Produtos), 14, 3) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
								Arquivo_Texto = Arquivo_Texto & Normal & Space(72) & Util.Conversoes.Converters.crtTextoFixo(FormataPreco(Util.Conversoes.Converters.CDbl2(vl_Valor_Total_Produtos) - CDbl(FormataPreco(Util.Conversoes.Converters.CDbl2(CDbl(Valor_Desconto_NFD) * CDbl(vl_Valor_Total_Produtos))))), 14, 3) & Chr(13) + Chr(10)
							End If

						End If
					End If
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					If Devolucao = True Then
						Arquivo_Texto = Arquivo_Texto & Normal & arzMesa2 & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & arzMesa3 & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & arzMesa4 & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & arzMesa5 & Chr(13) + Chr(10)
						Arquivo_Texto = Arquivo_Texto & Normal & Str_Retorno & Chr(13) + Chr(10)
					Else
						If Config.ConfigSimples_Estadual = True Then
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa2 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa3 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa4 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa5 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Str_Retorno & Chr(13) + Chr(10)
						Else
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa2 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa3 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa4 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & arzMesa5 & Chr(13) + Chr(10)
							Arquivo_Texto = Arquivo_Texto & Normal & Str_Retorno & Chr(13) + Chr(10)
						End If
					End If
					If Devolucao = True Then
						Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Else
						If Config.ConfigSimples_Estadual = False Then
							Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
						Else
							If Config.ConfigSimples_Mensagem_ICMS <> "" Then
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
							Else
								Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
							End If
						End If
					End If
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					' The note number is repeated near the foot of each page, after 76 spaces.
					Arquivo_Texto = Arquivo_Texto & Normal & Space(76) & Str_Coo & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & Normal & Space(1) & Chr(13) + Chr(10)
					Arquivo_Texto = Arquivo_Texto & "999"
					' The file goes to the printer's spool folder: the local C:\Ms\Spool folder
					' when the configured destination matches this PC's name, otherwise the Spool
					' share on that machine. Its name is this PC's name followed by the number
					' from ControleImpressaoRetornaNumero.
					Dim Nome_PC As String = Config.ConsultaNomePC()
					Dim Destino_Imp As String = MontaDestinoArquivoImpressao(ArquivoIni, Impressora, Terminal)
					Dim Numerador As String = ControleImpressaoRetornaNumero(Nome_PC)
					Dim Arquivo_Destino As String
					If Trim(UCase(Destino_Imp)) = Config.ConsultaNomePC() Then
						Arquivo_Destino = "C:\Ms\Spool\" + Nome_PC & Numerador + ".txt"
					Else
						Arquivo_Destino = "\\" & Destino_Imp & "\Spool\" + Nome_PC & Numerador + ".txt"
					End If
					If Config.Config_Geral_NFD_Avulsa = True Then
						i = 0
					End If
					' When ValidaImpressao returns False the file is not written, but the rows are
					' still stamped and logged; only a failed write stops the method.
					If ValidaImpressao(True) Then
						If WriteFileIO(Arquivo_Destino, Arquivo_Texto, True) = True Then
							qtd_Gravados = 0
						Else
							Return False
						End If
					End If
					' A cancelled or suspended note is printed and numbered like any other; the
					' message tells the operator to hold the printed form with this number.
					If CancelNFD = "S" Then
						If arzPendente = True Then
							MsgBox("Operação suspensa, reter a nota fiscal nº " + Str_Coo, MsgBoxStyle.Exclamation, "NFD")
						Else
							MsgBox("Operação cancelada, reter a nota fiscal nº " + Str_Coo, MsgBoxStyle.Exclamation, "NFD")
						End If
					End If
					' Stamps the rows printed on this page, from pos_Inicial and at most 10, with
					' the number; with comTempECF it also logs them to StringConnL. i counts
					' stamped rows and serves as the item number, running across pages unless
					' Avulsa resets it.
					For Laco1 = pos_Inicial To Ds_Nota.Tables(0).Rows.Count - 1
						If ColocaNumeroNFD(StringConnR, Str_Coo, Ds_Nota.Tables(0).Rows(Laco1).Item("Código Produto"), arzMesa, False) Then
							qtd_Gravados = qtd_Gravados + 1
							i = i + 1
						Else
							Return False
						End If
						If comTempECF Then
							' CFOP and CST come from the values the print loop wrote back into the
							' row; CFOPItem and CSTItem, working from Tributo, cover an empty one.
							If Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP") = "" Then
								cfop = CFOPItem(Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo"), "")
							Else
								cfop = Ds_Nota.Tables(0).Rows(Laco1).Item("CFOP")
							End If
							If Ds_Nota.Tables(0).Rows(Laco1).Item("CST") = "" Then
								cst = CSTItem(Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo"))
							Else
								cst = Ds_Nota.Tables(0).Rows(Laco1).Item("CST")
							End If
							If GravaLogItemECF(StringConnL, False, "", 0, Str_Coo, 0, i, Ds_Nota.Tables(0).Rows(Laco1).Item("Código Produto"),
							 Ds_Nota.Tables(0).Rows(Laco1).Item("Nome Produto"), Ds_Nota.Tables(0).Rows(Laco1).Item("Quantidade") / Util.Conversoes.Converters.CDbl2(QuantidadeNFD), Ds_Nota.Tables(0).Rows(Laco1).Item("Unidade"),
							 Ds_Nota.Tables(0).Rows(Laco1).Item("Preço"), 0, 0, Ds_Nota.Tables(0).Rows(Laco1).Item("Preço"),
							 Ds_Nota.Tables(0).Rows(Laco1).Item("Imposto"), Ds_Nota.Tables(0).Rows(Laco1).Item("Tributo"), CancelNFD, 0, 0, 0, 3, 2,
							 Util.Conversoes.Converters.CDate2(Now, False), Now, arzCaixa, Loja, False, True, False, cfop, cst, False,
							 Ds_Nota.Tables(0).Rows(Laco1).Item("CST_PIS"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("PIS_Tipo_Calculo"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("PIS_valor"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("PIS"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("TIPO_ITEM"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("CST_COFINS"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("COFINS_Tipo_Calculo"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("COFINS_valor"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("COFINS"),
							Ds_Nota.Tables(0).Rows(Laco1).Item("PER_REDUCAO_BC_ICMS"),
							"", False, 0, 0, 0, "", "", Nothing, Nothing, 0) = False Then
								Return False
							End If
						End If
						If qtd_Gravados = 10 Then
							Exit For
						End If
					Next
					' The service line is logged once, on the last page, as the item after the
					' last stamped row.
					If Util.Conversoes.Converters.CDbl2(Valor_Servico_NFD) <> 0 And qtd_paginas = Laco Then
						If comTempECF Then
							If cfopServico = "" Then
								cfop = CFOPItem(str_TipoAliq, "")
							Else
								cfop = cfopServico
							End If
							If cstServico = "" Then
								cst = CSTItem(str_TipoAliq)
							Else
								cst = cstServico
							End If
							If GravaLogItemECF(Config.ConexaoDadosLocal, False, "", 0, Str_Coo, 0, i + 1, produto_Servico, Nome_Produto_Serv, Util.Conversoes.Converters.CDbl2(qtd_Servico) / Util.Conversoes.Converters.CDbl2(QuantidadeNFD), Unidade_Servico, str_ValorServicoUnit, 0, 0, str_ValorServicoUnit, Aliquota_Servico, str_TipoAliq, CancelNFD, 0, 0, 0, 3, 2, Util.Conversoes.Converters.CDate2(Now, False), Now, arzCaixa, Loja, False, True, False, cfop, cst, False,
							  cstcsosnServico,
							  cofinsIpi_cstServico,
							  tipoItemServ,
							  calculoPisServ,
							  cofinsST_cstServico,
							  piscofins_cstServico,
							  calculoCofinsServ,
							  pisST_cstServico,
							  aliquotaPISServ,
							  aliquotaCOFINSServ,
							  "", False, 0, 0, 0, "", "", Nothing, Nothing, 0) = False Then
								Return False
							End If
						End If
					End If
					' For a multi-page note the header record is written once, on the last page;
					' with Avulsa it is written once per page. The discount and net value are
					' computed from the running product total, as on the printed form.
					If Config.Config_Geral_NFD_Avulsa = True Or qtd_paginas = Laco Then
						If comTempECF Then
							If logECF(Config.ConexaoDadosLocal, False, "", 0, Str_Coo, Now, FormataPreco(vl_Valor_Total_Produtos), FormataPreco(CDbl(Valor_Desconto_NFD) * CDbl(vl_Valor_Total_Produtos)), "V", 0, "V", FormataPreco(Util.Conversoes.Converters.CDbl2(vl_Valor_Total_Produtos) - CDbl(FormataPreco(Util.Conversoes.Converters.CDbl2(CDbl(Valor_Desconto_NFD) * CDbl(vl_Valor_Total_Produtos))))), CancelNFD, 0, "", Str_NomeCli_F1, cpfCnpj, False, Util.Conversoes.Converters.CDate2(Now, False), arzCaixa, Loja, 0, 0, 0, 0, "", False, False, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, True, False, False, False, Cliente, ClienteLj, "", "", "", Config.CupomPgto, SerieBNF, "", informacoesComplementares, "", 0, "", Nothing, 0, Nothing, False, Nothing, Nothing, Nothing, 0) = False Then
								Return False
							Else
								' This writes 0, 1 or 2 discount records. With both amounts, the
								' first pass writes sócio torcedor and the second the other
								' discount. With only one amount, it is written on the first pass.
								' Only tipoNota 1 and 7 write them, and only on the last page.
								Dim qtdOutrosDesconto As Integer = 0
								If PedidoDescontoOutros > 0 Or PedidoDescontoSocioTorcedor > 0 Then
									qtdOutrosDesconto = 1
								End If
								If PedidoDescontoOutros > 0 And PedidoDescontoSocioTorcedor > 0 Then
									qtdOutrosDesconto = 2
								End If
								' i is reused as the counter here. This code runs only on a last
								' page or on an Avulsa page, and Avulsa resets i before the next
								' page's stamping, so item numbering is not shifted.
								For i = 1 To qtdOutrosDesconto
									If (tipoNota = 1 Or tipoNota = 7) And qtd_paginas = Laco Then
										If PedidoDescontoSocioTorcedor > 0 And i = 1 Then
											If Not DescontoInsert(Config.ConexaoDadosLocal, Config.ConexaoDados, PedidoDescontoSocioTorcedor, vl_Valor_Total_Produtos, "", Config.ConfigPeriodo, Config.CupomPgto, Now, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, False, "PEDIDO DE VENDA", False, "PEDIDO DE VENDA - SOCIO TORCEDOR", "", Nothing, "", Nothing, False) Then
												Return False
											End If
										Else
											If Not DescontoInsert(Config.ConexaoDadosLocal, Config.ConexaoDados, PedidoDescontoOutros, vl_Valor_Total_Produtos, "", Config.ConfigPeriodo, Config.CupomPgto, Now, ConfigLoja, Config.ConfigDataCaixa, Config.CaixaNumero, False, "PEDIDO DE VENDA", False, "PEDIDO DE VENDA", "", Nothing, "", Nothing, False) Then
												Return False
											End If
										End If
									End If
								Next
								' The delivery fee is recorded once, on the last page.
								If TaxaEntrega > 0 And qtd_paginas = Laco Then
									If Not ComissaoPagamentoInsert(Config.ConexaoDadosLocal, TelaTP, Config.ConfigUsuarioCodigo, Now, Config.CupomPgto, TaxaEntrega, Config.ConfigUsuarioNome, False, "", False, Nothing, guidVendaGravar, False) Then
										MsgBox("Erro ao gravar a taxa de entrega !", MsgBoxStyle.Critical, Config.paf_nome)
										Return False
									End If
								End If
							End If
						End If
					End If
				Next
				' Retorno1 returns the last note number used; with Avulsa that is the last page's
				' number.
				If Str_Coo <> "" Then
					Retorno1 = Str_Coo
				Else
					Return False
				End If
			End If
			' Reached only when no step returned early. Every failure before this point returns
			' False, either directly or through the Catch.
			result = True
		Catch ex As Exception
			' Exceptions, including invalid conversions and missing columns, are logged, and
			' result stays False.
			cErro.GravaLogErro(ex, Me, "", True)
		End Try
		Return result
	End Function
	''' <summary>
	''' Stamps the invoice number on the table's rows of the product.
	''' </summary>
	Private Function ColocaNumeroNFD(ByVal StringConnR As String, ByVal NumeroNFD As String, ByVal CodigoProduto As Object, ByVal Mesa As String, ByVal Web As Boolean) As Boolean
		Try
			' Updates every Movimentação row with this Mesa and product code, so several rows of
			' the same product on one table all get the number. The values are passed as
			' parameters.
			Using Conn As New SqlClient.SqlConnection(StringConnR), Cmd As New SqlClient.SqlCommand("UPDATE [Movimentação] SET [Nº NFD] = @NFD WHERE [Mesa] = @Mesa AND [Código Produto] = @Produto", Conn)
				' CLng raises on a non-numeric note number or table, and the Catch turns that into
				' False.
				Cmd.Parameters.AddWithValue("@NFD", CLng(NumeroNFD))
				Cmd.Parameters.AddWithValue("@Mesa", CLng(Mesa))
				Cmd.Parameters.AddWithValue("@Produto", CodigoProduto)
				Conn.Open()
				' The affected row count is not checked, so a product with no matching row still
				' returns True.
				Cmd.ExecuteNonQuery()
			End Using
			Return True
		Catch ex As Exception
			' The error is shown and recorded through MontaMsgErro and MontaInsertErro, and the
			' caller stops with False.
			MontaMsgErro(ex.Message, True)
			MontaInsertErro(ex.Message)
			Return False
		End Try
	End Function

End Class

End Namespace
