Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' The proxy this program shares with 014 (ServicoSiteTELSAREX_Alternativo.Service1) reads
        ''' its address under 014's setting name: here it is the licence site's address.
        ''' </summary>
        Public ReadOnly Property Configuracoes_ServicoSiteTELSAREX_Alternativo_Service1() As String
            Get
                Return Me.Autenticador_ServicoSiteTELSAREX_Service1
            End Get
        End Property
    End Class
End Namespace
