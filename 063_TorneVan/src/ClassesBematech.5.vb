' Drives a Bematech fiscal printer through the BemaFI32 library and supports TEF receipt handling.
' Each printing function calls frmClear(-1), resets the shared iRet, calls one library routine and
' treats a return of 1 as success. On most failures it stores the result of BematechRetornoECF in
' BematechRetornoErro and then reads ErroLeve, which when True makes the function report success
' anyway. Item registration can also add to the running total arzGNDE and rewrite a security file
' from it. The other helpers read TEF settings from an ini file, split receipt text into copies
' with cut markers, and pick a receipt field number by scanning a TEF response file.
Imports ClassesSelleRioNet
Imports Util

Partial Public Class ClassesBematech

    ''' <summary>
    ''' Opens the table conference for Mesa, then closes it with a surcharge or discount of
    ''' ValorAcrescimoDesconto. It returns True when the close succeeds, or when the close fails
    ''' with ErroLeve set. It returns False on a failed open without ErroLeve, a failed close
    ''' without ErroLeve, or any exception.
    ''' </summary>
    Public Function BematechImprimeContaECFRestaurante(Mesa As String, Acrescimo As String, ValorAcrescimoDesconto As String) As Boolean
        BematechImprimeContaECFRestaurante = False

        frmClear(-1)

        Dim TipoAcreDesc As String
        Try
            ' iRet is zeroed first, so a library call that throws leaves 0 rather than the code
            ' from an earlier call.
            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FIR_AbreConferenciaMesa(Mesa)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                ' When the open fails but ErroLeve is True, execution does not stop here; it falls
                ' through and still tries to close the conference.
                If ErroLeve = False Then
                    BematechImprimeContaECFRestaurante = False
                    GoTo SaiImprime
                End If
            End If

            ' Acrescimo is a string converted implicitly to Boolean, so "True" or a non-zero
            ' number selects surcharge "A" and "False" or "0" selects discount "D". Text that
            ' cannot convert raises, which lands in the Catch with the result still False.
            If Acrescimo Then : TipoAcreDesc = "A" : Else : TipoAcreDesc = "D" : End If

            iRet = 0
            ' The amount is formatted with two decimals and no digit grouping, so 1234.5 becomes
            ' 1234.50, using the current culture's decimal separator.
            iRet = ECF.Bematech.BemaFI32.Bematech_FIR_FechaConferenciaMesa(TipoAcreDesc, "$", FormatNumber(ValorAcrescimoDesconto, 2, , , TriState.False))
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    BematechImprimeContaECFRestaurante = True
                    GoTo SaiImprime
                End If
                BematechImprimeContaECFRestaurante = False
                GoTo SaiImprime
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechImprimeContaECFRestaurante = True
            GoTo SaiImprime
        Catch E As Exception
            ' The result was set to False at entry, so an exception returns False after logging.
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
SaiImprime:
    End Function

    Public Function BematechImprimeCupomCompletoECF() As Boolean

        Try
            frmClear(-1)
        Catch E As Exception
        End Try

    End Function

    ''' <summary>
    ''' Cancels a sale line for a table using the same argument layout as
    ''' BematechImprimeItemECFRestaurante: description cut to 15 characters, quantity with 3
    ''' decimals, price with 2 decimals. The TipoFracao, Decimais and discount parameters are
    ''' accepted but not passed on.
    ''' </summary>
    Public Function BematechCancelaItemECFRestaurante(arzMesa As String, CodigoProdutoECF As String, _
                                                      DescricaoECF As String, AliquotaECF As String, _
                                                      TipoFracaoECF As String, QuantidadeECF As String, _
                                                      DecimaisECF As String, PrecoECF As String, _
                                                      TipoDescontoECF As String, _
                                                      ValorDescontoECF As String) As Boolean
        BematechCancelaItemECFRestaurante = False

        frmClear(-1)

        Try
            ' An empty table number or one that CDbl2 reads as below zero is replaced with "0000",
            ' so "-1" is sent as "0000".
            If arzMesa = "" Then
                arzMesa = "0000"
            End If

            If CDbl2(arzMesa) < 0 Then
                arzMesa = "0000"
            End If

            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FIR_CancelaVenda(arzMesa, CodigoProdutoECF, Left$(DescricaoECF, 15), _
                                                            AliquotaECF, FormatNumber(QuantidadeECF, 3), _
                                                            FormatNumber(PrecoECF, 2, , , TriState.False), "A", "0")
            ' The printer status is read after every call, not only after failures, so a non-empty
            ' error text counts as failure even when iRet is 1.
            BematechRetornoErro = BematechRetornoECF(True)
            If iRet <> 1 Or BematechRetornoErro <> "" Then
                If ErroLeve = True Then
                    BematechCancelaItemECFRestaurante = True
                    GoTo SaiImprime
                End If
                BematechCancelaItemECFRestaurante = False
                GoTo SaiImprime
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechCancelaItemECFRestaurante = True
            GoTo SaiImprime
        Catch E As Exception
            ' KeyBloqueado(False) runs before logging, so the exception path always releases the
            ' keyboard lock.
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
SaiImprime:
    End Function

    ''' <summary>
    ''' Registers a sale line for a table, then, when ComGT or comTempECF is set, adds price ×
    ''' quantity to arzGNDE and rewrites the security file from the new total. The result is True
    ''' only if the printer call succeeded (or ErroLeve was set) and, on the total path, the file
    ''' write succeeded.
    ''' </summary>
    Public Function BematechImprimeItemECFRestaurante(arzMesa As String, CodigoProdutoECF As String, DescricaoECF As String, AliquotaECF As String,
                                            TipoFracaoECF As String, QuantidadeECF As String, DecimaisECF As String, PrecoECF As String, TipoDescontoECF As String,
                                              ValorDescontoECF As String, ComGT As Boolean, comTempECF As Boolean, ByVal UF As String, ByVal SerieNumero As String) As Boolean
        BematechImprimeItemECFRestaurante = False

        frmClear(-1)

        Try
            ' In Visual Basic an empty string also equals Nothing, so both tests catch the same
            ' missing value; it is then normalised to "0000" like a negative number.
            If arzMesa = "" Or arzMesa = Nothing Then
                arzMesa = "0000"
            End If

            If CDbl2(arzMesa) < 0 Then
                arzMesa = "0000"
            End If

            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FIR_RegistraVenda(arzMesa, CodigoProdutoECF, Left$(DescricaoECF, 15), _
                                                            AliquotaECF, FormatNumber(QuantidadeECF, 3), _
                                                            FormatNumber(PrecoECF, 2, , , TriState.False), "A", "0")
            BematechRetornoErro = BematechRetornoECF(True)
            If iRet <> 1 Or BematechRetornoErro <> "" Then
                If ErroLeve = True Then
                    BematechImprimeItemECFRestaurante = True
                    GoTo SaiImprime
                End If
                BematechImprimeItemECFRestaurante = False
                GoTo SaiImprime
            End If

            ' Only when ComGT or comTempECF is set does a successful registration also touch
            ' arzGNDE and the security file; otherwise the function returns True straight away.
            If ComGT = True Or comTempECF = True Then
                ' Price × quantity is added to the running total arzGNDE. For example, price 2.50
                ' and quantity 3 add 7.50.
                arzGNDE = ComCLS.FormataPreco(CDbl2(ComCLS.FormataPreco(arzGNDE)) + CDbl2(ComCLS.FormataPreco(CStr(FormatNumber(PrecoECF, 2) * FormatNumber(QuantidadeECF, 3)))))

                ' The security text is built from the serial number, the updated total and
                ' paf_md5ArqTexto. If it comes back blank the function shows a message and returns
                ' False, but arzGNDE has already been increased.
                Dim md5arq As String = ComCLS.GeraTextoECFSeguranca(SerieNumero, arzGNDE, Configuracoes.Config.paf_md5ArqTexto)
                If Trim(md5arq) = "" Then
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    MsgBox("Erro ao gerar o arquivo de configuração auxiliar do ECF !", MsgBoxStyle.Exclamation, "ECF")
                    GoTo SaiImprime
                End If
                ' The function result mirrors whether WriteFileIO succeeded in writing the text to
                ' arqECFseg.
                If ComCLS.WriteFileIO(Configuracoes.Config.arqECFseg, md5arq, True) Then
                    BematechImprimeItemECFRestaurante = True
                    GoTo SaiImprime
                Else
                    BematechImprimeItemECFRestaurante = False
                    GoTo SaiImprime
                End If
            Else
                BematechImprimeItemECFRestaurante = True
                GoTo SaiImprime
            End If
        Catch E As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
SaiImprime:
    End Function

    ''' <summary>
    ''' Sells one NFC-e item through Bematech_FI_VendeItemCompleto, passing the tax fields through
    ''' and filling the remaining fixed positions with literals. MostraErro is forwarded to
    ''' BematechRetornoECF.
    ''' </summary>
    Public Function BematechImprimeItemNFCe(Codigo As String, EAN13 As String, Descricao As String,
                                          Aliquota As String, UnidadeMedida As String, Quantidade As String,
                                          ValorUnitario As String, ValorDesconto As String, NCM As String,
                                          CFOP As String, CST_ICMS As String, OrigemProduto As String,
                                          ItemListaServico As String, CodigoISS As String, NaturezaOperacaoISS As String,
                                          IndicadorIncentivoFiscal As String, CodigoIBGE As String, CSOSN As String,
                                          ValorBaseCalculoSimples As String, ValorICMSRetidoSimples As String,
                                          PercentualReducaoBaseCalculo As String, ModalidadeBaseCalculoICMSST As String,
                                          PercentualMargemValorAdicionadoICMSST As String, PercentualReducaoBaseCalculoICMSST As String,
                                          ValorReducaoBaseCalculoICMSST As String, AliquotaICMSST As String,
                                          ValorICMSST As String, ValorICMSDesonerado As String, MotivoDesoneracaoICMS As String,
                                          AliquotaAplicavelCalculoCreditoSN As String, ValorCreditoICMSSN As String,
                                          Optional MostraErro As Boolean = True) As Boolean

        BematechImprimeItemNFCe = False

        frmClear(-1)

        Try
            iRet = 0
            ' Codigo is left-padded with zeros to at least three characters, so "7" becomes "007"
            ' while "1234" stays unchanged.
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_VendeItemCompleto(Codigo.PadLeft(3, "0"c), EAN13, Descricao, "01", Aliquota, UnidadeMedida, "F", "3", Quantidade, "2", ValorUnitario, "$", "0", ValorDesconto, "T", NCM, CFOP, "", CST_ICMS, OrigemProduto, ItemListaServico, CodigoISS, NaturezaOperacaoISS, IndicadorIncentivoFiscal, CodigoIBGE, CSOSN, ValorBaseCalculoSimples, ValorICMSRetidoSimples, "3", PercentualReducaoBaseCalculo, ModalidadeBaseCalculoICMSST, PercentualMargemValorAdicionadoICMSST, PercentualReducaoBaseCalculoICMSST, ValorReducaoBaseCalculoICMSST, AliquotaICMSST, ValorICMSST, ValorICMSDesonerado, MotivoDesoneracaoICMS, AliquotaAplicavelCalculoCreditoSN, ValorCreditoICMSSN, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

            If iRet <> 1 Then
                ' A return of -3 shows the rate-not-programmed message and exits with False
                ' without reading the printer status; every other failure goes through
                ' BematechRetornoECF and the ErroLeve check.
                If iRet <> -3 Then
                    BematechRetornoErro = BematechRetornoECF(MostraErro)
                Else
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    MsgBox("Alíquota não programada !", vbExclamation, "ECF")
                    Exit Function
                End If
                If ErroLeve = True Then
                    BematechImprimeItemNFCe = True
                    Exit Function
                End If
                BematechImprimeItemNFCe = False
                Exit Function
            End If

            BematechImprimeItemNFCe = True
        Catch E As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try

    End Function


    ''' <summary>
    ''' Sells one item through the department-sale routine. Price and quantity are both formatted
    ''' with DecimaisECF decimals, the discount with two, and the description is cut to 29
    ''' characters. The item can be retried a configured number of times, and a -3 return is
    ''' reported back through aliquotaNaoProgramada.
    ''' </summary>
    Public Function BematechImprimeItemECF(CodigoProdutoECF As String, DescricaoECF As String, AliquotaECF As String, _
                                           TipoFracaoECF As String, QuantidadeECF As String, DecimaisECF As String, _
                                           PrecoECF As String, TipoDescontoECF As String, _
                                           ValorDescontoECF As String, ComGT As Boolean, UnidadeECF As String, comTempECF As Boolean,
                                           ByVal UF As String, ByVal SerieNumero As String, _
                                           Optional ByVal G_ECF As Boolean = False, _
                                           Optional ByVal MostraErro As Boolean = True, _
                                           Optional ByRef aliquotaNaoProgramada As Boolean = False) As Boolean
        BematechImprimeItemECF = False

        frmClear(-1)

        Try
            iRet = 0
            Dim desc1 As String = Left$(DescricaoECF, 29)
            ' DecimaisECF must convert to an integer; with "3", a price of 2.5 becomes "2.500" and
            ' a quantity of 1 becomes "1.000". A non-numeric value raises and the Catch returns
            ' False.
            Dim preco As String = FormatNumber(PrecoECF, CInt(DecimaisECF), , , TriState.False)
            Dim qtd As String = FormatNumber(QuantidadeECF, CInt(DecimaisECF))
            Dim valdesc As String = ComCLS.FormataCasasDecimais(ValorDescontoECF, 2)
            Dim unid As String = FuncoesGeraisECF.PrimeiroDigitoUP(UnidadeECF)
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_VendeItemDepartamento(CodigoProdutoECF, desc1,
                                                                           AliquotaECF, preco, qtd,
                                                                           "0", valdesc, "01", unid)

            ' Retries happen only when G_ECF is True. The count comes from the Tentativas key of
            ' the ECF section, defaulting to 3, and the loop stops at the first return of 1.
            If iRet <> 1 And G_ECF = True Then
                For i As Integer = 1 To CDbl2(ComCLS.ReadConfig("ECF", "Tentativas", "3", "C:\ms\sellerionet\sellerionet.ini"))
                    iRet = 0
                    ' In CXCONF mode no call is made inside the loop, so iRet stays 0 through
                    ' every pass and the item ends as a failure.
                    If Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.CXCONF Then
                        iRet = ECF.Bematech.BemaFI32.Bematech_FI_VendeItemDepartamento(CodigoProdutoECF, desc1,
                                                                       AliquotaECF, preco, qtd,
                                                                       "0", valdesc, "01", unid)
                    End If
                    If iRet = 1 Then Exit For
                Next
            End If

            If iRet <> 1 Then
                If iRet <> -3 Then
                    BematechRetornoErro = BematechRetornoECF(MostraErro)
                Else
                    ' aliquotaNaoProgramada is ByRef, so the caller can tell this case apart from
                    ' other failures, which also return False.
                    aliquotaNaoProgramada = True
                    ClasseFuncoesGerais.KeyBloqueado(False)
                    MsgBox("Alíquota não programada !", vbExclamation, "ECF")
                    Exit Function
                End If
                If ErroLeve = True Then
                    BematechImprimeItemECF = True
                    Exit Function
                End If
                BematechImprimeItemECF = False
                Exit Function
            End If

            BematechImprimeItemECF = True
        Catch E As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Prints text on the open non-fiscal linked receipt. It uses the same status and ErroLeve
    ''' handling as the other printing calls.
    ''' </summary>
    Public Function BematechImprimeTextoVinculadoECF(Texto As String) As Boolean
        BematechImprimeTextoVinculadoECF = False

        frmClear(-1)

        Try
            iRet = 0
            iRet = ECF.Bematech.BemaFI32.Bematech_FI_UsaComprovanteNaoFiscalVinculado(Texto)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    BematechImprimeTextoVinculadoECF = True
                    Exit Function
                End If
                BematechImprimeTextoVinculadoECF = False
                Exit Function
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechImprimeTextoVinculadoECF = True
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Records a cash withdrawal of ValorECF, formatted with two decimals and no grouping.
    ''' Comentario is not sent to the printer.
    ''' </summary>
    Public Function BematechImprimeSangriaECF(ValorECF As String, Comentario As String) As Boolean
        BematechImprimeSangriaECF = False

        frmClear(-1)

        Try
            iRet = 0
            If Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_Sangria(FormatNumber(ValorECF, 2, , , TriState.False))
            Else
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_Sangria(FormatNumber(ValorECF, 2, , , TriState.False))
            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    BematechImprimeSangriaECF = True
                    Exit Function
                End If
                BematechImprimeSangriaECF = False
                Exit Function
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechImprimeSangriaECF = True
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try

    End Function



    ''' <summary>
    ''' Records a cash supply with a payment type. ValidaVersaoV7_CV0909 selects between the CV0909
    ''' variant and the plain routine; both take the same two arguments.
    ''' </summary>
    Public Function BematechImprimeSuprimentoECF(ValorECF As String, TipoPagamentoECF As String) As Boolean
        BematechImprimeSuprimentoECF = False

        frmClear(-1)

        Try
            iRet = 0
            If Configuracoes.Config.ValidaVersaoV7_CV0909() Then
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_SuprimentoCV0909(FormatNumber(ValorECF, 2, , , TriState.False), TipoPagamentoECF)

            Else
                iRet = ECF.Bematech.BemaFI32.Bematech_FI_Suprimento(FormatNumber(ValorECF, 2, , , TriState.False), TipoPagamentoECF)

            End If

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF(True)
                If ErroLeve = True Then
                    BematechImprimeSuprimentoECF = True
                    Exit Function
                End If
                BematechImprimeSuprimentoECF = False
                Exit Function
            End If

            BematechRetornoTexto = Trim(BematechRetornoTexto)
            BematechImprimeSuprimentoECF = True
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
    End Function

    Public Function SeparaVinculado(LinhaCorte As String, Texto As String) As String
        Dim linha As String = ""
        Dim linhacon As Integer
        Dim zzz As String
        Dim separa As Integer
        Dim sepcont As Integer
        Try
            linhacon = 1
            sepcont = 1
            separa = 1
            ' arzCort is the 1-based position in LinhaCorte from which the current count is read.
            Dim arzCort As Integer = 1
            Dim zSepara As String = "1"
            ' The number of copies comes from the Vias key of the "TEF Padrao" section and
            ' defaults to 1.
            Dim vias As Integer = CInt(ComCLS.ReadConfig("TEF Padrao", "Vias", "1", "C:\ms\sellerionet\sellerionet.ini"))
            Dim ivz As Integer = 0

            ' The first count is the text before the first comma, so "3,6" gives 3.
            Dim mntCort As Integer = CInt(Mid$(LinhaCorte, arzCort).Split(","c)(0))
            Do While ivz < vias

                If sepcont <= mntCort Then
                    ' zzz is the line up to but not including the CR; separa then skips the CR and
                    ' the following character, which is expected to be the LF.
                    zzz = Mid$(Texto, separa, InStr(Mid$(Texto, separa), vbCr) - 1)
                    separa = separa + InStr(Mid$(Texto, separa), vbCr) + 1
                    ' linhacon follows the same positions as separa but is never reset between
                    ' copies, so it marks how far the whole text has been consumed.
                    linhacon = linhacon + InStr(Mid$(Texto, linhacon), vbCr) + 1
                    sepcont = sepcont + 1
                    linha = linha & zzz & vbCrLf
                Else
                    Dim lensep = Len(Texto)

                    ' The text is fully consumed. With exactly two copies configured the function
                    ' returns at once; otherwise it starts the next copy from the first line and
                    ' the first count.
                    If lensep <= linhacon Then
                        If vias <> 2 Then
                            ivz = ivz + 1
                            sepcont = 1
                            separa = 1
                            arzCort = 1
                            mntCort = CInt(Mid$(LinhaCorte, arzCort).Split(","c)(0))

                            If ivz = vias Or vias <= 1 Then
                            Else
                                ' The cut marker goes between copies, but not after the last one
                                ' or when only one copy is configured.
                                If zSepara = 1 Then linha = linha & "SITEF CUT=HABILITADO" & vbCrLf
                            End If
                            Continue Do
                        End If
                        GoTo 6
                    End If

                    ' Text remains, so this cut point ends a segment: ivz counts it and the next
                    ' count in LinhaCorte is loaded.
                    If lensep > linhacon - 1 Then
                        ivz = ivz + 1

                        arzCort = arzCort + InStr(Mid$(LinhaCorte, arzCort + 1), ",")
                        ' With no comma after the current position, the rest of LinhaCorte is the
                        ' last count; otherwise only the digits up to the next comma are read.
                        If InStr(Mid$(LinhaCorte, arzCort + 1), ",") = 0 Then
                            mntCort = CInt(Mid$(LinhaCorte, arzCort + 1))
                        Else
                            mntCort = CInt(Mid$(LinhaCorte, arzCort + 1, InStr(Mid$(LinhaCorte, arzCort + 1), ",") - 1))
                        End If

                        If ivz = vias Or vias <= 1 Then
                        Else
                            If zSepara = 1 Then linha = linha & "SITEF CUT=HABILITADO" & vbCrLf
                        End If
                    End If
                End If
            Loop
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
6:

        Return linha
    End Function

    ''' <summary>
    ''' Returns True when the TEF file name contains DIAL, DISKTEF, HIPERTEF or TEF_DISC in any
    ''' letter case, so "c:\tef\DiskTef.exe" gives True. An exception is logged and the result is
    ''' False.
    ''' </summary>
    Public Function ConfigDiscado(arqTEF As String) As Boolean
        Try
            If InStr(UCase$(arqTEF), "DIAL") <> 0 Or InStr(UCase$(arqTEF), "DISKTEF") <> 0 Or InStr(UCase$(arqTEF), "HIPERTEF") <> 0 Or InStr(UCase$(arqTEF), "TEF_DISC") <> 0 Then
                ConfigDiscado = True
                GoTo Sai
            Else
                ConfigDiscado = False
                GoTo Sai
            End If
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
Sai:
    End Function

    ''' <summary>
    ''' True only when the Corte key reads exactly "1"; a missing key defaults to "1", so cutting is
    ''' on unless it is configured otherwise.
    ''' </summary>
    Public Function ComCUT() As Boolean
        Try
            If ComCLS.ReadConfig("TEF Padrao", "Corte", "1", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                ComCUT = True
                Exit Function
            Else
                ComCUT = False
                Exit Function
            End If
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Salto is only the default handed to ReadConfig. If the stored value cannot convert to
    ''' Integer, the error is logged and the result stays at the preset 4, not at Salto.
    ''' </summary>
    Public Function SaltoCorte(Optional Salto As Integer = 4) As Integer
        SaltoCorte = 4
        Try
            SaltoCorte = ComCLS.ReadConfig("TEF Padrao", "SaltoCorte", Salto, "C:\ms\sellerionet\sellerionet.ini")
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the TEF application name from the Aplicativo key. Both a missing key and an
    ''' exception leave "tef_dial.exe".
    ''' </summary>
    Public Function ConfigName() As String
        ConfigName = "tef_dial.exe"
        Try
            ConfigName = ComCLS.ReadConfig("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\sellerionet\sellerionet.ini")
        Catch E As Exception
            ComCLS.cErro.GravaLogErro(E, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole TEF file and returns "711" if any line starts with "710", else "713" if any
    ''' line starts with "712", else "029". The "710" scan runs first over the whole file, so it
    ''' wins even when a "712" line comes earlier. There is no Try, so a missing or locked file
    ''' raises to the caller.
    ''' </summary>
    Private Function CampoComprovante(ByVal arqTEF As String) As String
        Dim linha As String = ""
        ' FileShare.ReadWrite lets the file be opened while another process still has it open for
        ' writing.
        Using fs = New System.IO.FileStream(arqTEF, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Using sr = New System.IO.StreamReader(fs, System.Text.Encoding.Default)
                linha = sr.ReadToEnd
                sr.Close()
            End Using
            fs.Close()
        End Using

        For Each tx In linha.Split(vbCrLf)
            ' Each piece is trimmed before the prefix test, so leading spaces or leftover
            ' line-break characters do not hide the prefix.
            If tx.Trim.StartsWith("710") Then
                Return "711"
            End If
        Next
        For Each tx In linha.Split(vbCrLf)
            If tx.Trim.StartsWith("712") Then
                Return "713"
            End If
        Next

        CampoComprovante = "029"

    End Function


    ''' <summary>
    ''' Same read-and-scan pattern as CampoComprovante, with a single rule: "715" if any trimmed
    ''' line starts with "714", else "029". File errors raise to the caller.
    ''' </summary>
    Private Function CampoComprovanteEstabelicimento(ByVal arqTEF As String) As String
        Dim linha As String = ""
        Using fs = New System.IO.FileStream(arqTEF, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            Using sr = New System.IO.StreamReader(fs, System.Text.Encoding.Default)
                linha = sr.ReadToEnd
                sr.Close()
            End Using
            fs.Close()
        End Using

        For Each tx In linha.Split(vbCrLf)
            If tx.Trim.StartsWith("714") Then
                Return "715"
            End If
        Next

        CampoComprovanteEstabelicimento = "029"

    End Function
End Class
