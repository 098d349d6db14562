Imports System.IO
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.ClasseFuncoesGerais

Partial Module DARUMA32


    ''' <summary>
    ''' Returns True on success or soft failure. If an exception is caught, it returns False after
    ''' the message box.
    ''' </summary>
    Public Function DarumaChecaCupomNaoVinculadoFiscalECF(ByVal MsgErro As Boolean) As Boolean

        Dim Res As Boolean = False

        frmClear(2)

        Try

            iRet = 0

            iRet = rRetornarInformacao_ECF_Daruma("56", DarumaRetornoTexto)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF(MsgErro)
                ' ErroLeve means the printer returned a failure code with no error text, and this
                ' is reported as success.
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaChecaGavetaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function


    Public Function DarumaChecaSerieECF(ByVal serie As String, ByVal valor As String, ByVal valida As Boolean, ByVal modelo As String, ByVal ExibeErro As Boolean) As Boolean

        Dim strtxt_msg As String
        Try
            iRet = 0
            Dim sSerieMD5 As String = ""
            strtxt_msg = ""

            ' Both models read the same information index. Only the frmClear argument differs.
            If UCase(modelo) = "DARUMA 345" Then
                frmClear(15)

                iRet = rRetornarInformacao_ECF_Daruma("78", DarumaRetornoTexto)
            Else
                frmClear(21)

                iRet = rRetornarInformacao_ECF_Daruma("78", DarumaRetornoTexto)
            End If

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF(ExibeErro)
                If ErroLeve = True Then Return True
                Return False

            End If

            ' With valida False, no comparison is made. The call returns True as long as the
            ' serial could be read.
            If valida = False Then

            Else


                DarumaRetornoTexto = Trim(DarumaRetornoTexto)

                If Trim(serie) = "" Then

                    GoTo GeraSerieSeguranca

                Else

                    ' This is a containment test, not equality. The configured serial only needs
                    ' to appear somewhere in the text the printer returns.
                    If InStr(DarumaRetornoTexto, Trim(serie)) = 0 Then

                        MsgBox("O número de série do ECF configurado no sistema (" & Trim(Replace(serie, vbNullChar, "")) & ") é diferente do número de série retornado pela impressora (" & Replace(Trim(DarumaRetornoTexto), vbNullChar, "") & ") !", MsgBoxStyle.Exclamation, "ECF")
                        ' A mismatch ends the function without setting a result, so it returns
                        ' False.
                        Exit Function

                    End If

                End If

            End If

            DarumaRetornoTexto = Trim(Replace(DarumaRetornoTexto, vbNullChar, ""))

            DarumaChecaSerieECF = True
            Exit Function

' Reached only when no serial is set up in the system. It builds the security text from the
' printer's own serial and writes it to arqECFseg.
GeraSerieSeguranca:
            If Trim(DarumaRetornoTexto) <> "" Then
                sSerieMD5 = ComCLS.GeraTextoECFSeguranca(Trim(Replace(DarumaRetornoTexto, vbNullChar, "")), valor, ClassesSelleRioNet.Configuracoes.Config.paf_md5ArqTexto)
            Else
                DarumaChecaSerieECF = False
                Exit Function
            End If

            ' The old file is deleted before the empty-result check. If generation fails, no
            ' security file is left behind.
            If IO.File.Exists(ClassesSelleRioNet.Configuracoes.Config.arqECFseg) Then
                IO.File.Delete(ClassesSelleRioNet.Configuracoes.Config.arqECFseg)
            End If

            If Trim(sSerieMD5) = "" Then
                DarumaChecaSerieECF = False
                Exit Function
            End If

            If Not ComCLS.WriteFileIO(ClassesSelleRioNet.Configuracoes.Config.arqECFseg, sSerieMD5, True) Then
                DarumaChecaSerieECF = False
                Exit Function
            End If

            DarumaChecaSerieECF = True
            Exit Function


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function


    Public Function DarumaChecaCancelamentos() As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        Try

            iRet = 0

            ' Reads the same information index as DarumaChecaCOOECF.
            iRet = rRetornarInformacao_ECF_Daruma("26", DarumaRetornoTexto)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Builds the cashier message for the result in iRet, so it must run straight after the failing
    ''' call, before any other call overwrites iRet. It sets ErroLeve to True when the result is 1,
    ''' or when the printer reports no error text. Callers then treat the failure as success. If an
    ''' exception is caught, it logs it, returns Nothing and leaves ErroLeve False.
    ''' </summary>
    Public Function DarumaRetornoECF(Optional ByVal arzExibe As Boolean = True) As String

        ErroLeve = False

        Try
            Dim rst0 As Integer
            Dim sAviso As String = Space(300)
            Dim sErro As String = Space(300)

            Dim strtxt_msg As String = ""

            Dim strtxt_Status As String = Space(300)

            If iRet = 1 Then
                ErroLeve = True
                Return ""
            End If

            ' -6 is handled before the printer is queried, because the status calls below would go
            ' to the same unreachable device.
            If iRet = -6 Then
                strtxt_msg = "Erro de comunicação com a impressora !"

                If arzExibe = True Then
                    KeyBloqueado(False)
                    MsgBox(strtxt_msg, MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                End If

                Return strtxt_msg

            End If

            ' Both results go into rst0 and are never checked. The function relies only on the
            ' text buffers filled by these calls.
            rst0 = eRetornarAvisoErroUltimoCMD_ECF_Daruma(sAviso, sErro)

            rst0 = eInterpretarRetorno_ECF_Daruma(iRet, strtxt_Status)

            'Mensagens de erro:

            'Quando um commando é enviado para a impressora, e seu estado não é
            'consistente, há dados que a impressora cria em seu processador para relatar
            'isto. A intenção é facilitar o trabalho do programador na hora de testar sua
            'aplicação, enviando à impressora a chamada de uma função que retorna um
            'determinado estado. Quando deixar de existir a condição que causou o estado
            'inconsistente, este dado é limpo.
            'Através da função eRetornarAvisoErroUltimoCMD_ECF_Daruma, é possível retornar
            'estes dados.

            '"RstatusULTIMOCMDint_ECF_DARUMAEstado: 000 (PrinterStatus: 0, SystemStatus: 0)Motivo: Estado normal."

            If (strtxt_Status.Trim.ToUpper <> "OPERAÇÃO REALIZADA COM SUCESSO") And (InStr(strtxt_Status.Trim.ToUpper, "RSTATUSULTIMOCMDINT_ECF_DARUMA") = 0) Then
                strtxt_msg = vbNewLine & vbNewLine & "Erro 1: " & strtxt_Status.Trim
            End If

            '"rStatusImpressoraErro: 00 (TX pendente)Estado: Sem ErroRetorno: Não existe erro."

            If sErro.Trim.ToUpper <> "SEM ERRO" Then
                strtxt_msg = strtxt_msg & vbNewLine & vbNewLine & "Erro 2: " & sErro.Trim
            End If

            'rStatusImpressoraAviso: 00Estado: [Sem aviso]Retorno: Não existe aviso.

            If Not String.IsNullOrEmpty(strtxt_msg) Then
                ' A low-paper warning is left out of the message, so the cashier is not stopped by
                ' it.
                If (sAviso.Trim.ToUpper <> "SEM AVISO") And (sAviso.ToUpper.Trim <> "PAPEL ACABANDO") Then
                    strtxt_msg = strtxt_msg & vbNewLine & vbNewLine & "Aviso: " & sAviso.Trim
                End If

                strtxt_msg = "Retorno do ECF Daruma:" & strtxt_msg

                If arzExibe = True Then
                    KeyBloqueado(False)
                    MsgBox(strtxt_msg, MsgBoxStyle.Critical, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                End If

            Else

                ErroLeve = True

            End If

            Return strtxt_msg

        Catch ex As Exception
            KeyBloqueado(False)
            Call ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Function


    Public Function DarumaChecaGrandeTotal() As Boolean

        Dim Res As Boolean = False

        frmClear(18)

        Try

            iRet = 0

            iRet = rRetornarInformacao_ECF_Daruma("1", DarumaRetornoTexto)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()

                If ErroLeve = True Then Return True

                Return False

            Else


                ' The grand total comes back in cents with no separator. The comma is put before
                ' the last two digits: "0" -> "0,00", "5" -> "0,05", "45" -> "0,45", "12345" ->
                ' "123,45".
                Dim gTOTAL_txt As String = Replace(Trim(DarumaRetornoTexto), vbNullChar, "")

                If gTOTAL_txt = "0" Then

                    DarumaRetornoTexto = "0,00"
                    Return True

                ElseIf gTOTAL_txt.Trim.Length = 1 Then

                    gTOTAL_txt = "0,0" & gTOTAL_txt
                    DarumaRetornoTexto = gTOTAL_txt
                    Return True

                ElseIf gTOTAL_txt.Trim.Length = 2 Then

                    gTOTAL_txt = "0," & gTOTAL_txt
                    DarumaRetornoTexto = gTOTAL_txt
                    Return True

                Else

                    gTOTAL_txt = Left(Trim(gTOTAL_txt), Len(gTOTAL_txt) - 2) & "," & Right(gTOTAL_txt, 2)
                    DarumaRetornoTexto = gTOTAL_txt
                    Return True

                End If

            End If

        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function


    Public Function DarumaChecaCOOECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim Res As Boolean = False

        frmClear(6)

        Try

            iRet = 0

            iRet = rRetornarInformacao_ECF_Daruma("26", DarumaRetornoTexto)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF(MostraErro)

                If ErroLeve = True Then Return True

                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaChecagemInicialECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

	
    Public Function DarumaFechaCupomECF(ByVal MesagemPromocionalECF As String) As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        Try

            iRet = 0

            ' The promotional message is passed to the printer as the closing call's argument.
            iRet = iCFEncerrarConfigMsg_ECF_Daruma(MesagemPromocionalECF)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function


    Public Function DarumaFechaCupomVinculadoECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim Res As Boolean = False

        Try

            If DarumaChecaCupomVinculadoFiscalECF(MostraErro) = False Then Return False

            ' The close command is sent only when the status text starts with "1". Otherwise it
            ' restores DarumaRetornoTextoFixo and reports success without closing anything.
            If Left(DarumaRetornoTexto, 1) <> "1" Then

                DarumaRetornoTexto = Trim(DarumaRetornoTextoFixo)
                Return True

            End If

            frmClear(-1)

            iRet = 0
            iRet = iCCDFechar_ECF_Daruma()

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF(MostraErro)

                ' With messages off, a failed close still returns True and sets sRetorno to "1".
                ' Silent callers carry on regardless.
                If MostraErro = False Then

                    sRetorno = "1"
                    Return True

                End If

                If ErroLeve = True Then Return True

                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaFechaDriverECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

	
    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaFechaCaixaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function
	
    Public Function DarumaFormaPagamentoECF(ByVal TipoPagamentoECF As String, ByVal ValorECF As String) As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        Try

            iRet = 0

            ' FormatNumber parses and formats with the current culture and forces two decimals.
            ' Under pt-BR, "1234,5" becomes "1.234,50".
            iRet = iCFEfetuarPagamentoFormatado_ECF_Daruma(TipoPagamentoECF, FormatNumber(ValorECF, 2))

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaImprimeContaECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function
	

    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaImprimeCupomCompletoECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function
	

    ''' <summary>
    ''' The sale call sends the discount type prefixed with "D" and cuts the description to 29
    ''' characters.
    ''' </summary>
    Public Function DarumaImprimeItemECF(ByVal CodigoProdutoECF As String, ByVal DescricaoECF As String, ByVal AliquotaECF As String, ByVal TipoFracaoECF As String, _
                                         ByVal QuantidadeECF As String, ByVal DecimaisECF As String, ByVal PrecoECF As String, ByVal TipoDescontoECF As String, _
                                         ByVal ValorDescontoECF As String, ByVal ComGT As Boolean, ByVal UnidadeECF As String, ByVal comTempECF As Boolean, _
                                         ByVal UF As String, ByVal SerieNumero As String, Optional ByVal MostraErro As Boolean = True) As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        ' The tax code is upper-cased before the sale so letter codes match case-insensitively.
        AliquotaECF = UCase(AliquotaECF)

        Try

            ' Truncation is set before every item sale, so the item total is cut instead of
            ' rounded whatever was set earlier.
            DarumaAlteraRegistryECF("ECF\ArredondarTruncar", "T")

            iRet = 0

            ''iCFVender_ECF_Daruma - Faz a venda de um Item com descrição ou com código de produto cadastrado e resumindo opcionalmente.
            ''CF_Daruma(String rdAliquota, String rdQtd, String rdValor, String rdDesconto, String rdAcrescimo,
            ''                                       String rdCodigo, String rUnidade, String rDescricao);

            'rdAliquota  – Esta variável do tipo String define o código da Alíquota de ICMS, IPI ou ISS a ser utilizado para a
            'venda, conforme tabela a seguir:
            'Alíquota – Descrição da alíquota.
            '01 - 7.00% ICMS
            '02 - 12.00% ICMS
            '03 - 17.00% ICMS
            '04 - 25.00% ICMS
            '05 - 0.00% ICMS
            '06 - Isento
            '07 - Não Incid
            '08 - Substituição

            '09 - Substituição

            '10 - 2.00%

            '11 - 12.00% IPI
            '12 - 25.00% IPI
            '13 - 7.50% IPI
            '14 - Isento IPI
            '15 - Não Trib

            '16 - Diferenciado

            '17 - 4.00% ICMS
            '18 - 3.00% ICMS
            '19 - 2.00% ICMS
            '20 - ISS (Qd for tributar ISS o tef será obrigado a mandar unidade de medida texto)
            'Atenção: Quando desejar tributar com ISS, utilizar a tabela da impressora
            'para pegar a porcentagem e o indice físico(tributo) de ISS.
            'O que deve alterar no registro é o indice e porcentagem.
            '10 – Ou ‘2’, define 2% (duas vírgulas por cento) da Aliquota.

            'Esta constante aceita dois digitos inteiros (de ‘00’ até ‘99’) e duas decimais
            '(de ‘00’ até ‘99’).
            'Seu comprimento também deve ser de quatro caracteres e não aceita um
            'ponto separador decimal, ou seja, os digitos inteiros devem ser separados
            'dos digitos decimais por apenas uma (Vírgula).

            '20 - “1300” (13,00%);  21  - “0250” (ou “250”, 2,5%);  22 - “1228” (12,28%);  123 - 17  - ”1234” (12,34%);
            'rdQtd – Esta variável do tipo String define a Quantidade do Item, seguindo o mesmo critério do Preço unitário. Este
            'valor pode ter, sem considerar vírgulas, até onze digitos (centenas de bilhões), aceitando também decimais de até oito
            'digitos.

            '1000000000000 – definirá uma quantidade “100.000.000.000,00000000”
            '123456 ou 123456,00000000 definirá uma quantidade de “123.456,00000000”;
            '1 ou 1,00000000 definirá uma quantidade de “1,00000000”;
            '1130 ou 1130,2000 definirá uma quantidade de “1.130,2000”;
            '11130 ou 11130 definirá uma quantidade de “11.130,0000”;
            '1,123 seria o equivalente a “1,12300000”;

            'rValor  – Esta variável do tipo String define o valor do Item, com cerca de onze digitos decimais, seguindo o mesmo
            'critério do preço unitário e quantidade, ou seja:
            '100000000000000000000 – definirá um valor de “1.000.000.000.000.000.000,00000000”
            '1234560000000 ou 1234560000000,00000000 definirá um valor de “12.345.600.000,00000000”;
            '12345000000 ou 12345000000,00000000 definirá um valor de “1.234.500.000,00000000”;
            '11 ou 11,00000000 definirá um valor de “11,00000000”;
            'rdDesconto – Esta variável do tipo String define o percentual ou valor de desconto, conforme a definição da primeira
            'casa decimal após o separador de milhares, ou seja:
            '10 para 1%
            '15 para 1,5%
            '1532 para 1,532%
            '153245 para 15,3245%
            '1532456 para R$ 1,53
            '1532456789123 para R$ 153.245,67
            '153245678912334 para 15.324.567.891,23

            iRet = iCFVender_ECF_Daruma(AliquotaECF, QuantidadeECF, FormatNumber(PrecoECF, -1), "D" & TipoDescontoECF, ValorDescontoECF, CodigoProdutoECF, FuncoesGeraisECF.PrimeiroDigitoUP(UnidadeECF), Left(DescricaoECF, 29))

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF(MostraErro)

                ' A failure the printer gives no text for counts as a successful sale.
                If ErroLeve = True Then Return True

                Return False

            End If

            Return True

        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function DarumaImprimeTef(viasCliente As List(Of String), viasEstabelecimento As List(Of String),
                                     formaPagamento As String, coo As String, valor As String) As Boolean
        ' Each time the cashier answers yes, the whole method calls itself again. There is no
        ' retry limit.
        If Not DarumaChecaLigadoECF(False, True) Then
            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then
                Return False
            Else
                Return DarumaImprimeTef(viasCliente, viasEstabelecimento, formaPagamento, coo, valor)
            End If
        End If
        iRet = 0
        ' The result of closing a pending TEF operation is ignored. iRet is overwritten before
        ' anything reads it.
        iRet = DeclaracoesDaruma.iTEF_Fechar_ECF_Daruma() 'fecha opera o TEF caso esteja aberto (abaixo) nao imprimirá - FECHAR TEF ABERTO?
        iRet = 0
        iRet = DeclaracoesDaruma.iCCDAbrirSimplificado_ECF_Daruma(formaPagamento, "1", coo, valor)
        If Not TratarRetorno() Then
            Return False
        End If
        Dim posicao As Integer = 0
        For Each via In viasCliente
            Dim linhas() As String = ComCLS.GetLinhasBuffer(5, via)
            For Each linha In linhas
                iRet = 0
                iRet = DeclaracoesDaruma.iCCDImprimirTexto_ECF_Daruma(linha)
                ' A failed line closes the linked slip and returns at once.
                If Not TratarRetorno() Then
                    DeclaracoesDaruma.iCCDFechar_ECF_Daruma()
                    Return False
                End If
            Next
            posicao += 1
            ' Three blank lines and a cut are placed between customer copies. After the last
            ' customer copy, this happens only when establishment copies follow.
            If posicao < viasCliente.Count Or (posicao = viasCliente.Count And viasEstabelecimento.Count > 0) Then
                For i = 1 To 3
                    iRet = 0
                    ' The blank-line results are not checked. Only text lines and the open and
                    ' close calls go through TratarRetorno.
                    iRet = DeclaracoesDaruma.iCCDImprimirTexto_ECF_Daruma(" ")
                Next
                DarumaAcionaGuilhotina()
            End If
        Next
        posicao = 0
        For Each via In viasEstabelecimento
            Dim linhas() As String = ComCLS.GetLinhasBuffer(15, via)
            For Each linha In linhas
                iRet = 0
                iRet = DeclaracoesDaruma.iCCDImprimirTexto_ECF_Daruma(linha)
                If Not TratarRetorno() Then
                    DeclaracoesDaruma.iCCDFechar_ECF_Daruma()
                    Return False
                End If
            Next
            posicao += 1
            ' Establishment copies are cut only between copies. The last one is left for the
            ' closing call to finish.
            If posicao < viasEstabelecimento.Count Then
                For i = 1 To 3
                    iRet = 0
                    iRet = DeclaracoesDaruma.iCCDImprimirTexto_ECF_Daruma(" ")
                Next
                DarumaAcionaGuilhotina()
            End If
        Next
        iRet = 0
        iRet = DeclaracoesDaruma.iCCDFechar_ECF_Daruma()
        If Not TratarRetorno() Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shared check for the TEF sequence, using the same soft-failure rule as the public methods.
    ''' ErroLeve counts as success.
    ''' </summary>
    Private Function TratarRetorno() As Boolean
        If iRet <> 1 Then
            DarumaRetornoErro = DarumaRetornoECF()
            If ErroLeve = True Then 'coloquei para retornar true caso seja uma falha "leve"
                Return True
            End If
            Return False
        Else
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)
            Return True
        End If
    End Function

    Public Function DarumaImprimeTextoVinculadoECF(ByVal Texto As String) As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        Try

            iRet = 0

            iRet = iCCDImprimirTexto_ECF_Daruma(Texto)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only calls frmClear and always returns False. TextoECF is not used.
    ''' </summary>
    Public Function DarumaImprimeRelatorioGerencialParcialECF(ByVal TextoECF As String) As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function

    Public Function DarumaImprimeSangriaECF(ByVal ValorECF As String) As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        '“I” ss nnnn..nn		Reducao_Z_ECF_Daruma()
        '“P” ss nnnn..nn 	eReducao_Z_ECF_Daruma()
        '"V3 ss Vvvv..vv”	iSangria_ECF_Daruma

        Try

            iRet = 0

            ' The amount is forced to two decimals. The second argument is always sent empty.
            iRet = iSangria_ECF_Daruma(FormatNumber(ValorECF, 2), "")

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    Public Function DarumaImprimeSuprimentoECF(ByVal ValorECF As String, ByVal TipoPagamentoECF As String) As Boolean

        Dim Res As Boolean = False

        frmClear(-1)

        Try

            iRet = 0

            iRet = iSuprimento_ECF_Daruma(FormatNumber(ValorECF, 2), TipoPagamentoECF)

            If iRet <> 1 Then

                DarumaRetornoErro = DarumaRetornoECF()
                If ErroLeve = True Then Return True
                Return False

            Else

                DarumaRetornoTexto = Trim(DarumaRetornoTexto)
                Return True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Only calls frmClear and always returns False.
    ''' </summary>
    Public Function DarumaImprimeTextoGerencialECF() As Boolean

        Try
            frmClear(-1)
        Catch ex As Exception
        End Try

    End Function
	

    Public Function DarumaImprimeValeECF(ByVal ModeloCV As String, ByVal ValorCV As String, ByVal Exibe As Boolean) As Boolean

        Dim Res As Boolean = False

        Try

            ' Any linked slip still open is closed first, so the new one can be opened on top of
            ' it.
            If DarumaFechaCupomVinculadoECF(True) = False Then Return False

            If DarumaChecaLigadoECF(Exibe, True) = False Then Return False

            If DarumaAbreCupomVinculadoECF(ModeloCV, "", "") = False Then Return False

            If DarumaImprimeTextoVinculadoECF(Chr(14) & "Contra-Vale: " & ComCLS.FormataPreco(ValorCV) & vbNewLine) = False Then Return False

            If DarumaFechaCupomVinculadoECF(True) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function



End Module
