' Wraps Bematech fiscal printer calls from BemaFI32 and DeclaracoesBematech into methods that
' return a Boolean, text or number. Most methods reset the shared iRet and treat a return code of
' 1 as success. When the code is not 1, BematechRetornoECF fills the shared BematechRetornoErro,
' and the shared ErroLeve decides whether the failure is still reported as success. Flag methods
' decode the fiscal flag byte by subtracting powers of two, highest first. The TEF printing method
' opens a linked non-fiscal receipt, prints each slip with paper cuts between them, and then
' closes the receipt.
Imports ClassesMisterChefNet
Imports ECF.Bematech
Imports Util

Partial Public Class ClassesBematech

#Region "**************** Rotinas de Estado da ECF **************************"

    ''' <summary>
    ''' Returns True only when the flags were read and bit 3 (8) is clear. For example, flags 41
    ''' (32+8+1) lose 32 and leave 9, which is not below 8, so the result is False. Flags 33 leave
    ''' 1, so the result is True. A failed read returns False, and an exception is logged and also
    ''' returns False.
    ''' </summary>
    Public Function BematechValidaZEmitidaECF() As Boolean

        Dim Flags As Integer

        BematechValidaZEmitidaECF = False

        Try

            frmClear()

            Flags = 0
            iRet = 0

            iRet = BemaFI32.Bematech_FI_FlagsFiscais(Flags)

            If iRet <> 1 Then
                BematechValidaZEmitidaECF = False
                Exit Function
            End If

            ' The bits must be stripped in descending order, so that each comparison tests only
            ' that bit once all higher bits are gone.
            If Flags >= 128 Then
                Flags -= 128    ' Bit 7 - Memória fiscal lotada 
            End If

            If Flags >= 64 Then
                Flags -= 64
            End If

            If Flags >= 32 Then
                Flags -= 32    ' Bit 5 - Permite o cancelamento do cupom
            End If

            If Flags >= 16 Then
                Flags -= 16
            End If

            ' Bits 7 to 4 have been removed, so Flags is now 0 to 15, and a value below 8 means
            ' bit 3 is not set.
            If Flags < 8 Then
                BematechValidaZEmitidaECF = True
                Exit Function
            End If

            BematechValidaZEmitidaECF = False

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' The totalizer index comes from the ECF/IndiceCredito setting, with "01" when it is absent.
    ''' The value goes through ComCLS.C_moneyCampo, and the payment description goes through
    ''' ClassesEpson.Meio with 1 and 16.
    ''' </summary>
    Public Function BematechRecebimentoNaoFiscal(ByVal Valor As String, ByVal formaPagamento As String) As Boolean

        'Totalizador aceita 2 casas após a virgula!
        BematechRecebimentoNaoFiscal = False

        frmClear()

        Try

            iRet = 0

            iRet = BemaFI32.Bematech_FI_RecebimentoNaoFiscal(ComCLS.ReadConfig("ECF", "IndiceCredito", "01"), ComCLS.C_moneyCampo(Valor), _
                ClassesEpson.Meio(formaPagamento, 1, 16))


            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF()

                ' A light error counts as success so the caller carries on, while
                ' BematechRetornoErro still holds the message.
                If ErroLeve Then
                    BematechRecebimentoNaoFiscal = True
                    Exit Function
                End If

                BematechRecebimentoNaoFiscal = False
                Exit Function

            End If

            BematechRecebimentoNaoFiscal = True

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' Same flow as the other overload, but the caller picks the totalizer index. The result is
    ''' never set to True early, so an exception leaves the Boolean default of False.
    ''' </summary>
    Public Function BematechRecebimentoNaoFiscal(ByVal indiceTotalizador As String, _
    ByVal Valor As String, ByVal formaPagamento As String) As Boolean

        'Totalizador aceita 2 casas após a virgula!
        frmClear()

        Try

            iRet = 0

            iRet = BemaFI32.Bematech_FI_RecebimentoNaoFiscal(indiceTotalizador, ComCLS.C_moneyCampo(Valor), _
                ClassesEpson.Meio(formaPagamento, 1, 16))

            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF()

                If ErroLeve Then
                    BematechRecebimentoNaoFiscal = True
                    Exit Function
                End If

                BematechRecebimentoNaoFiscal = False
                Exit Function

            End If

            BematechRecebimentoNaoFiscal = True

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' True only when the cut command returns 1. The method is used between slips in
    ''' BematechImprimeTef, and an exception is logged and gives False.
    ''' </summary>
    Public Function BematechAcionaGuilhotina() As Boolean

        Try

            Return BemaFI32.Bematech_FI_AcionaGuilhotinaMFD(0) = 1

        Catch ex As Exception

            ComCLS.cErro.GravaLogErro(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' The printer fills two 7-space buffers with six digits each, which are split into pairs. For
    ''' example, "150324" becomes "15/03/24" and "093005" becomes "09:30:05".
    ''' </summary>
    Public Function BematechBuscaDataHoraECF(ByRef DataECF As String, ByRef HoraECF As String) As Boolean

        'Busca data e Hora na impressora Bematech
        BematechBuscaDataHoraECF = False

        frmClear()

        Dim lDataECF As String
        Dim lHoraECF As String

        Try

            lDataECF = Space(7)
            lHoraECF = Space(7)
            iRet = 0

            iRet = DeclaracoesBematech.Bematech_FI_DataHoraImpressora(lDataECF, lHoraECF)

            If iRet <> 1 Then

                BematechRetornoErro = BematechRetornoECF()

                If ErroLeve Then
                    BematechBuscaDataHoraECF = True
                    Exit Function
                End If

                BematechBuscaDataHoraECF = False
                Exit Function

            End If

            ' Both ByRef outputs are assigned before the date check, so the caller receives them
            ' even when the method then returns False.
            DataECF = Mid(lDataECF, 1, 2) & "/" & Mid(lDataECF, 3, 2) & "/" & Mid(lDataECF, 5, 2)
            HoraECF = Mid(lHoraECF, 1, 2) & ":" & Mid(lHoraECF, 3, 2) & ":" & Mid(lHoraECF, 5, 2)
            If Not IsDate(DataECF) Then
                MsgBox("Data/hora retornada pelo ECF inválida !", vbExclamation, "ECF")
                Exit Function
            End If

            BematechBuscaDataHoraECF = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' A failed read shows the error and returns False.
    ''' </summary>
    Public Function BematechBuscaDataMovimentoECF(ByRef data As String) As Boolean

        'Busca data do movimento da Impressora Fiscal
        BematechBuscaDataMovimentoECF = False

        frmClear()

        Dim lData As String
        Dim lHoraECF As String

        Try

            lData = Space(7)
            lHoraECF = Space(7)

            iRet = 0
            iRet = DeclaracoesBematech.Bematech_FI_DataMovimento(lData)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF()
                MsgBox(BematechRetornoErro)
                Exit Function
            End If

            ' When the six digits do not form a valid date, the raw buffer is handed back and the
            ' method still returns True. For example, an unfilled buffer of spaces yields "  /  /
            ' ", which is not a date, so data gets the 7 spaces.
            If Not IsDate(Mid(lData, 1, 2) & "/" & Mid(lData, 3, 2) & "/" & _
                   Mid(lData, 5, 2)) Then

                data = lData
                BematechBuscaDataMovimentoECF = True
                Exit Function

            End If

            data = Mid(lData, 1, 2) & "/" & Mid(lData, 3, 2) & "/" & Mid(lData, 5, 2)
            BematechBuscaDataMovimentoECF = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same split as BematechBuscaDataHoraECF, applied to the date and time of the last Z
    ''' reduction. An invalid date shows a message and returns False.
    ''' </summary>
    Public Function BematechBuscaDataHoraReducao(ByRef DataECF As String, ByRef HoraECF As String) As Boolean

        'Busca data e Hora na impressora Bematech
        BematechBuscaDataHoraReducao = False

        frmClear()

        Dim lDataECF As String
        Dim lHoraECF As String

        Try

            lDataECF = Space(7)
            lHoraECF = Space(7)

            iRet = 0

            iRet = DeclaracoesBematech.Bematech_FI_DataHoraReducao(lDataECF, lHoraECF)

            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF()
                If ErroLeve Then
                    BematechBuscaDataHoraReducao = True
                    Exit Function
                End If

                BematechBuscaDataHoraReducao = False
                Exit Function
            End If

            DataECF = Mid(lDataECF, 1, 2) & "/" & Mid(lDataECF, 3, 2) & "/" & Mid(lDataECF, 5, 2)
            HoraECF = Mid(lHoraECF, 1, 2) & ":" & Mid(lHoraECF, 3, 2) & ":" & Mid(lHoraECF, 5, 2)
            If Not IsDate(DataECF) Then
                MsgBox("Data RDZ retornada pelo ECF inválida !", vbExclamation, "ECF")
                Exit Function
            End If
            BematechBuscaDataHoraReducao = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one vbCr-terminated line for each set bit among 7, 5, 3, 2, 1 and 0, while bits 6 and
    ''' 4 are removed silently. For example, flags 9 give the Z-reduction line followed by the
    ''' open-coupon line, and flags 0 give an empty string. A failed read returns the error text
    ''' instead.
    ''' </summary>
    Public Function AnalisaFlagsFiscais() As String

        Dim Flags As Integer
        Dim strResultado As String = String.Empty

        Try

            iRet = 0
            iRet = DeclaracoesBematech.Bematech_FI_FlagsFiscais(Flags)
            If iRet <> 1 Then
                BematechRetornoErro = BematechRetornoECF()
                AnalisaFlagsFiscais = BematechRetornoErro
                Exit Function
            End If
            If Flags >= 128 Then
                strResultado = "Memória fiscal lotada" & vbCr
                Flags = Flags - 128    ' Bit 7 - Memória fiscal lotada 
            End If
            If Flags >= 64 Then
                Flags = Flags - 64    ' Bit 6 - Não utilizado
            End If
            If Flags >= 32 Then
                strResultado = strResultado & "Permite o cancelamento do cupom" & vbCr
                Flags = Flags - 32    ' Bit 5 - Permite o cancelamento do cupom 
            End If
            If Flags >= 16 Then
                Flags = Flags - 16    ' Bit 4 - Não utilizado
            End If
            If Flags >= 8 Then
                strResultado = strResultado & "Já houve redução 'Z' no dia" & vbCr
                Flags = Flags - 8     ' Bit 3 - Já houve reduçãoZ no dia 
            End If
            If Flags >= 4 Then
                strResultado = strResultado & "Horário de verão selecionado" & vbCr
                Flags = Flags - 4     ' Bit 2 Horário de verão selecionado 
            End If
            If Flags >= 2 Then
                strResultado = strResultado & "Fechamento de formas de pagamento iniciado" & vbCr
                Flags = Flags - 2     ' Bit 1 - Fechamento de forma de pagamento 
            End If
            If Flags >= 1 Then
                strResultado = strResultado & "Cupom fiscal aberto" & vbCr
                Flags = Flags - 1     ' Bit 0 - Cupom aberto
            End If
            AnalisaFlagsFiscais = strResultado

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Adds up the base amounts of the last reduction that belong to ISS rates. The method reads
    ''' the rate table, then the ISS index list, then the reduction data, storing the results in
    ''' ComCLS.Aliquota and ComCLS.CalculoBase along the way. An exception shows the message and
    ''' returns 0.
    ''' </summary>
    Public Function BematechValorTotalIss() As Double

        Dim buffer As String
        Dim IndiceAliquota As String

        ' The buffers are preallocated because the printer writes into them, and their length must
        ' cover the reply.
        buffer = Space(80)
        IndiceAliquota = Space(49)

        Dim ISS As Double
        Dim K As Integer = 1
        Dim I As Integer = 1

        Try

            iRet = 0
            ' The CV0909 variants are used when that version check passes, and they need larger
            ' buffers (300 and 89 characters).
            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() = True Then
                buffer = Space(300)
                iRet = BemaFI32.Bematech_FI_RetornoAliquotasCV0909(buffer)
            Else
                iRet = BemaFI32.Bematech_FI_RetornoAliquotas(buffer)
            End If

            iRet = 0
            If ClassesMisterChefNet.Configuracoes.Config.ValidaVersaoV7_CV0909() = True Then
                IndiceAliquota = Space(89)
                iRet = BemaFI32.Bematech_FI_VerificaIndiceAliquotasIssCV0909(IndiceAliquota)
            Else
                iRet = BemaFI32.Bematech_FI_VerificaIndiceAliquotasIss(IndiceAliquota)
            End If

            ' Null characters are removed before the position-based Mid parsing.
            buffer = Trim(Replace(buffer, vbNullChar, ""))
            IndiceAliquota = Trim(Replace(IndiceAliquota, vbNullChar, ""))

            'buscar nome e Valor. Valor está nas posições 1,6,11,16,21...
            For I = 1 To 16
                ' Each rate is a 4-digit field on a stride of 5, so K runs 1, 6, 11 and so on. The
                ' field gets a comma before its last two digits, so "1800" becomes "18,00". Every
                ' entry starts as type "T" with its position as the index.
                ComCLS.Aliquota(I).Valor = Left(Mid(buffer, K, 4), 2) & "," & Right(Mid(buffer, K, 4), 2)

                ComCLS.Aliquota(I).Tipo = "T"
                ComCLS.Aliquota(I).Indice = CStr(I)

                K = K + 5
            Next

            K = 1
            I = 1
            For I = 1 To 16
                K = 1

                ' The ISS index string is scanned in 3-character steps, comparing each 2-digit
                ' field numerically with the rate's index. For example, with "03,04" and I=4, K=1
                ' reads "03" and K=4 reads "04", so entry 4 becomes "S". An empty string leaves
                ' every entry as "T".
                Do While K <= Strings.Len(IndiceAliquota.Trim)

                    ' testa se é ISS Buscando o Indice da Aliquota comparar com a variável AliquotaISS
                    If Conversoes.Converters.CDbl2(ComCLS.Aliquota(I).Indice) <> Conversoes.Converters.CDbl2(Mid(IndiceAliquota, K, 2)) Then
                        K = K + 3
                        ComCLS.Aliquota(I).Tipo = "T"
                    Else
                        ComCLS.Aliquota(I).Tipo = "S"
                        Exit Do
                    End If
                Loop
            Next I

            K = 1
            I = 1

            ' The bases are read from the reduction data as 16 fields of 14 digits starting at
            ' position 335, which is 224 characters. I=1 reads characters 335 to 348, I=2 reads
            ' 349 to 362, and I=16 ends at 558.
            buffer = Space(1279)
            iRet = 0
            iRet = BemaFI32.Bematech_FI_DadosUltimaReducaoMFD(buffer)

            For I = 1 To 16
                ComCLS.CalculoBase(I).Valor = ComCLS.SomenteNumeros(Mid(Mid(buffer, 335, 224), K, 14))
                ComCLS.CalculoBase(I).Valor = ComCLS.VirgulaColoca(ComCLS.CalculoBase(I).Valor)
                K = K + 14
            Next I

            For I = 1 To 16

                ' Only positive bases of rates marked "S" are added to the ISS total.
                If ComCLS.Aliquota(I).Tipo = "S" And ComCLS.CalculoBase(I).Valor > 0 Then
                    ISS = ISS + ComCLS.CalculoBase(I).Valor
                End If
            Next

            BematechValorTotalIss = ISS

        Catch ex As Exception

            MsgBox(ex.Message)
            BematechValorTotalIss = 0

        End Try

    End Function

    ''' <summary>
    ''' If the printer does not answer, the user is asked whether to retry. No returns False, and
    ''' any other answer calls the method again with the same arguments, so retries repeat until the
    ''' printer answers or the user declines.
    ''' </summary>
    Public Function BematechImprimeTef(ByVal tipoPagamento As String, ByVal viasCliente As List(Of String), _
                                   ByVal viasEstabelecimento As List(Of String), Optional ByVal QtdeParcelas As Integer = 1, _
                                   Optional ByVal CNPJ_CPF As String = "", Optional ByVal Nome As String = "", _
                                   Optional ByVal Endereco As String = "", Optional ByVal valor As String = "", _
                                   Optional ByVal coo As String = "") As Boolean

        Dim iRetorno As Integer
        Dim linhasVia As String()

        '#### VERIFICO SE A IMPRESSORA ESTÁ RESPONDENDO ####
        If BematechChecaLigadoECF(False) = False Then ' verifico se a ecf está ligada
            'mostro uma mensagem para ligar a ecf!
            If CDbl(ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", CStr(4), "TEF")) = vbNo Then Return False
            'tento imprimir novamente!
            Return BematechImprimeTef(tipoPagamento, viasCliente, viasEstabelecimento, QtdeParcelas, CNPJ_CPF, Nome, Endereco, valor, coo)
        End If

        'fecho o comp. não fiscal, para garantir que não está aberto!
        iRetorno = DeclaracoesBematech.Bematech_FI_FechaComprovanteNaoFiscalVinculado()

        'abro o comp. nao fiscal do tef
        iRetorno = DeclaracoesBematech.Bematech_FI_AbreComprovanteNaoFiscalVinculado(tipoPagamento, valor, coo)

        ' Each customer slip is split by ComCLS.GetLinhasBuffer(15, …) and printed line by line.
        ' Three blank lines follow, then a cut after every customer slip.
        For Each via As String In viasCliente

            linhasVia = ComCLS.GetLinhasBuffer(15, via)
            For Each linha As String In linhasVia
                iRetorno = DeclaracoesBematech.Bematech_FI_UsaComprovanteNaoFiscalVinculado(linha)
            Next

            For i As Integer = 1 To 3
                iRetorno = DeclaracoesBematech.Bematech_FI_UsaComprovanteNaoFiscalVinculado(" ")
            Next

            BematechAcionaGuilhotina()
        Next

        ' Establishment slips are cut only between one another and not after the last one, which
        ' the closing call finishes. For example, with 2 slips there is a cut after the first
        ' only.
        Dim contViaEstabel As Integer = 0
        For Each via As String In viasEstabelecimento
            linhasVia = ComCLS.GetLinhasBuffer(15, via)
            For Each linha As String In linhasVia
                iRetorno = DeclaracoesBematech.Bematech_FI_UsaComprovanteNaoFiscalVinculado(linha)
            Next

            For i As Integer = 1 To 3
                iRetorno = DeclaracoesBematech.Bematech_FI_UsaComprovanteNaoFiscalVinculado(" ")
            Next

            contViaEstabel += 1
            If contViaEstabel < viasEstabelecimento.Count Then
                BematechAcionaGuilhotina()
            End If
        Next

        'finalizo a impressão
        iRetorno = DeclaracoesBematech.Bematech_FI_FechaComprovanteNaoFiscalVinculado()
        ' The result is True whenever the printer answered the initial check.
        Return True

    End Function

#End Region

End Class
