' Reads and rewrites the FiscalManager properties file, a list of key=value lines at a fixed path.
' AlterarConfiguracoes replaces the value of each key found in the given list, appends keys the
' file lacks, and copies two keys into the local NFe table. ObterValorConfiguracao reads one
' value. Both methods parse lines with the same FormatoTag pattern.
Imports System.IO
Imports System.Text.RegularExpressions
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Public Module HelperConfigFM

    Private Const ARQUIVO_CONFIGURACAO_FM As String = "C:\NFCE\app\fiscalManager.properties"

    ''' <summary>
    ''' The tag is everything before the first '=' and the value is the rest of the line, so "KEY =
    ''' x" yields tag "KEY " with a trailing space; lines with no '=' never match.
    ''' </summary>
    Private FormatoTag As New Regex("(?<tag>[^=]+)=(?<value>.*)")

    Sub AlterarConfiguracoes(configuracoes As List(Of ConfiguracaoAmbienteNFCe))
        If Not File.Exists(ARQUIVO_CONFIGURACAO_FM) Then
            MsgBox("Não foi possível localizar o arquivo de configuração do FiscalManager." & vbCrLf &
                   "Por favor, confirme se a instalação do FiscalManager foi concluída com sucesso.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim ConfiguracaoFM As List(Of String) = File.ReadAllLines(ARQUIVO_CONFIGURACAO_FM).ToList()
        For i As Integer = 0 To ConfiguracaoFM.Count - 1
            Dim MatchDeLinha As Match = FormatoTag.Match(ConfiguracaoFM(i))
            If Not MatchDeLinha.Success Then
                Continue For
            End If

            Dim ConfiguracaoEditada As ConfiguracaoAmbienteNFCe =
                    configuracoes.FirstOrDefault(Function(config) config.Configuracao = MatchDeLinha.Groups("tag").Value)
            If ConfiguracaoEditada IsNot Nothing Then
                ConfiguracaoFM(i) = String.Format("{0}={1}", ConfiguracaoEditada.Configuracao, ConfiguracaoEditada.Valor)
                ' SEND_TYPE and NFCE_AMBIENTE are also copied into the NFe table. SEND_TYPE "1"
                ' stores Util.Booleano.banco(True) in ProcessamentoSincrono_NFCe, and
                ' NFCE_AMBIENTE "2" does the same for Homologacao_NFCe; any other value stores
                ' banco(False).
                If ConfiguracaoEditada.Configuracao.Equals("SEND_TYPE", StringComparison.CurrentCultureIgnoreCase) Then
                    Dim QueryProcessamentoSincrono As String = "UPDATE NFe SET " &
                                                               "ProcessamentoSincrono_NFCe = " & Util.Booleano.banco(ConfiguracaoEditada.Valor = "1")
                    DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, QueryProcessamentoSincrono, Config.TemWEB, True, False)
                End If
                If ConfiguracaoEditada.Configuracao.Equals("NFCE_AMBIENTE", StringComparison.CurrentCultureIgnoreCase) Then
                    Dim QueryHomologacao As String = "UPDATE NFe SET " &
                                                     "Homologacao_NFCe = " & Util.Booleano.banco(ConfiguracaoEditada.Valor = "2")
                    DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, QueryHomologacao, Config.TemWEB, True, False)
                End If

                configuracoes.Remove(ConfiguracaoEditada)
            End If
        Next

        ' Para o caso de alguma configuração não ter sido encontrada na configuração do fm
        ' já inclui no final.
        For Each ConfiguracaoRestante As ConfiguracaoAmbienteNFCe In configuracoes
            ConfiguracaoFM.Add(String.Format("{0}={1}", ConfiguracaoRestante.Configuracao, ConfiguracaoRestante.Valor))
        Next

        ' The whole file is written back as ASCII, so non-ASCII characters in any line are not
        ' kept.
        File.WriteAllLines(ARQUIVO_CONFIGURACAO_FM, ConfiguracaoFM, System.Text.Encoding.ASCII)
        MsgBox("Reinicie o aplicativo FiscalManager para que as alterações tenham efeito", MsgBoxStyle.Information)
    End Sub

    Public Function ObterValorConfiguracao(configuracao As String) As String
        If Not File.Exists(ARQUIVO_CONFIGURACAO_FM) Then
            Return ""
        End If
        Dim ConfiguracaoFM() As String = File.ReadAllLines(ARQUIVO_CONFIGURACAO_FM)
        For i As Integer = 0 To ConfiguracaoFM.Length - 1
            Dim MatchDeLinha As Match = FormatoTag.Match(ConfiguracaoFM(i))
            If Not MatchDeLinha.Success Then
                Continue For
            End If

            ' The key comparison here ignores case and returns the first matching line's value; a
            ' missing file or a missing key both give an empty string.
            If MatchDeLinha.Groups("tag").Value.Equals(configuracao, StringComparison.CurrentCultureIgnoreCase) Then
                Return MatchDeLinha.Groups("value").Value
            End If
        Next

        Return ""
    End Function

End Module

''' <summary>
''' Configuracao is written as the properties key and Valor as its value.
''' </summary>
Public Class ConfiguracaoAmbienteNFCe
    Public Property UF As String
    Public Property Ambiente As String
    Public Property Configuracao As String
    Public Property Valor As String
End Class
