' Splits the Auttar receipt lines whose codes begin with 029 into a customer copy and an
' establishment copy. It uses an F marker record as the split point and relies on the inherited
' TEF exchange for the rest.
Imports ClassesSelleRioNet.Extensoes
Imports ClassesSelleRioNet.Integracao.TEF
Imports ClassesSelleRioNet.Integracao

Namespace ClassesMisterChefNet
Public Class AuttarCommunicator
    Inherits TEFDiscadoCommunicator

    Public Sub New(ByVal ComCLS As ClasseFuncoesGerais, ByVal configuracao As ConfiguracaoTEF)
        MyBase.New(ComCLS, configuracao)
    End Sub

    Protected Overrides Function ExtrairConteudoComprovante(ByVal documento As System.Collections.Generic.List(Of RegistroRetornoGP), ByVal codigoRegistro As String) As ComprovanteTEF
        ' The predicate is false for any record whose content, with surrounding double quotes
        ' trimmed, is exactly F, the same marker that ExtrairVias029 splits on.
        Return ExtrairConteudoComprovante(documento, codigoRegistro, Function(a) a.Conteudo.Trim(""""c) <> "F")
    End Function

    Protected Overrides Function ExtrairVias029(ByVal documento As System.Collections.Generic.List(Of RegistroRetornoGP)) As System.Collections.Generic.List(Of ComprovanteTEF)
        Dim retorno = New List(Of ComprovanteTEF)
        Dim arrayLinhas029 = documento.Where(Function(item) item.Codigo.StartsWith("029")).ToArray
        ' Skip(1) keeps the first 029 record from being the split point, so if only that first
        ' record reads F, ultimoRegistro is Nothing.
        Dim ultimoRegistro = arrayLinhas029.Skip(1).LastOrDefault(Function(a) a.Conteudo.Trim(""""c) = "F")
        Dim arrayClienteAuttar As RegistroRetornoGP() = Nothing
        Dim arrayEstabelecimentoAuttar As RegistroRetornoGP() = Nothing


        SplitArray(arrayLinhas029, ultimoRegistro, arrayClienteAuttar, arrayEstabelecimentoAuttar)
        ' With no separate establishment lines, both copies are built from the customer lines.
        If (arrayEstabelecimentoAuttar Is Nothing OrElse arrayEstabelecimentoAuttar.Length = 0) Then arrayEstabelecimentoAuttar = arrayClienteAuttar


        Dim comprovanteVia As ComprovanteTEF
        ' Each copy is produced only when its half holds more than one record.
        If (arrayClienteAuttar.Length > 1) Then
            comprovanteVia = ExtrairConteudoComprovante(arrayClienteAuttar.ToList(), "029")
            comprovanteVia.TipoVia = TipoViaComprovanteTEF.ViaCliente
            retorno.Add(comprovanteVia)
        End If
        If (arrayEstabelecimentoAuttar.Length > 1) Then
            comprovanteVia = ExtrairConteudoComprovante(arrayEstabelecimentoAuttar.ToList(), "029")
            comprovanteVia.TipoVia = TipoViaComprovanteTEF.ViaEstabelecimento
            retorno.Add(comprovanteVia)
        End If

        Return retorno
    End Function
End Class
End Namespace
