' Collects general helpers: deleting a delivery-center order through a stored procedure, checking
' CPF and CNPJ check digits, formatting how long an order has waited, deciding whether a bill may
' be paid while cash or receivables are still pending, and filling the identification fields of an
' NF-e in _spdNFeDatasetX. Database lookups hand their results back through the shared Retorno1 to
' Retorno10 fields, so each caller reads those fields right after the lookup that filled them.
' Later lookups overwrite them. Several functions also pass results to their own callers through
' Retorno1 and Retorno10 rather than only through the return value.
Imports System.Data.SqlClient
Imports System.Web.HttpUtility
Imports ClassesSelleRioNet.BancoDados
Imports Util.Conversoes
Imports ClassesSelleRioNet.BancoDados.Util
Imports Util.OperacoesStrings
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Builds an EXEC call to Operacao_Central_Entrega_Delete and returns True only when the
    ''' database helper reports success.
    ''' </summary>
    Function OperacaoCEDelete(ByVal StringConexao As String, _
                    ByVal NumeroCupom As String, _
                    ByVal NumeroLoja As String, _
                    ByVal SaidaEntregador As Boolean, _
                    ByVal SaidaCancelamento As Boolean, _
                    ByVal RetiradaCancelamento As Boolean, _
                    ByVal TemWEB As Boolean, _
                    ByVal BloqueiaPedido As Boolean, _
                    ByVal PedidoBloqueado As Boolean, _
                    ByVal PedidoNaoBloqueado As Boolean, _
                    ByVal PedidoExpedido As Boolean, _
                    ByVal PedidoDesbloqueia As Boolean) As Boolean

        OperacaoCEDelete = False
        Try
            ' The arguments are positional, so the order below must match the procedure's
            ' parameter list. Cupom and loja go in as numbers, followed by the eight flags in the
            ' order written.
            Dim vSql As String = "Execute Operacao_Central_Entrega_Delete "
            vSql += C_numCampo(NumeroCupom, False)
            vSql += "," + C_numCampo(NumeroLoja, False)
            vSql += "," & C_boolCampo(SaidaEntregador, False)
            vSql += "," & C_boolCampo(SaidaCancelamento, False)
            vSql += "," & C_boolCampo(RetiradaCancelamento, False)
            vSql += "," & C_boolCampo(BloqueiaPedido, False)
            vSql += "," & C_boolCampo(PedidoBloqueado, False)
            vSql += "," & C_boolCampo(PedidoNaoBloqueado, False)
            vSql += "," & C_boolCampo(PedidoExpedido, False)
            vSql += "," & C_boolCampo(PedidoDesbloqueia, False)

            ' TemWEB is not sent to the procedure. It is passed only to the executor alongside the
            ' connection string.
            If DBUtil.QueryExecuteBD(StringConexao, vSql, TemWEB, True, False) Then
                OperacaoCEDelete = True
            Else
                OperacaoCEDelete = False
            End If
        Catch ex As Exception
            ' On any exception the user sees the message and the function keeps its initial False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks the two CPF check digits with the modulo-11 rule. Formatting is stripped first,
    ''' sequences of one repeated digit are rejected, and then digits 10 and 11 are recomputed from
    ''' the ones before them.
    ''' </summary>
    Function ValidaCPF(ByVal CPF As String) As Boolean
        Dim Cont0 As Integer
        Dim Cont1 As Integer
        Dim Digito As Integer
        Dim Tot As Integer
        ValidaCPF = False
        Try
            ' Only dots and hyphens are removed. Any other separator leaves the length different
            ' from 11, so the input is rejected.
            CPF = Replace(CPF, ".", "")
            CPF = Replace(CPF, "-", "")
            If Len(CPF) <> 11 Then
                ValidaCPF = False
                Exit Function
            End If
            ' The loop stops at the first digit that differs from the first one. Reaching position
            ' 11 without a difference means all eleven digits are the same, as in 11111111111, and
            ' the CPF is refused.
            For Cont0 = 2 To 11
                If Val(Mid(CPF, 1, 1)) <> Val(Mid(CPF, Cont0, 1)) Then
                    Exit For
                End If
                If Cont0 = 11 Then
                    ValidaCPF = False
                    Exit Function
                End If
            Next Cont0
            Tot = 0
            ' The first nine digits are weighted 10 down to 2. For 111.444.777-35 this gives
            ' 10+9+8+28+24+20+28+21+14 = 162.
            For Cont1 = 1 To 9
                Tot = Tot + (Val(Mid(CPF, Cont1, 1)) * (11 - Cont1))
            Next Cont1
            ' Tot - Int(Tot/11)*11 is the remainder of Tot divided by 11. For 162 the remainder is
            ' 8, so the digit is 11-8 = 3, matching the tenth digit. Remainders 0 and 1 would give
            ' 11 or 10, and those become 0.
            Digito = 11 - (Tot - Int(Tot / 11) * 11)
            If Digito = 10 Or Digito = 11 Then
                Digito = 0
            End If
            If Digito <> Val(Mid(CPF, 10, 1)) Then
                ValidaCPF = False
                Exit Function
            End If
            Tot = 0
            ' The second pass includes the tenth digit and uses weights 11 down to 2. For the same
            ' CPF the sum is 204, the remainder is 6, and the digit is 5, matching the eleventh
            ' digit.
            For Cont1 = 1 To 10
                Tot = Tot + (Val(Mid(CPF, Cont1, 1)) * (12 - Cont1))
            Next Cont1
            Digito = 11 - (Tot - Int(Tot / 11) * 11)
            If Digito = 10 Or Digito = 11 Then
                Digito = 0
            End If
            If Digito <> Val(Mid(CPF, 11, 1)) Then
                ValidaCPF = False
                Exit Function
            End If
            ValidaCPF = True
        Catch ex As Exception
            ' On an exception the error is shown and recorded, and the result stays False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#Region "Valida CNPJ"

    ''' <summary> 
    ''' Valida Número de CNPJ Retorna um Valor boleano True ou False 
    ''' </summary> 
    ''' <param name="CNPJ">CNPJ no formato XX.XXX.XXX/XXXX-XX</param> 
    ''' <returns>True/False</returns> 
    Function ValidaCNPJ(ByVal CNPJ As String) As Boolean

        ValidaCNPJ = False
        Try

            ' Caso tenha pontos, retira tudo que não é número 
            CNPJ = Replace(CNPJ, ".", "")
            ' The slash is removed as well, so both the 8-digit and the 14-digit forms can be
            ' written with punctuation.
            CNPJ = Replace(CNPJ, "/", "")
            CNPJ = Replace(CNPJ, "-", "")

            ' An 8-digit value is checked on its own. Val(CNPJ) > 0 turns away an all-zero input
            ' in both branches.
            If (Len(CNPJ) = 8) And (Val(CNPJ) > 0) Then

                Dim wSoma
                Dim wI
                Dim wPeso
                Dim wDigit1

                wPeso = 0
                wSoma = 0
                wDigit1 = 0
                ' Digits in odd positions are doubled. A doubled value above 9 adds the sum of its
                ' two digits, so 8 becomes 16 and adds 1+6 = 7.
                For wI = 1 To 7
                    wPeso = Val(Mid(CNPJ, wI, 1))
                    If wI Mod 2 <> 0 Then
                        wPeso = wPeso * 2
                    End If
                    If wPeso > 9 Then
                        wSoma = wSoma + Int(wPeso / 10) + wPeso Mod 10
                    Else
                        wSoma = wSoma + wPeso
                    End If
                Next
                ' The check digit is what raises the sum to the next multiple of 10: a sum of 23
                ' gives 7, and a sum of 30 gives 0.
                wDigit1 = IIf(wSoma Mod 10 <> 0, 10 - wSoma Mod 10, 0)
                If wDigit1 = Val(Mid(CNPJ, 8, 1)) Then
                    ValidaCNPJ = True
                Else
                    ValidaCNPJ = False
                End If
            ElseIf (Len(CNPJ) = 14) And (Val(CNPJ) > 0) Then

                Dim wX
                Dim wY
                Dim wI
                Dim wPeso
                Dim wDigit1, wDigit2

                wX = 0
                wY = 0
                wDigit1 = 0
                wDigit2 = 0
                ' The weights run 5,4,3,2 and then wrap to 9 down to 2. For 11.222.333/0001-81 the
                ' first twelve digits sum to 102, and 102 mod 11 is 3.
                wPeso = 5
                For wI = 1 To 12
                    wX = wX + (Val(Mid(CNPJ, wI, 1)) * wPeso)
                    wPeso = IIf(wPeso > 2, wPeso - 1, 9)
                Next
                wX = wX Mod 11
                ' A remainder of 0 or 1 gives digit 0. Otherwise the digit is 11 minus the
                ' remainder, so 3 gives 8.
                wDigit1 = IIf(wX > 1, 11 - wX, 0)
                wX = 0
                wY = 0
                ' The second digit covers thirteen digits with weights starting at 6. For the
                ' example the sum is 120, the remainder is 10, and the digit is 1, matching "81".
                wPeso = 6
                For wI = 1 To 13
                    wX = wX + (Val(Mid(CNPJ, wI, 1)) * wPeso)
                    wPeso = IIf(wPeso > 2, wPeso - 1, 9)
                Next
                wX = wX Mod 11
                wDigit2 = IIf(wX > 1, 11 - wX, 0)
                If (wDigit1 = Val(Mid(CNPJ, 13, 1))) And (wDigit2 = Val(Mid(CNPJ, 14, 1))) Then
                    ValidaCNPJ = True
                Else
                    ValidaCNPJ = False
                End If
            Else
                ' Any length other than 8 or 14 after stripping is rejected.
                ValidaCNPJ = False
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "TimeDiff"

    ''' <summary> 
    ''' Calcula o Tempo de Espera em Pedidos 
    ''' </summary> 
    ''' <param name="Campo">Data/hora de referência do pedido</param> 
    ''' <returns>Retorna o Tempo de Espera do Pedido no formato HH:mm:ss</returns> 
    Function TimeDiff(ByVal Campo As String) As String
        TimeDiff = ""
        Try
            Dim DiasDiff, HoraDiff, MinDiff, SegDiff As Integer

            ' Each component is read from its own subtraction against Now. If Campo cannot be
            ' parsed as a date, the Catch shows the message and "" is returned.
            DiasDiff = Now.Subtract(Convert.ToDateTime(Campo)).Days
            ' Whole days are folded into the hour count, so a wait of 1 day and 2 hours shows 26
            ' hours and not 02.
            HoraDiff = (DiasDiff * 24) + Convert.ToInt32(Now.Subtract(Convert.ToDateTime(Campo)).Hours)
            MinDiff = Now.Subtract(Convert.ToDateTime(Campo)).Minutes
            SegDiff = Now.Subtract(Convert.ToDateTime(Campo)).Seconds

            ' "00" pads but does not truncate, so 3 h 5 min 9 s gives "03:05:09" and 125 hours
            ' gives "125:…".
            TimeDiff = HoraDiff.ToString("00") + ":" + MinDiff.ToString("00") + ":" + SegDiff.ToString("00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns True only when neither check finds a pending record. A failed lookup returns False.
    ''' When Msg_Padrao is False, the kind of pending record is written to Retorno10 instead of
    ''' showing a message box.
    ''' </summary>
    Function ContaVerificaPendencia(Conn As String, dtAtual As String, _
                                    Loja As String, Web As Boolean, Optional Msg_Padrao As Boolean = True) As Boolean
        Dim vSql As String
        ContaVerificaPendencia = False
        Try
            'Se o parâmetro Pendencia do arquivo ini estiver em '0', não verifica pendências
            If Configuracoes.Config.LeDadoArquivoIni("Financeiro", "Pendencia", "1", "C:\Ms\SelleRioNet\Sellerionet.ini") = "0" Then
                ' Setting Pendencia to "0" in the ini file skips both checks and allows the
                ' payment.
                ContaVerificaPendencia = True
                Exit Function
            End If

            '1) Veja se há caixa pendente de conciliação de data anterior a hoje. É obrigatórios conciliá-lo antes de efetuar o pagamento da conta. (ER-001449)
            vSql = "SELECT "
            vSql += vbTab & "[Data/Hora Abertura] "
            vSql += "FROM "
            vSql += vbTab & "[Conciliação de Caixa] "
            vSql += "WHERE "
            vSql += vbTab & "[Data/Hora Abertura] < " & crtData(dtAtual) & _
                    " AND [Loja] = " & crtNumero(Loja) & _
                    " AND [Conciliado] = 0 "
            vSql += "ORDER BY "
            vSql += vbTab & "[Data/Hora Abertura]"
            ' A False from ProcuraCampoBD1 means the query itself failed. After a successful call,
            ' a non-empty Retorno1 means at least one unreconciled cash record older than dtAtual
            ' exists for this store.
            If Not ProcuraCampoBD1("Data/Hora Abertura", Conn, vSql, Web, True) Then
                ContaVerificaPendencia = False
                Exit Function
            Else
                If Retorno1 <> "" Then
                    If Msg_Padrao Then
                        MsgBox("Existe caixa pendente de conciliação com data anterior a hoje, antes de efetuar o pagamento da conta concilie-o !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Else
                        ' "CONCILIACAO" lets a caller that suppressed the message tell this case
                        ' apart from "RECEBIMENTO".
                        Retorno10 = "CONCILIACAO"
                    End If
                    ' Leaves with the initial False, so the receivables check does not run once a
                    ' cash record is pending.
                    Exit Function
                End If
            End If

            '2) Para fazer pagamento de contas com data de compensação anterior a hoje, essa compensação deve ser regularizada. (ER-001450)
            vSql = "SELECT "
            vSql += vbTab & "[Data Vencimento]"
            vSql += "FROM "
            vSql += vbTab & "[Recebimentos] "
            vSql += "WHERE "
            vSql += vbTab & "[Data Vencimento] < " & crtData(dtAtual) & _
                    " AND [Loja] = " & crtNumero(Loja) & _
                    " AND [Compensado] = 0 "
            vSql += "ORDER BY "
            vSql += vbTab & "[Data Vencimento] "
            ' Same pattern as the first check: receivables due before dtAtual that are not yet
            ' compensated block the payment.
            If Not ProcuraCampoBD1("Data Vencimento", Conn, vSql, Web, True) Then
                ContaVerificaPendencia = False
                Exit Function
            Else
                If Retorno1 <> "" Then
                    If Msg_Padrao Then
                        MsgBox("Existe recebimento pendente de compensação com data anterior a hoje, " + _
                               "antes de efetuar o pagamento da conta, compense-o !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Else
                        Retorno10 = "RECEBIMENTO"
                    End If
                    Exit Function
                End If
            End If
            ' Reached only when both queries succeeded and both returned nothing.
            ContaVerificaPendencia = True
        Catch ex As Exception
            ' An exception is logged, and the result stays False.
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Writes the NF-e header fields into _spdNFeDatasetX from the arguments, the NFe settings
    ''' table and the store row. It returns False when any lookup fails or an exception occurs. On
    ''' success the generated note number is left in Retorno1.
    ''' </summary>
    Function DadosDoNFe(ByVal SiglaEstado As String, ByVal Municipio As String, _
                        ByVal Loja As String, ByVal StringConnR As String, _
                        Optional ByVal naturezaOperacao As String = "", Optional ByVal tipoNfe As String = "1", _
                        Optional ByVal cfopIdentificacaoOperacao As String = "", Optional ByVal versaoLayout As String = "", _
                        Optional ByVal finalidade As Integer = 0) As Boolean
        Dim vSql As String
        Dim NumeroNF As String
        Dim GeradorNF As System.Random
        Try
            GeradorNF = New System.Random
            _spdNFeDatasetX.SetCampo("cUF_B02=" & CodigoIBGE_UF(SiglaEstado)) 'BUSCA O CODIGO DO ESTADO
            ' Next(99999999) yields 0 to 99999998, and ToString pads it with leading zeros to
            ' eight digits.
            _spdNFeDatasetX.SetCampo("cNF_B03=" & GeradorNF.Next(99999999).ToString("00000000")) 'GERA NUMERO ALEATÓRIO
            _spdNFeDatasetX.SetCampo("indPag_B05=0")
            _spdNFeDatasetX.SetCampo("mod_B06=55")

            vSql = "Select [Serie], [ImpressaoRetratoDanfe], [Homologacao], [VersaoEmissor], [VersaoLayout], [NaturezaOp] FROM [NFe]"

            ' The six columns are read back in the order requested: Retorno2 is the portrait flag,
            ' Retorno3 the homologation flag, Retorno4 the emitter version and Retorno5 the layout
            ' version.
            If Not ProcuraCampos( _
                "Serie", "ImpressaoRetratoDanfe", "Homologacao", "VersaoEmissor", "VersaoLayout", "NaturezaOp", "", "", "", "", Configuracoes.Config.ConexaoDadosLocal, vSql, False) Then
                Return False
            End If


            ' Empty emitter or layout versions fall back to "1.72" and "2.00" before they are
            ' written to verProc_B27 and versao_A02.
            If Trim(Retorno4) = "" Then
                Retorno4 = "1.72"
            End If

            If Trim(Retorno5) = "" Then
                Retorno5 = "2.00"
            End If

            ' The generated number is kept in NumeroNF because the LOJAS lookup below overwrites
            ' Retorno1.
            If GeraNumeroNFe(StringConnR, False) Then
                NumeroNF = Retorno1
                _spdNFeDatasetX.SetCampo("nNF_B08=" & Retorno1)
            Else
                Return False
            End If

            If Retorno2 Then
                ' Danfe em Retrato
                _spdNFeDatasetX.SetCampo("tpImp_B21=1")
            Else
                ' Danfe em Paisagem
                _spdNFeDatasetX.SetCampo("tpImp_B21=2")
            End If

            If Retorno3 Then
                ' HOMOLOGAÇÃO
                _spdNFeDatasetX.SetCampo("tpAmb_B24=2")
            Else
                ' PRODUÇÃO
                _spdNFeDatasetX.SetCampo("tpAmb_B24=1")
            End If

            ' A naturezaOperacao argument takes precedence. Otherwise the NaturezaOp column is
            ' used, and if that is empty a fixed text is used. The chosen value is also kept in
            ' natOperacao.
            If naturezaOperacao = "" Then
                If Retorno6 <> "" Then
                    _spdNFeDatasetX.SetCampo("natOp_B04=" & Retorno6.ToString())
                    natOperacao = Retorno6.ToString()
                Else
                    _spdNFeDatasetX.SetCampo("natOp_B04=VENDA MERC.ADQ.REC.TERC")
                    natOperacao = "VENDA MERC.ADQ.REC.TERC"
                End If
            Else
                _spdNFeDatasetX.SetCampo("natOp_B04=" & naturezaOperacao)
                natOperacao = naturezaOperacao
            End If

            Dim dataHoraEmissao As Date = DateTime.Now

            ' The date format and the idDest, finNFe and indFinal/indPres fields follow the
            ' versaoLayout argument, not the stored layout version. An empty argument therefore
            ' takes the date-time-with-offset path.
            If versaoLayout = "2.00" Then
                _spdNFeDatasetX.SetCampo("dEmi_B09=" & dataHoraEmissao.ToString("yyyy-MM-dd"))
                _spdNFeDatasetX.SetCampo("dSaiEnt_B10=" & dataHoraEmissao.ToString("yyyy-MM-dd"))
            Else
                _spdNFeDatasetX.SetCampo("dhEmi_B09=" & dataHoraEmissao.ToString("yyyy-MM-ddTHH:mm:sszzz"))
                _spdNFeDatasetX.SetCampo("dhSaiEnt_B10=" & dataHoraEmissao.ToString("yyyy-MM-ddTHH:mm:sszzz"))
            End If

            _spdNFeDatasetX.SetCampo("tpNF_B11=" & tipoNfe)

            If (versaoLayout <> "2.00") Then
                _spdNFeDatasetX.SetCampo("idDest_B11a=" & RetornaIdentificacaoOperacaoNFe(cfopIdentificacaoOperacao))
            End If

            _spdNFeDatasetX.SetCampo("cMunFG_B12=" & CodigoIBGE_Municipio(SiglaEstado, Municipio)) 'BUSCA O CODIGO DO MUNICIPIO
            _spdNFeDatasetX.SetCampo("tpEmis_B22=1")

            If (versaoLayout <> "2.00") Then
                ' For layouts other than "2.00" the finalidade argument is written as given, and
                ' its default is 0.
                _spdNFeDatasetX.SetCampo("finNFe_B25=" & finalidade)
            Else
                _spdNFeDatasetX.SetCampo("finNFe_B25=1") 'NF-E normal
            End If

            If (versaoLayout <> "2.00") Then
                _spdNFeDatasetX.SetCampo("indFinal_B25a=1") 'Consumidor Final
                _spdNFeDatasetX.SetCampo("indPres_B25b=1") ' operação presencial
            End If

            _spdNFeDatasetX.SetCampo("procEmi_B26=0")
            _spdNFeDatasetX.SetCampo("verProc_B27=" & Retorno4) 'versão do emissor
            _spdNFeDatasetX.SetCampo("versao_A02=" & Retorno5) 'versão do layout

            ' The store row is selected by ConfigLoja. Its first column becomes the series in
            ' serie_B07 and serieNFe.
            vSql = "SELECT SERIE,NOMECERTIFICADO,CNAE FROM LOJAS WHERE [CÓDIGO LOJA ] =" & ConfigLoja

            If Not ProcuraCampos("Serie", "NOMECERTIFICADO", "CNAE", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, vSql, False) Then
                Return False
            End If

            _spdNFeDatasetX.SetCampo("serie_B07=" & Retorno1) 'serie do NF-e
            serieNFe = Retorno1

            ' Restores the note number into Retorno1 so the caller finds it there after a
            ' successful call.
            Retorno1 = NumeroNF
            Return True
        Catch ex As Exception
            ' After logging, the function ends without an explicit value and so returns False.
            cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

End Class
End Namespace
