' Routes each click of btnOfertasFidelidadeWeb on this partial form into TrataItensFidelidadeWeb.
Imports DraveDex.classesImpressao

Imports CamadaDados
Imports ClassesDraveDex
Imports DraveDex
Imports PassaCard.client
Imports DraveDex.soTecladoSiteTouch
Imports DraveDex.ConverterDesconto
Imports Seta
Imports ParceriaIntegracao
Partial Public Class Frm_Balcao_Touch

    Private Sub btnOfertasFidelidadeWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfertasFidelidadeWeb.Click
        ' Sender and event arguments are ignored, so every click makes the same call with the flag
        ' set to True.
        TrataItensFidelidadeWeb(True)
    End Sub
End Class
