Imports System.Runtime.CompilerServices

Namespace ClassesMisterChefNet
    ''' <summary>
    ''' Conversions callers write as ClassesSelleRioNet.Extencoes.X.
    ''' </summary>
    Public Module Extencoes
        <Extension()>
        Public Function CDbl2(ByVal Texto As String) As Double
            Return Util.Conversoes.Converters.CDbl2(Texto)
        End Function

        <Extension()>
        Public Function FormataPreco(ByVal Preco As String) As String
            Return Util.Texto.FormataPreco(Preco)
        End Function
    End Module
End Namespace
