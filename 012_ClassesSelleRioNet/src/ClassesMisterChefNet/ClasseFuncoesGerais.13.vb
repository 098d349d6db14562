' Reads per-printer print settings from INI files and checks through the database whether a
' production print exists for a table. Each settings reader uppercases the INI path and picks a
' section name from it. The main MisterChefNet INI and sector files use "IMPRESSORA <point>", and
' the terminals INI uses "IMPRESSORA <point> TERMINAL <terminal>". The reader then gets one key
' through Config.LeDadoArquivoIni with a fixed default. The logo reader also looks up a
' printer-model row through ProcuraCampoBD1 and takes the shared Retorno1 value that call leaves
' behind. Each function seeds its return value first, so when no path case matches or an exception
' is caught, the caller gets that seed.
Imports System.Management
Imports System.ServiceProcess
Imports System.IO.Ports
Imports Util
Imports ICSharpCode.SharpZipLib.Zip
Imports [Compactar] = Util.Compactacao
Imports Util.Validadores.Validators
Imports ClassesMisterChefNet.ServiceSAT
Imports ClassesMisterChefNet.Configuracoes
Imports EmissorEletronico.CFe_Utils
Imports System.Xml.Schema

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais

        ''' <summary>
        ''' Reads the "Corte" key with default "0". The path is compared after UCase, so
        ''' "c:\ms\misterchefnet\terminais.ini" also matches its case. For example, point "2",
        ''' terminal "5" and the terminals INI give section "IMPRESSORA 2 TERMINAL 5". Any unmatched
        ''' path returns "".
        ''' </summary>
        Function MontaCorteArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaCorteArquivoImpressao = ""
            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        MontaCorteArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Corte", "0", ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        MontaCorteArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "Corte", "0", ArquivoINI)
                    Case Else
                        ' This is a substring test on the uppercased path, so a file such as
                        ' "C:\MS\COMANDAS\SETORES\SETOR3.INI" matches. Terminal is ignored here,
                        ' and the plain point section is read from that file.
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            MontaCorteArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Corte", "0", ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                ' On failure the exception message goes to MontaMsgErro and then MontaInsertErro,
                ' and the function still returns the "" seeded above.
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Reads "NomePontoProducao" using the same three path cases as the other readers. The
        ''' default is the point itself, so a printer with no name configured for point "3" is named
        ''' "3".
        ''' </summary>
        Function MontaNomeProducaoArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaNomeProducaoArquivoImpressao = ""
            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        MontaNomeProducaoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "NomePontoProducao", PontoImpressao, ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        MontaNomeProducaoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "NomePontoProducao", PontoImpressao, ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            MontaNomeProducaoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "NomePontoProducao", PontoImpressao, ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Returns a logo block only when the section's "Logotipo" key equals "1". Otherwise it
        ''' returns the initial Nullo value.
        ''' </summary>
        Function ValidaLogotipoArquivoImpressao(ByVal ArqIni As String, ByVal PontoDeImpressao As String, ByVal Terminal As String) As String
            ValidaLogotipoArquivoImpressao = Nullo
            Try
                Select Case UCase(ArqIni)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        ' The model read here uses the same "MECAF 402" default as
                        ' MontaModeloArquivoImpressao, so both agree when the key is absent.
                        If Config.LeDadoArquivoIni("IMPRESSORA " & PontoDeImpressao, "Logotipo", 0, ArqIni) = "1" Then
                            ' Formata_Texto_Dados formats the model name, which is appended to
                            ' "ImpressoraCaracteres " to form the command passed to
                            ' ProcuraCampoBD1 with field "Logotipo". The result is read from
                            ' Retorno1 next, so this call must come first.
                            ProcuraCampoBD1("Logotipo", Config.ConexaoDados, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoDeImpressao, "Modelo", "MECAF 402", ArqIni)), False, True)
                            ' An empty Retorno1 leaves the return at Nullo. A non-empty value gets
                            ' a trailing newline so the following print text starts on its own
                            ' line.
                            If Retorno1 <> "" Then
                                ValidaLogotipoArquivoImpressao = Retorno1 & vbNewLine
                            End If
                        End If
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        If Config.LeDadoArquivoIni("IMPRESSORA " & PontoDeImpressao & " TERMINAL " & Terminal, "Logotipo", 0, ArqIni) = "1" Then
                            ' Logotipo and Modelo are both read from the per-terminal section.
                            ProcuraCampoBD1("Logotipo", Config.ConexaoDados, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoDeImpressao & " TERMINAL " & Terminal, "Modelo", "MECAF 402", ArqIni)), False, True)
                            If Retorno1 <> "" Then
                                ValidaLogotipoArquivoImpressao = Retorno1 & vbNewLine
                            End If
                        End If
                    ' Unlike the other readers, this branch has no sector-path test. Any other
                    ' path is read using the plain point section.
                    Case Else
                        If Config.LeDadoArquivoIni("IMPRESSORA " & PontoDeImpressao, "Logotipo", 0, ArqIni) = "1" Then
                            ProcuraCampoBD1("Logotipo", Config.ConexaoDados, "ImpressoraCaracteres " & Util.Conversoes.Converters.Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PontoDeImpressao, "Modelo", "MECAF 402", ArqIni)), False, True)
                            If Retorno1 <> "" Then
                                ValidaLogotipoArquivoImpressao = Retorno1 & vbNewLine
                            End If
                        End If
                End Select
            Catch ex As Exception
                ' Errors here are only shown with MsgBox, not passed to MontaMsgErro or
                ' MontaInsertErro.
                MsgBox(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Reads "QuebraLinha" with default "0", following the same path rules as
        ''' MontaCorteArquivoImpressao.
        ''' </summary>
        Function MontaQuebraLinhaArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaQuebraLinhaArquivoImpressao = ""
            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        MontaQuebraLinhaArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "QuebraLinha", "0", ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        MontaQuebraLinhaArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "QuebraLinha", "0", ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            MontaQuebraLinhaArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "QuebraLinha", "0", ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Reads "Avanco" with default "8". A section without the key yields "8", not "".
        ''' </summary>
        Function MontaAvancoArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaAvancoArquivoImpressao = ""
            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        MontaAvancoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Avanco", "8", ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        MontaAvancoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "Avanco", "8", ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("C:\Ms\Comandas\Setores\Setor")) > 0 Then
                            MontaAvancoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Avanco", "8", ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Reads "Maquina", the target machine. Its default is the current PC name from
        ''' Config.ConsultaNomePC, which is evaluated on every call before the INI read. A printer
        ''' with no machine set therefore resolves to the local computer.
        ''' </summary>
        Function MontaDestinoArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaDestinoArquivoImpressao = ""

            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        MontaDestinoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Maquina", Config.ConsultaNomePC(), ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        MontaDestinoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "Maquina", Config.ConsultaNomePC(), ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            MontaDestinoArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Maquina", Config.ConsultaNomePC(), ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Reads "Modelo" with default "MECAF 402". An unknown path still returns "" rather than
        ''' the default, because no read happens.
        ''' </summary>
        Function MontaModeloArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaModeloArquivoImpressao = ""
            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"


                        MontaModeloArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Modelo", "MECAF 402", ArquivoINI)

                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"

                        MontaModeloArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "Modelo", "MECAF 402", ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            MontaModeloArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Modelo", "MECAF 402", ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Reads "NumeroVias" with default "1", so a missing key means one copy. The result is
        ''' returned as a string, so callers must convert it themselves.
        ''' </summary>
        Function MontaViasArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
            MontaViasArquivoImpressao = ""
            Try
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        MontaViasArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "NumeroVias", "1", ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        MontaViasArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "NumeroVias", "1", ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            ' The default is written as the number 1 here instead of the string
                            ' "1". VB converts it on the call, so the three branches share the
                            ' same default.
                            MontaViasArquivoImpressao = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "NumeroVias", 1, ArquivoINI)
                        End If
                End Select
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Asks the ImpressaoProducaoChecaExiste procedure whether a print exists for the table,
        ''' point and closed flag. It returns True only when ProcuraCampos1 reports finding the
        ''' "Mesa" field.
        ''' </summary>
        Function ChecaExisteImpressao(ByVal Conn As String, ByVal Mesa As String, ByVal Ponto As String, ByVal Web As Boolean, ByVal Encerrado As Boolean) As Boolean
            ChecaExisteImpressao = False
            Try
                'PODE USAR OS PONTOS 1 A 99
                Dim SComando As String = "Execute ImpressaoProducaoChecaExiste "
                ' Each argument is run through its type-specific formatter before being appended.
                ' The command becomes "Execute ImpressaoProducaoChecaExiste " followed by table,
                ' point and closed flag, in that order and separated by commas. That order must
                ' match the procedure's parameters.
                SComando = SComando & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
                SComando = SComando & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Ponto)
                SComando = SComando & "," & Util.Conversoes.Converters.Formata_Booelano_Dados(Encerrado)

                ' Any result other than True, including an exception caught below, leaves the
                ' return False. An error is therefore indistinguishable from "no print found".
                If ProcuraCampos1("Mesa", Conn, SComando, False) = True Then
                    ChecaExisteImpressao = True
                Else
                    ChecaExisteImpressao = False
                    Exit Function
                End If
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        End Function

    End Class
End Namespace
