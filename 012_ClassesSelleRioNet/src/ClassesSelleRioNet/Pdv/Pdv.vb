' Runs point-of-sale table operations as stored procedures whose arguments are formatted into the
' command text, and each Shared function returns the success flag of the statements it checks.
' ProdutoCanceloF8 is the longest path. It stores the supplied ClasseFuncoesGerais in the shared
' FTPFlexivel.ComCLS, which its later steps read. A later call replaces that value for any other
' code reading the field.
Imports Util
Imports Util.Conversoes.Converters
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.BancoDados.Util

Namespace ClassesMisterChefNet.Pdv
Public Class Impressao


End Class

Public Class Pdv


    Public Shared Function ProdutoCanceloF8(ByVal mEsa As String, _
        ByVal Terminal As String, ByVal pComCls As ClasseFuncoesGerais) As Boolean

        Dim Retorno As Boolean = False
        Dim sqlCmm As SqlCommand
        Dim sqlSTR As String

        FTPFlexivel.ComCLS = pComCls

        ' The grouped tables are captured before any cancel statement runs and are passed to the
        ' XML generation at the end.
        Dim TodasMesasNota = FTPFlexivel.ComCLS.ObterMesasAgrupadas(mEsa)

        sqlSTR = ""
        sqlSTR = "Execute Estoque_Atualizar_Item_Aberto "
        sqlSTR &= C_numCampo(Configuracoes.Config.NumeroLojaIni, False)
        sqlSTR &= "," & C_boolCampo(False, False).ToString

        ' This stock update's result is ignored, so a failure here does not stop the cancel.
        DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlSTR, False, True, False)

        Dim mRecCanc As String = ""

        sqlSTR = ""
        sqlSTR = "Execute ItensHappyHour_DeleteF8 "
        sqlSTR &= crtNumero(mEsa)


        ' A failure here or in the next statement returns False at once, before the XML file is
        ' generated.
        If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlSTR, False, True, False) Then
            Retorno = True
        Else
            Retorno = False
            Return Retorno
        End If

        sqlSTR = ""
        sqlSTR = "Execute Movimentacao_Cancela_F8 "
        sqlSTR &= C_numCampo(mEsa, False)
        sqlSTR &= "," & C_numCampo(Terminal, False)
        sqlSTR &= "," & C_boolCampo(False, False).ToString

        If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoMDB, sqlSTR, False, True, False) Then
            Retorno = True
        Else
            Retorno = False
            Return Retorno
        End If

        ' Runs only after both earlier statements succeeded.
        FTPFlexivel.ComCLS.GeraArquivoXmlIntegracaoCatracaAcesso(mEsa, False, TodasMesasNota, False)

        If Not FTPFlexivel.ComCLS.TerminalOffLine Then

            ' When the terminal is online, the same Movimentacao_Cancela_F8 text runs again
            ' against ConexaoDados, and its result becomes the return value. An offline terminal
            ' returns True from the earlier MDB step.
            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlSTR, False, True, False) Then
                Retorno = True
            Else
                Retorno = False
            End If
        End If

        Return Retorno
    End Function

    Public Shared Function EncerrarPedido(ByVal StringConnR As String, ByVal Mesa As String, ByVal Terminal As String) As Boolean

        Dim Retorno As Boolean = False
        Dim sqlStr As String

        sqlStr = "Execute MovimentaçãoEncerraPedido " & crtNumero(Mesa) & "," & _
            crtNumero(Terminal)

        If DBUtil.QueryExecuteBD(StringConnR, sqlStr, False, True, False) Then
            Retorno = True
        Else
            Retorno = False
        End If

        Return Retorno
    End Function

    Public Shared Function DesencerrarPedido(ByVal StringConnR As String, ByVal Numero As String, ByVal Terminal As String, Impresso As Boolean) As Boolean

        Dim Retorno As Boolean = False
        Dim sqlStr As String

        sqlStr = "Execute Movimentacao_Desencerra_Pedido " & crtNumero(Numero) & "," & _
            crtNumero(Terminal) & "," & crtBooleano(Impresso)
        ' Unlike its siblings, this one goes through ClasseFuncoesGerais.InserirAtualizaRegistro
        ' instead of DBUtil.QueryExecuteBD.
        If ClasseFuncoesGerais.InserirAtualizaRegistro(StringConnR, sqlStr, False) Then
            Retorno = True
        Else
            Retorno = False
        End If

        Return Retorno
    End Function

    Public Shared Function EntregarMesa(ByVal StringConnR As String, ByVal Mesa As String, ByVal Terminal As String, ByVal MesaEntrega As String) As Boolean

        Dim Retorno As Boolean = False
        Dim sqlStr As String

        sqlStr = "Execute MovimentaçãoEntregarMesa " & crtNumero(Mesa) & "," & _
            crtNumero(Terminal) & "," & crtNumero(MesaEntrega)

        If DBUtil.QueryExecuteBD(StringConnR, sqlStr, False, True, False) Then
            Retorno = True
        Else
            Retorno = False
        End If

        Return Retorno
    End Function

End Class
End Namespace
