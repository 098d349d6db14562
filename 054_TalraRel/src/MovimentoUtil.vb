' Shared, stateless helpers that turn enum values into Portuguese display labels and write an
' integer out in Portuguese words. NumeroToExtenso works recursively. Each range splits off its
' largest group (billions, millions, thousands, hundreds or tens), recurses on the quotient and
' the remainder, and joins the parts with "e" or ", ".
Imports ClassesMisterChefNet
Public Class MovimentoUtil
    ''' <summary>
    ''' The explicit values 1 and 2 mean the default 0 matches neither member.
    ''' </summary>
    Public Enum FormCalled
        SeletorVendas = 1
        AberturaPrincipal = 2
    End Enum
    ''' <summary>
    ''' Uses the same labels as ItemPedido.TipoNotaDescricao, with one Return per listed note type.
    ''' </summary>
    Public Shared Function GetDescricaoTipoNota(ByVal tipoNota As TipoNota) As String
        Select Case tipoNota
            Case TipoNota.Bonificacao : Return "Bonificação"
            Case TipoNota.Comodato : Return "Comodato"
            Case TipoNota.Consignacao : Return "Consignação"
            Case TipoNota.Venda : Return "Venda"
            Case TipoNota.DevolucaoConsignacao : Return "Devolução Consignação"
            Case TipoNota.RetornoComodato : Return "Retorno Comodato"
            Case TipoNota.VendaConsignado : Return "Venda Consignada"
        End Select
    End Function
    Public Shared Function GetDescricaoStatusPedido(ByVal status As StatusPedido) As String
        Select Case status
            Case StatusPedido.Aberto : Return "Aberto"
            Case StatusPedido.Cancelado : Return "Cancelado"
            Case StatusPedido.Faturado : Return "Faturado"
            Case StatusPedido.Liberado : Return "Liberado"
            Case StatusPedido.Faturar : Return "Faturar"
            Case StatusPedido.Encerrado : Return "Encerrado"
        End Select
    End Function
    ''' <summary>
    ''' Results for 1 to 999 end with a trailing space, which the larger branches rely on to
    ''' separate words. For example, 2500 becomes "dois " &amp; "mil, " &amp; "quinhentos ", giving
    ''' "dois mil, quinhentos ".
    ''' </summary>
    Public Shared Function NumeroToExtenso(ByVal number As Integer) As String
        Try
            Dim unidades As Integer, centenas As Integer, dezenas As Integer, milhares As Integer

            ' Zero returns "zero" before the Select. Recursive calls only pass nonzero remainders,
            ' because each branch checks for a zero remainder before recursing.
            If number = 0 Then Return "zero"

            Select Case number
                Case Is < 0 ' Negativos

                    ' Negatives recurse on the absolute value with a "-" prefix. For
                    ' Integer.MinValue, -number overflows and the Catch below returns an empty
                    ' string.
                    Return "-" & NumeroToExtenso(-number)

                Case 0 ' Zero

                    Return String.Empty

                Case 1 To 19 ' Unidades
                    Dim uni = New String() {"um", "dois", "três", "quatro", "cinco", "seis", "sete", "oito", "nove", "dez", _
                     "onze", "doze", "treze", "quatorze", "quinze", "dezesseis", "dezessete", "dezoito", "dezenove"}
                    ' The index is number − 1, e.g. 15 → uni(14) = "quinze ".
                    Return uni(number - 1) & " "

                Case 20 To 99 ' Dezenas
                    Dim dez = New String() {"vinte", "trinta", "quarenta", "cinquenta", "sessenta", "setenta", "oitenta", "noventa"}
                    If number Mod 10 = 0 Then
                        ' The tens index is number \ 10 − 2. For example, 47 → dez(2) =
                        ' "quarenta", then " e " & "sete ", giving "quarenta e sete ".
                        Return dez(number \ 10 - 2) & " "
                    Else
                        Return dez(number \ 10 - 2) & " e " & NumeroToExtenso(number Mod 10)
                    End If

                Case 100 ' Cem
                    Return "cem "

                Case 101 To 999 ' Centenas
                    Dim cen = New String() {"cento", "duzentos", "trezentos", "quatrocentos", "quinhentos", "seiscentos", "setecentos", "oitocentos", "novecentos"}
                    ' For example, 305 → cen(2) "trezentos" & " e " & "cinco ", giving "trezentos
                    ' e cinco ". Exactly 100 is caught above as "cem ".
                    If number Mod 100 = 0 Then Return cen(number \ 100 - 1) & " " Else Return cen(number \ 100 - 1) & " e " & NumeroToExtenso(number Mod 100)

                ' The range 1000 to 1999 uses plain "mil" with no count. A remainder up to 100 is
                ' joined with " e " and a larger one with ", ". For example, 1050 → "mil e
                ' cinquenta " and 1250 → "mil, duzentos e cinquenta ".
                Case 1000 To 1999
                    unidades = number Mod 1000
                    If unidades = 0 Then
                        Return "mil"
                    ElseIf unidades <= 100 Then
                        Return "mil e " & NumeroToExtenso(number Mod 1000)
                    Else
                        Return "mil, " & NumeroToExtenso(number Mod 1000)
                    End If
                ' The count of thousands is itself written recursively, and its trailing space
                ' separates it from "mil". For example, 21000 → "vinte e um " & "mil" = "vinte e
                ' um mil".
                Case 2000 To 999999
                    centenas = number Mod 1000

                    If centenas = 0 Then
                        Return NumeroToExtenso(number \ 1000) & "mil"
                    ElseIf centenas <= 100 Then
                        Return NumeroToExtenso(number \ 1000) & "mil e " & NumeroToExtenso(number Mod 1000)
                    Else
                        Return NumeroToExtenso(number \ 1000) & "mil, " & NumeroToExtenso(number Mod 1000)
                    End If

                ' Exactly 1,000,000 returns "um milhão". Otherwise the prefix is
                ' NumeroToExtenso(1) = "um ", e.g. 1000005 → "um milhão e cinco ".
                Case 1000000 To 1999999
                    dezenas = number Mod 1000000
                    If dezenas = 0 Then
                        Return "um milhão"
                    ElseIf dezenas <= 100 Then
                        Return NumeroToExtenso(number \ 1000000) & "milhão e " & NumeroToExtenso(number Mod 1000000)
                    Else
                        Return NumeroToExtenso(number \ 1000000) & "milhão, " & NumeroToExtenso(number Mod 1000000)
                    End If
                ' Same pattern with the plural, e.g. 3000000 → "três " & "milhões".
                Case 2000000 To 999999999
                    milhares = number Mod 1000000
                    If milhares = 0 Then
                        Return NumeroToExtenso(number \ 1000000) & "milhões"
                    ElseIf milhares <= 100 Then
                        Return NumeroToExtenso(number \ 1000000) & "milhões e " & NumeroToExtenso(number Mod 1000000)
                    Else
                        Return NumeroToExtenso(number \ 1000000) & "milhões, " & NumeroToExtenso(number Mod 1000000)
                    End If

                Case 1000000000 To 1999999999
                    unidades = number Mod 1000000000
                    If unidades = 0 Then
                        Return "um bilhão"
                    ElseIf unidades <= 100 Then
                        Return NumeroToExtenso(number \ 1000000000) & "bilhão e " & NumeroToExtenso(number Mod 1000000000)
                    Else
                        Return NumeroToExtenso(number \ 1000000000) & "bilhão, " & NumeroToExtenso(number Mod 1000000000)
                    End If
                ' Reached only for 2,000,000,000 up to Integer.MaxValue, since negatives and all
                ' smaller values match earlier cases.
                Case Else
                    dezenas = number Mod 1000000000
                    If dezenas = 0 Then
                        Return NumeroToExtenso(number \ 1000000000) & " bilhões"
                    ElseIf dezenas <= 100 Then
                        Return NumeroToExtenso(number \ 1000000000) & "bilhões e " & NumeroToExtenso(number Mod 1000000000)
                    Else
                        Return NumeroToExtenso(number \ 1000000000) & "bilhões, " & NumeroToExtenso(number Mod 1000000000)
                    End If
            End Select
        Catch : Return String.Empty : End Try
    End Function
End Class
