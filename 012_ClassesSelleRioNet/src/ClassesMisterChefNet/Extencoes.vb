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
    End Module
End Namespace
