''' <summary>
''' Converts Booleans to and from other forms: banco maps True to 1 and False to 0 for storage, and
''' c_boolean turns a missing or blank string into False, handing any other text to CBool.
''' </summary>
Public Class Booleano
    Public Shared Function banco(ByVal valor As Boolean) As Integer
        Try
            If IsNothing(valor) Then
                Return 0
            Else
                If valor = True Then
                    Return 1
                Else
                    Return 0
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function c_boolean(ByVal valor As String) As Boolean
        Try
            If IsNothing(valor) Then
                Return False
            Else
                If Trim(valor) = "" Then
                    Return False
                Else
                    ' CBool accepts "True"/"False" in any case and numbers, so "0" gives False and
                    ' "5" gives True; other text raises InvalidCastException, which is rethrown.
                    Return CBool(valor)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
