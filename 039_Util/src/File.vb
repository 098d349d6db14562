''' <summary>
''' Reads, writes, deletes and renames files and checks them for locks. tranca opens a file with an
''' exclusive lock under a VB file number, which the caller must later pass to destranca to release
''' it. The trancado overloads test whether another process holds the file, either by briefly
''' opening it shared or by renaming it away and back.
''' </summary>
Public Class File

    Public Shared Function le(ByVal file As String, ByVal EncodingDft As Boolean) As String
        Dim read As IO.StreamReader
        Try
            ' A missing file yields an empty string rather than an error.
            If existe(file) Then
                If EncodingDft Then
                    ' Encoding.Default is the system code page; the other branch lets StreamReader
                    ' detect the encoding and otherwise fall back to UTF-8.
                    read = New IO.StreamReader(file, System.Text.Encoding.Default)
                    Return read.ReadToEnd
                End If

                read = New IO.StreamReader(file)
                Return read.ReadToEnd
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw
        Finally
            If Not read Is Nothing Then read.Close()
        End Try
    End Function

    Public Shared Sub grava(ByVal file As String, ByVal texto As String)
        Dim write As IO.StreamWriter
        Try
            Dim fi As IO.FileInfo = New IO.FileInfo(file)
            ' The old file is removed before the writer recreates it, so the result holds only
            ' texto.
            If existe(file) Then delete(file)
            write = New IO.StreamWriter(file)
            write.Write(texto)

        Catch ex As Exception
            Throw
        Finally
            If Not write Is Nothing Then write.Close()
        End Try

    End Sub


    Public Shared Function existe(ByVal file As String) As Boolean
        Try
            If IO.File.Exists(file) Then Return True
        Catch ex As Exception
            Throw
        End Try
    End Function


    Public Shared Sub delete(ByVal file As String)
        Try
            If existe(file) Then IO.File.Delete(file)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Shared Function tranca(ByVal file As String, Optional ByRef NumFile As Integer = 0) As Boolean
        Try
            ' NumFile is ByRef so the caller gets the number destranca needs; an open failure,
            ' such as a file already locked, returns False.
            NumFile = FreeFile()
            FileOpen(NumFile, file, OpenMode.Append, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Shared Function destranca(ByVal NumFile As Integer) As Boolean
        Try
            FileClose(NumFile)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function trancado(ByVal file As String) As Boolean
        Dim NumberFile As Integer

        Try
            NumberFile = FreeFile()
            ' A file held exclusively elsewhere makes this open throw, which is reported as
            ' locked.
            FileOpen(NumberFile, file, OpenMode.Append, OpenAccess.ReadWrite, OpenShare.Shared)
            Windows.Forms.Application.DoEvents()
            FileClose(NumberFile)
            Windows.Forms.Application.DoEvents()
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Public Shared Function trancado(ByVal fileOld As String, ByVal fileNew As String) As Boolean
        Try
            ' Any handle that blocks a rename counts as a lock; a missing fileOld turns both
            ' renames into no-ops, so the result is False after about one second.
            File.renomeia(fileOld, fileNew)
            Formulario.dorme(500)
            File.renomeia(fileNew, fileOld)
            Formulario.dorme(500)
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Public Shared Function renomeia(ByVal fileOld As String, ByVal fileNew As String) As Boolean
        Try
            ' Returns True even when fileOld is absent and nothing is renamed.
            If existe(fileOld) Then Rename(fileOld, fileNew)
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
