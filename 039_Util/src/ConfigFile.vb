' Reads and writes keys of an INI file through the Windows ANSI profile functions and keeps a
' backup copy next to it. Ler returns a key's value or a given default. Gravar writes a value and
' then refreshes the backup. RestauraBackupArquivoIni copies the backup back only when the main
' file is missing. Both backup routines always work on the shared file paths.
Imports System.Text

Public Class ConfigFile

    Public Shared [file] As String = "c:\ms\dravedex\dravedex.ini"
    Public Shared fileBackup As String = "c:\ms\dravedex\dravedex.bak"

    Private Declare Function GetPrivateProfileString _
    Lib "kernel32.dll" _
    Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As StringBuilder, _
    ByVal nSize As Int32, _
    ByVal lpFileName As String) As Int32

    Private Declare Function WritePrivateProfileString _
    Lib "kernel32.dll" _
    Alias "WritePrivateProfileStringA" _
    (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' The value from the shared file, or "" when it has none.
    ''' </summary>
    Public Shared Function Ler(ByVal grupo As String, ByVal key As String) As String
        Return Ler(grupo, key, "", [file])
    End Function

    Public Shared Function Ler(ByVal grupo As String, _
    ByVal key As String, ByVal padrao As String, ByVal [file] As String) As String
        Try
            ' The 256-character buffer caps what is read, so longer values come back cut short.
            Dim SB As New StringBuilder(256)
            ' Mono cannot marshal a null string through a Declare; Windows reads a null default as "".
            Dim Ret As Int32 = GetPrivateProfileString _
            (grupo, key, If(padrao, ""), SB, SB.Capacity, [file])
            ' Ret counts the characters copied, a default included; only when both the value and
            ' padrao are empty is it 0, and padrao is returned.
            If Ret Then
                Ler = Left(SB.ToString, Ret)
            Else
                Ler = padrao
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Shared Function Gravar(ByVal grupo As String, _
    ByVal key As String, ByVal valor As String, ByVal [file] As String) As Boolean
        ' Any exception, from the write or the backup copy, is swallowed and the function falls
        ' through to return False.
        Try
            ' The API's result is ignored, so a failed write still leads to a backup and a True
            ' return.
            Call WritePrivateProfileString(grupo, key, valor, [file])
            ' The backup copies the shared [file], not the file argument, so writes to another
            ' file refresh the shared file's backup.
            CriarBackupArquivoIni()
            Return True
        Catch ex As Exception

        End Try

    End Function

    Public Shared Sub RestauraBackupArquivoIni()
        ' The backup never overwrites an existing file; it is restored only when the main file is
        ' gone.
        If Not IO.File.Exists([file]) AndAlso IO.File.Exists(fileBackup) Then
            IO.File.Copy(fileBackup, [file])
        End If
    End Sub

    Public Shared Sub CriarBackupArquivoIni()
        If IO.File.Exists([file]) Then
            If IO.File.Exists(fileBackup) Then
                ' File.Copy without overwrite throws when the target exists, so the old backup is
                ' deleted first.
                IO.File.Delete(fileBackup)
            End If
            IO.File.Copy([file], fileBackup)
        End If
    End Sub
End Class
