Public Class FileIO

    ''' <summary>
    ''' Replaces the file with strTexto and a line break. False on any error, never throws.
    ''' </summary>
    Public Shared Function GravaArquivoTexto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        Try
            Dim fiArquivo As New IO.FileInfo(Arquivo)
            If fiArquivo.Exists Then fiArquivo.Delete()
            Dim sw As New IO.StreamWriter(Arquivo)
            sw.WriteLine(strTexto)
            sw.Close()
            Return True
        Catch exc As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' As GravaArquivoTexto, but shows the error before returning False.
    ''' </summary>
    Public Shared Function Grava_Arquivo_Texto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        Try
            Dim objFileInfo As New IO.FileInfo(Arquivo)
            If objFileInfo.Exists Then objFileInfo.Delete()
            Using objStreamWriter As New IO.StreamWriter(Arquivo)
                objStreamWriter.WriteLine(strTexto)
            End Using
            Return True
        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The whole file as File.le reads it: "" when missing, the ANSI code page with EncodingDft.
    ''' </summary>
    Public Shared Function LeArquivoTexto(ByVal Arquivo As String, ByVal EncodingDft As Boolean) As String
        Return File.le(Arquivo, EncodingDft)
    End Function

    Public Shared Function ReaderFileIO(ByVal Arquivo As String, ByVal EncodingDft As Boolean) As String
        Return File.le(Arquivo, EncodingDft)
    End Function

    ''' <summary>
    ''' The whole file, or "" when it cannot be read.
    ''' </summary>
    Public Shared Function Le_Arquivo_Texto_Completo(ByVal Arquivo As String) As String
        Try
            Return File.le(Arquivo, False)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Line number Linha of a text (not a file), counting from 1; "" past the end.
    ''' </summary>
    Public Shared Function LeLinhaArquivoTxt(ByVal Texto As String, ByVal Linha As Integer) As String
        Return Util.Texto.le_linha(Texto, Linha)
    End Function

    Public Shared Function Le_Linha(ByVal Texto As String, ByVal Linha As Integer) As String
        Return Util.Texto.le_linha(Texto, Linha)
    End Function

End Class
