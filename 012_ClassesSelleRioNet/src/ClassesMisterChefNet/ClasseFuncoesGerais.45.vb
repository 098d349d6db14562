' Builds the approximate-tax notice for a receipt from federal, state and municipal amounts, a
' source, the configured state and a key; quebraLinha selects a multi-line layout or a single run
' of text.
Namespace ClassesMisterChefNet

Partial Public Class ClasseFuncoesGerais

Public Function TextoComplementarOlhoNoImposto(ByVal valorTributosFederais As String, ByVal valorTributosEstaduais As String, ByVal valorTributosMunicipais As String, ByVal fonte As String, ByVal chave As String, ByVal quebraLinha As Boolean) As String

        Dim text As String = "Valor aproximado dos tributos deste cupom:"

        If quebraLinha Then
            ' Amounts are formatted as given, without the zero check used in the other layout.
            text += vbCrLf & FormataPreco(valorTributosFederais) & " Federal"
            text += ", " & FormataPreco(valorTributosEstaduais) & " Estadual"
            text += ", " & FormataPreco(valorTributosMunicipais) & " Municipal"
            text += vbCrLf & "Fonte:" & fonte & " " & Configuracoes.Config.ConfigEstado & " " & chave & " (Conf. Lei 12.741/12)"
        Else
            ' Values that C_decCampo reads as zero or below become a fixed "R$: 0,00".
            If C_decCampo(valorTributosFederais) > 0 Then
                ' quebraLinha is False here, so each IIf adds nothing and the parts join with no
                ' separator.
                text &= IIf(quebraLinha, vbCrLf, "") & "R$: " & FormataPreco(valorTributosFederais) & " Federal"
            Else
                text &= IIf(quebraLinha, vbCrLf, "") & "R$: 0,00 Federal"

            End If

            If C_decCampo(valorTributosEstaduais) > 0 Then
                text &= IIf(quebraLinha, vbCrLf, "") & "R$: " & FormataPreco(valorTributosEstaduais) & " Estadual"
            Else
                text &= IIf(quebraLinha, vbCrLf, "") & "R$: 0,00 Estadual"

            End If

            If C_decCampo(valorTributosMunicipais) > 0 Then
                text &= IIf(quebraLinha, vbCrLf, "") & "R$: " & FormataPreco(valorTributosMunicipais) & " Municipal"
            Else
                text &= IIf(quebraLinha, vbCrLf, "") & "R$: 0,00 Municipal"

            End If

            ' Unlike the multi-line layout, no law reference follows the key.
            text &= IIf(quebraLinha, vbCrLf, "") & "Fonte: " & fonte & " " & Configuracoes.Config.ConfigEstado & " " & chave

        End If

        Return text

    End Function

End Class

End Namespace
