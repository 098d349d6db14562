Imports ClassesMisterChefNet

''' <summary>
''' The PAF-ECF file made after a Z (RegistroPafEcf of the core library: U1, A2, P2, E2, E3, S2,
''' S3, R01-R07 of the Z's day, signed), under the names and shapes the back-ends call it.
''' </summary>
Module ArquivoPafEcf

    ''' <summary>
    ''' DataZ is the Z's date as RetornaUltimaZ leaves it in Retorno1. Returns the file's path, or
    ''' "" when there was nothing to write.
    ''' </summary>
    Function GeraArquivoPafEcf(ByVal DataZ As String, ByVal Caixa As String, ByVal StringConnR As String, ByVal SerieECF As String, ByVal ModeloECF As String, ByVal UF As String, Optional ByVal Silencioso As Boolean = False) As String
        GeraArquivoPafEcf = ""
        Dim ComCLS As New ClasseFuncoesGerais
        Try
            Dim dia As Date = If(IsDate(DataZ), CDate(DataZ), Today)
            Dim registro As New RegistroPafEcf(ComCLS) With {.Silencioso = Silencioso}
            GeraArquivoPafEcf = registro.MontarArquivoPafEcf(CInt(Val(Config.NumeroLojaIni)), dia, dia, "", SerieECF)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "PAF-ECF " & ModeloECF & " " & SerieECF, True)
        End Try
    End Function

    Function GeraTempPaf(ByVal ler As ClassesFiscais.proc_ler, ByVal reducao As ClassesEpson.EpsonReducaoZ, ByVal Caixa As String, ByVal UltimaReducaoZ As String, ByVal UltimoENI As String) As String
        Return GeraArquivoPafEcf(reducao.numeroZ, Caixa, Config.ConexaoDados, ler.NumSerie, "EPSON", Config.ConfigEstado, True)
    End Function

    ''' <summary>
    ''' One hexadecimal digit as its four bits, e.g. "A" gives "1010".
    ''' </summary>
    Function C_hexaBin(ByVal Hexa As String) As String
        Return Convert.ToString(Convert.ToInt32(Trim(Hexa), 16), 2).PadLeft(4, "0"c)
    End Function

End Module

''' <summary>
''' Makes the PAF-ECF file of the Z kept in ClassesFiscais.ReducaoZ; Arquivo gets its path.
''' </summary>
Public Class ClassThreadGerarPafEcf
    Public Sub New(ByVal Fiscais As ClassesFiscais, ByVal Ecf As ClassesBematech, ByVal SerieECF As String, ByRef Arquivo As String)
        With Fiscais.ReducaoZ
            Arquivo = GeraArquivoPafEcf(.Retorno1, .COO, Config.ConexaoDados, SerieECF, .Modelo, Config.ConfigEstado, True)
        End With
    End Sub
End Class
