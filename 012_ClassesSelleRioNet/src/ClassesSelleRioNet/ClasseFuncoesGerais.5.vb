' Runs the Configuracoes_Financeiro_Seleciona procedure and copies its "Usar Controle Financeiro"
' flag into the shared Configuracoes.Config settings.
Imports System.Net.Mail
Imports Util
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Math
Imports System.Transactions
Imports SegurancaSelleRio

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "classes"
#End Region

    Private Sub LerConfiguracoesFInanceiro(ByVal ConexaoBD As String)
        Try
            Using ds As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Financeiro_Seleciona", False, True)
                ' Only the first row is read, and an empty result or a DBNull column leaves the
                ' current setting untouched.
                If ds.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("Usar Controle Financeiro")) Then Configuracoes.Config.Config_Financeiro_Usar_Controle_Financeiro = CBool(Convert.ToString(ds.Tables(0).Rows(0).Item("Usar Controle Financeiro")))
                End If
            End Using
        Catch ex As Exception
            ' The error is logged and not rethrown, so callers continue with whatever value the
            ' setting already held.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
End Namespace
