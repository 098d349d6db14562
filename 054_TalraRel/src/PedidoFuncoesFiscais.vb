' Builds and emits the documents tied to a sales order: ECF supply entries for its payments, a
' plain-text receipt written to a spool file, ECF management reports for cancellation, credit and
' the DAV, and NF-e notes for sales and for returns of consigned or loaned goods. All members are
' Shared and keep no state of their own. Settings come from Config and ClasseFuncoesGerais, and
' database, printer and logging work goes through ComCLS and UsarECF. The NF-e paths share one
' pipeline: MontaQueryProdutosNFe builds the item SQL for one note type, ObterNaturezaOperacao
' supplies the operation nature, EmiteImpressoNFD2 emits the note, and GravarNF records the
' returned number against the order. Each Emitir method logs any exception through ComCLS.cErro
' and reports the failure as False instead of throwing.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes
Imports Util
Imports System.Text

''' <summary>
''' Works on the Pedido passed in and on global settings. EmitirNFeDevolucao writes into that order
''' object, replacing its client fields and its items' returned quantities, so callers see those
''' changes after the call.
''' </summary>
Public Class PedidoFuncoesFiscais


    ''' <summary>
    ''' Sends one ECF supply entry for each payment on the order and labels each entry with the
    ''' payment form's name. If no ECF is in use it returns True without doing anything. Otherwise
    ''' it returns True only when every entry was accepted. The loop stops at the first refusal, so
    ''' payments before it stay recorded and the ones after it are never sent.
    ''' </summary>
    Public Shared Function EmitirSuprimento(pedido As Pedido) As Boolean
        Dim suprimentoConcluido As Boolean = True

        Try
            If Not ComCLS.UsandoECF Then Return True

            For Each pagamento As PagamentoPedido In pedido.Pagamentos

                ' Upper-cases only the first character of the payment form's enum text and keeps
                ' the rest unchanged, so a name such as 'cheque' becomes 'Cheque' and 'Dinheiro'
                ' stays 'Dinheiro'.
                Dim formaPagamento As String = Left(pagamento.FormaPagamento.ToString, 1).ToUpper & Right(pagamento.FormaPagamento.ToString, pagamento.FormaPagamento.ToString.Length - 1)

                ' Efetua a gravação no livrot
                Dim valor As String = pagamento.Valor

                ' The printer model, series, number, movement date, register number, store and
                ' state all come from global settings, so only the amount and the label change
                ' from one payment to the next.
                If Not UsarECF.SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF _
                                                  , valor _
                                                  , formaPagamento _
                                                  , Config.Config_Perifericos_Serie_ECF _
                                                  , False _
                                                  , Config.ConexaoDadosLocal _
                                                  , Config.Config_Data_Movimento_ECF _
                                                  , Config.CaixaNumero _
                                                  , ClasseFuncoesGerais.ConfigLoja _
                                                  , Config.Config_Perifericos_Numero_ECF _
                                                  , Config.ConfigEstado) Then

                    ' One refused entry marks the whole supply as failed. Exit For then stops any
                    ' further entries from being sent for later payments.
                    suprimentoConcluido = False

                    Exit For

                End If

            Next

        Catch ex As Exception
            ' An exception part-way through the loop can leave some payments already entered. The
            ' method reports False, just as it does for a refusal.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)

            suprimentoConcluido = False

        End Try

        Return suprimentoConcluido

    End Function


    ''' <summary>
    ''' Builds a receipt text for the order, marked as not a fiscal document, and writes it into a
    ''' Spool folder as a text file. Nothing here goes to the ECF. The address fields come in as
    ''' parameters rather than from the order, and each one is printed only when it is not empty.
    ''' The method returns True even when the file could not be written; in that case the user only
    ''' sees a message box. False comes only from an exception.
    ''' </summary>
    Public Shared Function EmitirComprovantePagamento(pedido As Pedido _
                                                    , nome As String _
                                                    , endereco As String _
                                                    , complemento As String _
                                                    , numero As String _
                                                    , bairro As String _
                                                    , cidade As String _
                                                    , obs As String _
                                                    , dataEntrega As String _
                                                    , dataRetorno As String) As Boolean
        Try
            ' Divider printed between the sections of the receipt.
            Dim documentoIdentacao = "========================================"
            Dim comprovante As String = String.Empty

            Dim setorIni As String = "PEDIDO VENDAS"

            ' The header and the font setup both use the 'PEDIDO VENDAS' printer section and this
            ' terminal's number. Both run before the body lines that begin with ComCLS.Normal or
            ' ComCLS.Expandido are appended. The header replaces the empty starting text.
            comprovante = ComCLS.MontaCabecalhoArquivoImpressao("C:\ms\misterchefnet\misterchefnet.ini", setorIni, Config.TerminalNumero)

            ComCLS.CarregaFonteImpressao(Config.ConexaoDados, setorIni, "C:\ms\misterchefnet\misterchefnet.ini", Config.TerminalNumero)

            comprovante += vbCrLf & ComCLS.Normal & "         Nao e Documento Fiscal       "
            comprovante += vbCrLf & ComCLS.Normal
            comprovante += vbCrLf & ComCLS.Normal & "       Identificacao do Estabele-       "
            comprovante += vbCrLf & ComCLS.Normal & "             cimento Emitente"
            comprovante += vbCrLf & ComCLS.Normal
            comprovante += vbCrLf & ComCLS.Normal & Config.ConfigProprietarioLicenca
            comprovante += vbCrLf & ComCLS.Normal & "CNPJ: " & Config.ConfigCNPJ
            comprovante += vbCrLf & ComCLS.Normal & documentoIdentacao
            ' Order number and main phone use the expanded prefix. Every other body line uses the
            ' normal one.
            comprovante += vbCrLf & ComCLS.Expandido & "Pedido..: " & pedido.CodigoPedido.ToString
            comprovante += vbCrLf & ComCLS.Expandido & "Telefone: " & pedido.TelefoneCliente
            ' The optional phones are printed only when they are not empty. Length is read
            ' directly, so these properties must hold at least an empty string, never Nothing.
            If pedido.TelefoneCelular.Length > 0 Then
                comprovante += vbCrLf & ComCLS.Normal & "Telefone Celular:   " & pedido.TelefoneCelular
            End If
            If pedido.TelefoneComercial.Length > 0 Then
                comprovante += vbCrLf & ComCLS.Normal & "Telefone Comercial: " & pedido.TelefoneComercial
            End If
            comprovante += vbCrLf & ComCLS.Normal & documentoIdentacao
            ' Mid keeps at most the first 32 characters of the client name. A shorter name is
            ' printed whole.
            comprovante += vbCrLf & ComCLS.Normal & "Cliente.....: " & Mid(nome, 1, 32)
            If endereco <> "" Then
                comprovante += vbCrLf & ComCLS.Normal & "Endereco....: " & endereco
            End If

            ' Number and complement have no line break of their own, so they join whatever line
            ' came last. With an empty address they end up on the client line, for example
            ' 'Cliente.....: <name>, 10 - fundos'.
            If numero <> "" Then
                comprovante += ", " & numero & " "
            End If

            If complemento <> "" Then
                comprovante += "- " & complemento
            End If

            If bairro <> "" Then
                ' These lines start with Environment.NewLine instead of vbCrLf. On Windows both
                ' produce CR LF, so the output is the same.
                comprovante += Environment.NewLine & ComCLS.Normal & "Bairro......: " & bairro
            End If
            If cidade <> "" Then
                comprovante += Environment.NewLine & ComCLS.Normal & "Cidade......: " & cidade
            End If
            If obs <> "" Then
                comprovante += Environment.NewLine & ComCLS.Normal & "Observacao..: " & obs
            End If
            comprovante += vbCrLf & ComCLS.Normal
            If dataEntrega <> "" Then
                comprovante += Environment.NewLine & ComCLS.Normal & "Data Entrega: " & dataEntrega
            End If
            If dataRetorno <> "" Then
                comprovante += Environment.NewLine & ComCLS.Normal & "Data Retorno: " & dataRetorno
            End If
            comprovante += vbCrLf & ComCLS.Normal & documentoIdentacao & vbCrLf

            ' Prints one line per item, except product code 997. The name gets the prefix
            ' '(cancelado) ' when Status is set, is cut to 32 characters and padded to 35, and the
            ' quantity follows as three digits. For example, 'Pizza' with quantity 2 becomes
            ' 'Pizza' plus 30 spaces plus '002'. The 12-character prefix leaves only 20 characters
            ' for a cancelled item's name. Cancelled items are still listed; they are only marked.
            For Each item As ItemPedido In pedido.Itens
                '(tratativa para cupom redução Z)
                If item.CodigoProduto <> 997 Then
                    Dim produtoPedido As String = item.NomeProduto

                    If item.Status Then
                        produtoPedido = "(cancelado) " & produtoPedido
                    End If

                    ' Format with "000" pads small quantities to three digits. A quantity above
                    ' 999 prints with more digits and pushes the line past its column.
                    comprovante += ComCLS.Normal & Mid(produtoPedido, 1, 32).PadRight(35, " ") & Format(item.Quantidade, "000").ToString & vbCrLf
                End If
            Next

            ' The delivery fee is not taken from the item list. A fixed line under code 997 with
            ' quantity 001 is added whenever DespesaServico is positive, and the fee amount itself
            ' is not shown on that line.
            If pedido.DespesaServico > 0 Then
                comprovante += ComCLS.Normal & Mid("997 - TAXA DE ENTREGA", 1, 32).PadRight(35, " ") & Format(1, "000").ToString & vbCrLf
            End If

            comprovante += vbCrLf & ComCLS.Normal & documentoIdentacao & vbCrLf
            ' Format uses the current culture's decimal separator, so 12.5 prints as '12,50' under
            ' a Brazilian culture and as '12.50' under an invariant one.
            comprovante += ComCLS.Normal & "Total.......: " & Format(pedido.Total, "0.00").ToString & vbCrLf
            comprovante += vbCrLf & ComCLS.Normal & documentoIdentacao & vbCrLf

            ' Tells the reader the fee is included whenever the fixed fee line was printed above.
            ' Both checks use the same DespesaServico > 0 test.
            If pedido.DespesaServico > 0 Then
                comprovante += ComCLS.Normal & "Observacao..: acrescida taxa de entrega" & vbCrLf
            End If

            comprovante += vbCrLf & ComCLS.Normal & "         Nao e Documento Fiscal       "
            comprovante += ComCLS.Normal & vbCrLf
            comprovante += ComCLS.Normal & vbCrLf

            ' The closing part is appended in a fixed order: the literal 997, the feed text from
            ' MontaAvancoArquivoImpressao, a line break, the optional 998 line, and finally the
            ' literal 999.
            comprovante += "997"
            comprovante += ComCLS.MontaAvancoArquivoImpressao("C:\ms\misterchefnet\misterchefnet.ini", setorIni, Config.TerminalNumero)
            comprovante += ComCLS.PulaLinhaImpressao
            ' Cutting is turned on per printer section in the INI. Only the value '1' enables it,
            ' and '0' is used when the key is missing. The lookup searches for 'Corte Parcial'
            ' with the printer model read from the same section, falling back to a built-in model
            ' name. When that lookup succeeds, the text it left in ComCLS.Retorno1 follows the 998
            ' marker.
            If ComCLS.CampoRetornoINI("IMPRESSORA " & setorIni, "Corte", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If ComCLS.ProcuraCampos1("Corte Parcial", Config.ConexaoDados, "ImpressoraCaracteres " & Converters.crtTexto(ComCLS.CampoRetornoINI("IMPRESSORA " & setorIni, "Modelo", "MECAF 402", "C:\ms\misterchefnet\misterchefnet.ini")), False) Then
                    comprovante += "998" & ComCLS.Retorno1 & vbCrLf
                End If
            End If

            comprovante += "999"

            Dim nomePC As String = Config.ConsultaNomePC

            ' The destination computer comes from the INI. If it is this PC, ignoring case and
            ' surrounding spaces, the file goes to the local spool folder; otherwise it goes to
            ' the Spool share on that computer. The file name is this PC's name followed by the
            ' control number from ControleImpressaoRetornaNumero, for example 'CAIXA1' with
            ' control '0005' gives CAIXA10005.txt.
            Dim setor As String = ComCLS.MontaDestinoArquivoImpressao("C:\ms\misterchefnet\misterchefnet.ini", setorIni, Config.TerminalNumero)
            Dim arquivo As String = ""
            Dim controle As String = ComCLS.ControleImpressaoRetornaNumero(nomePC)
            If nomePC.Trim.ToUpper = setor.Trim.ToUpper Then
                arquivo = "C:\Ms\Spool\" & nomePC & controle & ".txt"
            Else
                arquivo = "\\" & setor & "\Spool\" & nomePC & controle & ".txt"
            End If

            ' A failed write only shows a message naming the destination computer. Execution
            ' continues, and the method still reports success.
            If Not Util.FileIO.GravaArquivoTexto(arquivo, comprovante) Then
                MessageBox.Show("Erro ao tentar imprimir no computador: " & setor & vbCrLf & vbCrLf & MENSAGEM_ERRO, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Return True

        Catch ex As Exception
            ' Unlike the other handlers in this class, this one also passes the full exception
            ' text as the log message.
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, False)

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Prints an ECF management report titled 'Cancelamentos' stating that the order was cancelled.
    ''' If no ECF is in use it returns True straight away, before the Try block. While printing
    ''' keeps failing the user is asked whether to retry. Declining clears the global ECF_OK flag
    ''' and returns False, so the loop ends only on success or when the user gives up.
    ''' </summary>
    Public Shared Function EmitirComprovanteCancelamento(pedido As Pedido) As Boolean
        If Not ComCLS.UsandoECF Then Return True

        Dim concluido As Boolean = False

        Try
            Dim documentoIdentacao = vbCrLf & " ====================================== " & vbCrLf
            Dim comprovante As String = String.Empty

            ' Only the order header, wrapped in <e>...</e>, goes through ExpandidoECF. Chr(148)
            ' and vbBack sit in the argument positions where EmitirDAV passes ComCLS.Expandido and
            ' ComCLS.Normal. The cancellation sentence is appended afterwards, so it is not
            ' processed by that call.
            comprovante += vbCrLf & "<e>Pedido: " & pedido.CodigoPedido.ToString & "</e>"
            comprovante = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF _
                                            , comprovante _
                                            , Chr(148) _
                                            , vbBack _
                                            , "C:\ms\misterchefnet\misterchefnet.ini" _
                                            , "")

            ' The order number appears twice, once in the processed header and once in this plain
            ' sentence.
            comprovante += vbCrLf & "O Pedido de Venda Nº " & pedido.CodigoPedido.ToString & " foi cancelado." & vbCrLf & vbCrLf

            ' The report is resent in full on every attempt. Each retry is a new print request,
            ' not a continuation of the failed one.
            Do While Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, comprovante, "Cancelamentos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "")
                If MsgBox("Ocorreu um erro ao imprimir o comprovante de recebimento no ECF, deseja tentar novamente ?", vbQuestion + vbYesNo, "ECF") <> vbYes Then
                    ECF_OK = False
                    Return False
                End If
            Loop

            ' Reached only after a successful print, because declining the retry returns earlier.
            concluido = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)

            concluido = False

        End Try

        Return concluido

    End Function

    ''' <summary>
    ''' Prints an ECF management report titled 'Cred. Assinada' with the operator, the current date
    ''' and time, the client and the order total. If no ECF is in use it returns True. Failed prints
    ''' follow the same retry-or-give-up loop as the cancellation report, and giving up clears
    ''' ECF_OK.
    ''' </summary>
    Public Shared Function EmitirComprovanteCredito(pedido As Pedido) As Boolean
        If Not ComCLS.UsandoECF Then Return True

        Dim relatorio As String = String.Empty

        Dim concluido As Boolean = False

        Try
            relatorio = String.Empty

            ' The lines start with <n> or <e> markers. ExpandidoECF processes them for the
            ' configured model once the whole text is built.
            relatorio += "<n>========================================" & vbCrLf
            relatorio += "<e>CRED. PEDIDO DE VENDA  " & vbCrLf
            relatorio += "<n>========================================" & vbCrLf
            ' crtTextoFixo forces the operator name to a fixed 24-character field, so together
            ' with the 12-character caption this line has a steady width whatever the name's
            ' length.
            relatorio += "<n>Operador... " & Converters.crtTextoFixo(Config.ConfigUsuarioNome, 24, 1) & vbCrLf
            ' Por causa do relatorio da Pririro de turno, não pode exceder a 48 colunas
            relatorio += "<n>Data/Hora.. " & Converters.CDate2(Now, False) & Space(1) & CHora2(Now) & vbCrLf
            ' The client name gets the same 24-character fixed field as the operator, so both
            ' lines line up under the same column limit.
            relatorio += "<n>Cliente.... " & Converters.crtTextoFixo(pedido.NomeCliente, 24, 1) & vbCrLf
            ' FormatNumber with two decimals and default grouping follows the current culture, for
            ' example 1234.5 becomes '1.234,50' under a Brazilian culture.
            relatorio += "<n>Valor...... " & FormatNumber(pedido.Total, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf
            relatorio += "<n>==============PRIRIRO MISTERCHEF==" & vbCrLf
            ' Unlike the cancellation report, the whole text goes through ExpandidoECF here, with
            ' the same two special arguments.
            relatorio = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF _
                                             , relatorio _
                                             , Chr(148) _
                                             , vbBack _
                                             , "C:\ms\misterchefnet\misterchefnet.ini" _
                                             , "")

            ' Each attempt sends the same text again. The loop repeats until the print succeeds or
            ' the user declines to retry.
            Do While Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF _
                                                             , relatorio _
                                                             , "Cred. Assinada" _
                                                             , Config.ConfigEstado _
                                                             , ComCLS.comTempECF _
                                                             , Config.Config_Perifericos_Serie_ECF _
                                                             , Config.ConexaoDadosLocal _
                                                             , Config.Config_Data_Movimento_ECF _
                                                             , Config.CaixaNumero _
                                                             , ClasseFuncoesGerais.ConfigLoja _
                                                             , Config.Config_Perifericos_Numero_ECF _
                                                             , True _
                                                             , ComCLS.Verifica_GECF_Remoto() _
                                                             , True _
                                                             , "")

                If MsgBox("Ocorreu um erro ao imprimir o comprovante de recebimento no ECF, deseja tentar novamente ?", vbQuestion + vbYesNo, "ECF") <> vbYes Then
                    ECF_OK = False
                    Return False
                End If
            Loop

            concluido = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)

            concluido = False
        End Try

        Return concluido

    End Function

    ''' <summary>
    ''' Returns, without running it, the SQL that lists the product lines of one order for one note
    ''' type together with their tax fields. EmitirNFe and EmitirNFeDevolucao hand this text to
    ''' EmiteImpressoNFD2. PEDIDO_ITEM rows are joined to their ESTOQUE product by product and
    ''' store, to TipoNota, to the TIPONF_CFOP rule for that note type, and to OlhoNoImpostoNova by
    ''' NCM for the tax estimates. Order and store codes are embedded as numbers.
    ''' </summary>
    Private Shared Function MontaQueryProdutosNFe(pedido As Pedido, tipoDaNota As TipoNota, tipoNotaCFOP As TipoNota, Optional ByVal servico As Boolean = False) As String

        Dim strSQL As String = String.Empty


        ' Every select expression that is not aggregated must be repeated in the GROUP BY below.
        ' When a CASE here changes, its copy there must change the same way or the query is
        ' rejected.
        strSQL &= "SELECT A.[Código Produto],"
        strSQL &= "   A.[Nome Produto],"
        strSQL &= "   A.[PRECO] as [Preço],"
        ' When the item's note type is 1, Imposto and tributo come straight from the product
        ' record. For any other type they come from the product only when the TIPONF_CFOP rule is
        ' marked Tributado; otherwise they become 0 and 'N'. A missing rule row also gives 0 and
        ' 'N', because the CASE then falls to its ELSE.
        strSQL &= "         CASE A.[id_tipo_nota]"
        strSQL &= "         WHEN 1 THEN "
        strSQL &= "           E.[Imposto]"
        strSQL &= "         ELSE"
        strSQL &= "		   CASE T.[Tributado]"
        strSQL &= "			 WHEN 1 THEN"
        strSQL &= "			   E.[Imposto]"
        strSQL &= "			 ELSE 0"
        strSQL &= "		   END"
        strSQL &= "	   END AS [Imposto], "
        strSQL &= "       CASE A.[id_tipo_nota]"
        strSQL &= "         WHEN 1 THEN "
        strSQL &= "           E.[tributo]"
        strSQL &= "         ELSE"
        strSQL &= "		   CASE T.[Tributado]"
        strSQL &= "			 WHEN 1 THEN"
        strSQL &= "			   E.[tributo]"
        strSQL &= "			 ELSE 'N'"
        strSQL &= "		   END"
        strSQL &= "	   END  AS [tributo],     "
        ' The per-unit discount is the group's item and order discounts divided by its total
        ' quantity, and Valor_Liquido is the price minus that. For example, rows of 3 and 1 units
        ' with discounts totalling 4 give 4 / 4 = 1 per unit, so a 10.00 price nets 9.00.
        strSQL &= "       Sum(A.[desconto_item] + A.[desconto_pedido]) / Sum(A.[quantidade]) AS [Desconto], "
        strSQL &= "       A.[preco] - ( Sum(A.[desconto_item] + A.[desconto_pedido]) / Sum(A.[quantidade])) AS [Valor_Liquido], "
        ' Each row contributes its returned quantity when one is recorded and its ordered quantity
        ' otherwise. This is the quantity the note is issued for, and the HAVING clause uses the
        ' same sum.
        strSQL &= "       Sum(Isnull(A.[qtde_retornada], A.[quantidade])) AS [QUANTIDADE], "
        strSQL &= "       E.[unidade], "
        ' For note type 1 the product's own cfop_venda wins when it is not empty. Otherwise
        ' tributo picks the rule column: 'F' gives cod_cfop_subs, 'S' gives cod_cfop_serv,
        ' anything else gives cod_cfop_trib. Other note types always use the rule's cod_cfop_trib.
        strSQL &= "       CASE A.[id_tipo_nota] "
        strSQL &= "         WHEN 1 THEN "
        strSQL &= "           CASE E.[tributo] "
        strSQL &= "             WHEN 'F' THEN Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_subs]) "
        strSQL &= "             WHEN 'S' THEN Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_serv]) "
        strSQL &= "             ELSE Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_trib]) "
        strSQL &= "           END "
        strSQL &= "         ELSE T.[cod_cfop_trib] "
        strSQL &= "       END AS [CFOP], "
        ' For type 1 the CST comes from the product's non-empty cst_csosn_venda, then the rule's
        ' non-empty cod_cst, then a default chosen by the tributo letter; for example 'I' falls
        ' back to '040'. A letter not listed yields NULL. Other types use the product value when
        ' the rule is Tributado and the rule's COD_CST otherwise, with '0' when null. NULLIF turns
        ' empty strings into NULL so that ISNULL moves on to the next source.
        strSQL &= " CASE A.[id_tipo_nota]"
        strSQL &= "         WHEN 1 THEN "
        strSQL &= "		   CASE E.[tributo] "
        strSQL &= "			 WHEN 'T' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '000')) "
        strSQL &= "			 WHEN 'I' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '040')) "
        strSQL &= "			 WHEN 'F' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '060')) "
        strSQL &= "			 WHEN 'N' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '041')) "
        strSQL &= "			 WHEN 'S' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '000')) "
        strSQL &= "		   END "
        strSQL &= "		 ELSE "
        strSQL &= "		   CASE T.[Tributado]"
        strSQL &= "             WHEN 1 THEN"
        strSQL &= "			    Isnull(E.[cst_csosn_venda], '0')"
        strSQL &= "			  ELSE "
        strSQL &= "			     Isnull(T.[COD_CST], '0') "
        strSQL &= "           END "
        strSQL &= "       END AS CST, "
        ' For type 1 the CSOSN flag follows whichever source supplied the CST: the product's when
        ' its cst_csosn_venda is set, otherwise the rule's when cod_cst is set, else BIT 0. Other
        ' types again choose between product and rule by the Tributado flag, with 0 for null.
        strSQL &= "       CASE A.[id_tipo_nota] "
        strSQL &= "         WHEN 1 THEN "
        strSQL &= "           CASE "
        strSQL &= "             WHEN NULLIF(E.[cst_csosn_venda], '') IS NOT NULL THEN E.[csosn] "
        strSQL &= "             WHEN NULLIF(T.[cod_cst], '') <> '' THEN T.[csosn] "
        strSQL &= "             ELSE CONVERT(BIT, 0) "
        strSQL &= "           END "
        strSQL &= "       ELSE "
        strSQL &= "            CASE T.[Tributado]"
        strSQL &= "              WHEN 1 THEN"
        strSQL &= "			     Isnull(E.[CSOSN], 0)"
        strSQL &= "			 ELSE"
        strSQL &= "			     Isnull(T.[CSOSN], 0)"
        strSQL &= "            END "
        strSQL &= "       END AS CSOSN, "
        strSQL &= "   E.[Cobrar Serviço],"
        strSQL &= "   E.[COD_NCM],"
        ' PIS and COFINS values and codes come from the product unless the rule's
        ' TributadoPISCOFINS is set and not 1. A missing rule or a null flag counts as 1. COALESCE
        ' turns missing rates into 0 and missing codes into ''.
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[PIS_valor], 0) ELSE  COALESCE(T.[AliquotaPISValor], 0)END  AS [PIS_valor],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[PIS], 0) ELSE  COALESCE(T.[AliquotaPISPer], 0)END  AS [PIS],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[PIS_Tipo_Calculo], '') ELSE  COALESCE(T.[TipoCalculoPIS], '')END  AS [PIS_Tipo_Calculo],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[CST_PIS], '') ELSE  COALESCE(T.[CST_PIS], '')END  AS [CST_PIS], "
        strSQL &= "   COALESCE(E.[TIPO_ITEM], '')  AS [TIPO_ITEM],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[CST_COFINS], '') ELSE  COALESCE(T.[CST_COFINS], '')END  AS [CST_COFINS],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[COFINS_TIPO_CALCULO], '') ELSE  COALESCE(T.[TipoCalculoCOFINS], '')END  AS [COFINS_TIPO_CALCULO],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[COFINS_VALOR], 0) ELSE  COALESCE(T.[AliquotaCOFINSValor], 0)END  AS [COFINS_VALOR],"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[COFINS], 0) ELSE  COALESCE(T.[AliquotaCOFINSPer], 0)END  AS [COFINS],"
        strSQL &= "   COALESCE(E.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
        'ST
        strSQL &= "   E.BC_ICMSST_Entrada, "
        strSQL &= "   E.Valor_ICMSST_Entrada, "
        strSQL &= "   E.Cod_Fornecedor_ST, "
        strSQL &= "   E.NF_Fornec_ST, "
        strSQL &= "   E.Serie_NF_ST, "
        strSQL &= "   A.GuidNfe AS [GuidNfe],"
        strSQL &= "   E.[Preço Venda] [Preço Original]"

        ' Each tax estimate sums quantity × price − item discount and multiplies it by the
        ' OlhoNoImpostoNova percentage, rounded to 2 places, with 0 when nothing matches. The
        ' federal rate is the import rate unless the product's CST starts with 0, 3, 4 or 5, in
        ' which case the national rate is used. For example, 2 × 10.00 − 1.00 = 19.00 at 4.2%
        ' gives 0.80. Only the item discount is subtracted here, not the order discount.
        strSQL &= "    ,ROUND(ISNULL(SUM(((A.[Quantidade] * A.[PRECO]) - A.[DESCONTO_ITEM]) * (CASE WHEN SUBSTRING(ISNULL(CONVERT(VARCHAR, ISNULL(e.[CST], '0')), '0'), 1, 1) NOT IN ('0','3','4','5') THEN o.ImportadosFederal ELSE o.NacionalFederal END / 100)),0), 2) AS ValorTributosFederais"
        strSQL &= "    ,ROUND(ISNULL(SUM(((A.[Quantidade] * A.[PRECO]) - A.[DESCONTO_ITEM]) * (o.Estadual / 100)),0), 2) AS ValorTributosEstaduais"
        strSQL &= "    ,ROUND(ISNULL(SUM(((A.[Quantidade] * A.[PRECO]) - A.[DESCONTO_ITEM]) * (o.Municipal / 100)),0), 2) AS ValorTributosMunicipais"

        ' The order-line sequence is both selected and grouped on, so rows from different order
        ' lines are never merged into one product line.
        strSQL &= "   ,A.[SEQ_ITEM_PEDIDO] AS [Contador Inteiros]"

        ' Chave and Fonte come from the matched tax-estimate row and are '' when there is none.
        strSQL &= "    ,ISNULL(o.Chave,'') AS Chave"
        strSQL &= "    ,ISNULL(o.Fonte,'') AS Fonte"
        ' A constant MONEY column of 0, so every result row carries a FreteRateado field.
        strSQL &= "    ,CAST(0 AS MONEY) AS FreteRateado"

        strSQL &= " FROM PEDIDO_ITEM A "
        ' The inner joins drop any item without a product record in the same store or without a
        ' TipoNota row for its note type.
        strSQL &= " INNER JOIN ESTOQUE     E ON A.[Código Produto] = E.[Código Produto] AND A.[LOJA] = E.[Loja] "
        strSQL &= " INNER JOIN TipoNota TN ON A.[ID_TIPO_NOTA] = TN.[Codigo] "
        strSQL &= " LEFT JOIN TIPONF_CFOP T ON TN.[Codigo] = T.[CodigoTipoNota] "
        ' Tax estimates are matched by NCM, treating a null NCM as 0, and only rows whose EX is 0
        ' or null are used. The LEFT JOIN keeps items with no match, and their estimates then come
        ' out as 0.
        strSQL &= " LEFT JOIN [OlhoNoImpostoNova] o ON ISNULL(E.[COD_NCM], 0) = O.CODIGO AND ISNULL(o.[EX],0) = 0"


        ' With servico set, the filter uses tipoDaNota on TipoNota's code and also lists items
        ' whose note type is null. Without it, items must carry tipoNotaCFOP. Either enum value is
        ' converted to its number before being embedded.
        If servico Then
            strSQL &= " WHERE (TN.[Codigo] = " & Integer.Parse(tipoDaNota).ToString() & " OR A.[ID_TIPO_NOTA] IS NULL) "
        Else
            strSQL &= " WHERE A.[ID_TIPO_NOTA] = " & Integer.Parse(tipoNotaCFOP).ToString()
        End If

        ' Only rows of this order and store whose STATUS is null or 0 are read.
        strSQL &= "  AND A.[ID_PEDIDO] = " & pedido.CodigoPedido.ToString
        strSQL &= "  AND A.[LOJA] = " & pedido.CodigoLoja.ToString & " "
        strSQL &= "  AND ISNULL(A.[STATUS], 0) = 0 "

        ' Mirrors the non-aggregated select expressions one by one, including every CASE, in the
        ' same logic.
        strSQL &= " GROUP  BY A.[código produto], "
        strSQL &= "           A.[nome produto], "
        strSQL &= "           A.[preco], "
        strSQL &= "         CASE A.[id_tipo_nota]"
        strSQL &= "         WHEN 1 THEN "
        strSQL &= "           E.[Imposto]"
        strSQL &= "         ELSE"
        strSQL &= "		   CASE T.[Tributado]"
        strSQL &= "			 WHEN 1 THEN"
        strSQL &= "			   E.[Imposto]"
        strSQL &= "			 ELSE 0"
        strSQL &= "		   END"
        strSQL &= "	   END,"
        strSQL &= "           CASE A.[id_tipo_nota]"
        strSQL &= "          WHEN 1 THEN "
        strSQL &= "            E.[tributo]"
        strSQL &= "          ELSE"
        strSQL &= " 		   CASE T.[Tributado]"
        strSQL &= " 			 WHEN 1 THEN"
        strSQL &= " 			   E.[tributo]"
        strSQL &= " 			 ELSE 'N'"
        strSQL &= " 		   END"
        strSQL &= " 	   END,"
        strSQL &= "           E.[unidade], "
        strSQL &= "           CASE A.[id_tipo_nota] "
        strSQL &= "             WHEN 1 THEN "
        strSQL &= "               CASE E.[tributo] "
        strSQL &= "                 WHEN 'F' THEN "
        strSQL &= "                 Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_subs]) "
        strSQL &= "                 WHEN 'S' THEN "
        strSQL &= "                 Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_serv]) "
        strSQL &= "                 ELSE Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_trib]) "
        strSQL &= "               END "
        strSQL &= "             ELSE T.[cod_cfop_trib] "
        strSQL &= "           END, "
        strSQL &= "           CASE A.[id_tipo_nota]"
        strSQL &= "             WHEN 1 THEN "
        strSQL &= " 		     CASE E.[tributo] "
        strSQL &= " 			   WHEN 'T' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '000')) "
        strSQL &= " 			   WHEN 'I' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '040')) "
        strSQL &= " 			   WHEN 'F' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '060')) "
        strSQL &= " 			   WHEN 'N' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '041')) "
        strSQL &= " 			   WHEN 'S' THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '000')) "
        strSQL &= " 		     END "
        strSQL &= " 		 ELSE "
        strSQL &= "		   CASE T.[Tributado]"
        strSQL &= "             WHEN 1 THEN"
        strSQL &= "			    Isnull(E.[cst_csosn_venda], '0')"
        strSQL &= "			  ELSE "
        strSQL &= "			     Isnull(T.[COD_CST], '0') "
        strSQL &= "          END "
        strSQL &= "        END, "
        strSQL &= "        CASE A.[id_tipo_nota] "
        strSQL &= "           WHEN 1 THEN "
        strSQL &= "             CASE "
        strSQL &= "               WHEN NULLIF(E.[cst_csosn_venda], '') IS NOT NULL THEN E.[csosn] "
        strSQL &= "               WHEN NULLIF(T.[cod_cst], '') <> '' THEN T.[csosn] "
        strSQL &= "               ELSE CONVERT(BIT, 0) "
        strSQL &= "             END "
        strSQL &= "        ELSE "
        strSQL &= "          CASE T.[Tributado]"
        strSQL &= "            WHEN 1 THEN"
        strSQL &= "		       Isnull(E.[CSOSN], 0)"
        strSQL &= "		    ELSE"
        strSQL &= "		       Isnull(T.[CSOSN], 0)"
        strSQL &= "           END "
        strSQL &= "        END, "
        strSQL &= "          E.[cobrar serviço], "
        strSQL &= "          E.[cod_ncm], "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[PIS_valor], 0) ELSE  COALESCE(T.[AliquotaPISValor], 0)END, "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[PIS], 0) ELSE  COALESCE(T.[AliquotaPISPer], 0)END, "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[PIS_Tipo_Calculo], '') ELSE  COALESCE(T.[TipoCalculoPIS], '')END, "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[CST_PIS], '') ELSE  COALESCE(T.[CST_PIS], '')END, "
        strSQL &= "   COALESCE(E.[TIPO_ITEM], ''),"
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[CST_COFINS], '') ELSE  COALESCE(T.[CST_COFINS], '')END, "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[COFINS_TIPO_CALCULO], '') ELSE  COALESCE(T.[TipoCalculoCOFINS], '')END, "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[COFINS_VALOR], 0) ELSE  COALESCE(T.[AliquotaCOFINSValor], 0)END, "
        strSQL &= "   CASE ISNULL(T.[TributadoPISCOFINS],1) WHEN 1 THEN COALESCE(E.[COFINS], 0) ELSE  COALESCE(T.[AliquotaCOFINSPer], 0)END, "
        strSQL &= "   COALESCE(E.[PER_REDUCAO_BC_ICMS], 0),"
        'ST
        strSQL &= "   E.BC_ICMSST_Entrada, "
        strSQL &= "   E.Valor_ICMSST_Entrada, "
        strSQL &= "   E.Cod_Fornecedor_ST, "
        strSQL &= "   E.NF_Fornec_ST, "
        strSQL &= "   E.Serie_NF_ST, "
        strSQL &= "   A.GuidNfe, "
        strSQL &= "   E.[Preço Venda]"

        ' The product CST read by the federal tax expression is grouped as well, which keeps it
        ' fixed within each group.
        strSQL &= "   ,E.CST"

        strSQL &= "   ,a.[SEQ_ITEM_PEDIDO]"

        strSQL &= "   ,o.Chave"
        strSQL &= "   ,o.Fonte "

        ' Groups whose returned-or-ordered quantity sums to zero or less are dropped, so a fully
        ' returned line produces no product on the note.
        strSQL &= "   HAVING SUM(ISNULL(A.[QTDE_RETORNADA],A.[QUANTIDADE])) > 0"

        Return strSQL

    End Function

    ''' <summary>
    ''' Runs the TIPONF_CFOP_Listar procedure for the note type and returns NATUREZA_OPERACAO from
    ''' its first row. It returns an empty string when the result is Nothing or has no rows. The
    ''' enum is converted to its number before being embedded.
    ''' </summary>
    Private Shared Function ObterNaturezaOperacao(tipoDaNota As TipoNota) As String
        Dim consulta As String = "Execute TIPONF_CFOP_Listar " & Integer.Parse(tipoDaNota).ToString()
        Dim resultado As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, consulta, "", False)
        Dim naturezaOperacao As String = String.Empty

        If Not resultado Is Nothing AndAlso resultado.Rows.Count > 0 Then
            naturezaOperacao = resultado.Rows(0)("NATUREZA_OPERACAO")
        End If

        Return naturezaOperacao
    End Function

    ''' <summary>
    ''' Emits the order's sale NF-e notes by trying note types 1 to 7 in turn, skipping
    ''' DevolucaoConsignacao and RetornoComodato, which EmitirNFeDevolucao handles. For each type it
    ''' builds the item query, the totals and, for Venda, the payment split, then calls
    ''' EmiteImpressoNFD2. A type that already has a note on the order counts as done and is not
    ''' sent again. The first failure stops the loop and is returned.
    ''' </summary>
    Public Shared Function EmitirNFe(pedido As Pedido) As Boolean
        Dim emissaoConcluida As Boolean = True

        Try
            Dim clienteCnpjCpf As String

            Dim dadosCliente As DataRow
            Dim despesaServico As TipoNota
            Dim dt As DataTable
            ' The sales settings are loaded once and reused for every note. Their
            ' CobrarTaxaEntregaComoFrete flag decides below whether the delivery fee joins the
            ' gross total.
            Dim confVendas As New ClassesMisterChefNet.PedidoVenda(ComCLS)

            confVendas.PesquisaConfiguracao()

            Dim sqlCliente As String = String.Empty

            ' The client is read by the order's client and store codes. If no row comes back, the
            ' method stops before any note is attempted.
            sqlCliente &= "Execute Clientes_Seleciona_Registro "
            sqlCliente &= pedido.CodigoCliente.ToString()
            sqlCliente &= ", " & pedido.CodigoLoja.ToString()

            dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, sqlCliente, "", False)

            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Cliente não encontrado!", vbInformation, Config.paf_nome)
                Return False
            End If

            dadosCliente = dt.Rows(0)

            Dim tipoPessoa As String

            ' TIPO_PESSOA 1 chooses CGC as the document number and anything else, including
            ' DBNull, chooses CPF. When the chosen column is DBNull, clienteCnpjCpf stays Nothing
            ' and is passed on that way.
            If Not IsDBNull(dadosCliente("TIPO_PESSOA")) AndAlso dadosCliente("TIPO_PESSOA") = 1 Then
                tipoPessoa = "JURIDICA"
                If Not IsDBNull(dadosCliente("CGC")) Then
                    clienteCnpjCpf = dadosCliente("CGC")
                End If
            Else
                tipoPessoa = "FISICA"
                If Not IsDBNull(dadosCliente("CPF")) Then
                    clienteCnpjCpf = dadosCliente("CPF")
                End If
            End If

            ' DefineNotaDespesa writes, through its ByRef argument, the note type that should
            ' carry the delivery fee. If no item matches any priority, despesaServico keeps the
            ' enum's default value of 0.
            DefineNotaDespesa(pedido, despesaServico)

            Dim numeroNotaNfe As Long = 0

            ' Integers 1 to 7 are cast to TipoNota, so this range must cover every sale note type
            ' the enum defines.
            For indiceNota As Integer = 1 To 7
                Dim pos As TipoNota = CType(indiceNota, TipoNota)

                ' Return notes need a reference to an earlier outgoing note and are emitted only
                ' through EmitirNFeDevolucao.
                If pos = TipoNota.DevolucaoConsignacao Or pos = TipoNota.RetornoComodato Then Continue For

                Dim regraFiscal As String = ObterNaturezaOperacao(pos)

                ' Carrega os produtos que pertencem a esta nota
                Dim sqlProdutos As String = MontaQueryProdutosNFe(pedido, pos, pos, pos = despesaServico)

                ' All totals restart at zero for each note type, so a note carries only its own
                ' items.
                Dim totalBruto, totalSemDesconto, despesaServicoPedido, despesaServicoBruto As Decimal

                totalBruto = 0
                totalSemDesconto = 0
                despesaServicoPedido = 0
                despesaServicoBruto = 0

                ' Only the note chosen for the fee gets DespesaServico as its service expense. The
                ' fee also enters the gross total unless the settings bill it as freight. For
                ' example, a 5.00 fee with 40.00 of items gives totalBruto 45.00, or 40.00 when it
                ' is billed as freight.
                If pos = despesaServico Then

                    If Not confVendas.CobrarTaxaEntregaComoFrete Then
                        totalBruto += pedido.DespesaServico
                    End If

                    despesaServicoPedido = pedido.DespesaServico

                    despesaServicoBruto = pedido.DespesaServico

                    ' If an item of this note type carries a GuideNfe, that same GUID is written
                    ' to the order's rows that have no note type, linking them to this note's
                    ' GUID. GravarNF later picks the note's GUID with the same lookup.
                    Dim itemTaxaEntrega As ItemPedido = (From item As ItemPedido In pedido.Itens
                                                         Where (Not String.IsNullOrWhiteSpace(item.GuideNfe) AndAlso item.TipoNota = despesaServico) Select item).FirstOrDefault

                    If itemTaxaEntrega IsNot Nothing Then
                        Dim sql As New StringBuilder

                        sql.AppendLine("UPDATE PEDIDO_ITEM SET GuidNfe = " & crtTexto(itemTaxaEntrega.GuideNfe))
                        sql.AppendLine(" WHERE ID_PEDIDO = " & crtNumero(pedido.CodigoPedido))
                        sql.AppendLine(" AND ID_TIPO_NOTA IS NULL")
                        ComCLS.RetornaDataSet(Config.ConexaoDados, sql.ToString(), False, True)
                    End If

                End If

                Dim pagamentosCartao As Decimal = 0
                Dim pagamentosCheque As Decimal = 0
                Dim pagamentosDinheiro As Decimal = 0
                Dim pagamentoTicket As Decimal = 0
                Dim pagamentoAssinada As Decimal = 0
                Dim pagamentoCVale As Decimal = 0
                Dim descontoSocioTorcedor As Decimal = 0
                Dim descontoItens As Decimal = 0

                'Itens do Pedido
                For Each item As ItemPedido In pedido.Itens

                    ' Only items with Status 0 and the current type are counted. totalBruto adds
                    ' SubTotal. totalSemDesconto sums item and order discounts. descontoItens
                    ' leaves out the DescontoSocioTorcedor share, which is kept in its own total.
                    ' For example, DescontoItem 6 with 2 of it for socio-torcedor and
                    ' DescontoPedido 1 gives 7, 5 and 2.
                    If item.Status = 0 And pos = item.TipoNota Then
                        totalBruto += item.SubTotal
                        totalSemDesconto += item.DescontoItem + item.DescontoPedido
                        descontoItens += (item.DescontoItem - item.DescontoSocioTorcedor) + item.DescontoPedido
                        descontoSocioTorcedor += item.DescontoSocioTorcedor
                    End If

                Next

                ' Payments are split by form only for the Venda note. Every other note passes zero
                ' for all forms. A form not listed in the Select Case adds to none of the totals.
                If pos = TipoNota.Venda Then
                    ' Carrega os pagamentos
                    For Each pgto As PagamentoPedido In pedido.Pagamentos

                        Select Case pgto.FormaPagamento

                            Case PagamentoPedido.TiposFormaPagamento.Dinheiro
                                pagamentosDinheiro += pgto.Valor

                            Case PagamentoPedido.TiposFormaPagamento.Cartao
                                pagamentosCartao += pgto.Valor

                            Case PagamentoPedido.TiposFormaPagamento.Ticket
                                pagamentoTicket += pgto.Valor
                            Case PagamentoPedido.TiposFormaPagamento.Assinada
                                pagamentoAssinada += pgto.Valor
                            Case PagamentoPedido.TiposFormaPagamento.Cheque
                                pagamentosCheque += pgto.Valor

                            Case PagamentoPedido.TiposFormaPagamento.CVale
                                pagamentoCVale += pgto.Valor

                        End Select

                    Next

                End If

                ' IdDAV is padded with zeros to 13 digits, so 42 becomes 0000000000042, and ' ***
                ' ' separates it from any text that follows.
                Dim informacoesAdicionaisNota As String = "Nº Cotação de Vendas: " & pedido.IdDAV.ToString().PadLeft(13, "0") & " *** "

                ' A Comodato note adds the non-incidence text. A VendaConsignado note cites the
                ' first Consignacao note recorded on the order, by number and by date as dd/MM/yy.
                ' Without such a note only the DAV number remains.
                If pos = TipoNota.Comodato Then
                    informacoesAdicionaisNota &= "Não-incidência do ICMS, conforme artigo 5º, inciso XIII, da Parte Geral do RICMS/02"
                ElseIf pos = TipoNota.VendaConsignado Then
                    ' adiciona as informações da NF-e de Retorno
                    If pedido.NotasFiscais IsNot Nothing Then

                        Dim notaRetorno As NotaFiscalPedido = Nothing

                        For Each notaAtual As NotaFiscalPedido In pedido.NotasFiscais
                            If notaAtual.TipoNota = TipoNota.Consignacao Then
                                notaRetorno = notaAtual
                                Exit For
                            End If
                        Next

                        If notaRetorno IsNot Nothing Then
                            informacoesAdicionaisNota &= "Simples Faturamento de Mercadoria em Consignação - NF nº " & notaRetorno.NumeroNF.ToString() & ", de " & notaRetorno.DataAtualizacao.ToString("dd/MM/yy")
                        End If
                    End If
                End If

                ' Verifica se o número da nota já existe na tabela de referência
                Dim verificaNotaIgual As Boolean = False
                ' A note of this type already recorded on the order counts as success without
                ' emitting. Running the method again after a partial failure therefore emits only
                ' the types that still have no note.
                If pedido.NotasFiscais IsNot Nothing Then
                    For Each notaAtual As NotaFiscalPedido In pedido.NotasFiscais
                        If notaAtual.TipoNota = pos Then
                            verificaNotaIgual = True
                            Exit For
                        End If
                    Next
                End If

                Dim chaveNfeOriginal As String = Nothing

                ' When the order comes from another order, that order's type-3 note number is
                ' looked up, and its NF-e key is searched first in the main database and then in
                ' the local one. The first row of each result is read without a check, so a
                ' missing note throws and the Catch reports failure.
                If (pedido.CodigoPedidoOrigem <> 0) And (pedido.CodigoPedido <> 0) Then

                    Dim queryNotaFiscal As String

                    queryNotaFiscal = MontaBuscaNumeroNF(pedido.CodigoPedidoOrigem)
                    Dim numeroNotaFiscal As String = ComCLS.RetornaDataSet(Config.ConexaoDados, queryNotaFiscal, False, True).Tables(0).Rows(0)("numero_nf")

                    Dim queryNFeOriginal As String = MontaBuscaChaveNfeSaidaParaPedidoConsignacao(numeroNotaFiscal)

                    Dim dsNFeOriginal As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, queryNFeOriginal, False, True)

                    If dsNFeOriginal.Tables.Count = 0 OrElse dsNFeOriginal.Tables(0).Rows.Count = 0 Then
                        dsNFeOriginal = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, queryNFeOriginal, False, True)
                    End If

                    chaveNfeOriginal = dsNFeOriginal.Tables(0).Rows(0)("chave_nfe")


                End If

                If verificaNotaIgual Then

                    emissaoConcluida = True

                Else

                    ' The global client-store setting is refreshed from ConfigLoja before every
                    ' emission call.
                    Config.ClienteLojaCFG = ClasseFuncoesGerais.ConfigLoja

                    ' The fourth argument is the discount sum held in totalSemDesconto, the
                    ' fifteenth is totalBruto, and pos is the note type. Payments follow in the
                    ' order cash, cheque, card, ticket, CVale, signed. chaveNfeOriginal is Nothing
                    ' unless the order has an origin order.
                    emissaoConcluida = ComCLS.EmiteImpressoNFD2(0 _
                                                               , pedido.CodigoCliente _
                                                               , ClasseFuncoesGerais.ConfigLoja _
                                                               , totalSemDesconto.ToString() _
                                                               , String.Empty _
                                                               , Config.ConexaoDados _
                                                               , "NFD" _
                                                               , "C:\ms\misterchefnet\misterchefnet.ini" _
                                                               , Config.TerminalNumero _
                                                               , sqlProdutos _
                                                               , despesaServicoPedido _
                                                               , ClasseFuncoesGerais.ConfigLoja _
                                                               , False _
                                                               , False _
                                                               , totalBruto _
                                                               , dadosCliente("Nome Cliente") _
                                                               , clienteCnpjCpf _
                                                               , dadosCliente("Endereço") _
                                                               , dadosCliente("Bairro") _
                                                               , dadosCliente("CEP") _
                                                               , dadosCliente("Cidade") _
                                                               , dadosCliente("Telefone") _
                                                               , dadosCliente("Estado") _
                                                               , dadosCliente("Inscrição Estadual") _
                                                               , 1 _
                                                               , 0 _
                                                               , ComCLS.FrmVenda _
                                                               , Config.ConexaoDadosLocal _
                                                               , Config.CaixaNumero _
                                                               , True _
                                                               , pagamentosDinheiro _
                                                               , pagamentosCheque _
                                                               , pagamentosCartao _
                                                               , pagamentoTicket _
                                                               , pagamentoCVale _
                                                               , pagamentoAssinada _
                                                               , "N" _
                                                               , False _
                                                               , tipoPessoa _
                                                               , dadosCliente("Numero") _
                                                               , dadosCliente("Complemento") _
                                                               , dadosCliente("DDD") _
                                                               , True _
                                                               , dadosCliente("e-mail") _
                                                               , regraFiscal _
                                                               , pos _
                                                               , informacoesAdicionaisNota _
                                                               , chaveNfeOriginal _
                                                               , pedido.CodigoPedido _
                                                               , descontoSocioTorcedor _
                                                               , descontoItens _
                                                               , Decimal.Zero _
                                                               , Nothing _
                                                               , 0 _
                                                               , pedido.GuidVenda.ToString() _
                                                               , confVendas)

                    ' Retorno1 must hold the note number left by the emitter. Long.Parse throws on
                    ' empty or non-numeric text, and the Catch turns that into failure.
                    Dim numeroNotaNfeAtual = Long.Parse(ComCLS.Retorno1)

                    ' A new number is recorded only after a successful emission when it is neither
                    ' 0 nor equal to the previous note's number. If two types both return 150, 150
                    ' is stored once. A failed GravarNF ends the loop through the check below.
                    If emissaoConcluida AndAlso numeroNotaNfeAtual <> 0 AndAlso numeroNotaNfeAtual <> numeroNotaNfe AndAlso Not GravarNF(pedido, numeroNotaNfeAtual, pos) Then
                        emissaoConcluida = False
                    Else
                        numeroNotaNfe = numeroNotaNfeAtual
                    End If

                    ' A failed note stops the whole run. Notes already emitted for earlier types
                    ' remain recorded.
                    If Not emissaoConcluida Then Exit For

                End If

            Next

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)

            emissaoConcluida = False

        End Try

        Return emissaoConcluida

    End Function

    ''' <summary>
    ''' Picks the note type that carries the order's delivery fee. It walks the four configured
    ''' priorities in order and takes the first one for which an item with Status 0 exists. A Venda
    ''' priority is also met by a VendaConsignado item, and in that case VendaConsignado is chosen.
    ''' The choice goes out through notaDespesaServico, which keeps its incoming value when nothing
    ''' matches. The function's own return value is always Nothing.
    ''' </summary>
    Public Shared Function DefineNotaDespesa(pedido As Pedido, ByRef notaDespesaServico As TipoNota) As String

        Dim confVendas As New ClassesMisterChefNet.PedidoVenda(ComCLS)

        confVendas.PesquisaConfiguracao()

        ' Nota do frete
        Dim ordemPrioridade As ArrayList = New ArrayList()

        ordemPrioridade.Add(CType(confVendas.PrioridadeNota1, TipoNota))
        ordemPrioridade.Add(CType(confVendas.PrioridadeNota2, TipoNota))
        ordemPrioridade.Add(CType(confVendas.PrioridadeNota3, TipoNota))
        ordemPrioridade.Add(CType(confVendas.PrioridadeNota4, TipoNota))

        Dim notaEncontrada As Boolean = False

        ' For example, with priorities Comodato, then Venda, and an order holding only
        ' VendaConsignado items, Comodato finds nothing and Venda matches through the mixed-sale
        ' case.
        For Each itemPrioridadeNota As TipoNota In ordemPrioridade

            For Each itemDoPedido As ItemPedido In pedido.Itens
                If itemDoPedido.Status = 0 Then

                    If itemDoPedido.TipoNota = itemPrioridadeNota Then

                        notaDespesaServico = itemPrioridadeNota

                        notaEncontrada = True

                        Exit For

                    End If

                    'verificado o caso do Tipo Venda e Venda Consignado ou venda mista
                    If itemPrioridadeNota = TipoNota.Venda AndAlso itemDoPedido.TipoNota = TipoNota.VendaConsignado Then

                        notaDespesaServico = TipoNota.VendaConsignado

                        notaEncontrada = True

                        Exit For

                    End If

                End If

            Next

            ' Exit For inside the item loop leaves only that loop, so this flag is what stops the
            ' search over the remaining priorities.
            If notaEncontrada Then
                Exit For
            End If

        Next

        Return Nothing

    End Function


    ''' <summary>
    ''' Emits the return NF-e for goods out on consignment or loan. tipoNota Consignacao produces a
    ''' DevolucaoConsignacao note and any other value a RetornoComodato note. The recipient is the
    ''' store itself unless the settings ask for the end client. The method then locates the
    ''' outgoing note being returned, totals the returned quantities, emits and records the note,
    ''' and updates order and item statuses. Missing settings, missing data and failed steps all
    ''' return False.
    ''' </summary>
    Public Shared Function EmitirNFeDevolucao(pedido As Pedido, tipoNota As TipoNota) As Boolean

        Dim nfeConcluido As Boolean = True

        Try
            Dim dadosCliente As DataRow
            Dim chaveNfe As String
            Dim dsNF As DataSet
            Dim dt As DataTable
            Dim cpfCnpj As String
            Dim informacoesAdicionaisNota As String
            Dim sqlCliente As String = String.Empty
            Dim confVendas As ClassesMisterChefNet.PedidoVenda
            confVendas = New ClassesMisterChefNet.PedidoVenda(ComCLS)

            confVendas.PesquisaConfiguracao()

            Dim notaDevolucaoRetornoComodato As Object
            ' IIf returns Object, so the chosen type is held untyped and is converted back to
            ' TipoNota where it is compared or passed on.
            notaDevolucaoRetornoComodato = IIf(tipoNota = TipoNota.Consignacao, TipoNota.DevolucaoConsignacao, TipoNota.RetornoComodato)

            Dim regraFiscal As Object
            regraFiscal = ObterNaturezaOperacao(notaDevolucaoRetornoComodato)

            Dim strSQLPedido As String
            Dim tipoPessoa As String
            Dim cnpjEstremi As String
            Dim inscricaoEstremi As String
            Dim emailEstremi As String
            Dim numeroEstremi As String
            Dim faxEstremi As String

            strSQLPedido = ""
            faxEstremi = ""
            emailEstremi = ""
            inscricaoEstremi = ""
            cnpjEstremi = ""
            numeroEstremi = ""

            ' Loan notes and loan returns read the Comodato item rows. A consignment return reads
            ' the rows typed as the return note.
            If (tipoNota = TipoNota.Comodato Or tipoNota = TipoNota.RetornoComodato) Then
                strSQLPedido = MontaQueryProdutosNFe(pedido, tipoNota, TipoNota.Comodato)
            Else
                strSQLPedido = MontaQueryProdutosNFe(pedido, tipoNota, notaDevolucaoRetornoComodato)
            End If

            If notaDevolucaoRetornoComodato = TipoNota.DevolucaoConsignacao Or notaDevolucaoRetornoComodato = TipoNota.RetornoComodato Then

                Dim usarEnderecoClienteFinal As Boolean = False

                ' And binds tighter than Or in Visual Basic, so this means (Consignacao and the
                ' consignment option) or (Comodato and the loan option).
                If tipoNota = TipoNota.Consignacao And Config.ConfigEnderecoCliFinalNaNfeRetornoConsignacao Or _
                   tipoNota = TipoNota.Comodato And Config.ConfigEnderecoCliFinalNaNfeRetornoComodato Then
                    usarEnderecoClienteFinal = True
                End If

                ' The store's own e-mail must be set before a return note can be emitted. A blank
                ' value stops the method here.
                If String.IsNullOrEmpty(Config.ConfigEmail.Trim) Then
                    MessageBox.Show("Não foi possível emitir a NF-e. Preencha o e-mail do seu estabelecimento no Configurações, aba Geral, campo E-mail e tente emitir a nota novamente.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                Dim syncData As DataSet
                Dim codMunicipio As Object
                Dim siglaEstadoCodigoIBGE As String

                If Not usarEnderecoClienteFinal Then

                    ' The store's record overwrites the order's client fields in memory and sets
                    ' CodigoCliente to 0, so the note is addressed to the store. The caller's
                    ' Pedido keeps these values after the call.
                    syncData = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Lojas] WHERE [Código Loja] = " & ComCLS.ConfigLojaPadrao, Config.TemWEB, True)
                    codMunicipio = 0
                    siglaEstadoCodigoIBGE = "0"

                    If (syncData.Tables(0).Rows.Count > 0) Then

                        pedido.CodigoCliente = 0
                        pedido.NomeCliente = syncData.Tables(0).Rows(0)("Nome Loja")
                        pedido.Logradouro = syncData.Tables(0).Rows(0)("Endereço")
                        pedido.Bairro = syncData.Tables(0).Rows(0)("Bairro")
                        pedido.Cidade = syncData.Tables(0).Rows(0)("Cidade")
                        pedido.UF = syncData.Tables(0).Rows(0)("Estado")
                        pedido.Cep = syncData.Tables(0).Rows(0)("CEP")
                        pedido.TelefoneCliente = syncData.Tables(0).Rows(0)("Telefone")
                        pedido.CodigoLoja = ComCLS.ConfigLojaPadrao
                        pedido.DDDTelefoneCliente = syncData.Tables(0).Rows(0)("DDD")
                        faxEstremi = syncData.Tables(0).Rows(0)("Fax")
                        emailEstremi = syncData.Tables(0).Rows(0)("E-mail").ToString.ToLower.Trim

                        inscricaoEstremi = syncData.Tables(0).Rows(0)("Inscrição Estadual").ToString.ToLower.Trim
                        cnpjEstremi = syncData.Tables(0).Rows(0)("CNPJ").ToString.ToLower.Trim
                        numeroEstremi = syncData.Tables(0).Rows(0)("Número").ToString.ToLower.Trim


                        codMunicipio = ComCLS.CodigoMunicipio(syncData.Tables(0).Rows(0)("Cidade"))

                        ' The state part is the first two digits of the municipality code, so
                        ' 1234567 gives '12'. A code of 0 or less stops emission with a message.
                        If (codMunicipio > 0) Then
                            siglaEstadoCodigoIBGE = codMunicipio.ToString.Substring(0, 2)
                        Else
                            MessageBox.Show("Não foi possível emitir a NF-e. Município não encontrado na Tabela do IBGE.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If

                    Else

                        ' Without a store record the store data comes from the global settings.
                        ' CNPJ, state registration and number then stay empty.
                        pedido.CodigoCliente = 0
                        pedido.NomeCliente = Config.ConfigProprietarioLicenca.Trim
                        pedido.Logradouro = Config.ConfigEndereco.Trim
                        pedido.Bairro = Config.ConfigBairro.Trim
                        pedido.Cidade = Config.ConfigCidade.Trim
                        pedido.UF = Config.ConfigEstado.Trim
                        pedido.Cep = Config.ConfigCEP.Trim
                        pedido.TelefoneCliente = Config.ConfigTelefone.Trim
                        pedido.CodigoLoja = ComCLS.ConfigLojaPadrao
                        pedido.DDDTelefoneCliente = Config.ConfigDDD.Trim

                        faxEstremi = Config.ConfigFax.Trim

                        emailEstremi = Config.ConfigEmail.Trim.ToLower

                        codMunicipio = ComCLS.CodigoMunicipio(pedido.Cidade)

                        If (codMunicipio > 0) Then
                            siglaEstadoCodigoIBGE = codMunicipio.ToString.Substring(0, 2)
                        Else
                            MessageBox.Show("Não foi possível emitir a NF-e. Município não encontrado na Tabela do IBGE.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If

                    End If

                    ' Text arguments have their single quotes doubled. The store code and the last
                    ' two go unquoted and must be numeric.
                    sqlCliente = "Execute NFe_InserirClienteZero "
                    sqlCliente &= "  '" & pedido.NomeCliente.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.Logradouro.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.Bairro.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.Cidade.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.UF.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.Cep.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.DDDTelefoneCliente.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & pedido.TelefoneCliente.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & faxEstremi.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & emailEstremi.Replace("'", "''") & "'"
                    sqlCliente &= ",  " & ComCLS.ConfigLojaPadrao & ""
                    sqlCliente &= ", '" & cnpjEstremi.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & inscricaoEstremi.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ", '" & numeroEstremi.Trim.Replace("'", "''") & "'"
                    sqlCliente &= ",  " & codMunicipio.ToString & ""
                    sqlCliente &= ",  " & siglaEstadoCodigoIBGE.ToString & ""

                Else
                    ' With the end-client option, the order's own client is read exactly as for a
                    ' sale note.
                    sqlCliente &= "Execute Clientes_Seleciona_Registro "
                    sqlCliente &= pedido.CodigoCliente.ToString()
                    sqlCliente &= ", " & pedido.CodigoLoja.ToString()
                End If

            Else
                sqlCliente &= "Execute Clientes_Seleciona_Registro "
                sqlCliente &= pedido.CodigoCliente.ToString()
                sqlCliente &= ", " & pedido.CodigoLoja.ToString()
            End If

            ' Both branches are read the same way, and the first row of whichever procedure ran
            ' becomes the recipient.
            dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, sqlCliente, "", False)

            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Cliente não encontrado!", vbInformation, Config.paf_nome)
                Return False
            End If

            dadosCliente = dt.Rows(0)

            Dim notaFiscalRef As NotaFiscalPedido
            notaFiscalRef = Nothing

            tipoPessoa = "FISICA"
            ' CPF is taken first and replaced by CGC only when TIPO_PESSOA is 1.
            cpfCnpj = dadosCliente("CPF")

            If dadosCliente("TIPO_PESSOA") = 1 Then
                tipoPessoa = "JURIDICA"
                cpfCnpj = dadosCliente("CGC")
            End If

            ' With no notes on this order, the referenced note is looked up on the origin order by
            ' matching type. Otherwise this order's notes are searched, and for RetornoComodato
            ' the first note is taken whatever its type.
            If pedido.NotasFiscais.Count = 0 Then

                Dim pedido_Comodato As Pedido

                pedido_Comodato = pedido.ConsultarPedido(pedido.CodigoPedidoOrigem, ClasseFuncoesGerais.ConfigLoja, False, False, False)

                For Each notaAtual As NotaFiscalPedido In pedido_Comodato.NotasFiscais
                    If notaAtual.TipoNota = tipoNota Then
                        notaFiscalRef = notaAtual
                        Exit For
                    End If
                Next

            Else
                For Each notaAtual As NotaFiscalPedido In pedido.NotasFiscais
                    If notaAtual.TipoNota = tipoNota Or tipoNota = TipoNota.RetornoComodato Then 'Pedido.tiponota.RetornoComodato para NF-e é de vendas
                        notaFiscalRef = notaAtual
                        Exit For
                    End If
                Next

            End If

            ' A consignment return cites the referenced note's number and its date as dd/MM/yy.
            ' Every other case uses the non-incidence text.
            If tipoNota = TipoNota.Consignacao Then

                informacoesAdicionaisNota = "Devolução (Parcial ou Total) de Mercadoria em Consignação - NF nº " & notaFiscalRef.NumeroNF.ToString & ", de " & notaFiscalRef.DataAtualizacao.ToString("dd/MM/yy")
            Else
                informacoesAdicionaisNota = "Não-incidência do ICMS, conforme artigo 5º, inciso XIII, da Parte Geral do RICMS/02"
            End If
            Dim totalSemDesconto As Decimal = 0
            Dim totalBruto As Decimal = 0
            Dim descontoItens As Decimal

            descontoItens = 0

            For Each item As ItemPedido In pedido.Itens

                ' Counts items of the return type, and Comodato items when a loan is returned. A
                ' QuantidadeRetornada of 0 is set to the full quantity on the item object itself.
                ' The discount is prorated to the returned share: DescontoItem 6 over 3 units with
                ' 2 returned gives 4. Items with quantity 0 add no discount.
                If Not item.Status And (notaDevolucaoRetornoComodato = item.TipoNota Or (notaDevolucaoRetornoComodato = TipoNota.RetornoComodato And item.TipoNota = TipoNota.Comodato)) Then
                    If item.QuantidadeRetornada = 0 Then item.QuantidadeRetornada = item.Quantidade
                    totalBruto += item.Preco * item.QuantidadeRetornada
                    If item.Quantidade > 0 Then
                        descontoItens += (item.DescontoItem) / item.Quantidade * item.QuantidadeRetornada
                    End If

                End If

            Next

            ' NF-e
            chaveNfe = MontaBuscaChaveNfeSaida(notaFiscalRef)

            ' The outgoing note's NF-e key is searched first in the main database and then in the
            ' local one. If neither has it, Rows(0) throws and the Catch reports failure.
            dsNF = ComCLS.RetornaDataSet(Config.ConexaoDados, chaveNfe, False, True)

            If dsNF.Tables(0).Rows.Count = 0 Then
                dsNF = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, chaveNfe, False, True)
            End If

            chaveNfe = dsNF.Tables(0).Rows(0)("chave_nfe")


            ' Every payment amount is 0, and chaveNfe references the outgoing note being returned.
            ' The note type passed is the return type, not tipoNota.
            If Not ComCLS.EmiteImpressoNFD2(0 _
                                           , pedido.CodigoCliente _
                                           , ClasseFuncoesGerais.ConfigLoja _
                                           , descontoItens _
                                           , String.Empty _
                                           , Config.ConexaoDados _
                                           , "NFD" _
                                           , "C:\ms\misterchefnet\misterchefnet.ini" _
                                           , Config.TerminalNumero _
                                           , strSQLPedido _
                                           , totalSemDesconto _
                                           , ClasseFuncoesGerais.ConfigLoja _
                                           , False _
                                           , False _
                                           , totalBruto _
                                           , dadosCliente("Nome Cliente") _
                                           , cpfCnpj _
                                           , dadosCliente("Endereço") _
                                           , dadosCliente("Bairro") _
                                           , dadosCliente("CEP") _
                                           , dadosCliente("Cidade") _
                                           , dadosCliente("Telefone") _
                                           , dadosCliente("Estado") _
                                           , dadosCliente("Inscrição Estadual") _
                                           , 1 _
                                           , 0 _
                                           , ComCLS.FrmVenda _
                                           , Config.ConexaoDadosLocal _
                                           , Config.CaixaNumero _
                                           , True _
                                           , 0 _
                                           , 0 _
                                           , 0 _
                                           , 0 _
                                           , 0 _
                                           , 0 _
                                           , "N" _
                                           , False _
                                           , tipoPessoa _
                                           , dadosCliente("Numero") _
                                           , dadosCliente("Complemento") _
                                           , dadosCliente("DDD") _
                                           , True _
                                           , dadosCliente("e-mail") _
                                           , regraFiscal _
                                           , notaDevolucaoRetornoComodato _
                                           , informacoesAdicionaisNota _
                                           , chaveNfe _
                                           , 0 _
                                           , Decimal.Zero _
                                           , Decimal.Zero _
                                           , Decimal.Zero _
                                           , Nothing _
                                           , 0 _
                                           , Nothing _
                                           , confVendas) Then

                nfeConcluido = False
            Else
                ' The note is recorded under the return type, so later searches by that type find
                ' it.
                nfeConcluido = GravarNF(pedido, Long.Parse(ComCLS.Retorno1), CType(notaDevolucaoRetornoComodato, TipoNota))
            End If

            If Not nfeConcluido Then Return False

            ' These status updates run only when the note was emitted. A return type other
            ' than 6 sets the whole order to status 11; type 6 only flags the order's type 2 rows.
            If Not notaDevolucaoRetornoComodato = 6 Then
                Dim sqlAtualizaStatusPedido As Object

                sqlAtualizaStatusPedido = "UPDATE [PEDIDO] SET [STATUS] = 11 WHERE [ID_PEDIDO] = " & pedido.CodigoPedido

                ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sqlAtualizaStatusPedido, False)
            Else
                Dim sqlAtualizaStatusPedido2 As String
                sqlAtualizaStatusPedido2 = "update PEDIDO_ITEM set StatusDevolucao = 1 where ID_PEDIDO =" & pedido.CodigoPedido & " and ID_TIPO_NOTA = 2"
                ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sqlAtualizaStatusPedido2, False)
            End If

            ' Every item of the order, whatever its type, is marked BAIXOU_ESTOQUE = 1. The match
            ' is by order and product code, so repeated lines of the same product are updated by
            ' the same statement.
            For Each item As ItemPedido In pedido.Itens

                Dim sql As Object
                sql = "UPDATE [PEDIDO_ITEM] SET [BAIXOU_ESTOQUE] = 1 WHERE [ID_PEDIDO] = " & pedido.CodigoPedido & " AND [CÓDIGO PRODUTO] = " & item.CodigoProduto
                ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sql, False)

            Next

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)

            nfeConcluido = False

        End Try

        Return nfeConcluido

    End Function

    ''' <summary>
    ''' Looks up the NF-e key for a note number in both the local and the main ECF log tables. UNION
    ''' drops the duplicate when both tables hold the same key. The number is embedded unquoted, so
    ''' it must be numeric.
    ''' </summary>
    Private Shared Function MontaBuscaChaveNfeSaida(notaFiscalPedido As NotaFiscalPedido) As String

        Return String.Format(" SELECT chave_nfe FROM [ECF Log Local] WHERE coo = {0} AND [Nf-e] = 1 UNION SELECT chave_nfe FROM [ECF Log] WHERE coo = {0} AND [Nf-e] = 1", notaFiscalPedido.NumeroNF)

    End Function


    ''' <summary>
    ''' Builds the query for an order's type-3 note number. EmitirNFe reads only its first row.
    ''' </summary>
    Private Shared Function MontaBuscaNumeroNF(numeroPedido As Integer) As String

        Return String.Format(" select p.numero_nf from pedido_nf p where(p.id_pedido = {0}) and p.id_tipo_nota = 3", numeroPedido)

    End Function

    ''' <summary>
    ''' Same search as MontaBuscaChaveNfeSaida but also returns coo. The parameter is Integer, so a
    ''' note number given as text is converted before the query is built, and non-numeric text
    ''' throws.
    ''' </summary>
    Private Shared Function MontaBuscaChaveNfeSaidaParaPedidoConsignacao(numeroNF As Integer) As String

        Return String.Format(" select chave_nfe, coo from [ecf log local] WHERE coo = {0} AND [Nf-e] = 1 union select chave_nfe, coo from [ecf log] WHERE coo = {0} AND [Nf-e] = 1", numeroNF)

    End Function
    ''' <summary>
    ''' Reads the full log row for a key from both tables combined with UNION. The key is embedded
    ''' as a quoted text literal.
    ''' </summary>
    Private Shared Function PrepararConsultaPorChaveNFe(chaveNfe As Long) As String

        Return String.Format(" select e.* from (select * from [ecf log local] union select * from [ecf log]) e where e.chave_nfe = '{0}'", chaveNfe)

    End Function

    ''' <summary>
    ''' Creates a NotaFiscalPedido with the order, store, number, type, current operator and sale
    ''' GUID. If an item of that type carries a GuideNfe, its GUID is added too. Returns whatever
    ''' NotaFiscalPedido.Inserir reports, and EmitirNFe and EmitirNFeDevolucao treat False as a
    ''' failed emission.
    ''' </summary>
    Private Shared Function GravarNF(pedido As Pedido, ByVal numeroNF As Long, tipoDaNota As TipoNota) As Boolean

        Dim novaNotaFiscal As NotaFiscalPedido

        novaNotaFiscal = New NotaFiscalPedido

        With novaNotaFiscal
            .CodigoLoja = pedido.CodigoLoja
            .CodigoPedido = pedido.CodigoPedido
            .NumeroNF = numeroNF
            .Operador = Config.ConfigUsuarioNome
            .TipoNota = tipoDaNota
        End With

        Dim itemTaxaEntrega As ItemPedido = (From item As ItemPedido In pedido.Itens
                                             Where (Not String.IsNullOrWhiteSpace(item.GuideNfe) AndAlso item.TipoNota = tipoDaNota) Select item).FirstOrDefault

        If itemTaxaEntrega IsNot Nothing Then
            novaNotaFiscal.GuidNfe = itemTaxaEntrega.GuideNfe

        End If
        novaNotaFiscal.GuidVenda = pedido.GuidVenda

        Return NotaFiscalPedido.Inserir(novaNotaFiscal)

    End Function

    ''' <summary>
    ''' Prints the DAV for an order (flgPedido True) or a quote (False) as an ECF management report.
    ''' Each product line first needs an ICMS totalizer in the ECF. After a successful first print,
    ''' the COO check must pass and the DAV is recorded as emitted. The method returns False on a
    ''' missing client, a missing totalizer, refused printing unless the user chooses to continue, a
    ''' failed COO check or a failed record update.
    ''' </summary>
    Public Shared Function EmitirDAV(idReferencia As Int32, flgPedido As Boolean) As Boolean
        Dim concluido As Boolean = True

        Try
            Dim sql As String = String.Empty
            Dim documentoAuxiliarVendas As String = String.Empty
            Dim tipoDocumentoValorGerencial As String = String.Empty

            ' Fonts come from the CAIXA section, which sets ComCLS.Expandido and ComCLS.Normal
            ' before the text below uses them.
            ComCLS.CarregaFonteImpressao(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", Config.TerminalNumero)


            ' Declared as Object so that Pedido and Orcamento members with the same names, such as
            ' Itens, IdDAV and Total, resolve at run time. A member missing on either type fails
            ' only when that path runs.
            Dim referenciaDocumento As Object

            If flgPedido Then
                referenciaDocumento = New Pedido
                tipoDocumentoValorGerencial = "PEDIDO"
                referenciaDocumento = referenciaDocumento.ConsultarPedido(idReferencia, Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja), False, True)
            Else
                tipoDocumentoValorGerencial = "ORCAMENTO"
                Dim frmConsultaOrcamentos As New FRM_Consulta_Orcamento
                referenciaDocumento = New Orcamento()
                referenciaDocumento = frmConsultaOrcamentos.ObterOrcamento(idReferencia, Convert.ToDouble(ClasseFuncoesGerais.ConfigLoja), False, True)
            End If

            Dim documentoIdentacao = "=========================================="

            documentoAuxiliarVendas = String.Empty
            documentoAuxiliarVendas += documentoIdentacao & vbCrLf
            documentoAuxiliarVendas += "DOCUMENTO AUXILIAR DE VENDA" & vbCrLf

            If flgPedido Then
                documentoAuxiliarVendas += ComCLS.Expandido & "== PEDIDO DE VENDA ==" & vbCrLf
            Else
                documentoAuxiliarVendas += ComCLS.Expandido & "===== " & "ORÇAMENTO" & " =====" & vbCrLf
            End If
            documentoAuxiliarVendas += ComCLS.Normal & "NÃO É DOCUMENTO FISCAL - NÃO É VÁLIDO COMO RECIBO E COMO GARANTIA DE MERCADORIA - NÃO COMPROVA PAGAMENTO" & vbCrLf

            sql &= "Execute Clientes_Seleciona_Registro "
            sql &= referenciaDocumento.CodigoCliente.ToString
            sql &= ", " & referenciaDocumento.CodigoLoja.ToString


            Dim dt As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql, "", False)

            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("Cliente não encontrado!", vbInformation, Config.paf_nome)
                Return False
            End If

            Dim dr As DataRow = dt.Rows(0)

            Dim tipoPessoa As String = String.Empty
            Dim cnpjCpf As String = String.Empty

            ' The label printed before the number is 'CNPJ' when TIPO_PESSOA is 1 and 'CPF'
            ' otherwise. A DBNull number leaves the field empty.
            If Not IsDBNull(dr("TIPO_PESSOA")) AndAlso dr("TIPO_PESSOA") = 1 Then
                tipoPessoa = "CNPJ"

                If Not IsDBNull(dr("CGC")) Then
                    cnpjCpf = dr("CGC")
                End If
            Else
                tipoPessoa = "CPF"

                If Not IsDBNull(dr("CPF")) Then
                    cnpjCpf = dr("CPF")
                End If
            End If

            documentoAuxiliarVendas += vbCrLf & "IDENTIFICAÇÃO DO ESTABELECIMENTO EMITENTE"
            documentoAuxiliarVendas += vbCrLf & "Denominação: " & Config.ConfigNomeFantasia
            documentoAuxiliarVendas += vbCrLf & "CNPJ: " & Config.ConfigCNPJ

            documentoAuxiliarVendas += vbCrLf & vbCrLf & "IDENTIFICAÇÃO DO DESTINATÁRIO"
            documentoAuxiliarVendas += vbCrLf & "Cliente: " & Mid(dr("Nome Cliente"), 1, 32)
            documentoAuxiliarVendas += vbCrLf & tipoPessoa & ": " & cnpjCpf

            ' Both document numbers are zero-padded to 13 digits and follow the expanded prefix,
            ' for example IdDAV 42 prints as 0000000000042.
            documentoAuxiliarVendas += vbCrLf & vbCrLf & "N. DOCUMENTO COTAÇÃO DE VENDAS   : " & ComCLS.Expandido & referenciaDocumento.IdDAV.ToString().PadLeft(13, "0")

            documentoAuxiliarVendas += vbCrLf & "N. DOCUMENTO FISCAL: " & ComCLS.Expandido
            ' The caption is dot-padded to 19 characters so the colons line up. 'N. PEDIDO' gets
            ' 10 dots and 'N. ORCAMENTO' gets 7.
            documentoAuxiliarVendas += vbCrLf & vbCrLf & ("N. " & tipoDocumentoValorGerencial).ToString().PadRight(19, ".") & ": " & ComCLS.Expandido & idReferencia.ToString().PadLeft(13, "0")

            'expandido faz com que o ECF imprima mais largo os caracteres, e compromete o padrão da COO
            documentoAuxiliarVendas = ComCLS.ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, documentoAuxiliarVendas, ComCLS.Expandido, ComCLS.Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")

            ' The divider and everything after it are appended after ExpandidoECF has run, so they
            ' are not processed by it.
            documentoAuxiliarVendas += vbCrLf & documentoIdentacao

            Dim produtoNome As String = String.Empty

            If flgPedido Then
                For Each item As ItemPedido In referenciaDocumento.Itens

                    produtoNome = item.NomeProduto

                    If item.Status Then
                        documentoAuxiliarVendas += vbCrLf & "(cancelado) " & produtoNome
                    Else
                        ' Each non-cancelled product must have an ICMS totalizer. The first
                        ' product with a DBNull totalizer aborts the DAV before anything is
                        ' printed. The procedure must return a row, because an empty result throws
                        ' and is logged as a failure.
                        sql = "EXEC [TOTALIZADOR_ICMS_Verificar] "
                        sql &= crtNumero(item.CodigoProduto)
                        sql += "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)

                        dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql, "", False)

                        If IsDBNull(dt.Rows(0)("totalizador")) Then
                            MsgBox("Produto " & item.CodigoProduto.ToString() & ": Alíquota não cadastrada no ECF!", vbCritical, Config.paf_nome)
                            Return False
                        End If

                        ' Quantity uses the format "0", so a fractional quantity is rounded, and
                        ' the subtotal has two decimals in the current culture. For example, 2 of
                        ' X at 19 gives '2x X    - R$19,00', followed by the note type description
                        ' in parentheses when there is one.
                        documentoAuxiliarVendas += vbCrLf & Format(item.Quantidade, "0").ToString & "x " & item.NomeProduto & "    - R$" & Format(item.SubTotal, "0.00").ToString

                        If item.TipoNotaDescricao <> String.Empty Then
                            documentoAuxiliarVendas = documentoAuxiliarVendas & " (" & item.TipoNotaDescricao & ")"
                        End If
                    End If

                Next
            Else
                ' Quote items use Cancelado and Subtotal instead of Status and SubTotal, but the
                ' totalizer check and the line layout are the same.
                For Each itemX As ItemOrcamento In referenciaDocumento.Itens

                    produtoNome = itemX.NomeProduto

                    If itemX.Cancelado Then
                        documentoAuxiliarVendas += vbCrLf & "(cancelado) " & produtoNome
                    Else
                        sql = "EXEC [TOTALIZADOR_ICMS_Verificar] "
                        sql &= crtNumero(itemX.CodigoProduto)
                        sql += "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)

                        dt = ComCLS.CarregaDropGrid(Config.ConexaoDados, sql, "", False)

                        If IsDBNull(dt.Rows(0)("totalizador")) Then
                            MsgBox("Produto " & itemX.CodigoProduto.ToString() & ": Alíquota não cadastrada no ECF!", vbCritical, Config.paf_nome)
                            Return False
                        End If

                        documentoAuxiliarVendas += vbCrLf & Format(itemX.Quantidade, "0").ToString & "x " & itemX.NomeProduto & "    - R$" & Format(itemX.Subtotal, "0.00").ToString

                        If itemX.TipoNotaDescricao <> String.Empty Then
                            documentoAuxiliarVendas = documentoAuxiliarVendas & " (" & itemX.TipoNotaDescricao & ")"
                        End If
                    End If
                Next
            End If

            If flgPedido Then
                ' The subtotal line adds the delivery amount to the items: DespesaServico for
                ' orders and ValorEntrega for quotes.
                documentoAuxiliarVendas += vbCrLf & vbCrLf & "Subtotal..: R$" & Format(referenciaDocumento.SubTotal + referenciaDocumento.DespesaServico, "0.00").ToString & vbCrLf
            Else
                documentoAuxiliarVendas += vbCrLf & vbCrLf & "Subtotal..: R$" & Format(referenciaDocumento.SubTotal + referenciaDocumento.ValorEntrega, "0.00").ToString & vbCrLf
            End If

            documentoAuxiliarVendas += "Desconto..: R$" & Format(referenciaDocumento.Desconto, "0.00").ToString & vbCrLf
            documentoAuxiliarVendas += "Total.....: R$" & Format(referenciaDocumento.Total, "0.00").ToString & vbCrLf & vbCrLf

            ' When printing fails and TemBNF is true, the user may switch to emergency mode, which
            ' clears ECF_OK, but the method returns False either way. Otherwise the user may
            ' continue, and the method then returns True without recording the DAV.
            If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, documentoAuxiliarVendas, "Ped. de Venda",
                                                        Config.ConfigEstado, ComCLS.comTempECF,
                                                        Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero,
                                                        ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                If TemBNF() Then
                    If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", vbYesNo, "ECF") = vbYes Then
                        ECF_OK = False
                    End If

                    Return False
                Else
                    If MsgBox("Ocorreu um erro ao imprimir A Cotação de Vendas no ECF, deseja prosseguir mesmo assim ?", vbYesNo, "ECF") = vbNo Then
                        Return False
                    End If
                End If
            Else

                ' Only the first successful print is recorded. ChecaCOOECF must pass before
                ' DAV_EMITIDOS_Atualizar is run with the DAV id, the store, 1 and
                ' UsarECF.RetornoTexto.
                If Not referenciaDocumento.ImpressoECF Then

                    If Not UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) Then
                        Return False
                    End If

                    Dim sqlAtualizaStatusPedido As String = String.Empty

                    sqlAtualizaStatusPedido = "Execute DAV_EMITIDOS_Atualizar "
                    sqlAtualizaStatusPedido &= crtNumero(referenciaDocumento.IdDAV)
                    sqlAtualizaStatusPedido &= "," & referenciaDocumento.CodigoLoja.ToString
                    sqlAtualizaStatusPedido &= ",1"
                    sqlAtualizaStatusPedido &= "," & UsarECF.RetornoTexto.ToString


                    ' A failed update returns False even though the report was already printed.
                    If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sqlAtualizaStatusPedido, Config.TemWEB) Then
                        Return False
                    End If
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)

            concluido = False

        End Try

        Return concluido

    End Function


End Class
