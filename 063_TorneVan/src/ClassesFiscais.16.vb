' Routes fiscal-printer operations to per-vendor helpers chosen by the model string, and keeps the
' last CNPJ read in the shared field ECF_CNPJ. UFExigenciaMsg builds the state-program text for
' the receipt, leaving the literal markers <[VALOR]> and <[COO]> in it; it calls CNPJMFD first
' when that field is empty. TotalizaECF runs the date, serial and total checks, folds surcharge,
' discount and service fee into one signed amount, and adds complement items through
' PreparaItemECF. It then totals on the printer's vendor helper. The remaining routines handle the
' open-tables report, application focus and clearing the ComCLS fiscal arrays.
#Region "Imports"

Imports System
Imports System.ServiceProcess
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Drawing

Imports TorneVan.ECFBematech

Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.SATClasses

#End Region

Partial Public Class ClassesFiscais
#Region "Declarações"

#End Region

#Region "Exigencia Documento Fiscal"
    ''' <summary>
    ''' Only "MINAS LEGAL" and "PARAÍBA LEGAL" produce text; any other name returns "". Because the
    ''' return value is assigned only at the end, an exception shows a message box and also yields
    ''' "".
    ''' </summary>
    Public Function UFExigenciaMsg(NomeExigencia As String, ModeloECF As String, Optional CPFConsumidor As String = "") As String
        UFExigenciaMsg = ""
        Try
            ' Runs before ComCLS.comPAFLegalTexto is read in either branch below.
            ComCLS.ConfiguracaoTeltaBex(False, False)
            Dim PAFLegal As String = ""
            Dim IEECF As String = ""
            ' Eight digits: day, month and four-digit year, with no separators.
            Dim Data As String = Format(Now, "ddMMyyyy")
            Dim Valor As String = "<[VALOR]>"

            ' Only an empty cache triggers a printer query. CNPJMFD writes ECF_CNPJ in its Finally
            ' block, so its return value is not needed here. Models for which CNPJMFD returns ""
            ' leave the cache empty, so the query repeats on every call.
            If ECF_CNPJ = "" Then
                CNPJMFD(ModeloECF)
            End If

            If NomeExigencia = "MINAS LEGAL" Then
                PAFLegal = ComCLS.comPAFLegalTexto
                If ECF_CNPJ <> "" Then
                    IEECF = ECF_CNPJ
                    ' Drops null characters, dots, slashes, hyphens and spaces, so a formatted
                    ' value such as "1.2/3-4" becomes "1234".
                    IEECF = Replace(IEECF, vbNullChar, "").Trim : IEECF = Replace(IEECF, ".", "").Trim : IEECF = Replace(IEECF, "/", "").Trim : IEECF = Replace(IEECF, "-", "").Trim : IEECF = IEECF.Replace(" ", "").Trim
                End If
                ' First line of the result: base text, digits, a space, the date, a space and the
                ' literal "<[VALOR]>".
                PAFLegal = PAFLegal & IEECF & " " & Data & " " & Valor
            End If

            If NomeExigencia = "PARAÍBA LEGAL" Then
                PAFLegal = ComCLS.comPAFLegalTexto

                Dim ModeloECFAux As String = String.Empty
                ' Reads the locally configured model, so a caller passing "G-ECF" on a machine
                ' configured for ELGIN LOGGER still gets the accent substitution below.
                If ComCLS.ProcuraCampoBD1("Modelo ECF", Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF] FROM [G-ECF Configurações]", False, True) Then
                    ModeloECFAux = ComCLS.Retorno1
                End If

                If ModeloECF = "ELGIN LOGGER" Or (ModeloECFAux = "ELGIN LOGGER" And ModeloECF = "G-ECF") Then
                    ' VB strings do not process backslash escapes, so each accented letter becomes
                    ' the literal four characters shown.
                    PAFLegal = PAFLegal.Replace("Í", "\xD6").Replace("Ã", "\xC7")
                End If

                Dim Torpedo As String = IEMFD(ModeloECF)

                If Torpedo <> "" Then
                    Torpedo = Replace(Torpedo, ".", "").Trim : Torpedo = Replace(Torpedo, "/", "").Trim : Torpedo = Replace(Torpedo, "-", "").Trim : Torpedo = Replace(Torpedo, vbNullChar, "").Trim : Torpedo = Torpedo.Replace(" ", "").Trim

                    ' The checks cascade, and each one sees the result of the previous one. Any
                    ' length from 10 to 15 therefore ends at nine characters, keeping the last
                    ' nine. For example, a 12-character "ABCDEFGHIJKL" becomes "DEFGHIJKL", and no
                    ' later check matches a length of 9. Shorter values pass through unchanged,
                    ' and so do longer ones.
                    If Torpedo.Length = 15 Then
                        Torpedo = Torpedo.Substring(6)
                    End If
                    If Torpedo.Length = 14 Then
                        Torpedo = Torpedo.Substring(5)
                    End If
                    If Torpedo.Length = 13 Then
                        Torpedo = Torpedo.Substring(4)
                    End If
                    If Torpedo.Length = 12 Then
                        Torpedo = Torpedo.Substring(3)
                    End If
                    If Torpedo.Length = 11 Then
                        Torpedo = Torpedo.Substring(2)
                    End If
                    If Torpedo.Length = 10 Then
                        Torpedo = Torpedo.Substring(1)
                    End If
                End If

                If CPFConsumidor <> "" Then
                    CPFConsumidor = Replace(CPFConsumidor, ".", "").Trim : CPFConsumidor = Replace(CPFConsumidor, "/", "").Trim : CPFConsumidor = Replace(CPFConsumidor, "-", "").Trim
                End If

                Dim COO As Integer = 0
                PAFLegal = PAFLegal & vbNewLine
                ' PadLeft only lengthens, so "1234567" becomes "001234567", while a value longer
                ' than nine characters is printed whole.
                PAFLegal = PAFLegal & "TORPEDO PREMIADO: " & Torpedo.PadLeft(9, "0"c) & " "
                ' The second line reads "TORPEDO PREMIADO: " plus nine digits, the date, "<[COO]>"
                ' and "<[VALOR]>", separated by spaces.
                PAFLegal = PAFLegal & Data & " <[COO]> " & Valor
            End If

            UFExigenciaMsg = PAFLegal
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "CNPJ-IE"
    ''' <summary>
    ''' Returns "" for AFRAC, DARUMA318, ZPM, any unlisted model, or a vendor query that reports
    ''' failure. A successful query returns the trimmed text from that vendor's ExibeRetorno.
    ''' </summary>
    Public Function CNPJMFD(ModeloECF As String) As String
        CNPJMFD = ""
        Try

            Select Case ModeloECF

                Case "AFRAC"
                    Exit Function
                Case "G-ECF"
                    If ClasseGECF.GECFRetornaCNPJMDF Then
                        CNPJMFD = ClasseGECF.ExibeRetorno.Trim()
                        Exit Function
                    End If
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaRetornaCNPJMDF Then
                        CNPJMFD = DARUMA32.ExibeRetorno.Trim()
                        Exit Function
                    End If
                Case "DARUMA318"
                    Exit Function
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechRetornaCNPJMDF Then
                        CNPJMFD = _ecfBema.ExibeRetorno.Trim()
                        Exit Function
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonRetornaCNPJMDF() Then
                        CNPJMFD = ClassesEpson.ExibeRetorno.Trim()
                        Exit Function
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaRetornaCNPJMDF() Then
                        CNPJMFD = ClassesSweda.ExibeRetorno.Trim()
                        Exit Function
                    End If
                Case "ZPM"
                    Exit Function
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginRetornaCNPJMDF() Then
                        CNPJMFD = _ecfElgin.ExibeRetorno.Trim()
                        Exit Function
                    End If

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every exit, including Exit Function and exceptions. ECF_CNPJ
            ' therefore always mirrors the last result, and a failed read overwrites a previously
            ' cached value with "".
            ECF_CNPJ = CNPJMFD
        End Try
    End Function
#End Region

#Region "Cupom Fiscal"

    ''' <summary>
    ''' ValorAD and arzAD are ByRef, so the caller gets back the formatted absolute adjustment and
    ''' its direction. Any validation, item or vendor failure returns False before or instead of
    ''' totalization.
    ''' </summary>
    Public Function TotalizaECF(telaOrigem As String,
                                ModeloECF As String,
                                arzMesa As String,
                                ByRef ValorAD As String,
                                ByRef arzAD As Boolean,
                                LojaECF As String,
                                CNPJCPF As String,
                                UF As String,
                                SerieECF As String,
                                CodigoComplemento As String,
                                ComGTL As Boolean, ConferenciaImprime As Boolean, RegimeEspecial As Boolean,
                                Servico As Boolean, Cliente As String, Endereco As String, comTempECF As Boolean,
                                ConnR As String, NumeroECF As String, ConfigDiaECF As String, arzCaixa As String,
                                ConnL As String, arzCOO As String, arzCCF As String, ItemECF As String,
                                Optional G_ECF As Boolean = False,
                                Optional MostraErro As Boolean = True,
                                Optional arzTaxaServico As Decimal = 0,
                                Optional ValorConsumacao As String = "0",
                                Optional taxaEntrega As Decimal = 0D,
                                Optional acrescimoFracionado As Decimal = 0D,
                                Optional guidVendaGravar As String = Nothing) As Boolean

        TotalizaECF = False

        frmClear("") ' efetua um clear de algumas variaveis

        Dim ValorAD_Aux As Decimal = 0D

        Try
            ' The date and serial checks apply only to counter sales (blank arzMesa) outside
            ' special regime. Any failure ends the function with False.
            If RegimeEspecial = False Then ' se não for regime especial

                If Trim(arzMesa) = "" Then ' SENDO Balcão
                    If dataCompara(ModeloECF) = False Then Return (False) ' ECF Cupom Fiscal Mensagem caso a "DATA" ECF esteja "com erro".
                    If serieCompara(ModeloECF, True, UF, True) = False Then Return (False)   ' ECF Cupom Fiscal Mensagem caso a "SERIE" ECF esteja "com erro".
                End If

            End If


            ' The grand-total check runs only when temporary-ECF or GT control is on, with the
            ' same counter and special-regime conditions.
            If (comTempECF Or ComGTL) Then
                If RegimeEspecial = False Then
                    ' se não for regime especial
                    If Trim(arzMesa) = "" Then ' SENDO Balcão
                        If totalCompara(ModeloECF, True) = False Then Return (False)   ' ECF Cupom Fiscal Mensagem caso o "TOTAL GERAL" ECF esteja "com erro".
                    End If
                End If
            End If

            Dim I_Imprime As Boolean = True
            Dim ValorConsumacao_Aux As String = "0"

            Dim TaxaEntrega_Quantidade As Decimal = 0
            Dim TaxaEntrega_Valor As Decimal = 0
            Dim TaxaEntrega_Aliquota As Decimal = 0

            ' Branches are tested in this order with Contains, so a screen name matching several
            ' takes the first match. The incoming ValorAD is treated as a discount and subtracted
            ' from the surcharge. For example, a surcharge of 2 with ValorAD "5" gives -3, which
            ' becomes a discount of 3 below.
            If telaOrigem.Contains("Balcão") Then
                ' CodigoComplemento is a String, so 999 is stored as "999". A screen matching none
                ' of these branches keeps the caller's code.
                CodigoComplemento = 999
                ValorAD = acrescimoFracionado - CDbl(ValorAD)
                acrescimoFracionado = 0
            ElseIf telaOrigem.Contains("Mesa") Or telaOrigem.Contains("Cartão") Then
                CodigoComplemento = 999

                ' When the service fee is not recorded as a product, it joins the adjustment and
                ' is zeroed, so it is not printed as an item later. For example, a fee of 10 with
                ' ValorAD "4" gives 6, a surcharge.
                If Not Config.Config_Vendas_GravarServicoComoProduto Then

                    ValorAD = (arzTaxaServico + acrescimoFracionado) - CDbl(ValorAD)
                    arzTaxaServico = 0
                    acrescimoFracionado = 0
                Else

                    ValorAD = acrescimoFracionado - CDbl(ValorAD)
                    acrescimoFracionado = 0
                End If
            ElseIf telaOrigem.Contains("Entrega") Then
                CodigoComplemento = 997
                ' The delivery fee leaves the adjustment and is instead printed as a single item
                ' under code 997 further down. taxaEntrega is zeroed after the move.
                TaxaEntrega_Valor = ComCLS.FormataPreco(taxaEntrega)
                TaxaEntrega_Quantidade = CDec("1")
                taxaEntrega = CDec("0")
                ValorAD = acrescimoFracionado - CDbl(ValorAD)
                acrescimoFracionado = 0
            End If

            ' The consumption amount moves to ValorConsumacao_Aux and ValorConsumacao becomes "1".
            ' That is the argument position that receives "1" in the service-fee item call.
            If CDbl2(ValorConsumacao) > 0D Then
                ValorConsumacao_Aux = ComCLS.C_decCampo(ValorConsumacao)
                ValorConsumacao = "1"
            End If

            ' The sign is turned into a flag. A negative value becomes its absolute value with
            ' arzAD False (discount). Zero and positive values set arzAD True.
            If CDbl(ValorAD) < 0D Then ' se o ValorAD for negativo 
                ValorAD = CDbl(ValorAD) * -1 ' inverto ele, para não ficar negativo
                arzAD = False

            Else
                arzAD = True
            End If

            ValorAD = ComCLS.FormataPreco(ValorAD)

            If Config.Config_Vendas_GravarServicoComoProduto Then

                ' The service fee becomes an item only in service-as-product mode, with Servico
                ' set, a code other than "0", and a positive fee.
                If Servico And CodigoComplemento <> "0" And arzTaxaServico > 0 Then

                    ' Any False from PreparaItemECF is reported as an unregistered product and
                    ' aborts before totalization.
                    If PreparaItemECF(ModeloECF, arzMesa, LojaECF, CodigoComplemento, CStr(arzTaxaServico), "1", "0",
                                   CNPJCPF, UF, SerieECF, True, ComGTL, ConferenciaImprime, RegimeEspecial, Cliente,
                                   Endereco, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, arzCOO,
                                   arzCCF, ItemECF, False, MostraErro, I_Imprime, guidVendaGravar) = False Then

                        ' Produto não existe
                        MsgBox("Produto " & CodigoComplemento & " não está cadastrado !", MsgBoxStyle.Exclamation, "ECF")
                        Return (False)

                    End If

                End If


            End If

            ' Both parts are positive only when the consumption branch above ran.
            If CDbl2(ValorConsumacao_Aux) > 0D And CDbl2(ValorConsumacao) > 0D Then
                If PreparaItemECF(ModeloECF, arzMesa, LojaECF, CodigoComplemento, ValorConsumacao_Aux, ValorConsumacao, "0",
                               CNPJCPF, UF, SerieECF, True, ComGTL, ConferenciaImprime, RegimeEspecial, Cliente,
                               Endereco, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, arzCOO,
                               arzCCF, ItemECF, False, MostraErro, True, guidVendaGravar) = False Then

                    ' Produto não existe
                    MsgBox("Produto " & CodigoComplemento & " não está cadastrado !", MsgBoxStyle.Exclamation, "ECF")
                    Return (False)

                End If
            End If

            ' Normally true only on the delivery path. CDbl raises an exception on a non-numeric
            ' code, which the Catch below logs, and the function then returns False.
            If CDbl(CodigoComplemento) = 997 And TaxaEntrega_Valor > 0 And TaxaEntrega_Quantidade > 0 Then
                If PreparaItemECF(ModeloECF, arzMesa, LojaECF, CodigoComplemento, TaxaEntrega_Valor, TaxaEntrega_Quantidade, "0",
                               CNPJCPF, UF, SerieECF, True, ComGTL, ConferenciaImprime, RegimeEspecial, Cliente,
                               Endereco, comTempECF, ConnR, NumeroECF, ConfigDiaECF, arzCaixa, ConnL, arzCOO,
                               arzCCF, ItemECF, False, MostraErro, True, guidVendaGravar) = False Then
                    ' Produto não existe
                    MsgBox("Produto " & CodigoComplemento & " não está cadastrado !", MsgBoxStyle.Exclamation, "ECF")
                    Return (False)
                End If
            End If


            ' AFRAC, G-ECF and DARUMA318 leave with the still-False result and make no vendor
            ' call.
            Select Case ModeloECF

                Case "AFRAC"
                    Exit Function
                Case "G-ECF"
                    Exit Function
                Case "DARUMA 345", "DARUMA 600"

                    ' The same pattern repeats for each vendor. On failure the vendor's error text
                    ' goes to RetornoErro. Outside BA, success returns True with the vendor reply
                    ' in RetornoTexto. In BA the printer status is read as well: an empty status
                    ' or a light error (ErroLeve) returns True, and anything else returns False.
                    If DARUMA32.DarumaTotalizaECF(ValorAD, arzAD) = False Then
                        TotalizaECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            TotalizaECF = True
                            RetornoTexto = DARUMA32.ExibeRetorno
                            Exit Function
                        Else
                            If Trim(DARUMA32.DarumaRetornoECF(MostraErro)) = "" Then
                                Return (True)
                            Else
                                If DARUMA32.ErroLeve = True Then
                                    Return (True)
                                Else
                                    Return (False)
                                End If
                            End If
                        End If
                    End If
                Case "DARUMA318"
                    Exit Function
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechTotalizaECF(ValorAD, arzAD, G_ECF, MostraErro) = False Then
                        TotalizaECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            TotalizaECF = True
                            RetornoTexto = _ecfBema.ExibeRetorno
                            Exit Function
                        Else
                            If Trim(_ecfBema.BematechRetornoECF(MostraErro)) = "" Then
                                Return (True)
                            Else
                                If _ecfBema.ErroLeve = True Then
                                    Return (True)
                                Else
                                    Return (False)
                                End If
                            End If
                        End If
                    End If
                Case "EPSON"
                    If ClassesEpson.EpsonTotalizaECF(ValorAD, arzAD, MostraErro) = False Then
                        TotalizaECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            TotalizaECF = True
                            RetornoTexto = ClassesEpson.ExibeRetorno
                            Exit Function
                        Else
                            If Trim(ClassesEpson.EpsonRetornoECF(MostraErro)) = "" Then
                                Return (True)
                            Else
                                If ClassesEpson.ErroLeve = True Then
                                    Return (True)
                                Else
                                    Return (False)
                                End If
                            End If
                        End If
                    End If
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaTotalizaECF(ValorAD, arzAD, MostraErro) = False Then
                        TotalizaECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            TotalizaECF = True
                            RetornoTexto = ClassesSweda.ExibeRetorno
                            Exit Function
                        Else
                            If Trim(ClassesSweda.SwedaRetornoECF(MostraErro)) = "" Then
                                Return (True)
                            Else
                                If ClassesSweda.ErroLeve = True Then
                                    Return (True)
                                Else
                                    Return (False)
                                End If
                            End If
                        End If
                    End If
                Case "ZPM"
                    ' ZPM has no separate BA status check; vendor success alone decides the
                    ' result.
                    If ClassesZPM.ZPMTotalizaECF(ValorAD, arzAD) = False Then
                        TotalizaECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    Else
                        TotalizaECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno
                        Exit Function
                    End If
                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginTotalizaECF(ValorAD, arzAD, MostraErro) = False Then
                        TotalizaECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    Else
                        If UF <> "BA" Then
                            TotalizaECF = True
                            RetornoTexto = _ecfElgin.ExibeRetorno
                            Exit Function
                        Else
                            ' Unlike the other vendors, the Elgin status read takes a second
                            ' argument, True.
                            If Trim(_ecfElgin.ElginRetornoECF(MostraErro, True)) = "" Then
                                Return (True)
                            Else
                                If _ecfElgin.ErroLeve = True Then
                                    Return (True)
                                Else
                                    Return (False)
                                End If
                            End If
                        End If
                    End If

                Case Else ' Não foi definido nenhum caso acima
                    ' An unlisted model sets the error text and returns False without any printer
                    ' call.
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Return (False)
            End Select


        Catch ex As Exception
            ' Exceptions are logged rather than shown, and the result stays at whatever was last
            ' assigned.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' Auxiliary data is written only for an added amount (arzAD True, which includes zero)
            ' when totalization succeeded. The formatted ValorAD is passed.
            If arzAD Then
                If TotalizaECF Then
                    FileAuxiliarECF(ModeloECF, False, SerieECF, ValorAD)
                End If
            End If
        End Try
    End Function
    ''' <summary>
    ''' Ignores ModeloECF and only clears state. No result is ever assigned, so it returns False.
    ''' </summary>
    Public Function VerificaErroECF(ModeloECF As String) As Boolean
        Try
            frmClear("") ' efetua um ClearECF
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Only G-ECF and BEMATECH RESTAURANTE print a report. DARUMA318 returns False and every other
    ''' model returns True without printing. An exception shows a message box and returns False.
    ''' </summary>
    Public Function RelatorioMovimentoAbertoECF(ByVal ModeloECF As String) As Boolean
        RelatorioMovimentoAbertoECF = False
        Try

            Select Case ModeloECF

                Case "DARUMA318"
                    Exit Function
                Case "G-ECF"
                    If ClasseGECF.GECFRelatorioResumoMesa = True Then
                        RelatorioMovimentoAbertoECF = True
                        Exit Function
                    Else
                        RelatorioMovimentoAbertoECF = False
                        Exit Function
                    End If
                Case "BEMATECH RESTAURANTE"

                    If _ecfBema.BematechResumoMesas = False Then
                        RelatorioMovimentoAbertoECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    Else
                        RelatorioMovimentoAbertoECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        Exit Function
                    End If

                Case Else
                    RelatorioMovimentoAbertoECF = True
                    Exit Function

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calls the Daruma helper whatever printer is configured, swallows any exception, and never
    ''' assigns a result, so it returns False.
    ''' </summary>
    Public Function FocoAplicacao(FRM As String) As Boolean
        Try
            Call DARUMA32.DarumaFocoAplicacao(FRM)
        Catch ex As Exception
        End Try
    End Function
    ' Funções Auxiliares ======================================================================================================
    Private Sub RetornoLimpoALQ()
        ' Limpa variaveis antes de iniciar a configuração
        Try

            ' Array.Clear resets every element to its default and keeps each array's length. A
            ' Nothing array raises an exception, which the empty Catch swallows, and the arrays
            ' after it are then left uncleared.
            Array.Clear(ComCLS.Aliquota, 0, ComCLS.Aliquota.Length)

            Array.Clear(ComCLS.ProdutoFiscal, 0, ComCLS.ProdutoFiscal.Length)
            Array.Clear(ComCLS.ProdutoFiscalErrado, 0, ComCLS.ProdutoFiscalErrado.Length)

        Catch ex As Exception
        End Try
    End Sub


#End Region

End Class
