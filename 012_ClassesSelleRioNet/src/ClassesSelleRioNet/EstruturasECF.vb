Namespace ClassesMisterChefNet
    ''' <summary>Alíquota programada no ECF (Tipo "T" ICMS, "S" ISS).</summary>
    Public Structure AliqECF
        Public Indice As String
        Public Valor As String
        Public Tipo As String
    End Structure

    ''' <summary>Base de cálculo de ICMS por alíquota da última redução Z.</summary>
    Public Structure IcmsECF
        Public Valor As String
    End Structure

    ''' <summary>Base de cálculo de ISS por alíquota da última redução Z.</summary>
    Public Structure IssECF
        Public Valor As String
    End Structure

    ''' <summary>Produto conferido na tributação do ECF.</summary>
    Public Structure fisc
        Public Codigo As Double
        Public Nome As String
        Public Preco As Double
        Public Imposto As Double
        Public Tributo As String
    End Structure

    ''' <summary>Parcela de pagamento.</summary>
    Public Class Parc
    End Class
End Namespace
