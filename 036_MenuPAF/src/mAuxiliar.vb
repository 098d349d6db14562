' Holds module-wide state shared by the menu button and the fiscal items, plus product values
' handed back by a list. PermiteItensMenu allows menu items only for five sale forms.
Imports ClassesMisterChefNet

Public Module mAuxiliar
    Public cComCLS As ClasseFuncoesGerais 'Trecho adicionado

    Public cUsarECF As TorneVan.ClassesFiscais 'Trecho adicionado

    Public blnExibirItensECF As Boolean 'Trecho adicionado

    Public cItensMenuFiscal As New ProcPAF.claItensMenuFiscal 'Trecho adicionado

    Public blnEmetiuZ As Boolean

    ' the product the product list (069's FRM_Lista_Produtos) hands back
    Public ArmazenaCodigoCardapio As String
    Public ArmazenaProdutoCardapio As String

    Public Function PermiteItensMenu() As Boolean
        Dim blnPermite As Boolean
        Dim blnPermiteItem As Boolean

        Try
            ' UCase makes the match case-insensitive, so "mesa" passes; if cComCLS is Nothing, the
            ' exception is swallowed and False is returned.
            blnPermite = (UCase(cComCLS.FrmVenda) = "BALCÃO")
            blnPermite = (UCase(cComCLS.FrmVenda) = "CARTÃO") Or blnPermite
            blnPermite = (UCase(cComCLS.FrmVenda) = "MESA") Or blnPermite
            blnPermite = (UCase(cComCLS.FrmVenda) = "ENTREGA") Or blnPermite
            blnPermite = (UCase(cComCLS.FrmVenda) = "BALCÃO TOUCH") Or blnPermite
            blnPermiteItem = blnPermite
        Catch ex As Exception
        End Try
        Return blnPermiteItem
    End Function
End Module
