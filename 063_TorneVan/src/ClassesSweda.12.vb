' Prints TEF receipts on a Sweda fiscal printer through the ECF_* calls and interprets their
' return codes. SwedaImprimeTefCompleto splits the TEF data into a client copy and a store copy
' and passes them to the string overload of SwedaImprimeTef. Both overloads close any open linked
' non-fiscal receipt, open a new one, print the copies and close it again. Each ECF call leaves
' its code in the shared iRET, and SwedaTrataErro reads that value, so it must run right after the
' call it checks. Helpers also read the fiscal flags and load the payment methods stored in the
' printer.
Imports System.IO.Ports
Imports System.Text
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseUteis
Imports SegurancaMisterChef


Partial Module ClassesSweda


    ''' <summary>
    ''' Prints every client copy, then five blank lines, then every store copy, all inside one
    ''' linked non-fiscal receipt; returns False as soon as a checked step fails or the user
    ''' declines a retry.
    ''' </summary>
    Function SwedaImprimeTef(tipoPagamento As String, viasCliente As List(Of String), viasEstabelecimento As List(Of String), valor As String, Optional coo As Integer = 1) As Boolean

        If SwedaChecaLigadoECF(False) = False Then

            ' Each Yes re-enters the method with the same arguments, so retries go on until the
            ' printer answers or the user picks No.
            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then Return False

            Return SwedaImprimeTef(tipoPagamento, viasCliente, viasEstabelecimento, valor, coo)
        End If

        'Fecha Comprovante Não Fiscal
        iRET = 0

        ' Closes a linked receipt that may still be open so the open below can succeed; iRET is
        ' overwritten before any check, so a failure here, such as when no receipt is open, is not
        ' reported.
        iRET = ECF_FechaComprovanteNaoFiscalVinculado

        'Abre Comprovante não fiscal
        iRET = 0
        iRET = ECF_AbreComprovanteNaoFiscalVinculado(tipoPagamento, valor, coo)

        ' Stops before anything is printed if the receipt could not be opened.
        If SwedaTrataErro(True) = False Then Return False

        'VIA DO CLIENTE
        For Each VCliente In viasCliente
            iRET = 0
            ' Client copies use the TEF variant of the print call, and each one is checked before
            ' the cut request.
            iRET = ECF_UsaComprovanteNaoFiscalVinculadoTEF(VCliente)
            If SwedaTrataErro(True) = False Then Return False
            iRET = 0
            ' A cut follows every client copy, the last one included, which separates the client
            ' copies from the store section; the 200 ms pause spaces the next command from the
            ' cut.
            iRET = ECF_AtivaDesativaCorteProximoMFD(1)
            Sleep(200)

        Next

        'IMPRIME ESPAÇO EM BRANCO
        iRET = 0


        For x As Int32 = 1 To 5
            ' The blank lines are not checked; iRET keeps only the last one's code.
            iRET = ECF_UsaComprovanteNaoFiscalVinculado(" ")

        Next

        'IMPRIME VIA DO ESTABELECIMENTO
        Dim posVia As Integer = 0
        For Each VEstabelecimento In viasEstabelecimento
            posVia += 1
            iRET = 0
            ' Store copies are not checked one by one; only the closing call's code reaches
            ' SwedaTrataErro.
            iRET = ECF_UsaComprovanteNaoFiscalVinculado(VEstabelecimento)

            ' Cuts only between store copies, never after the last one. The check compares the
            ' copy's position, so copies with equal text are still cut.
            If viasEstabelecimento.Count > 1 And posVia < viasEstabelecimento.Count Then
                iRET = 0
                iRET = ECF_AtivaDesativaCorteProximoMFD(1)
                Sleep(200)
            End If

        Next

        'Fecha Comprovante Não Fiscal
        iRET = 0
        iRET = ECF_FechaComprovanteNaoFiscalVinculado

        If SwedaTrataErro(True) = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Same flow for one client copy and an optional store copy: a Nothing or empty
    ''' viaEstabelecimento skips both the blank lines and the store copy, and no cut is requested.
    ''' </summary>
    Function SwedaImprimeTef(tipoPagamento As String, viaCliente As String, viaEstabelecimento As String, valor As String, Optional coo As Integer = 1) As Boolean

        If SwedaChecaLigadoECF(False) = False Then


            If ComCLS.MontaMsgBox("A impressora não responde, tentar novamente ?", vbYesNo, "TEF") = vbNo Then Return False

            Return SwedaImprimeTef(tipoPagamento, viaCliente, viaEstabelecimento, valor, coo)
        End If

        'Fecha Comprovante Não Fiscal
        iRET = 0
        iRET = ECF_FechaComprovanteNaoFiscalVinculado

        'Abre Comprovante não fiscal
        iRET = 0
        iRET = ECF_AbreComprovanteNaoFiscalVinculado(tipoPagamento, valor, coo)

        If SwedaTrataErro(True) = False Then Return False

        'VIA DO CLIENTE
        iRET = 0
        iRET = ECF_UsaComprovanteNaoFiscalVinculadoTEF(viaCliente)
        If SwedaTrataErro(True) = False Then Return False

        'IMPRIME VIA DO ESTABELECIMENTO
        If Not String.IsNullOrEmpty(viaEstabelecimento) Then
            'IMPRIME ESPAÇO EM BRANCO
            iRET = 0
            For x As Int32 = 1 To 5
                iRET = ECF_UsaComprovanteNaoFiscalVinculado(" ")

            Next

            ' Checks only the code of the fifth blank line before the store copy is printed.
            If SwedaTrataErro(True) = False Then Return False

            iRET = 0
            iRET = ECF_UsaComprovanteNaoFiscalVinculado(viaEstabelecimento)

        End If

        'Fecha Comprovante Não Fiscal
        iRET = 0
        iRET = ECF_FechaComprovanteNaoFiscalVinculado

        If SwedaTrataErro(True) = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Returns True when iRET is 1 or when ErroLeve is True right after SwedaRetornoECF has run;
    ''' otherwise it logs the printer's error text with a SWEDA prefix and returns False.
    ''' </summary>
    Public Function SwedaTrataErro(ByVal exibeErro As Boolean) As Boolean

        Try
            If Not iRET = 1 Then

                'Retorna sempre o último erro ocorrido
                SwedaRetornoErro = SwedaRetornoECF(False)


                If ErroLeve Then
                    Return True

                Else

                    'Se existir erro na impressão do relatorio gerencial, esta sendo lancado
                    ComCLS.cErro.GravaLogErro(New Exception("SWEDA: " & SwedaRetornoErro))
                    Return False
                End If

            Else

                Return True

            End If
        Catch ex As Exception
            ' After an exception is logged the function ends without a Return, so VB yields the
            ' default False.
            ComCLS.cErro.GravaLogErro(ex)

        End Try
    End Function

    Function SwedaVerificaJaHouveReducaoZNoDia() As Boolean

        Dim FlagsFiscal As Short
        Dim Msg = ""

        'Verifica Se já Houve Redução Z no Dia
        iRET = ECF_FlagsFiscais(FlagsFiscal)
        ' The Short flag word is read through the BematechFlagsFiscais enum, and the bit for a Z
        ' reduction already done today decides the result.
        If CType(FlagsFiscal, BematechFlagsFiscais).HasFlag(BematechFlagsFiscais.JaHouveReducaoZNoDia) Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Carrega Todas as Formas de Pagamento no ECF do Cliente
    ''' </summary>
    Public Function SwedaCarregaFormasPagamento() As List(Of FormasPagamentoEcf)

        Try

            'Busca Todas as Fomas de Pagamento
            Dim msg As New StringBuilder(350)
            Dim Formas As String()

            Dim Int As Integer = 0

            ' The printer fills the 350-character buffer with comma-separated descriptions, which
            ' are parsed only when the call returns 1.
            Int = ECF_Verifica20DescricaoFormasPagamento(msg)

            ' Null characters left in the buffer are stripped before splitting.
            Formas = msg.ToString.Replace(vbNullChar, "").Split(",")

            Dim paramFormas As New List(Of FormasPagamentoEcf)

            Dim I As Integer = 1

            If Int = 1 Then
                For Each FormaPag In Formas

                    If FormaPag.Trim.Length > 0 Then
                        Dim tmpParam As New FormasPagamentoEcf
                        tmpParam.FormaPagamento = FormaPag
                        tmpParam.IndiceFormaPagamento = I.ToString("00")
                        tmpParam.Vinculado = False
                        paramFormas.Add(tmpParam)
                    End If

                    I += 1
                Next
            End If

            Return paramFormas
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex)
            ' Callers get Nothing on an exception but an empty list when the printer call does not
            ' return 1.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' coo arrives as a String and is converted implicitly to the Integer parameter of
    ''' SwedaImprimeTef.
    ''' </summary>
    Private Function SwedaImprimeTefCompleto(tipoTef As String, linhas As String(), arqTef As String, viasTef As Integer, valor As String, coo As String, TpPagamento As String) As Boolean

        Dim ViaCliente = ""

        Dim nomeTef As String = ""

        ' Pegar as Linhas ate a palavra Sitef
        Dim cppViaCliente As String = ""
        Dim ViaTEF As String = ""

        Dim linhasTmp As String() = Nothing


        Dim PegouAPrimeiraC = 0
        Dim sb As New StringBuilder

        ' The test ignores case; for other TEF types each text is fetched by field code through
        ' ComCLS.GetTextoTef, with a CRLF appended.
        If Not tipoTef.ToUpper.Contains("SITEF") And Not tipoTef.ToUpper.Contains("AUTTAR") Then
            nomeTef = ComCLS.GetTextoTef("029", linhas, arqTef)
            cppViaCliente = ComCLS.GetTextoTef("711", linhas, arqTef) + vbCrLf
            ViaCliente = ComCLS.GetTextoTef("713", linhas, arqTef) + vbCrLf
            ViaTEF = ComCLS.GetTextoTef("715", linhas, arqTef) + vbCrLf

        Else
            cppViaCliente = ""

            linhasTmp = ComCLS.GetTextoTefSitef("029", linhas, arqTef)

            Dim i As Integer = 0

            'Linha inicial Primeira Via Cliente '(SITEF)

            For i = PegouAPrimeiraC To linhasTmp.Length - 1
                ' Collects lines up to the first marker line, which is left out and replaced by a
                ' blank line. After Exit For, i holds the marker index; with no marker the loop
                ' ends with i equal to Length, so the loop below adds nothing.
                If Not linhasTmp(i).ToUpper.Contains("(SITEF)") And Not linhasTmp(i).ToUpper.Contains("AUTTAR") Then
                    sb.AppendLine(linhasTmp(i))
                Else
                    sb.AppendLine()
                    Exit For

                End If

            Next

            ViaCliente = sb.ToString
            sb.Clear()

            ' Starts on the line after the marker line.
            For A As Integer = i + 1 To linhasTmp.Length - 1
                ' Here "(Sitef)" matches only in that exact case, while AUTTAR matches in any
                ' case; the store copy ends at the next marker or at the last line.
                If Not linhasTmp(A).Contains("(Sitef)") And Not linhasTmp(A).ToUpper.Contains("AUTTAR") Then
                    sb.AppendLine(linhasTmp(A))
                Else
                    sb.AppendLine()
                    Exit For

                End If
            Next

            ViaTEF = sb.ToString

        End If


        'Pega a Configuração de Impressão do Txt
        If Not String.IsNullOrEmpty(cppViaCliente) Then
            ' In the first branch cppViaCliente always holds at least its appended CRLF, so the
            ' 711 text replaces the 713 text; the SITEF branch leaves it empty and keeps its own
            ' client copy.
            ViaCliente = cppViaCliente
        End If
        'Pega a Configuração de Impressão do Txt
        If viasTef = 1 Then
            ' With viasTef = 1 the store copy is dropped, and the string overload then prints only
            ' the client copy.
            ViaTEF = ""
        End If

        Return SwedaImprimeTef(TpPagamento, ViaCliente, ViaTEF, valor, coo)

    End Function

    Structure Aliquotas_Z1
        Dim Valor As String
    End Structure

    Structure BASE_ICMS_Z1
        Dim Valor As String
    End Structure


End Module
