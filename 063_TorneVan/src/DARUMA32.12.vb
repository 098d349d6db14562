Partial Module DARUMA32

    ''' <summary>
    ''' The last Z as DarumaReducaoZECF keeps it (the Z's date in X1 and X2).
    ''' </summary>
    Class DadosUltimaZ
        Public X1 As String
        Public X2 As String
    End Class

    Private UltimaZ As New DadosUltimaZ

    ''' <summary>
    ''' The ECF the PAF-ECF file is made for: the configured serial.
    ''' </summary>
    Private ReadOnly Property SerieECFPafEcf As String
        Get
            Return Config.ConfigSerieECF
        End Get
    End Property

    ''' <summary>
    ''' Makes the PAF-ECF file of the Z in ReducaoZ for the ECF in SerieECF, on the thread that runs
    ''' GerarArquivo; arquivo gets its path.
    ''' </summary>
    Class ThreadGerarPafEcf
        Public ReducaoZ As DadosUltimaZ
        Public SerieECF As String
        Public arquivo As String

        Public Sub GerarArquivo()
            arquivo = GeraArquivoPafEcf(ReducaoZ.X1, ReducaoZ.X2, Config.ConexaoDados, SerieECF, "DARUMA 600", Config.ConfigEstado, True)
        End Sub
    End Class

End Module
