Partial Module DARUMA32

    ''' <summary>
    ''' The last Z as DarumaReducaoZECF keeps it (the Z's date in X1 and X2).
    ''' </summary>
    Class CentavosZ
        Public X1 As String
        Public X2 As String
    End Class

    Private Centavos As New CentavosZ

    ''' <summary>
    ''' The ECF the PAF-ECF file is made for: the configured serial.
    ''' </summary>
    Private ReadOnly Property CentavosCache As String
        Get
            Return Config.ConfigSerieECF
        End Get
    End Property

    ''' <summary>
    ''' Makes the PAF-ECF file of the Z in Suprimento for the ECF in Cache, on the thread that runs
    ''' GerarArquvio; arquivo gets its path.
    ''' </summary>
    Class CentavosTemp
        Public Suprimento As CentavosZ
        Public Cache As String
        Public arquivo As String

        Public Sub GerarArquvio()
            arquivo = GeraArquivoPafEcf(Suprimento.X1, Suprimento.X2, Config.ConexaoDados, Cache, "DARUMA 600", Config.ConfigEstado, True)
        End Sub
    End Class

End Module
