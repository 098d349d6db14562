' Checks whether the given DRE group is still free in the chart of accounts, returning True only
' when the lookup succeeds and no account with a different code uses that group.
#Region "Imports"
Imports ClassesMisterChefNet.FuncoesDados
Imports System.Data.OleDb
Imports ClassesMisterChefNet.BancoVendas
#End Region

Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm


    '--------------------------------------------------------------------------
    ' Valida Outra DRE em qualquer tipo de Classificação 
    '--------------------------------------------------------------------------
    Private Function ValidaOutroGDRE(ByVal GrupoDRE As String, ByVal Codigo_Plano As String) As Boolean


        ' Starting at False means a failed lookup or an exception both report the group as taken.
        ValidaOutroGDRE = False
        Try

            ' Caso retorne vazio, não achou duplicidades
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Nome Conta], [Grupo DRE] FROM [Plano de Contas] WHERE [Grupo DRE] = " & crtTexto(GrupoDRE) & " AND [Código Conta] <> " & crtNumero(Codigo_Plano), UsarCLS.TemWEB, True, "Nome Conta", "Grupo DRE") = False Then Exit Function
            If SeVazio(UsarCLS.Retorno1) = True Then
                ' The query excludes the current account's own code, so re-saving an account with
                ' its existing group is not treated as a duplicate.
                ValidaOutroGDRE = True
                Exit Function
            Else
                ValidaOutroGDRE = False
            End If


        Catch ex As Exception
            ' After the message the function returns the False set earlier.
            MsgBox(ex.Message)
        End Try

    End Function


End Class
