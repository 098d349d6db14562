' Wraps calls to an Elgin fiscal printer library. The functions download fiscal memory as a
' formatted file, read the state registration, print card-payment receipts inside a linked
' non-fiscal voucher, test the fiscal flags and list the payment methods. Most library calls store
' their return code in the shared iRET, where 1 means success. ElginTrataErro and ElginRetornoECF
' then read that code, fill ElginRetornoErro and set ErroLeve, so iRET must be assigned right
' before each check. Light errors are mostly treated as success.
Imports System.Text
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Partial Public Class ClassesElgin
    Public Structure Aliquotas_Z1
        Public Valor As String
    End Structure
    Public Structure BASE_ICMS_Z1
        Public Valor As String
    End Structure
    '''''SUBROTINA PARA BAIXAR TODA MEMORIA FISCAL VIA SERIAL(TEM QUE SER BInARIO)
    Public Function ElginDownloadMFD201(TipoDownload As String, DadoInicial As String, DadoFinal As String, TipoLayout As String, Optional TipoArquivo As Integer = 2) As Boolean
        ' The 256 spaces give the library a buffer to write into; the same text is then handed to
        ' trataCOTEPE1704.
        Dim barFormat As String = Space(256)
        ElginDownloadMFD201 = False
        RetornoLimpo(-1)
        Dim caminhoPreciso As String = Config.CaminhoDownloadAplicativo + "\DownloadMFD.MFD"
        Dim caminhoDown As String = Config.CaminhoDownloadAplicativo + "\Download.TXT"

        Try
            ' Answering No returns True, so the caller sees success although no file was
            ' generated.
            If MsgBox("Geração do arquivo binário não suportado por esse modelo de ECF. Deseja gerar o arquivo formatado?", vbYesNo + vbQuestion + vbSystemModal, Config.paf_nome) = vbNo Then
                ElginDownloadMFD201 = True
                Exit Function
            End If
            ' For type "0" the dates become eight-digit year-month-day text; for "2" the counters
            ' are padded to six digits, so "42" becomes "000042". Other types pass through
            ' unchanged.
            If TipoDownload = "0" Then
                DadoInicial = Format(CDate(DadoInicial), "yyyyMMdd")
                DadoFinal = Format(CDate(DadoFinal), "yyyyMMdd")
            ElseIf TipoDownload = "2" Then
                DadoInicial = Format(CInt(DadoInicial), "000000")
                DadoFinal = Format(CInt(DadoFinal), "000000")
            End If
            iRET = 0
            iRET = Elgin_GeraRFDBinario(DadoInicial, DadoFinal, TipoDownload, TipoArquivo, barFormat)
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                If ErroLeve Then
                    ElginDownloadMFD201 = True
                    Exit Function
                End If
                ElginDownloadMFD201 = False
                Exit Function
            End If

            ' The result is True only when trataCOTEPE1704 reports success; an exception is logged
            ' and leaves the initial False.
            If ComCLF.trataCOTEPE1704(barFormat, CInt(TipoLayout), DadoInicial, DadoFinal) Then
                ElginDownloadMFD201 = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString(), True)
        End Try
    End Function
    'CONSULTA IE amd CNPJ
    Public Function ElginRetornaIEMDF() As Boolean
        ElginRetornaIEMDF = False
        Try
            Dim strCNPJtemp, strIEtemp As String
            Dim strCNPJ As String = Space(18)
            Dim strIE As String = Space(15)
            strCNPJtemp = Space(18)
            strIEtemp = Space(15)
            iRET = 0
            ' The library fills both padded buffers, but only the state registration is kept,
            ' trimmed, in ElginRetornoTexto.
            iRET = Elgin_CGC_IE(strCNPJtemp, strIEtemp)
            strCNPJ = strCNPJtemp.ToString
            strIE = strIEtemp.ToString
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True, True)
                ' A light error returns True and still sets ElginRetornoTexto from the value read.
                If ErroLeve = True Then
                    ElginRetornoTexto = Trim(strIE)
                    ElginRetornaIEMDF = True
                    Exit Function
                Else
                    ElginRetornaIEMDF = False
                    Exit Function
                End If
            End If
            ElginRetornoTexto = Trim(strIE)
            ElginRetornaIEMDF = True
        Catch ex As Exception
            ' An exception shows its message and leaves the result False.
            MsgBox(ex.Message)
        End Try
    End Function
    Public Function ElginImprimeTef(tipoPagamento As String, viasCliente As List(Of String), viasEstabelecimento As List(Of String), valor As String, Optional coo As Int32 = 1) As Boolean
        ' Each Yes answer calls the function again, so it keeps retrying for as long as the user
        ' agrees.
        If Not ElginChecaLigadoECF(False) Then
            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then Return False
            Return ElginImprimeTef(tipoPagamento, viasCliente, viasEstabelecimento, valor, coo)
        End If
        'Parte 0:  fechando possivel cupom não fiscal vinculado aberto
        iRET = 0
        ' This return code is overwritten unchecked, so a failed close, such as when no voucher is
        ' open, does not stop the print.
        iRET = Elgin_FechaComprovanteNaoFiscalVinculado()
        iRET = 0
        ' The voucher is opened with the formatted amount and the COO, which defaults to 1.
        iRET = Elgin_AbreComprovanteNaoFiscalVinculado(tipoPagamento, ComCLS.FormataPreco(valor), coo)
        If Not ElginTrataErro(True) Then Return False

        Dim via As String
        'Parte 1: impressão das vias do cliente
        For Each via In viasCliente
            iRET = 0
            iRET = Elgin_UsaComprovanteNaoFiscalVinculado(via)
            If Not ElginTrataErro(True) Then Return False
            iRET = 0
            ' Three blank lines are printed after each customer copy; only the last of these calls
            ' is checked below.
            For x = 1 To 3
                iRET = Elgin_UsaComprovanteNaoFiscalVinculado(" ")
            Next
            If Not ElginTrataErro(True) Then Return False
            iRET = 0
            ' The cut result is not checked; the 200 ms pause follows each cut.
            iRET = Elgin_AcionaGuilhotinaMFD(0)
            Sleep(200)
        Next

        'Parte 2: impressão vias do estabelecimento
        Dim iVia As Integer = 0
        For Each via In viasEstabelecimento
            ' iVia counts from 1, so with three store copies cuts follow copies 1 and 2 only.
            iVia += 1
            iRET = 0
            iRET = Elgin_UsaComprovanteNaoFiscalVinculado(via)
            If Not ElginTrataErro(True) Then Return False
            ' No cut after the last store copy. The test compares the position of the copy.
            If viasEstabelecimento.Count > 1 And iVia < viasEstabelecimento.Count Then
                iRET = 0
                iRET = Elgin_AcionaGuilhotinaMFD(0)
                Sleep(200)
            End If
        Next

        'Parte 3: fechamento do cupom não fiscal vinculado
        iRET = 0
        iRET = Elgin_FechaComprovanteNaoFiscalVinculado()
        If Not ElginTrataErro(True) Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Returns True on success or a light error. A heavy error is logged with the text from
    ''' ElginRetornoECF and returns False, and an exception also ends with the default False.
    ''' </summary>
    Public Function ElginTrataErro(exibeErro As Boolean) As Boolean
        Try
            If iRET <> 1 Then
                ElginRetornoErro = ElginRetornoECF(exibeErro, True)
                If ErroLeve Then
                    Return True
                Else
                    ComCLS.cErro.GravaLogErro(New Exception("Elgin: " & ElginRetornoErro), Nothing, "", False)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function
    Public Function ElginVerificaJaHouveReducaoZNoDia() As Boolean
        Dim flags As Short
        iRET = Elgin_FlagsFiscais(flags)
        ' Throwing here keeps a failed read from looking like "no Z reduction today".
        If Not ElginTrataErro(True) Then Throw New InvalidOperationException("Elgin: " & ElginRetornoErro)
        ' The Short flags are converted to the BematechFlagsFiscais enum so HasFlag can test the
        ' single bit.
        Dim f As BematechFlagsFiscais = flags
        Return f.HasFlag(BematechFlagsFiscais.JaHouveReducaoZNoDia)
    End Function
    Public Function ElginCarregaFormasPagamento() As List(Of FormasPagamentoEcf)
        Try
            ' The library writes a comma-separated list into this 3016-character buffer; null
            ' characters are stripped before splitting.
            Dim retorno As New StringBuilder(3016)
            Dim rc As Integer = Elgin_VerificaFormasPagamento(retorno)
            Dim array() As String = retorno.ToString.Replace(vbNullChar, "").Split(",")
            Dim lista As New List(Of FormasPagamentoEcf)
            Dim vinculada As Boolean
            Dim count As Integer = 1
            For Each forma In array
                ' The first 16 characters hold the description, so a shorter entry throws, and the
                ' catch returns Nothing.
                Dim desc As String = forma.Substring(0, 16).Trim
                If desc.Length > 0 Then
                    ' The last non-blank character is compared with 0: "0" means not linked and
                    ' any other digit means linked.
                    vinculada = IIf(forma.Trim.Substring(forma.Trim.Length - 1, 1) = 0, False, True)
                    Dim novo As New FormasPagamentoEcf With {.FormaPagamento = desc,
                                                                .IndiceFormaPagamento = count.ToString("00"),
                                                                .Vinculado = vinculada}
                    lista.Add(novo)
                End If
                ' The counter advances for blank entries too, so each index keeps its position:
                ' the third entry gets "03" even if the second was blank.
                count += 1
            Next
            Return lista
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            Return Nothing
        End Try
    End Function
End Class
