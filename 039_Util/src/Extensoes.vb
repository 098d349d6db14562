Imports System.Runtime.CompilerServices

''' <summary>
''' Booleano.banco and Texto.banco written after the value, as in chk.Checked.banco and
''' txt.Text.banco(0).
''' </summary>
Public Module Extensoes

    <Extension()>
    Public Function banco(ByVal valor As Boolean) As Integer
        Return Booleano.banco(valor)
    End Function

    <Extension()>
    Public Function banco(ByVal valor As String, Optional ByVal tipoCase As Integer = 1, Optional ByVal nulo As Boolean = False) As String
        Return Texto.banco(valor, tipoCase, nulo)
    End Function

End Module
