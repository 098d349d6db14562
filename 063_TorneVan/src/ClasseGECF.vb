''' <summary>
''' Stand-in for the G-ECF client: in G-ECF mode the till hands its fiscal commands to the PC that
''' owns the printer (the G-ECF manager, 044), whose command loop is not in this checkout. Each
''' command here reports that no G-ECF server answers, so the callers take their error branch.
''' </summary>
Public Module ClasseGECF
    Public ExibeErro As String = ""
    Public ExibeRetorno As String = ""

    Private Function SemServidor() As Boolean
        ExibeRetorno = ""
        ExibeErro = "Servidor G-ECF não disponível."
        Return False
    End Function

    Public Function ValidaGECF(ByVal Alerta As Boolean) As Boolean
        If Alerta Then MsgBox("Servidor G-ECF não disponível.", MsgBoxStyle.Exclamation, "G-ECF")
        Return SemServidor()
    End Function

    Public Function ValidaGECF_Remoto() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFAbreGaveta(ByVal Alerta As Boolean) As Boolean
        Return ValidaGECF(Alerta)
    End Function

    Public Function GECFArquivoCotepe(ByVal Data1 As String, ByVal Data2 As String, ByVal Alerta As Boolean) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFCancelaCupom(ByVal COO As String, ByVal Vinculado As Boolean) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFDownloadMFD(ByVal dayOne As String, ByVal dayTwo As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFImprimeRelatorioGerencial(ByVal Texto As String, ByVal Relatorio As String, ByVal Remoto As Boolean) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFImprimeSangria(ByVal Valor As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFImprimeSuprimento(ByVal Valor As String, ByVal Forma As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFImprimeTEF(ByVal ArquivoTEF As String, ByVal Caixa As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFImprimeTEFADM(ByVal ArquivoTEF As String, ByVal Caixa As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFInicializaPeriodo(ByVal Valor As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFLeituraMemoriaData(ByVal Data1 As String, ByVal Data2 As String, ByVal Serial As Boolean) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFLeituraMemoriaReducao(ByVal Reducao1 As String, ByVal Reducao2 As String, ByVal Serial As Boolean) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFTransferenciaMesa(ByVal Mesa1 As String, ByVal Mesa2 As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFTransferenciaMesaItem(ByVal Mesa1 As String, ByVal Mesa2 As String, ByVal Item As String) As Boolean
        Return SemServidor()
    End Function

    Public Function GECFLeituraX() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFMapaResumo() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFRelatorioTipo60Analitico() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFRelatorioTipo60Mestre() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFRetornaCNPJMDF() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFImprimeCardapio() As Boolean
        Return SemServidor()
    End Function

    Public Function GECFRelatorioResumoMesa() As Boolean
        Return SemServidor()
    End Function
End Module
