' Copies one file to another path, optionally deleting the source afterwards, and asks the user or
' shows a message when the paths match, the target exists or an error occurs; it returns True only
' when the whole operation finished.
Imports ClassesMisterChefNet
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports System.Math
Imports RenbeTia
Imports TalraRel.TipoAutenticacaoE
Imports TalraRel.TipoIntegracaoDenovo
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports RalreTix.Models

Partial Public Module FuncoesDados

    Public Function CopiaArquivo(ByVal Dir1 As String, ByVal Dir2 As String, ByVal Mover As Boolean, ByVal Substituir As Boolean) As Boolean

        Dim Ok As Boolean = False

        ' Paths are compared as text, ignoring case only, and a match returns False before either
        ' file is touched.
        If UCase(Dir1) = UCase(Dir2) Then
            MsgBox("O diretorio2 não pode ser igual ao diretório1." & vbCrLf & "Cópia cancelada !", vbExclamation, "Gerenciador de Backup")
            Return Ok
        End If

        Try

            If File.Exists(Dir2) Then
                ' With Substituir set, an existing target is deleted without asking.
                If Substituir Then
                    Kill(Dir2)
                Else
                    If MsgBox("O Arquivo :" & vbCrLf & Dir2 & vbCrLf & " já existe, Deseja Substituir ?", vbInformation + vbYesNo, "Gerenciador de Backup") = vbYes Then
                        Kill(Dir2)
                    Else
                        ' Declining leaves the function's result False, with no copy made.
                        Exit Function
                    End If
                End If
            End If

            FileCopy(Dir1, Dir2)
            ' The source is deleted only after FileCopy returned, so a failed copy leaves it in
            ' place.
            If Mover Then
                Kill(Dir1)
            End If

            Ok = True

        Catch ex As Exception
            MsgBox("Erro ao copiar o arquivo :" & vbCrLf & Dir1 & vbCrLf & "para :" & vbCrLf & Dir2 & vbCrLf & ex.Message, vbCritical, "Gerenciador de Backup")
        End Try

        ' Every exception is shown to the user and leaves Ok False.
        Return Ok

    End Function

End Module
