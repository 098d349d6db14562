' Cleans up a table (mesa) number left mid-sale, apparently when the program opens. It deletes the
' table's uncommitted item and split-bill rows and cancels an orphaned closed account. It then
' moves the rows tied to delivery or counter coupons off the table number, so the number is free
' again. Each SQL step must succeed before the next one runs.
Imports System.DirectoryServices
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports ClassesSelleRioNet.BancoDados.Util

Imports System.Data.SqlClient
Imports ClassesSelleRioNet.Flexxus.Flexxus
Imports SelleRio.SAT
Imports SelleRio.SAT.Config
Imports Util.Conversoes
Imports Util.Assistencias

Imports ClassesSelleRioNet.UAuth
Imports RalreTix
Imports System.Management
Imports Util

Namespace ClassesMisterChefNet


Partial Public Class ClasseFuncoesGerais
#Region "Funções de recuperação de Dados do Banco de Dados"

    ''' <summary>
    ''' Returns True only when every statement succeeds; the first failure jumps to saida and
    ''' returns False.
    ''' </summary>
    Function CorrigeVendaLoad(ByVal StringConnR As String, ByVal arzNumero As String, ByVal StringConnL As String, ByVal UsuarioNome As String, ByVal arzLoja As String, ByVal DataCaixa As String, ByVal arzCaixa As String, ByVal TelaTP As String) As Boolean
        Dim StringConn As String
        Dim retorno As Boolean = False
        ' When the terminal is offline, all work uses the local connection; NumeroCancelaConta
        ' still receives StringConnL separately.
        If FTPFlexivel.ComCLS.TerminalOffLine = True Then
            StringConn = StringConnL
        Else
            StringConn = StringConnR
        End If

        Try
            ' Only rows with neither a delivery nor a counter coupon are deleted; rows tied to a
            ' coupon are kept and relabelled further down.
            If Not DBUtil.QueryExecuteBD(StringConn, "DELETE FROM [Movimentação] WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Nº Cupom Entrega] IS NULL AND [Nº Cupom Balcão] IS NULL", False, True, False) Then
                retorno = False
                GoTo saida
            End If
            If Not DBUtil.QueryExecuteBD(StringConn, "DELETE FROM [Divide Cupom] WHERE [Mesa] = " & Converters.crtNumero(arzNumero), False, True, False) Then
                retorno = False
                GoTo saida
            End If
            ' ProcuraCampos1 reports success and leaves the value in Retorno1, so cupom must be
            ' copied before the next ProcuraCampos1 call overwrites it.
            If ProcuraCampos1("Nº Cupom", StringConn, "SELECT [Nº Cupom] FROM [Contas Fechadas] WHERE [Mesa] = " & Converters.crtNumero(arzNumero), False) = True Then
                Dim cupom As String = Retorno1
                ' The account is cancelled only when no Movimentação row refers to its coupon,
                ' whatever table those rows are on.
                If ProcuraCampos1("Nº Cupom Balcão", StringConn, "SELECT [Nº Cupom Balcão] FROM [Movimentação] WHERE [Nº Cupom Balcão] = " & cupom, False) = False AndAlso ProcuraCampos1("Nº Cupom Entrega", StringConn, "SELECT [Nº Cupom Entrega] FROM [Movimentação] WHERE [Nº Cupom Entrega] = " & cupom, False) = False Then
                    NumeroCancelaConta(StringConnL, StringConn, arzNumero, "LIMPEZA DE ABERTURA DO PROGRAMA", UsuarioNome, arzLoja, Now, DataCaixa, False, arzCaixa, TelaTP, True, Nothing, "", "")
                End If
            End If

            ' Delivery-coupon rows in Movimentação and Vendas Especiais move to -8888, so they no
            ' longer match this table.
            If Not DBUtil.QueryExecuteBD(StringConn, "UPDATE [Movimentação] SET [Mesa] = -8888 WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Nº Cupom Entrega] IS NOT NULL", False, True, False) Then
                retorno = False
                GoTo saida
            End If
            If Not DBUtil.QueryExecuteBD(StringConn, "UPDATE [Vendas Especiais] SET [Mesa] = -8888 WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Cupom Entrega] IS NOT NULL", False, True, False) Then
                retorno = False
                GoTo saida
            End If

            ' Contas Fechadas is split by Nº Pessoas: for table 5, a row with 0 becomes -8888 and
            ' a row with 1 becomes -9999; any other count stays on 5.
            If Not DBUtil.QueryExecuteBD(StringConn, "UPDATE [Contas Fechadas] SET [Mesa] = -8888 WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Nº Pessoas] = 0", False, True, False) Then
                retorno = False
                GoTo saida
            End If

            ' Counter-coupon rows move to -9999, matching the Nº Pessoas = 1 closed accounts.
            If Not DBUtil.QueryExecuteBD(StringConn, "UPDATE [Movimentação] SET [Mesa] = -9999 WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Nº Cupom Balcão] IS NOT NULL", False, True, False) Then
                retorno = False
                GoTo saida
            End If

            If Not DBUtil.QueryExecuteBD(StringConn, "UPDATE [Vendas Especiais] SET [Mesa] = -9999 WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Cupom Balcão] IS NOT NULL", False, True, False) Then
                retorno = False
                GoTo saida
            End If
            If Not DBUtil.QueryExecuteBD(StringConn, "UPDATE [Contas Fechadas] SET [Mesa] = -9999 WHERE [Mesa] = " & Converters.crtNumero(arzNumero) & " AND [Nº Pessoas] = 1", False, True, False) Then
                retorno = False
                GoTo saida
            End If
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

saida:
        Return retorno

    End Function




#End Region

End Class
End Namespace
