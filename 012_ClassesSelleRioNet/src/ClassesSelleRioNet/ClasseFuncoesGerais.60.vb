' Persists a sale's tax breakdown and totals into local tables, prices a sale row under its
' promotion rules, computes the per-item service charge, reads a sale's fractional surcharge and
' fills the tax-transparency text into a receipt footer. Every database call builds a SQL string
' through the formatting helpers (crtNumero, crtTexto, crtTextoNullo, C_strCampo) and runs it
' through DBUtil.QueryExecuteBD or GetDataTable. Most writes and the stored procedure use
' Config.ConexaoDadosLocal; GetAcrescimoFracionado reads from Config.ConexaoDados. The methods do
' not call one another. Their shared state is the Config settings, FrmVenda and ConfigLoja.
Imports System.IO.Ports
Imports Util.StringUtil
Imports Util.Conversoes.Converters
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports Bematech.TerminalService
Imports RalreTix.Models
Imports ECF.Bematech
Imports SelleRioFiscal.SAT.Models
Imports System.Data.SqlClient
Imports System.Data
Imports System.Text
Imports ClassesSelleRioNet.BancoDados.Util
Imports ClassesSelleRioNet.Configuracoes
Imports TEF
Imports System.Drawing.Printing
Imports System.Transactions
Imports SelleRioFiscal.HUB.BLL
Imports SelleRioFiscal.HUB.BLL.Entidades

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


    ''' <summary>
    ''' Copies the tax and price columns of the sale's service rows onto the commission rows of the
    ''' same sale, one UPDATE per qualifying row. Returns True once at least one row was processed.
    ''' A null table, an empty table or no qualifying rows leaves the default False.
    ''' </summary>
    Function AtualizaRateioComissao(ByVal dtVenda As DataTable, ByVal guidVendaGravar As String) As Boolean
        If Not dtVenda Is Nothing AndAlso dtVenda.Rows.Count > 0 Then
            ' Only product codes 997 and 999 qualify, and rows named 'COMPLEMENTO DE CONSUMACAO'
            ' are excluded even when their code matches.
            For Each linha As DataRow In dtVenda.Select("[Código Produto] IN (997,999) AND [Nome Produto] <> 'COMPLEMENTO DE CONSUMACAO'")
                Dim sql As New Text.StringBuilder
                sql.Append("UPDATE [Comissões Local] ")
                sql.AppendFormat("SET [ValorPIS] = {0} ", crtNumero(linha("ValorPIS")))
                sql.AppendFormat(",[ValorCOFINS] = {0} ", crtNumero(linha("ValorCOFINS")))
                sql.AppendFormat(",[BaseCalculoPIS] = {0} ", crtNumero(linha("BaseCalculoPIS")))
                sql.AppendFormat(",[BaseCalculoCOFINS] = {0} ", crtNumero(linha("BaseCalculoCOFINS")))
                sql.AppendFormat(",[ValorICMS] = {0} ", crtNumero(linha("ValorICMS")))
                sql.AppendFormat(",[BaseCalculoICMS] = {0} ", crtNumero(linha("BaseCalculoICMS")))
                sql.AppendFormat(",[ValorLiquido] = {0} ", crtNumero(linha("ValorLiquido")))
                sql.AppendFormat(",[ValorUnitario] = {0} ", crtNumero(linha("ValorUnitario")))
                sql.AppendFormat(",[Acrescimo] = {0} ", crtNumero(linha("Acrescimo")))
                sql.AppendFormat(",[Desconto] = {0} ", crtNumero(linha("Desconto")))
                ' A DBNull in CSOSN, CST, CST_PIS or TIPO_ITEM goes through crtTextoNullo(Nothing)
                ' instead of crtTexto. The other text columns such as CFOP are passed to crtTexto
                ' without this check.
                If IsDBNull(linha("CSOSN")) Then
                    sql.AppendFormat(",[CSOSN] = {0} ", crtTextoNullo(Nothing))
                Else
                    sql.AppendFormat(",[CSOSN] = {0} ", crtTexto(linha("CSOSN")))
                End If
                If IsDBNull(linha("CST")) Then
                    sql.AppendFormat(",[CST] = {0} ", crtTextoNullo(Nothing))
                Else
                    sql.AppendFormat(",[CST] = {0} ", crtTexto(linha("CST")))
                End If
                sql.AppendFormat(",[CFOP] = {0} ", crtTexto(linha("CFOP")))
                sql.AppendFormat(",[Imposto] = {0} ", crtNumero(linha("Imposto")))
                sql.AppendFormat(",[COFINS_PERCENTUAL] = {0} ", crtNumero(linha("COFINS")))
                sql.AppendFormat(",[COFINS_TIPO_CALCULO] = {0} ", crtTexto(linha("COFINS_TIPO_CALCULO")))
                sql.AppendFormat(",[COFINS_VALOR] = {0} ", crtNumero(linha("COFINS_VALOR")))
                sql.AppendFormat(",[CST_COFINS] = {0} ", crtTexto(linha("CST_COFINS")))
                If IsDBNull(linha("CST_PIS")) Then
                    sql.AppendFormat(",[CST_PIS] = {0} ", crtTextoNullo(Nothing))
                Else
                    sql.AppendFormat(",[CST_PIS] = {0} ", crtTexto(linha("CST_PIS")))
                End If
                sql.AppendFormat(",[PER_REDUCAO_BC_ICMS] = {0} ", crtNumero(linha("PER_REDUCAO_BC_ICMS")))
                sql.AppendFormat(",[PIS_PERCENTUAL] = {0} ", crtNumero(linha("PIS")))
                sql.AppendFormat(",[PIS_TIPO_CALCULO] = {0} ", crtTexto(linha("PIS_TIPO_CALCULO")))
                sql.AppendFormat(",[PIS_VALOR] = {0} ", crtNumero(linha("PIS_VALOR")))
                sql.AppendFormat(",[Quantidade] = {0} ", crtNumero(linha("Quantidade")))
                If IsDBNull(linha("TIPO_ITEM")) Then
                    sql.AppendFormat(",[TIPO_ITEM] = {0} ", crtTextoNullo(Nothing))
                Else
                    sql.AppendFormat(",[TIPO_ITEM] = {0} ", crtTexto(linha("TIPO_ITEM")))
                End If
                sql.AppendFormat(",[Tributo] = {0} ", crtTexto(linha("Tributo")))
                sql.AppendFormat(",[Unidade] = {0} ", crtTexto(linha("Unidade")))
                ' IsAcrescimo is 1 only when services are not recorded as products and the row's
                ' code is 999. Code 997 always gets 0. Because the operator is And, both sides are
                ' evaluated.
                If Not Config.Config_Vendas_GravarServicoComoProduto And linha("Código Produto") = "999" Then
                    sql.Append(",[IsAcrescimo] = 1 ")
                Else
                    sql.Append(",[IsAcrescimo] = 0 ")
                End If
                ' The filter is GuidVenda alone, so every qualifying row updates the same
                ' commission rows. When several rows qualify, the values of the last one processed
                ' are what remain.
                sql.AppendFormat("WHERE [GuidVenda] = {0} ", crtTextoNullo(guidVendaGravar))
                DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sql.ToString, False, True, False)
                AtualizaRateioComissao = True
            Next
        End If
    End Function

    ''' <summary>
    ''' Sums every row of the sale, with no product filter, and inserts one [Totalizador Local]
    ''' record. That record carries the sums together with the sale guid, ECF serial, store, COO,
    ''' coupon number and CF-e key. Always returns True.
    ''' </summary>
    Function TotalizadorInsert(ByVal dtVenda As DataTable, ByVal guidVendaGravar As String, ByVal coo As Double, ByVal chaveCFe As String, ByVal serieECF As String) As Boolean
        Dim subTotalDocumento As Decimal = 0
        Dim totalDocumento As Decimal = 0
        Dim valorPIS As Decimal = 0
        Dim valorCOFINS As Decimal = 0
        Dim varTextoSql As String = String.Empty
        Dim baseCalculoPIS As Decimal = 0
        Dim baseCalculoCOFINS As Decimal = 0
        Dim valorICMS As Decimal = 0
        Dim baseCalculoICMS As Decimal = 0
        Dim acressimo As Decimal = 0
        Dim desconto As Decimal = 0
        For Each linha As DataRow In dtVenda.Rows
            ' Each line is rounded by FormataPreco before it is added, so the subtotal is a sum of
            ' rounded line amounts. For example, quantity 3 at 1.99 adds 5.97.
            subTotalDocumento += FormataPreco(linha("Quantidade") * linha("ValorUnitario"))
            ' The summed columns are read without a DBNull check, so they are expected to hold
            ' numbers. An empty table inserts zeros.
            totalDocumento += linha("ValorLiquido")
            valorPIS += linha("ValorPIS")
            valorCOFINS += linha("ValorCOFINS")
            baseCalculoPIS += linha("BaseCalculoPIS")
            baseCalculoCOFINS += linha("BaseCalculoCOFINS")
            valorICMS += linha("ValorICMS")
            baseCalculoICMS += linha("BaseCalculoICMS")
            acressimo += linha("Acrescimo")
            desconto += linha("Desconto")
        Next

        varTextoSql = "INSERT INTO [Totalizador Local] ([SubTotalDocumento], [TotalDocumento], [ValorPIS], [ValorCOFINS], [BaseCalculoPIS], [BaseCalculoCOFINS], [ValorICMS], [BaseCalculoICMS], [Acrescimo], [Desconto], [GuidVenda], [Nº Serie ECF], [Loja], [COO], [Nº Cupom], [ChaveCFe]) "
        varTextoSql += String.Format("VALUES ({0}, ", crtNumero(subTotalDocumento))
        varTextoSql += String.Format("{0}, ", crtNumero(totalDocumento))
        varTextoSql += String.Format("{0}, ", crtNumero(valorPIS))
        varTextoSql += String.Format("{0}, ", crtNumero(valorCOFINS))
        varTextoSql += String.Format("{0}, ", crtNumero(baseCalculoPIS))
        varTextoSql += String.Format("{0}, ", crtNumero(baseCalculoCOFINS))
        varTextoSql += String.Format("{0}, ", crtNumero(valorICMS))
        varTextoSql += String.Format("{0}, ", crtNumero(baseCalculoICMS))
        varTextoSql += String.Format("{0}, ", crtNumero(acressimo))
        varTextoSql += String.Format("{0}, ", crtNumero(desconto))
        varTextoSql += String.Format("{0},", crtTextoNullo(guidVendaGravar))
        varTextoSql += String.Format("{0},", crtTextoNullo(serieECF))
        ' The store value comes from ConfigLoja and the coupon number from Config.CupomPgto, not
        ' from the parameters.
        varTextoSql += String.Format("{0},", crtTextoNullo(ConfigLoja))
        varTextoSql += String.Format("{0},", crtNumero(coo))
        varTextoSql += String.Format("{0},", crtNumero(Config.CupomPgto))
        varTextoSql += String.Format("{0})", crtTextoNullo(chaveCFe))
        DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, varTextoSql.ToString, False, True, False)
        Return True
    End Function

    ''' <summary>
    ''' When the row's promotion is flagged and enabled, this decides whether it is in force and, if
    ''' so, writes the promotional price into the base price column chosen by origem. The Boolean
    ''' result is returned through the Decimal return type. When the promotion is not both flagged
    ''' and enabled, nothing is assigned, so the row is untouched and the default 0 is returned.
    ''' </summary>
    Function CalculaProdutoPromocional(ByVal linha As DataRow, ByVal origem As String) As Decimal
        Dim DataInicial As String = Convert.ToString(linha("PromoDataInicio"))
        Dim DataFinal As String = Convert.ToString(linha("PromoDataFim"))
        Dim HoraInicio As String = Convert.ToString(linha("PromoHoraInicio"))
        Dim HoraFinal As String = Convert.ToString(linha("PromoHoraFim"))
        Dim retorno As Boolean = False
        Dim emptyDate As New Date(1900, 1, 1)
        'Horario
        If (Convert.ToBoolean(linha("Promocao")) And Convert.ToBoolean(linha("PromocaoHabilitada"))) = True Then
            ' A missing date, an unparseable date or a date equal to 1900-01-01 counts as having
            ' no date limit, and the promotion applies.
            If DataInicial.Length > 0 And DataFinal.Length > 0 Then
                If IsDate(DataInicial) And IsDate(DataFinal) Then
                    If Not (Convert.ToDateTime(DataInicial).Date = emptyDate) And Not (Convert.ToDateTime(DataFinal).Date = emptyDate) Then
                        Dim dataAtual As String
                        Dim DataAtual_ As String
                        Dim horaAtual As String
                        ' For "ClassesFiscais" the moment checked is the row's DataVenda. Every
                        ' other origem uses the current clock.
                        If origem = "ClassesFiscais" Then
                            DataAtual_ = linha("DataVenda").ToString
                            dataAtual = Convert.ToDateTime(linha("DataVenda")).Date
                            horaAtual = Convert.ToDateTime(linha("DataVenda")).ToShortTimeString
                        Else
                            DataAtual_ = DateTime.Now.ToString
                            dataAtual = DateTime.Now.ToShortDateString
                            horaAtual = Now.TimeOfDay.ToString
                        End If

                        ' Both date bounds are inclusive.
                        If Convert.ToDateTime(dataAtual) >= CDate(DataInicial) _
                        And (Convert.ToDateTime(dataAtual) <= CDate(DataFinal)) Then
                            If HoraInicio.Length > 0 And HoraFinal.Length > 0 Then
                                ' An end hour before the start hour means the window crosses
                                ' midnight. For 22:00 to 02:00: at 23:30 it spans today 22:00 to
                                ' tomorrow 02:00, and at 01:00 it spans yesterday 22:00 to today
                                ' 02:00. The dates come from the checked date (dataAtual) for every origem.
                                If CDate(HoraFinal) < CDate(HoraInicio) Then
                                    If CDate(horaAtual) <= CDate("23:59") And CDate(horaAtual) > CDate(HoraInicio) Then
                                        HoraInicio = CStr(CDate(dataAtual).Date) & " " & HoraInicio
                                        HoraFinal = CStr(DateAdd(DateInterval.Day, 1, CDate(dataAtual).Date)) & " " & HoraFinal
                                    ElseIf CDate(horaAtual) >= CDate("00:00") And CDate(horaAtual) < CDate(HoraFinal) Then
                                        HoraInicio = CStr(DateAdd(DateInterval.Day, -1, CDate(dataAtual).Date)) & " " & HoraInicio
                                        HoraFinal = CStr(CDate(dataAtual).Date) & " " & HoraFinal
                                    Else
                                        HoraInicio = CStr(CDate(dataAtual).Date) & " " & HoraInicio
                                        HoraFinal = CStr(CDate(dataAtual).Date) & " " & HoraFinal
                                    End If
                                Else
                                    HoraInicio = CStr(CDate(dataAtual).Date) & " " & HoraInicio
                                    HoraFinal = CStr(CDate(dataAtual).Date) & " " & HoraFinal
                                End If

                                ' Compares the full date-and-time of the moment against the two
                                ' bounds built above, inclusive at both ends.
                                If CDate(DataAtual_) >= CDate(HoraInicio) And (CDate(DataAtual_) <= CDate(HoraFinal)) Then
                                    retorno = True
                                Else
                                    retorno = False
                                End If
                            Else
                                ' With no start or end hour, a date within the range is enough for
                                ' the promotion to apply.
                                retorno = True
                            End If
                        Else
                            retorno = False
                        End If
                    Else
                        retorno = True
                    End If
                Else
                    retorno = True
                End If
            Else
                retorno = True
            End If

            If retorno = True Then
                ' With PromoPercentual set, Preco_Promo holds a percentage and is replaced by the
                ' discounted price. For example, base 20.00 with Preco_Promo 15 gives 20 - 20 *
                ' 0.15 = 17.00.
                If Convert.ToBoolean(linha("PromoPercentual")) Then
                    If origem = "FuncoesDados" Or origem = "ClassesFuncoesGerais" Then
                        linha("Preco_Promo") = FormataPreco(C_decCampo(linha("Preço Original")) - ((C_decCampo(linha("Preço Original"))) * (C_decCampo(linha("Preco_Promo")) / 100)))
                    End If
                    If origem = "ClassesFiscais" Then
                        linha("Preco_Promo") = FormataPreco(C_decCampo(linha("Preco_tabela")) - ((C_decCampo(linha("Preco_tabela"))) * (C_decCampo(linha("Preco_Promo")) / 100)))
                    End If
                    If origem = "RateioAcrescimoDesconto" Then
                        linha("Preco_Promo") = FormataPreco(C_decCampo(linha("ValorUnitario")) - ((C_decCampo(linha("ValorUnitario"))) * (C_decCampo(linha("Preco_Promo")) / 100)))
                    End If
                End If
                ' The origem's base column then takes Preco_Promo, either as a fixed promotional
                ' price or as the percentage result above. Any other origem value leaves the row
                ' unchanged. Because the row is changed in place, it no longer holds the original
                ' percentage afterwards.
                If origem = "FuncoesDados" Or origem = "ClassesFuncoesGerais" Then
                    linha("Preço Original") = linha("Preco_Promo")
                End If
                If origem = "ClassesFiscais" Then
                    linha("Preco_tabela") = linha("Preco_Promo")
                End If
                If origem = "RateioAcrescimoDesconto" Then
                    linha("ValorUnitario") = linha("Preco_Promo")
                End If
            End If
            ' Every path through the promotion branch sets retorno, so the result reflects whether
            ' the promotion applied.
            CalculaProdutoPromocional = retorno
        End If
    End Function

    ''' <summary>
    ''' Returns the service charge for one item, or 0 when the service charge is switched off in the
    ''' configuration. The result is not rounded.
    ''' </summary>
    Function CalcularTaxaServicoItem(ByVal precoItem As Decimal, ByVal cobrarServicoItem As Boolean) As Decimal
        Dim valorServico As Decimal = 0
        Dim taxaServico As Decimal = 0

        If Not Config.Config_Vendas_Cobrar_Servico Then
            Return 0
        End If
        '***Calcular taxa de serviço
        taxaServico = C_decCampo(Config.Config_Vendas_Valor_Servico)
        ' The configured value acts as a multiplier, so 0.10 on a 50.00 item gives 5.00.
        valorServico = precoItem * taxaServico
        ' FrmVenda is tested for "Mesa" before "Cartão", so a name containing both follows the
        ' table rule. Forms matching neither are always charged.
        If FrmVenda.Contains("Mesa") Then
            If cobrarServicoItem Then
                Return valorServico
            Else
                Return 0
            End If
        ElseIf FrmVenda.Contains("Cartão") Then
            ' For card sales, the item flag decides only when the card consumption setting is off.
            ' When it is on, every item is charged.
            If Not Config.Config_Cartao_Cobrar_Consumacao Then
                If cobrarServicoItem Then
                    Return valorServico
                Else
                    Return 0
                End If
            Else
                Return valorServico
            End If
        Else
            Return valorServico
        End If
    End Function


    ''' <summary>
    ''' Sums AcrescimoFracionado over the sale's [MOVIMENTAÇÃO] rows. ISNULL makes a sale with no
    ''' rows return 0, and a missing result table also yields 0.
    ''' </summary>
    Public Function GetAcrescimoFracionado(ByVal guidVendaGravar As String) As Decimal
        Dim retorno As Decimal = 0
        Dim dt As DataTable = GetDataTable(Config.ConexaoDados, "SELECT ISNULL(SUM(AcrescimoFracionado),0) AS TotalScrescimoFracionado FROM [MOVIMENTAÇÃO] WHERE [GuidVenda] = " & C_strCampo(guidVendaGravar, False, 1, False), True)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            retorno = C_decCampo(dt.Rows(0).Item(0))
        End If
        Return retorno
    End Function


    ''' <summary>
    ''' Runs RetornaTextoDeOlhoNoImposto for the COO, ECF serial and state, then writes the returned
    ''' text into the footer passed ByRef. Returns the TotalTributos column, or an empty string when
    ''' the procedure returns no rows.
    ''' </summary>
    Function SetTextoLeiOlhoNoImposto(ByRef mensagemRodape As String, ByVal coo As Integer, ByVal serieEcf As String) As String
        Dim retorno As String = ""
        Dim indiceTextoLei As Integer
        Dim arrayRodape As List(Of String)
        Dim TotalTributos As String = ""
        indiceTextoLei = -1
        ' Single quotes in the serial and the state are doubled before being embedded in the
        ' command, and a Nothing value becomes an empty string.
        Dim dt As DataTable = GetDataTable(Config.ConexaoDadosLocal, "Execute RetornaTextoDeOlhoNoImposto " & coo & ", '" & If(serieEcf, "").Replace("'", "''") & "', 1, '" & If(Config.ConfigEstado, "").Replace("'", "''") & "'", True)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            retorno = dt.Rows(0).Item(0).ToString
            TotalTributos = dt.Rows(0).Item("TotalTributos").ToString
        End If
        ' In NFCe and SAT modes arrayRodape is never assigned, so the footer passed in is left
        ' exactly as it was and only TotalTributos is returned.
        If Config.MODO_SISTEMA <> Configuracoes.ModoSistema.NFCe And Config.MODO_SISTEMA <> Configuracoes.ModoSistema.SAT Then
            ' Splitting on CR and LF separately with RemoveEmptyEntries drops blank lines. For
            ' example, "A" CR LF CR LF "B" becomes two entries.
            arrayRodape = mensagemRodape.Split(New String() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList
            If retorno.Trim().Length > 0 Then
                ' Only the first line containing the placeholder is substituted. The rest of that
                ' line is kept, so "Tributos: <LeiDaDilma>" keeps its prefix.
                indiceTextoLei = arrayRodape.FindIndex(Function(linha As String) linha.Contains("<LeiDaDilma>"))
                If indiceTextoLei >= 0 Then
                    arrayRodape(indiceTextoLei) = arrayRodape(indiceTextoLei).Replace("<LeiDaDilma>", retorno)
                End If
            Else
                ' With no text returned, List.Remove drops only the first line that equals the
                ' placeholder exactly. A placeholder sharing a line with other text stays in
                ' place.
                arrayRodape.Remove("<LeiDaDilma>")
            End If
        End If
        ' Rebuilds the footer with a CR LF between entries and no trailing break, replacing the
        ' caller's string.
        If Not arrayRodape Is Nothing Then
            mensagemRodape = ""
            For indiceTextoLei = 0 To arrayRodape.Count() - 1
                If indiceTextoLei > 0 Then mensagemRodape += vbCrLf
                mensagemRodape += arrayRodape(indiceTextoLei)
            Next
        End If
        Return TotalTributos
    End Function

End Class
End Namespace
