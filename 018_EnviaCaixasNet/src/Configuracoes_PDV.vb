Module Configuracoes_PDV

    ''' <summary>
    ''' Data do relatório de vendas como o XML da franquia a leva (ano-mês-dia), que também se
    ''' compara como texto na ordem das datas.
    ''' </summary>
    Public Function AjustaData(ByVal Data As Object) As String
        Return Format(CDate(Data), "yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' As datas do envio de XML vêm como texto (DataEnvio, Retorno1, ToShortDateString): estas
    ''' formas as recebem como Object, para que DateAdd/DateDiff as convertam como o VB converte.
    ''' </summary>
    Public Function DateAdd(ByVal Interval As DateInterval, ByVal Number As Double, ByVal DateValue As Object) As Date
        Return Microsoft.VisualBasic.DateAdd(Interval, Number, CDate(DateValue))
    End Function

    Public Function DateDiff(ByVal Interval As DateInterval, ByVal Date1 As Object, ByVal Date2 As Object) As Long
        Return Microsoft.VisualBasic.DateDiff(Interval, CDate(Date1), CDate(Date2))
    End Function

End Module
