' Shared, stateless helpers for the debit-file workflow: business-day counting and weekend
' shifting, parsing of yyyyMMdd strings, account check-digit and account-type checks, splitting a
' record count into files, and cutting text to a field width. Only the account-number validator
' calls another method here; it relies on the check-digit generator to produce the digit it
' compares.
Namespace DebitoAutomatico.Classes

Public Class Auxiliar
    Public Shared Function GetQtdeDiasUteis(ByVal dataInicial As Date, ByVal dataFinal As Date) As Integer
        Dim qtde As Integer = 0

        ' The start date is skipped and the end date included, and only weekends are excluded.
        ' From a Friday to the following Monday the loop counts only the Monday and returns 1.
        dataInicial = dataInicial.AddDays(1)
        While dataInicial <= dataFinal
            If (Not dataInicial.DayOfWeek = DayOfWeek.Saturday And Not dataInicial.DayOfWeek = DayOfWeek.Sunday) Then
                qtde = qtde + 1
            End If
            dataInicial = dataInicial.AddDays(1)
        End While

        Return qtde
    End Function

    Public Shared Function SetDataUtil(ByVal data As Date) As Date
        Dim result As Date = data
        ' Saturday moves forward two days and Sunday one, so either lands on Monday; weekdays come
        ' back unchanged.
        If data.DayOfWeek = DayOfWeek.Saturday Then
            result = result.AddDays(2)
        End If
        If data.DayOfWeek = DayOfWeek.Sunday Then
            result = result.AddDays(1)
        End If
        Return result
    End Function

    Public Shared Function DesformatarData(ByVal dataFormatada As String) As Date
        ' Expects at least eight characters in yyyyMMdd order: characters 0-3 are the year, 4-5
        ' the month and 6-7 the day. Each piece is converted to a number for the Date constructor,
        ' so non-numeric or out-of-range parts throw.
        Dim data As New Date(dataFormatada.Substring(0, 4),
                             dataFormatada.Substring(4, 2),
                             dataFormatada.Substring(6, 2))
        Return data
    End Function

    Public Shared Function ValidarNumeroContaCorrenteSantander(ByVal agencia As String, ByVal contaCorrente As String, ByVal digitoVerificador As String) As Boolean
        Dim digitoCompleto As String
        Dim digito As String
        Dim conta As String = ""
        Dim digitoVerificadorConta As String = ""
        Dim formatado As String

        ' An account written as number-dash-digit uses its own digit and ignores the
        ' digitoVerificador argument; otherwise that argument supplies the digit.
        If contaCorrente.Contains("-") Then
            conta = contaCorrente.Split("-")(0)
            digitoVerificadorConta = contaCorrente.Split("-")(1)
        Else
            conta = contaCorrente
            digitoVerificadorConta = digitoVerificador
        End If

        digito = GerarDigitoVerificadorSantander(agencia, conta)
        digitoCompleto = agencia & conta & "-" + digito.ToString()
        formatado = agencia & conta & "-" + digitoVerificadorConta

        ' Both strings start with the same agency and account, so the result depends only on
        ' whether the computed digit and the supplied digit are equal as strings.
        Return digitoCompleto = formatado
    End Function

    Public Shared Function GerarDigitoVerificadorSantander(ByVal agencia As String, ByVal contaCorrente As String) As String
        Dim conta As Object = contaCorrente
        Dim agenciaMontada = agencia
        Dim pesos() As Integer = {9, 7, 3, 1, 0, 0, 9, 7, 1, 3, 1, 9, 7, 3}
        Dim digitoGerador As Integer
        Dim listaMultiplicacao As New List(Of Integer)
        Dim valorConcatenado As String

        ' The joined value must be exactly 14 characters after "00" is inserted, for example a
        ' 4-character agency and an 8-character account. Any other length returns "-1".
        valorConcatenado = agencia + "00" + conta
        If valorConcatenado.Length <> pesos.Length Then
            Return "-1"
        End If

        Dim res As Integer = 0
        Dim rRes As Integer = 0
        Dim total As Object = 0
        For i As Integer = 0 To pesos.Length - 1
            ' Each digit is multiplied by the weight at the same position, and only the last digit
            ' of the product is kept, so 9 times 8 = 72 contributes 2.
            res = pesos(i) * Convert.ToInt32(valorConcatenado(i).ToString())
            listaMultiplicacao.Add(Convert.ToInt32(res.ToString().Substring(res.ToString().Length - 1)))
        Next

        total = listaMultiplicacao.Sum()
        ' Only the last digit of the sum is used, and the check digit is its complement to 10,
        ' with 0 staying 0. A sum ending in 3 gives 7.
        rRes = Convert.ToInt32(total.ToString().Substring(total.ToString().Length - 1))

        digitoGerador = (10 - rRes) Mod 10
        Return digitoGerador
    End Function

    Public Shared Function ValidarTipoContaCorrenteSantander(ByVal contaCorrente As String) As Boolean
        Dim tiposContas() As String = {"01", "02", "03", "05", "07", "09", "13", "27", "48", "46", "50", "35", "37", "43", "45", "53", "13", "60", "92"}
        ' The account type is the first two characters; a string shorter than two characters makes
        ' Substring throw.
        Dim tipoConta As String = contaCorrente.Substring(0, 2)
        Return tiposContas.Contains(tipoConta)
    End Function

    Public Shared Function GetQtdeArquivos(ByVal qtdeRegistrosLista As Integer, ByVal qtdeRegistrosPorAquivo As Integer) As Integer
        ' This is ceiling division with at least one file. With 17 per file, 35 records give 2,
        ' plus 1 for the remainder, so 3; 17 records give 1; 10 or 0 records give 1.
        Dim qtdeArquivos As Decimal = Math.Truncate(qtdeRegistrosLista / qtdeRegistrosPorAquivo)
        If qtdeArquivos = 0 Then
            qtdeArquivos = 1
        Else
            qtdeArquivos = Math.Truncate(qtdeRegistrosLista / qtdeRegistrosPorAquivo)
        End If

        Dim resto As Integer = qtdeRegistrosLista Mod qtdeRegistrosPorAquivo
        If qtdeRegistrosLista > qtdeRegistrosPorAquivo AndAlso resto > 0 Then
            qtdeArquivos = qtdeArquivos + 1
        End If
        Return Convert.ToInt32(qtdeArquivos)
    End Function

    Public Shared Function GetTextoTamanhoCorreto(ByVal texto As String, ByVal tamanho As Integer) As String
        Dim res As String = ""
        ' Null or empty text returns an empty string. Longer text is cut to tamanho characters,
        ' and shorter text is returned without padding.
        If String.IsNullOrEmpty(texto) Then
            Return res
        End If
        If texto.Length > tamanho Then
            res = texto.Substring(0, tamanho)
        Else
            res = texto
        End If
        Return res
    End Function


End Class

End Namespace
