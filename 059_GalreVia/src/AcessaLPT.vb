Imports System.IO

''' <summary>
''' Acesso direto à porta paralela: a porta (LPT1, LPT2 ...) é aberta como arquivo e recebe o texto
''' tal como é enviado.
''' </summary>
Public Class AcessaLPT

    Private PortaLPT As FileStream

    Public Function AbrePorta(ByVal Porta As String) As Boolean

        Try
            PortaLPT = New FileStream(Porta, FileMode.Append, FileAccess.Write)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Sub Imp(ByVal Texto As String)

        Dim Dados As Byte() = System.Text.Encoding.Default.GetBytes(Texto)
        PortaLPT.Write(Dados, 0, Dados.Length)
        PortaLPT.Flush()

    End Sub

    Public Sub FechaPorta()

        PortaLPT.Close()

    End Sub

End Class
