' Prints a paper invoice for a sale or a return on a dot-matrix form by writing its text to a
' spool file. It first picks the recipient: a customer, the fixed name "CONSUMIDOR", or, for a
' return, a supplier. It then loads the order rows and splits them into pages of ten items. For
' each page it builds a header, item lines, an optional service-charge line, blank filler lines,
' tax totals and a footer, and writes the page to a numbered spool file. Shared state read here
' includes FrmVenda, Normal, Expandido, the Retorno1..Retorno9 lookup results and Config settings.
Imports ClassesSelleRioNet.Configuracoes
Imports Util
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "EMISSOR DE CUPONS FISCAIS NAO ESTENDIDO"

#Region "FUNCOES DO CUPOM FISCAL NAO ESTENDIDO"


#Region "Emissao de Nota Fiscal Normal e de Devolucao do Monitor"

    ''' <summary>
    ''' Returns True once every page has been written, and also when the order has no rows. Returns
    ''' False on a failed lookup, a missing print header, a failed spool write or any exception.
    ''' Devolucao switches to supplier data, the return CFOP, IPI totals and the return footer.
    ''' ArmazenaMaiorPreco changes how grouped "1/3" items add to the printed total.
    ''' </summary>
    Public Function EmiteNotaFiscal(ByVal Numero As Int64, ByVal Cliente As String, ByVal LjCliente As String, ByVal Desconto As String, ByVal Mesa As String, ByVal Conn As String, ByVal Impressora As String, ByVal ArquivoINI As String, ByVal Terminal As String, ByVal Comando As String, ByVal Servico As String, ByVal Loja As String, ByVal Valor_NFD As String, ByVal Devolucao As Boolean, ByVal TemWEB As Boolean, ByVal ArmazenaMaiorPreco As Boolean) As Boolean

        ' These recipient fields are filled only on the customer or supplier lookup paths. On the
        ' CONSUMIDOR fallback only cles_cli, cidade and estado get values.
        Dim cles_cli As String
        Dim endereco As String
        Dim bairro As String
        Dim inscricao_est As String
        Dim cepp As String
        Dim cidade As String
        Dim telefone As String
        Dim estado As String
        Dim inscricao_municipal As String

        ' The result starts as False, so every Exit Function before the final assignment reports
        ' failure to the caller.
        EmiteNotaFiscal = False

        Try

            If Not Devolucao Then
                ' pega os dados do cliente
                If Cliente <> "" Then
                    ' Both codes must be numeric, because they are joined directly into the SQL
                    ' text below. A non-numeric code jumps to the CONSUMIDOR fallback instead of
                    ' raising an error.
                    If Not IsNumeric(Cliente) OrElse Not IsNumeric(LjCliente) Then
                        GoTo ExitHandler
                    End If

                    ' ProcuraCampos returns the named columns in Retorno1..Retorno9, in the order
                    ' they are listed here. So Retorno2 holds CGC and Retorno9 holds "Inscrição
                    ' Estadual", which are copied into inscricao_est and inscricao_municipal
                    ' below. A lookup that finds nothing also falls back to CONSUMIDOR.
                    If Not ProcuraCampos("Nome Cliente", "CGC", "Endereço", "Bairro", "CEP", "Cidade", "Telefone", "Estado", "Inscrição Estadual", "", Conn, "SELECT * FROM Clientes WHERE [Código Cliente] = " & Cliente & " AND Loja = " & LjCliente, TemWEB) Then
                        GoTo ExitHandler
                    End If

                    ' These values must be copied right after the call, because the
                    ' service-product lookup further down reuses the same Retorno fields.
                    cles_cli = Retorno1
                    inscricao_est = Retorno2
                    endereco = Retorno3
                    bairro = Retorno4
                    cepp = Retorno5
                    cidade = Retorno6
                    telefone = Retorno7
                    estado = Retorno8
                    inscricao_municipal = Retorno9
                Else
' Reached in two ways: a blank customer code, or the GoTo jumps above. In both cases the invoice
' is issued to a generic consumer in the city and state from Config.
ExitHandler:
                    cles_cli = "CONSUMIDOR"
                    cidade = Config.ConfigCidade
                    estado = Config.ConfigEstado
                End If
            Else
                ' pega dados do fornecedor caso haja devolucao

                If Not IsNumeric(Cliente) OrElse Not ProcuraCampos("Nome Fornecedor", "CGC", "Endereço", "Bairro", "CEP", "Cidade", "Telefone", "Estado", "Inscrição Estadual", "", Conn, "SELECT * FROM [Fornecedores] WHERE [Código Fornecedor] = " & Cliente, TemWEB) Then
                    ' A return needs real supplier data, so a missing or non-numeric supplier
                    ' stops the invoice with a message and returns False.
                    MontaMsgBox("Dados do fornecedor nao encontrado !", 2, Config.paf_nome)
                    Exit Function
                End If

                cles_cli = Retorno1
                inscricao_est = Retorno2
                endereco = Retorno3
                bairro = Retorno4
                cepp = Retorno5
                cidade = Retorno6
                telefone = Retorno7
                estado = Retorno8
                inscricao_municipal = Retorno9

            End If

            ' -------------------------------------------------------------------------------------------------------
            ' Montagem do nome de frase operacao
            ' -------------------------------------------------------------------------------------------------------
            Dim frase_oper As String
            Dim con_msg1 As String
            Dim con_msg2 As String
            Dim con_msg3 As String

            ' A return prints only its fixed heading line in the footer. A sale prints the
            ' sale-type line and the three promotional lines from Config.
            If Devolucao Then
                frase_oper = "Devolucao referente a:"
                con_msg1 = ""
                con_msg2 = ""
                con_msg3 = ""

            Else
                ' FrmVenda is shared state, not a parameter. "Mesa" or "Cartão" with Mesa "12"
                ' gives "Mesa: 12". "Entrega" prints as is. Any other value prints as a counter
                ' sale.
                Select Case FrmVenda
                    Case "Mesa", "Cartão"
                        frase_oper = FrmVenda & ": " & Mesa
                    Case "Entrega"
                        frase_oper = "Entrega"
                    Case Else
                        frase_oper = "Venda Balcao"
                End Select

                con_msg1 = Config.Config_Conta_Msg_Promocional1
                con_msg2 = Config.Config_Conta_Msg_Promocional2
                con_msg3 = Config.Config_Conta_Msg_Promocional3
            End If

            ' --------------------------------------------------------------------------------------
            ' Carrega o grid com os dados do pedido
            ' --------------------------------------------------------------------------------------
            Dim i_produto As Integer
            ' sai_produto records whether any row has Tributo "F", and sai_contador whether any
            ' row has Tributo "T". Together they decide which CFOP codes appear in the header.
            Dim sai_produto As Boolean
            Dim sai_contador As Boolean
            ' Holds the Imposto rate of the first "T" row only. It is printed as the tax
            ' percentage in the Simples footer, even when taxed rows carry different rates.
            Dim VALOR_IMPOSTO_ICMS As Decimal

            i_produto = 0
            sai_produto = False
            sai_contador = False

            VALOR_IMPOSTO_ICMS = 0

            ' Carrega o grid com os dados da tabela de movimento de vendas
            Dim DS_GRID As New DataSet

            ' CarregaGridTotal runs Comando and returns the order rows. The columns read later are
            ' Código Produto, Nome Produto, Tributo, Quantidade, Preço, Imposto, Cobrar Serviço,
            ' Contador Inteiros, 1/3 and Valor IPI.
            DS_GRID = CarregaGridTotal(Conn, Comando, TemWEB)

            ' An empty result returns True, so callers treat it as a finished step that simply has
            ' no invoice to print.
            If DS_GRID.Tables(0).Rows.Count = 0 Then
                MontaMsgBox("A nota fiscal não será emitida, pois não foi encontrado nenhum produto com preço maior que zero !", 2, Config.paf_nome)
                EmiteNotaFiscal = True
                Exit Function
            End If

            ' This pre-scan reads every row before any printing, because the CFOP printed in each
            ' page header depends on the whole order.
            For i_produto = 0 To DS_GRID.Tables(0).Rows.Count - 1

                ' A null Tributo makes this comparison fail on a DBNull value. The exception is
                ' handled by the Catch at the end.
                If Not sai_produto And DS_GRID.Tables(0).Rows(i_produto)("Tributo") = "F" Then
                    sai_produto = True
                End If

                If Not sai_contador And DS_GRID.Tables(0).Rows(i_produto)("Tributo") = "T" Then
                    sai_contador = True
                    VALOR_IMPOSTO_ICMS = DS_GRID.Tables(0).Rows(i_produto)("Imposto")
                End If

            Next

            ' Builds the CFOP text from what the pre-scan found. Only "T" rows gives the taxed
            ' code, only "F" rows gives the substitution code, and both gives
            ' "taxed/substitution". The header prints just the first 9 characters of the result.
            Dim imprimecfop As String

            If sai_contador Then
                imprimecfop = Config.ConfigCFOP_Tributado
            End If

            If sai_produto Then
                If imprimecfop <> "" Then
                    imprimecfop = imprimecfop & "/" & Config.ConfigCFOP_Substituicao
                Else
                    imprimecfop = Config.ConfigCFOP_Substituicao
                End If
            End If

            Dim nf, nat_oper, msg_prom3 As String

            ' nf holds the printed invoice number as text. Later pages increment it, so each page
            ' of a multi-page invoice carries its own consecutive number.
            nf = CStr(Numero)

            nat_oper = Config.ConfigNatureza_Operacao

            ' quantproduto is the number of pages. laco is the grid row where the next page starts
            ' reading.
            Dim quantproduto, laco As Integer

            quantproduto = 1 : laco = 0

            ' Pages hold 10 items each. 10 rows gives 10/10 = 1, which is not above 1, so one
            ' page. 11 rows gives Int(10/10)+1 = 2 pages, and 23 rows gives Int(22/10)+1 = 3
            ' pages. Both branches of the Servico test compute the same count.
            If DS_GRID.Tables(0).Rows.Count / 10 > 1 Then
                If Servico > 0 Then
                    quantproduto = Int((DS_GRID.Tables(0).Rows.Count - 1) / 10) + 1
                Else
                    quantproduto = Int((DS_GRID.Tables(0).Rows.Count - 1) / 10) + 1
                End If
            End If

            Dim z As Integer
            Dim total_produtos As Integer = 0
            Dim cod_prod_4, cod_aliquota, nom_prod_37, und_prod_3, qtd_prod_8, val_uni_11, val_tota_11, ali_relat As String
            Dim Linha_Primeira_Nota_Item As Integer

            Dim val_tot, val_0, val_isen, val_sub_tri As String

            Dim Val_bc, val_ICMS, val_servico, val_SERV_TRIB_ICMS As String

            ' val_tot1 and val_01 keep the tax amounts as Decimal so they accumulate without
            ' rounding. Their formatted string copies are rebuilt after each addition.
            Dim val_tot1, val_01 As Decimal
            Dim val_tot3 As String
            Dim val_3 As Decimal

            Dim I As Integer
            Dim produtoservico As String

            ' Normal is added in front of every line sent to the printer. Both shared fields get
            ' the same control sequence, so Expandido adds nothing different here.
            Normal = Chr(27) & "0" & Chr(15)
            Expandido = Chr(27) & "0" & Chr(15)

            ' Each pass builds and spools one complete page of the form, with its own header, up
            ' to 10 items, totals and footer.
            For I = 1 To quantproduto
                Dim Texto_impressao As String
                ' The header comes from the printer section of ArquivoINI. An empty header ends
                ' the function with False, but pages already spooled by earlier passes stay in the
                ' spool folder.
                Texto_impressao = MontaCabecalhoArquivoImpressao(ArquivoINI, Impressora, Terminal)
                If Texto_impressao = "" Then
                    MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & Impressora, 3, "Erro de impressora")
                    Exit Function
                End If

                ' COLOCA O FORMATO DA IMPRESSAO
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' total_produtos still holds the count from the previous page, so it is zero only
                ' on the first pass. Numero 123 over three pages prints 123, 124 and 125, each cut
                ' to its first 6 characters by Mid.
                If total_produtos = 0 Then
                    ' marca X de emitido e o numero da nota
                    Texto_impressao = Texto_impressao & Normal & Space(46) & "X" & Space(31) & Mid(nf, 1, 6) & PulaLinhaImpressao

                Else
                    ' somador quando tiver transmitido mais de 10 itens
                    nf = CDbl(nf) + 1

                    Texto_impressao = Texto_impressao & Normal & Space(46) & "X" & Space(31) & Mid(nf, 1, 6) & PulaLinhaImpressao

                End If

                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' A sale prints the configured nature of operation with the combined CFOP. A
                ' return prints the fixed word and the return CFOP. Both are truncated to fit the
                ' form columns.
                If Not Devolucao Then
                    ' Natureza operacao e cfop do cupom
                    Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(Space(3) & nat_oper, 15, 1) & Space(5) & Mid(imprimecfop, 1, 9) & PulaLinhaImpressao
                Else
                    ' Natureza operacao e cfop do cupom
                    Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(Space(3) & "DEVOLUCAO", 15, 1) & Space(5) & Mid(Config.Config_CFOP_Devolucao, 1, 9) & PulaLinhaImpressao
                End If

                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' CNPF do cliente
                Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(cles_cli, 42, 1) & Space(2) & Formata_Texto_Fixo(Space(2) & inscricao_est, 22, 1) & Space(5) & Now.ToShortDateString() & PulaLinhaImpressao
                ' The blank lines between data lines move the print head down to the preprinted
                ' boxes of the form. Adding or removing any of them shifts every field below.
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' The date is printed again at the end of the address line, and the time at the
                ' end of the next line. All widths are fixed so each value lands in its box.
                Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(endereco, 34, 1) & Space(2) & Formata_Texto_Fixo(Space(2) & bairro, 16, 1) & Space(1) & Formata_Texto_Fixo(Space(2) & cepp, 13, 1) & Space(5) & Now.ToShortDateString() & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(cidade, 21, 1) & Space(2) & Formata_Texto_Fixo(Space(2) & telefone, 16, 1) & Space(1) & Formata_Texto_Fixo(Space(1) & estado, 4, 1) & Formata_Texto_Fixo(Space(2) & inscricao_municipal, 22, 1) & Space(5) & Format(Now, "HH:mm") & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' All totals are reset here for each page, so every printed page shows the totals
                ' of its own items only, not of the whole order.
                val_tot = "0,00"
                Val_bc = "0,00"
                val_tot1 = 0
                val_0 = "0,00"
                val_sub_tri = "0,00"
                val_01 = 0
                val_isen = "0,00"
                val_tot3 = "0,00"
                val_3 = 0
                val_SERV_TRIB_ICMS = "0,00"
                val_ICMS = "0,00"
                val_servico = "0,00"

                ' Linha_Primeira_Nota_Item also resets per page. A "1/3" group that runs across a
                ' page break therefore adds its price again on the new page.
                total_produtos = 0
                Linha_Primeira_Nota_Item = 0

                ' Continues from the row where the previous page stopped. With 23 rows the passes
                ' read rows 0-9, 10-19 and 20-22; the last pass ends because the rows run out
                ' rather than at the 10-item exit.
                For z = laco To DS_GRID.Tables(0).Rows.Count - 1

                    ' Each null column gets a printable default, such as "000 ", "SEM DESCRICAO"
                    ' or zero, so one item line keeps its column layout even with missing data.
                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Código Produto")) Then
                        cod_prod_4 = "000 "
                    Else
                        cod_prod_4 = Formata_Texto_Fixo(Format(DS_GRID.Tables(0).Rows(z)("Código Produto"), "000"), 4, 1)
                    End If

                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Nome Produto")) Then
                        nom_prod_37 = Formata_Texto_Fixo("SEM DESCRICAO", 37, 1) & Space(1)
                    Else
                        nom_prod_37 = Formata_Texto_Fixo(DS_GRID.Tables(0).Rows(z)("Nome Produto"), 37, 1) & Space(1)
                    End If

                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Tributo")) Then
                        cod_aliquota = "051 "
                    Else
                        Select Case DS_GRID.Tables(0).Rows(z)("Tributo")
                            Case "T"
                                cod_aliquota = "000 " ' 00.00 Tributado
                            Case "F"
                                cod_aliquota = "060 "
                            Case "I"
                                cod_aliquota = "040 " ' 40 Isento
                            Case "N"
                                cod_aliquota = "041 "
                            Case Else
                                cod_aliquota = "051 "
                        End Select
                    End If

                    ' Every item is printed with the unit "UN", whatever the product is.
                    und_prod_3 = Space(1) & "UN" & Space(2)

                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Quantidade")) Then
                        qtd_prod_8 = Formata_Texto_Fixo(Format(0, "00.00"), 5, 1)
                    Else
                        qtd_prod_8 = Formata_Texto_Fixo(Format(DS_GRID.Tables(0).Rows(z)("Quantidade"), "00.00"), 5, 1)
                    End If

                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Preço")) Then
                        val_uni_11 = Formata_Texto_Fixo(Format(0, "######0.00"), 12, 3)
                    Else
                        val_uni_11 = Formata_Texto_Fixo(Format(DS_GRID.Tables(0).Rows(z)("Preço"), "######0.00"), 12, 3)
                    End If

                    ' The line total is Preço times Quantidade, and is zero if either value is
                    ' null. For example 2 × 10,50 prints 21,00.
                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Preço")) Or IsDBNull(DS_GRID.Tables(0).Rows(z)("Quantidade")) Then
                        val_tota_11 = Formata_Texto_Fixo(Format(0, "######0.00"), 12, 3)
                    Else
                        val_tota_11 = Formata_Texto_Fixo(Format(DS_GRID.Tables(0).Rows(z)("Preço") * DS_GRID.Tables(0).Rows(z)("Quantidade"), "######0.00"), 12, 3)
                    End If

                    ' The null default is padded to width 7, while real rates are padded to width
                    ' 6.
                    If IsDBNull(DS_GRID.Tables(0).Rows(z)("Imposto")) Then
                        ali_relat = Formata_Texto_Fixo(Format(0, "00.00"), 7, 3)
                    Else
                        ali_relat = Formata_Texto_Fixo(Format(DS_GRID.Tables(0).Rows(z)("Imposto"), "00.00"), 6, 3)
                    End If

                    ' The finished item line is code, name, tax code, unit, quantity, unit price,
                    ' line total and rate, in fixed-width columns.
                    Texto_impressao = Texto_impressao & Normal & cod_prod_4 & nom_prod_37 & cod_aliquota & und_prod_3 & qtd_prod_8 & val_uni_11 & val_tota_11 & Space(1) & ali_relat & PulaLinhaImpressao

                    ' The item counter drives both the 10-item page break and the filler lines
                    ' added after the items.
                    total_produtos = total_produtos + 1

                    ' CALCULO DO TOTALIZADOR ABAIXO
                    Select Case DS_GRID.Tables(0).Rows(z)("Tributo")

                        ' "T" rows add their amount to val_tot, and their tax to val_tot1. For
                        ' example, quantity 2 at 10,00 with Imposto 18 adds 20,00 to val_tot and
                        ' 3,60 to val_tot1, which is printed as Val_bc.
                        Case "T"

                            val_tot = Formata_Texto_Fixo(Format(CDbl2(val_tot) + (DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")), "0.00"), 9, 3)
                            val_tot1 = val_tot1 + ((DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")) * (DS_GRID.Tables(0).Rows(z)("Imposto") / 100))

                            Val_bc = Formata_Texto_Fixo(Format(val_tot1, "0.00"), 9, 3)

                            ' val_SERV_TRIB_ICMS is the running page total over every tax flag. On
                            ' a return, val_ICMS is kept equal to it, because the sale-only total
                            ' below is skipped.
                            val_SERV_TRIB_ICMS = Formata_Texto_Fixo(Format(CDbl2(val_SERV_TRIB_ICMS) + (DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")), "0.00"), 9, 3)
                            If Devolucao Then val_ICMS = Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 9, 3)

                        ' "F" rows add their amount to val_0 and their tax to val_01, which is
                        ' printed as val_sub_tri. They still count toward the page total.
                        Case "F"

                            val_0 = Formata_Texto_Fixo(Format(CDbl2(val_0) + (DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")), "0.00"), 9, 3)
                            val_01 = val_01 + ((DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")) * (DS_GRID.Tables(0).Rows(z)("Imposto") / 100))
                            val_sub_tri = Formata_Texto_Fixo(Format(val_01, "0.00"), 9, 3)

                            val_SERV_TRIB_ICMS = Formata_Texto_Fixo(Format(CDbl2(val_SERV_TRIB_ICMS) + (DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")), "0.00"), 9, 3)
                            If Devolucao Then val_ICMS = Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 9, 3)

                        Case Else

                            val_SERV_TRIB_ICMS = Formata_Texto_Fixo(Format(CDbl2(val_SERV_TRIB_ICMS) + (DS_GRID.Tables(0).Rows(z)("Quantidade") * DS_GRID.Tables(0).Rows(z)("Preço")), "0.00"), 9, 3)
                            If Devolucao Then val_ICMS = Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 9, 3)

                    End Select

                    ' For a sale, val_ICMS and val_servico are built row by row here, with each
                    ' line rounded by FormataPreco. val_ICMS is the amount printed as the page
                    ' total, and val_servico is the base for the service charge.
                    If Not Devolucao Then

                        If (Not IsDBNull(DS_GRID.Tables(0).Rows(z)("Quantidade"))) And (Not IsDBNull(DS_GRID.Tables(0).Rows(z)("Preço"))) Then
                            ' Without ArmazenaMaiorPreco, every row adds quantity times price. A
                            ' row flagged "Cobrar Serviço" also adds the same amount to the
                            ' service base.
                            If Not ArmazenaMaiorPreco Then
                                val_ICMS = CDbl(val_ICMS) + CDbl(FormataPreco(CDbl(DS_GRID.Tables(0).Rows(z)("Quantidade")) * CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))))

                                If DS_GRID.Tables(0).Rows(z)("Cobrar Serviço") Then
                                    val_servico = CDbl(val_servico) + CDbl(FormataPreco(CDbl(DS_GRID.Tables(0).Rows(z)("Quantidade")) * CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))))
                                End If
                            Else
                                ' With ArmazenaMaiorPreco, rows that lack the group counter or the
                                ' "1/3" flag are still added in full.
                                If IsDBNull(DS_GRID.Tables(0).Rows(z)("Contador Inteiros")) Or IsDBNull(DS_GRID.Tables(0).Rows(z)("1/3")) Then
                                    val_ICMS = CDbl(val_ICMS) + CDbl(FormataPreco(CDbl(DS_GRID.Tables(0).Rows(z)("Quantidade")) * CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))))
                                    If DS_GRID.Tables(0).Rows(z)("Cobrar Serviço") Then
                                        val_servico = CDbl(val_servico) + CDbl(FormataPreco(CDbl(DS_GRID.Tables(0).Rows(z)("Quantidade")) * CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))))
                                    End If
                                Else
                                    ' Rows with "1/3" False are added in full. For rows with "1/3"
                                    ' True, only the first row of a run of consecutive rows with
                                    ' the same counter adds its unit Preço, without quantity.
                                    ' Counters 5,5,5 at 12,00 add 12,00 once.
                                    If Not DS_GRID.Tables(0).Rows(z)("1/3") Then
                                        val_ICMS = CDbl(val_ICMS) + CDbl(FormataPreco(CDbl(DS_GRID.Tables(0).Rows(z)("Quantidade")) * CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))))
                                        If DS_GRID.Tables(0).Rows(z)("Cobrar Serviço") Then
                                            val_servico = CDbl(val_servico) + CDbl(FormataPreco(CDbl(DS_GRID.Tables(0).Rows(z)("Quantidade")) * CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))))
                                        End If
                                    Else
                                        ' The comparison is with the previous row's counter, which
                                        ' starts at 0 on each page. A "1/3" row with counter 0 at
                                        ' the start of a page therefore adds nothing.
                                        If CDbl(DS_GRID.Tables(0).Rows(z)("Contador Inteiros")) <> Linha_Primeira_Nota_Item Then
                                            val_ICMS = CDbl(val_ICMS) + CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))
                                            If DS_GRID.Tables(0).Rows(z)("Cobrar Serviço") Then
                                                val_servico = CDbl(val_servico) + CDbl(DS_GRID.Tables(0).Rows(z)("Preço"))
                                            End If
                                        End If
                                    End If

                                    ' Every row with both group columns filled updates the
                                    ' last-seen counter, including rows that were added in full.
                                    Linha_Primeira_Nota_Item = DS_GRID.Tables(0).Rows(z)("Contador Inteiros")
                                End If
                            End If
                        End If
                    End If

                    ' caso a nota seja fiscal de devolucao segue caminho abaixo
                    If Devolucao Then
                        ' CALCULO DO TOTALIZADOR ABAIXO
                        If Not IsDBNull(DS_GRID.Tables(0).Rows(z)("Valor IPI")) Then
                            ' On a return, the IPI values are summed into val_3. Its formatted
                            ' copy val_tot3 is printed in the second totals row.
                            val_3 = val_3 + DS_GRID.Tables(0).Rows(z)("Valor IPI")
                            val_tot3 = Formata_Texto_Fixo(Format(val_3, "0.00"), 9, 3)
                        End If
                    End If

                    ' The 10-item page break stores the next starting row in laco. This is the
                    ' only place that moves laco forward.
                    If total_produtos = 10 Then
                        laco = z + 1
                        Exit For
                    End If

                Next

                ' fim da carga dos produtos a serem impressos
                ' ------------------------------------------------------------------------------------------------
                ' impressao do serviço
                ' ------------------------------------------------------------------------------------------------
                If CDbl2(val_servico) > 0 Then

                    ' A service charge is added only when flagged items were summed, which happens
                    ' only on a sale. Delivery uses product 997 and other sales use 999. The
                    ' product must exist for Loja, or the function stops and returns False.
                    If FrmVenda = "Entrega" Then
                        produtoservico = 997
                    Else
                        produtoservico = 999
                    End If

                    ' carrega dados do produto
                    If Not IsNumeric(Loja) OrElse Not ProcuraCampos("Código Produto", "Nome Produto", "Tributo", "Imposto", "", "", "", "", "", "", Conn, "EstoqueSelectProduto " & produtoservico & "," & Loja, TemWEB) Then
                        MontaMsgBox("Produto " & produtoservico & " não cadastrado !", 2, Config.paf_nome)
                        Exit Function
                    End If

                    ' The service is printed as one unit. Its price is the service base times
                    ' Config_Vendas_Valor_Servico. For example, a base of 50,00 with a setting of
                    ' 0,10 prints 5,00.
                    Dim QTD_produto_servico, valorservico As String

                    QTD_produto_servico = "1"

                    valorservico = CDbl2(val_servico) * CDbl2(Config.Config_Vendas_Valor_Servico)

                    ' The product lookup overwrote Retorno1..Retorno4, which now hold code, name,
                    ' tax flag and rate. Empty values get the same defaults as a grid row.
                    If Retorno1 = "" Then
                        cod_prod_4 = "000 "
                    Else
                        cod_prod_4 = Formata_Texto_Fixo(Format(CDbl(Retorno1), "000"), 4, 1)
                    End If

                    If Retorno2 = "" Then
                        nom_prod_37 = Formata_Texto_Fixo("SEM DESCRICAO", 37, 1) & Space(1)
                    Else
                        nom_prod_37 = Formata_Texto_Fixo(Retorno2, 37, 1) & Space(1)
                    End If

                    If Retorno3 = "" Then
                        cod_aliquota = "051 "
                    Else
                        Select Case Retorno3
                            Case "T"
                                cod_aliquota = "000 " ' 00.00 Tributado
                            Case "F"
                                cod_aliquota = "060 "
                            Case "I"
                                cod_aliquota = "040 " ' 40 Isento
                            Case "N"
                                cod_aliquota = "041 "
                            Case Else
                                cod_aliquota = "051 "
                        End Select
                    End If

                    und_prod_3 = Space(1) & "UN" & Space(2)

                    ' The quantity and price are always filled here, so their empty-value branches
                    ' are not taken. The line uses the same layout as an item line.
                    If QTD_produto_servico = "" Then
                        qtd_prod_8 = Formata_Texto_Fixo(Format(0, "00.00"), 5, 1)
                    Else
                        qtd_prod_8 = Formata_Texto_Fixo(Format(CDbl(QTD_produto_servico), "00.00"), 5, 1)
                    End If

                    If valorservico = "" Then
                        val_uni_11 = Formata_Texto_Fixo(Format(0, "######0.00"), 12, 3)
                    Else
                        val_uni_11 = Formata_Texto_Fixo(Format(CDbl(valorservico), "######0.00"), 12, 3)
                    End If

                    If valorservico = "" Or QTD_produto_servico = "" Then
                        val_tota_11 = Formata_Texto_Fixo(Format(0, "######0.00"), 12, 3)
                    Else
                        val_tota_11 = Formata_Texto_Fixo(Format(CDbl(valorservico) * CDbl(QTD_produto_servico), "######0.00"), 12, 3)
                    End If

                    If Retorno4 = "" Then
                        ali_relat = Formata_Texto_Fixo(Format(0, "00.00"), 7, 3)
                    Else
                        ali_relat = Formata_Texto_Fixo(Format(CDbl(Retorno4), "00.00"), 6, 3)
                    End If

                    ' The service line counts as an item. A page with 10 items plus the service
                    ' line reaches 11, so that page gets no filler lines.
                    Texto_impressao = Texto_impressao & Normal & cod_prod_4 & nom_prod_37 & cod_aliquota & und_prod_3 & qtd_prod_8 & val_uni_11 & val_tota_11 & Space(1) & ali_relat & PulaLinhaImpressao

                    total_produtos = total_produtos + 1

                    ' CALCULO DO TOTALIZADOR ABAIXO
                    Select Case Retorno3

                        ' The service amount goes into the same per-page buckets as the items.
                        ' Here val_ICMS is replaced by the page total of all tax flags, including
                        ' the service.
                        Case "T"

                            val_tot = Formata_Texto_Fixo(Format(CDbl(val_tot) + (CDbl(QTD_produto_servico) * CDbl(valorservico)), "0.00"), 9, 3)
                            val_tot1 = val_tot1 + (((CDbl(QTD_produto_servico) * CDbl(valorservico))) * (CDbl(Retorno4) / 100))
                            Val_bc = Formata_Texto_Fixo(Format(val_tot1, "0.00"), 9, 3)

                            val_SERV_TRIB_ICMS = Formata_Texto_Fixo(Format(CDbl(val_SERV_TRIB_ICMS) + (CDbl(QTD_produto_servico) * CDbl(valorservico)), "0.00"), 9, 3)
                            val_ICMS = Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 9, 3)

                        Case "F"

                            val_0 = Formata_Texto_Fixo(Format(CDbl(val_0) + (CDbl(QTD_produto_servico) * CDbl(valorservico)), "0.00"), 9, 3)
                            val_01 = val_01 + (((CDbl(QTD_produto_servico) * CDbl(valorservico))) * (CDbl(Retorno4) / 100))
                            val_sub_tri = Formata_Texto_Fixo(Format(val_01, "0.00"), 9, 3)

                            val_SERV_TRIB_ICMS = Formata_Texto_Fixo(Format(CDbl(val_SERV_TRIB_ICMS) + (CDbl(QTD_produto_servico) * CDbl(valorservico)), "0.00"), 9, 3)
                            val_ICMS = Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 9, 3)

                        Case Else

                            val_SERV_TRIB_ICMS = Formata_Texto_Fixo(Format(CDbl(val_SERV_TRIB_ICMS) + (CDbl(QTD_produto_servico) * CDbl(valorservico)), "0.00"), 9, 3)
                            val_ICMS = Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 9, 3)

                    End Select

                End If ' if do servico

                ' Loop para acertar o cupom se ele estiver com menos de 10 itens
                Dim laco2 As Integer = 0
                ' Filler lines pad the item area to 10 lines, so the totals and footer always
                ' print at the same height on the form.
                If total_produtos < 10 Then
                    For laco2 = 1 To (10 - total_produtos)
                        Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                    Next
                End If

                '-------------------------------------------------------------------------------------------------------
                ' imprime os totalizadores
                '-------------------------------------------------------------------------------------------------------

                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' A return prints the bases and taxes, then a second row with the IPI sum and a
                ' grand total. The grand total is substitution tax plus IPI plus the page total.
                If Devolucao Then
                    Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(val_tot, 14, 3) & Formata_Texto_Fixo(Val_bc, 17, 3) & Formata_Texto_Fixo(val_0, 18, 3) & Formata_Texto_Fixo(val_sub_tri, 19, 3) & Formata_Texto_Fixo(val_SERV_TRIB_ICMS, 17, 3) & PulaLinhaImpressao
                    Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                    Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo("0,00", 14, 3) & Formata_Texto_Fixo("0,00", 17, 3) & Formata_Texto_Fixo("0,00", 18, 3) & Formata_Texto_Fixo(val_tot3, 19, 3) & Formata_Texto_Fixo(Format(CDbl(val_sub_tri) + CDbl(val_tot3) + CDbl(val_SERV_TRIB_ICMS), "0.00"), 17, 3) & PulaLinhaImpressao

                Else

                    ' Outside the state Simples regime, the full tax row is printed, with val_ICMS
                    ' as the amount at column 76. Under Simples, only val_ICMS is printed, twice,
                    ' with an extra blank line between to keep the same vertical position.
                    If Not Config.ConfigSimples_Estadual Then
                        Texto_impressao = Texto_impressao & Normal & Formata_Texto_Fixo(val_tot, 14, 3) & Formata_Texto_Fixo(Val_bc, 17, 3) & Formata_Texto_Fixo(val_0, 18, 3) & Formata_Texto_Fixo(val_sub_tri, 19, 3) & Formata_Texto_Fixo(val_ICMS, 17, 3) & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & Space(76) & val_ICMS & PulaLinhaImpressao
                    Else

                        Texto_impressao = Texto_impressao & Normal & Space(76) & val_ICMS & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & Space(76) & val_ICMS & PulaLinhaImpressao

                    End If
                End If

                '-------------------------------------------------------------------------------------------------------
                ' monta as mensagens da rodape do cupom fiscal
                '-------------------------------------------------------------------------------------------------------

                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao

                ' The footer text fills the fixed lines after the padding above. Returns and
                ' non-Simples sales print the operation line and the promotional lines.
                If Devolucao Then

                    Texto_impressao = Texto_impressao & Normal & frase_oper & PulaLinhaImpressao
                    Texto_impressao = Texto_impressao & Normal & con_msg1 & PulaLinhaImpressao
                    Texto_impressao = Texto_impressao & Normal & con_msg2 & PulaLinhaImpressao
                    Texto_impressao = Texto_impressao & Normal & con_msg3 & PulaLinhaImpressao
                    Texto_impressao = Texto_impressao & Normal & msg_prom3 & PulaLinhaImpressao

                Else

                    If Not Config.ConfigSimples_Estadual Then

                        Texto_impressao = Texto_impressao & Normal & frase_oper & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & con_msg1 & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & con_msg2 & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & con_msg3 & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & msg_prom3 & PulaLinhaImpressao

                    Else
                        ' Under Simples, a breakdown is printed instead: the substitution base,
                        ' the taxed base with the first "T" rate, and the tax amount.
                        Texto_impressao = Texto_impressao & Normal & "Composicao do ICMS:" & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & "Subst. Tributaria : 00,00% " & val_0 & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & "Tributado         : " & Format(VALOR_IMPOSTO_ICMS, "00.00") & "% " & val_tot & PulaLinhaImpressao
                        ' The operation total shown here is the page total minus the substitution
                        ' base. For example, 100,00 minus 30,00 prints 70,00. The value is stored
                        ' back into val_SERV_TRIB_ICMS with the Normal prefix.
                        val_SERV_TRIB_ICMS = Normal & Format(CDbl2(val_SERV_TRIB_ICMS) - CDbl2(val_0), "0.00")
                        Texto_impressao = Texto_impressao & Normal & "Valor total da Op.:        " & val_SERV_TRIB_ICMS & PulaLinhaImpressao
                        Texto_impressao = Texto_impressao & Normal & "Valor ICMS        :        " & Val_bc & PulaLinhaImpressao
                    End If

                End If

                ' verifica se nota eh de devolucao para pular uma linha
                If Devolucao Then
                    Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Else
                    ' Under Simples, the configured ICMS message takes the place of one blank line
                    ' when it is set, so the lines below do not move.
                    If Not Config.ConfigSimples_Estadual Then
                        Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                    Else
                        ' verifica se a mensagem esta em branco para nao pular linha
                        If Config.ConfigSimples_Mensagem_ICMS = "" Then
                            Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                        Else
                            ' caso haja mensagem sobre o produto imprime mensagem
                            Texto_impressao = Texto_impressao & Normal & " " & Config.ConfigSimples_Mensagem_ICMS & PulaLinhaImpressao
                        End If
                    End If
                End If

                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                ' The invoice number for this page is printed again near the bottom of the form,
                ' at column 80.
                Texto_impressao = Texto_impressao & Normal & Space(80) & nf & PulaLinhaImpressao

                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                Texto_impressao = Texto_impressao & Normal & " " & PulaLinhaImpressao
                ' imprime o numero de controle
                Texto_impressao = Texto_impressao & "999"

                '-------------------------------------------------------------------------------------------------------
                ' Faz impressao normal
                '-------------------------------------------------------------------------------------------------------
                ' controla o spool de arquivos de impressao para imprimir em sequencia
                Dim Nome_PC As String = Config.ConsultaNomePC()
                ' Each page is written to its own text file in a spool folder, named after this
                ' computer plus a control number.
                Dim Destino_Impressora As String
                Dim arquivo_destino_impressao As String
                Dim retorno_controle As String

                ' The destination computer is read from the same INI section as the header.
                Destino_Impressora = MontaDestinoArquivoImpressao(ArquivoINI, Impressora, Terminal)

                ' controla o nome do arquivo que irah para o spool
                retorno_controle = ControleImpressaoRetornaNumero(Nome_PC)

                ' If the destination is this computer, the file goes to the local spool folder.
                ' Otherwise it goes to the Spool share on the destination computer. Only the
                ' destination name is trimmed and upper-cased before the comparison.
                If Trim(UCase(Destino_Impressora)) = Config.ConsultaNomePC() Then
                    arquivo_destino_impressao = "C:\Ms\Spool\" & Nome_PC & retorno_controle & ".txt"
                Else
                    ' Cria o arquivo que possuirah a string a ser impressa
                    arquivo_destino_impressao = "\\" & Destino_Impressora & "\Spool\" & Nome_PC & retorno_controle & ".txt"
                End If

                ' When ValidaImpressao(True) is False, the page is not written, and the loop and
                ' final result carry on as if it had been.
                If ValidaImpressao(True) Then
                    ' A failed write shows the destination and MENSAGEM_ERRO, then returns False.
                    ' Pages written earlier stay in the spool.
                    If Not GravaArquivoTexto(arquivo_destino_impressao, Texto_impressao) Then
                        MontaMsgBox("Erro ao tentar imprimir no computador: " & Destino_Impressora & vbCr & MENSAGEM_ERRO, 3, Config.paf_nome)
                        Exit Function
                    End If
                End If

            Next

            ' Success is reported only after every page has passed through the loop.
            EmiteNotaFiscal = True

        Catch ex As Exception
            ' Any runtime error, such as a DBNull in a calculation, is shown to the user and
            ' logged. The function then returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#End Region

#End Region

End Class
End Namespace
