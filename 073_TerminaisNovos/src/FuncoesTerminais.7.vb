' Resets idle consultation terminals: each ListView row keeps a timestamp text in column 27, and
' once ConfigTempoLimpa seconds have passed since it, the row's display is sent the "Passe o
' produto:" prompt and the timestamp is blanked. A failure on one row is swallowed so the
' remaining rows are still checked.
Option Compare Text

Imports System.Data.SqlClient
Imports MisterNetECF.Modelos
Imports System.IO.Ports 'Trata imressora não fiscal
Imports ClassesMisterChefNet.ClassesMisterChefNet
Imports SegurancaMisterChef.FuncoesSeguranca
Imports System
Imports TorneVan
Imports System.IO.Directory
Imports Util
Imports RalreTix.Models

Partial Module FuncoesTerminais

#Region "Dados"

    ''' <summary>
    ''' Dados usados por este módulo e que são transferidos a cada client.
    ''' </summary>
    ''' <remarks></remarks>
    Structure Dados
#Region "ArquivoConfiguracao"

        Dim Caminho As String

#End Region
    End Structure
#End Region

    Public Sub LimpaTerminalConsulta(ByRef Lista As ListView)
        Try
            Dim dataIniv As Date
            Dim x As Integer
            Dim dados As String
            For x = 0 To Lista.Items.Count - 1
                Try
                dados = LeLista(Lista, x, 27)
                ' Blank or one-character values mean no pending timestamp, so the row is skipped.
                If dados.Length > 1 Then
                    ' Text that cannot convert to a Date throws here and only this row is
                    ' abandoned.
                    dataIniv = dados
                    If dataIniv <> Nothing Then
                        ' Example: stamped 10:00:00 with ConfigTempoLimpa at 30, the row resets
                        ' from 10:00:30 on.
                        If DateDiff(DateInterval.Second, dataIniv, Date.Now) >= ConfigTempoLimpa Then
                            FuncoesGradual.EnviaDisplay(0, Lista, 1, 2, 1, 0, 0, x, "Passe o produto:", 0)
                            ' Blanking the timestamp makes later passes skip this row, so the
                            ' prompt is sent once per timestamp.
                            EscreveLista(Lista, x, 27, "", 1)
                        End If
                    End If
                End If
                Catch exLinha As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

    End Sub

End Module
