' Adapts the file-based TEF exchange to SiTef. When the manager is not running, it only shows a
' message asking for the SiTef client to be activated. It splits receipts at an index given in the
' reply, and it asks for confirmation of an administrative operation only when that operation is a
' card purchase cancellation.
Imports ClassesSelleRioNet.Extensoes

Namespace ClassesMisterChefNet
Public Class SiTefCommunicator
    Inherits TEFDiscadoCommunicator

    Sub New(ByVal ComCLS As ClasseFuncoesGerais, ByVal configuracao As ConfiguracaoTEF)
        MyBase.New(ComCLS, configuracao)
    End Sub

    Protected Overrides Sub IniciarGerenciadorPadrao()
        ExibirMensagemBox("Erro de comunicação Client SiTef. Favor ativa - ló !", MsgBoxStyle.Information)
    End Sub

    Protected Overrides Function ExtrairVias029(ByVal documento As System.Collections.Generic.List(Of RegistroRetornoGP)) As System.Collections.Generic.List(Of ComprovanteTEF)
        ' Only replies that carry the single-copy cut record use this split; all other replies go
        ' through the inherited ExtrairVias029.
        If documento.Any(Function(a) a.Codigo = CODIGO_LINHA_CORTE_VIA_UNICA) = True Then
            Dim retorno As List(Of ComprovanteTEF) = New List(Of ComprovanteTEF)

            Dim arrayLinhas029 = documento.Where(Function(item) item.Codigo.StartsWith("029")).ToArray
            ' Val reads the leading number of the cut record's content, so 12 gives index 12 and
            ' non-numeric text gives 0.
            Dim indexPrimeiraViaEstabelecimento As Integer = Val(documento.First(Function(a) a.Codigo = CODIGO_LINHA_CORTE_VIA_UNICA).Conteudo)
            Dim arrayClientneViaCliente As RegistroRetornoGP() = Nothing
            Dim arrayClientViaEstabelecimento As RegistroRetornoGP() = Nothing

            SplitArray(arrayLinhas029, indexPrimeiraViaEstabelecimento, arrayClientneViaCliente, arrayClientViaEstabelecimento)
            ' Without establishment lines the customer lines serve both copies, and each copy is
            ' built only when its half has more than one record.
            If (arrayClientViaEstabelecimento Is Nothing OrElse arrayClientViaEstabelecimento.Length = 0) Then arrayClientViaEstabelecimento = arrayClientneViaCliente

            Dim comprovanteVia As ComprovanteTEF
            If (arrayClientneViaCliente.Length > 1) Then
                comprovanteVia = ExtrairConteudoComprovante(arrayClientneViaCliente.ToList(), "029")
                comprovanteVia.TipoVia = TipoViaComprovanteTEF.ViaCliente
                retorno.Add(comprovanteVia)
            End If
            If (arrayClientViaEstabelecimento.Length > 1) Then
                comprovanteVia = ExtrairConteudoComprovante(arrayClientViaEstabelecimento.ToList(), "029")
                comprovanteVia.TipoVia = TipoViaComprovanteTEF.ViaEstabelecimento
                retorno.Add(comprovanteVia)
            End If
            Return retorno
        Else
            Return MyBase.ExtrairVias029(documento)
        End If
    End Function

    Protected Overrides Function VerificarOperacaoAdministrativaRequerConfirmacao(ByVal retornoGP As System.Collections.Generic.List(Of RegistroRetornoGP)) As Boolean
        Try
            Dim registro = retornoGP.FirstOrDefault(Function(a) a.Codigo = CODIGO_TIPO_TRANSACAO)
            Dim codigosOperacoesCancelamento = {TEFDiscadoTipoTransacaoEnum.CancelamentoDeCompraComCartaoDeDebito, TEFDiscadoTipoTransacaoEnum.CancelamentoCompraComCartaoDeCreditoMagnetico, TEFDiscadoTipoTransacaoEnum.CancelamentoCompraComCartaoDeCreditoNaoMagnetico}
            ' The 0 or 1 result converts to False or True. A missing transaction-type record gives
            ' False, and non-numeric content makes CInt throw, which the Catch also turns into
            ' False.
            Return If(registro Is Nothing OrElse Not codigosOperacoesCancelamento.Contains(CInt(registro.Conteudo)), 0, 1)
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
