''' <summary>
''' Module fields are shared, so every caller uses this one instance.
''' </summary>
Module DeclaracoesECF
    '@--- Função para uso do ECFs. Chama a classe ClassesFiscais. ---
    Public UsarECF As New BelriTiaECF.ClassesFiscais
End Module
