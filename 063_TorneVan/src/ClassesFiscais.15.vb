' Runs ECF reports chosen by a model string (a memory read over a reduction range, an X reading, a
' summary map, and type 60 master and analytic records) and pads or formats values. Each report
' function follows the same order: call frmClear, pass serieCompara, pass totalCompara only when
' comTempECF is set, then hand off to the model's own class or declaration. Results go back in two
' ways. The Boolean return value reports success. The shared RetornoErro and RetornoTexto fields
' carry text copied from that model's ExibeErro or ExibeRetorno.
Imports SegurancaSelleRio
Imports System.Security.Cryptography
Imports System.IO.Ports
Imports System.Net.Mail
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ECF.Bematech
Imports ClassesSelleRioNet
Partial Public Class ClassesFiscais

    ''' <summary>
    ''' Sends the reduction range Reducao1ECF to Reducao2ECF to the model's memory-read routine,
    ''' together with the SerialECF flag. It returns True only when that routine reports success.
    ''' </summary>
    Public Function LeituraMemoriaReducoesECF(ByVal ModeloECF As String, ByVal Reducao1ECF As String, ByVal Reducao2ECF As String, ByVal SerialECF As Boolean, ByVal Simples As Boolean, ByVal SerieECF As String, ByVal comTempECF As Boolean, ByVal UF As String) As Boolean

        ' The return starts at False, so any branch that assigns nothing reports failure.
        LeituraMemoriaReducoesECF = False

        ' frmClear runs before either check, so it runs even when a check rejects the call.
        frmClear("")
        Try
            ' A failed serieCompara ends the call with False before any model routine is reached.
            ' The function itself sets no RetornoErro here.
            If serieCompara(ModeloECF, True, UF, True) = False Then
                LeituraMemoriaReducoesECF = False
                Exit Function
            End If

            ' The totalCompara gate applies only when comTempECF is True. With False, the model
            ' routine is called after serieCompara alone.
            If comTempECF Then
                If totalCompara(ModeloECF, True) = False Then
                    LeituraMemoriaReducoesECF = False
                    Exit Function
                End If
            End If

            ' Matching is exact and case-sensitive on the whole string. For example, "Epson" or
            ' "DARUMA 600 " with a trailing space falls to Case Else.
            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"
                    ' The G-ECF branch only mirrors the routine's Boolean. Neither RetornoErro nor
                    ' RetornoTexto is touched, so they keep values from an earlier call.
                    If ClasseGECF.GECFLeituraMemoriaReducao(Reducao1ECF, Reducao2ECF, SerialECF) Then
                        LeituraMemoriaReducoesECF = True

                    Else
                        LeituraMemoriaReducoesECF = False

                    End If

                Case "DARUMA 345", "DARUMA 600"
                    ' Daruma, Bematech, Epson, Sweda and Elgin also receive Simples. The G-ECF and
                    ' ZPM calls take only the range and SerialECF.
                    If DARUMA32.DarumaLeituraMemoriaReducaoECF(Reducao1ECF, Reducao2ECF, SerialECF, Simples) = False Then
                        LeituraMemoriaReducoesECF = False
                        RetornoErro = DARUMA32.ExibeErro

                    Else
                        LeituraMemoriaReducoesECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno

                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                    ' On False, the error text is read from the same object that ran the read, so
                    ' it describes this call's failure.
                    If _ecfBema.BematechLeituraMemoriaReducaoECF(Reducao1ECF, Reducao2ECF, SerialECF, Simples) = False Then
                        LeituraMemoriaReducoesECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        LeituraMemoriaReducoesECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If


                Case "EPSON"
                    If ClassesEpson.EpsonLeituraMemoriaECF(Reducao1ECF, Reducao2ECF, SerialECF, 0, Simples) = False Then
                        LeituraMemoriaReducoesECF = False
                        RetornoErro = ClassesEpson.ExibeErro

                    Else
                        LeituraMemoriaReducoesECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno

                    End If

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaLeituraMemoriaReducoesECF(Reducao1ECF, Reducao2ECF, SerialECF, Simples) = False Then
                        LeituraMemoriaReducoesECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        LeituraMemoriaReducoesECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno

                    End If

                Case "ZPM"
                    If ClassesZPM.ZPMLeituraMemoriaReducoesECF(Reducao1ECF, Reducao2ECF, SerialECF) = False Then
                        LeituraMemoriaReducoesECF = False
                        RetornoErro = ClassesZPM.ExibeErro

                    Else
                        LeituraMemoriaReducoesECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno

                    End If

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginLeituraMemoriaReducaoECF(Reducao1ECF, Reducao2ECF, SerialECF, Simples) = False Then
                        LeituraMemoriaReducoesECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        LeituraMemoriaReducoesECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno

                    End If

                ' Only this branch sets RetornoErro when the model string is unknown. Callers can
                ' tell an unknown model from a device failure by that text.
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    LeituraMemoriaReducoesECF = False
            End Select
        Catch e As Exception
            MsgBox(e.Message)
        End Try


    End Function

    ''' <summary>
    ''' Runs an X reading on the selected model, using the same gate order and result fields as the
    ''' memory read. GerencialECF is not passed to any model here.
    ''' </summary>
    Public Function LeituraXECF(ByVal ModeloECF As String, ByVal GerencialECF As String, ByVal SerieECF As String, ByVal comTempECF As Boolean, ByVal UF As String) As Boolean

        LeituraXECF = False

        frmClear("")
        Try
            If serieCompara(ModeloECF, True, UF, True) = False Then
                LeituraXECF = False
                Exit Function
            End If

            If comTempECF Then
                If totalCompara(ModeloECF, True) = False Then
                    LeituraXECF = False
                    Exit Function
                End If
            End If

            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"
                    If ClasseGECF.GECFLeituraX() Then
                        LeituraXECF = True

                    Else
                        LeituraXECF = False

                    End If

                Case "DARUMA 345", "DARUMA 600"
                    ' Daruma and Bematech call their declaration functions directly, and those
                    ' return an integer where 0 means failure. The messages still come from the
                    ' DARUMA32 and _ecfBema helper objects.
                    If DeclaracoesDaruma.iLeituraX_ECF_Daruma() = 0 Then
                        LeituraXECF = False
                        RetornoErro = DARUMA32.ExibeErro

                    Else
                        LeituraXECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno

                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If DeclaracoesBematech.Bematech_FI_LeituraX() = 0 Then
                        LeituraXECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        LeituraXECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If


                Case "EPSON"
                    If ClassesEpson.EpsonLeituraXECF() = False Then
                        LeituraXECF = False
                        RetornoErro = ClassesEpson.ExibeErro

                    Else
                        LeituraXECF = True
                        RetornoTexto = ClassesEpson.ExibeRetorno

                    End If
                Case "SWEDA MFD"

                    If ClassesSweda.SwedaLeituraXECF() = False Then
                        LeituraXECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        LeituraXECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno

                    End If

                Case "ZPM"
                    If ClassesZPM.ZPMLeituraXECF() = False Then
                        LeituraXECF = False
                        RetornoErro = ClassesZPM.ExibeErro

                    Else
                        LeituraXECF = True
                        RetornoTexto = ClassesZPM.ExibeRetorno

                    End If

                Case "ELGIN LOGGER"
                    ' The Elgin X reading sets only the Boolean. RetornoErro and RetornoTexto are
                    ' left as they were, unlike the Elgin branches in the other reports.
                    If DeclaracoesElgin.Elgin_LeituraX() = 0 Then
                        LeituraXECF = False
                    Else
                        LeituraXECF = True
                    End If

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    LeituraXECF = False

            End Select
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Generates the summary map on the selected model. On success, three of the branches also show
    ''' the user the fixed file path where the map was written.
    ''' </summary>
    Public Function MapaResumoECF(ByVal ModeloECF As String, ByVal SerieECF As String, ByVal comTempECF As Boolean, ByVal UF As String) As Boolean
        MapaResumoECF = False

        frmClear("")
        Try
            If serieCompara(ModeloECF, True, UF, True) = False Then
                MapaResumoECF = False
                Exit Function
            End If

            If comTempECF Then
                If totalCompara(ModeloECF, True) = False Then
                    MapaResumoECF = False
                    Exit Function
                End If
            End If

            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"
                    If ClasseGECF.GECFMapaResumo() Then
                        MapaResumoECF = True

                    Else
                        MapaResumoECF = False

                    End If

                Case "DARUMA 345", "DARUMA 600"
                    ' iRet is cleared first so that a failed or skipped assignment cannot leave a
                    ' non-zero value from an earlier call that would read as success.
                    DARUMA32.iRet = 0
                    DARUMA32.iRet = DeclaracoesDaruma.rGerarMapaResumo_ECF_Daruma()
                    If DARUMA32.iRet = 0 Then
                        ' The CBool value is overwritten two lines later. DarumaRetornoECF is kept
                        ' for whatever it does when called, and ErroLeve alone decides the result.
                        MapaResumoECF = CBool(DARUMA32.DarumaRetornoECF(True))

                        ' A zero return with ErroLeve True still counts as success, so a light
                        ' error does not fail the map. Any other zero return gives False.
                        If DARUMA32.ErroLeve = True Then
                            MapaResumoECF = True

                        Else
                            MapaResumoECF = False

                        End If

                    Else
                        ' Here a non-zero iRet means success, the reverse of the zero test above.
                        MapaResumoECF = True
                        RetornoTexto = DARUMA32.ExibeRetorno
                        ' The box offers OK and Cancel, but the answer is discarded, so Cancel
                        ' does not undo or change the result.
                        MsgBox("Mapa resumo gerado em C:\MAPA_RESUMO.txt", MsgBoxStyle.OkCancel, "ECF")

                    End If

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If DeclaracoesBematech.Bematech_FI_MapaResumo() = 0 Then
                        MapaResumoECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        MapaResumoECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                        ' Bematech, Sweda and Elgin all report the same path, C:\Retorno.txt.
                        ' Daruma reports C:\MAPA_RESUMO.txt.
                        MsgBox("Mapa resumo gerado em C:\Retorno.txt", MsgBoxStyle.OkCancel, "ECF")
                    End If


                Case "EPSON"
                    MapaResumoECF = True

                Case "SWEDA MFD"

                    If DeclaracoesSweda.ECF_MapaResumo() = 0 Then
                        MapaResumoECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        MapaResumoECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno
                        MsgBox("Mapa resumo gerado em C:\Retorno.txt", MsgBoxStyle.OkCancel, "ECF")

                    End If

                Case "ZPM"
                    MapaResumoECF = True

                Case "ELGIN LOGGER"
                    If DeclaracoesElgin.Elgin_MapaResumo() = 0 Then
                        MapaResumoECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        MapaResumoECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno
                        MsgBox("Mapa resumo gerado em C:\Retorno.txt", MsgBoxStyle.OkCancel, "ECF")

                    End If

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    MapaResumoECF = False

            End Select
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces the type 60 master record on the selected model. It keeps the same gate order and
    ''' the 0-means-failure test on each declaration call.
    ''' </summary>
    Public Function Relatorio60MECF(ByVal ModeloECF As String, ByVal SerieECF As String, ByVal comTempECF As Boolean, ByVal UF As String) As Boolean
        Relatorio60MECF = False

        frmClear("")
        Try
            If serieCompara(ModeloECF, True, UF, True) = False Then
                Relatorio60MECF = False
                Exit Function
            End If

            If comTempECF Then
                If totalCompara(ModeloECF, True) = False Then
                    Relatorio60MECF = False
                    Exit Function
                End If
            End If

            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"
                    If ClasseGECF.GECFRelatorioTipo60Mestre() Then
                        Relatorio60MECF = True

                    Else
                        Relatorio60MECF = False

                    End If

                Case "DARUMA 345"

                Case "DARUMA 600"

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If DeclaracoesBematech.Bematech_FI_RelatorioTipo60Mestre() = 0 Then
                        Relatorio60MECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        Relatorio60MECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If


                Case "EPSON"
                    Relatorio60MECF = True

                Case "SWEDA MFD"
                    ' Sweda calls DeclaracoesSweda directly but takes its message text from
                    ' ClassesSweda, matching the pattern used in the summary map.
                    If DeclaracoesSweda.ECF_RelatorioTipo60Mestre() = 0 Then
                        Relatorio60MECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        Relatorio60MECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno

                    End If

                Case "ZPM"
                    Relatorio60MECF = True

                Case "ELGIN LOGGER"
                    If DeclaracoesElgin.Elgin_RelatorioTipo60Mestre() = 0 Then
                        Relatorio60MECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        Relatorio60MECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno

                    End If

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Relatorio60MECF = False

            End Select
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Normalises the decimal separator, then applies the VB Format mask. For example, "12,50"
    ''' becomes "12.50" before Mascara is applied.
    ''' </summary>
    Public Function Formata_Numeros(ByVal Texto As String, ByVal Mascara As String) As String
        Try
            ' Every comma is replaced, so "1,234,56" becomes "1.234.56" rather than a single
            ' decimal point.
            Texto = Replace(Texto, ",", ".")
            Formata_Numeros = Format(Texto, Mascara)
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Fits text to an exact width for a Sintegra field. Shorter text is right-padded with spaces,
    ''' equal text is returned as is, and longer text is rejected with a message naming the record,
    ''' the field and both lengths.
    ''' </summary>
    Public Function Formata_Texto_Sintegra(ByVal NOME_REGISTRO As String, ByVal Nome_Campo As String, ByVal Texto_Sintegra As String, ByVal Tamanho As Integer) As String
        Dim Falta As Integer
        Try
            ' Oversized text is never truncated. The caller receives Nullo instead and must handle
            ' it.
            If Len(Texto_Sintegra) > Tamanho Then
                MsgBox("Campo: " & Nome_Campo & vbCr & "Tamanho aceito: " & Tamanho & vbCr & "Tamanho do texto:" & Len(Texto_Sintegra), vbExclamation, "Sintegra - " & NOME_REGISTRO)
                Formata_Texto_Sintegra = Nullo
                Exit Function
            End If
            If Len(Texto_Sintegra) = Tamanho Then
                Formata_Texto_Sintegra = Texto_Sintegra
                Exit Function
            End If
            If Len(Texto_Sintegra) < Tamanho Then
                ' For example, "ABC" with Tamanho 5 gives Falta = 2 and returns "ABC  ". Len of
                ' Nothing is 0, so Nothing comes back as Tamanho spaces.
                Falta = Tamanho - Len(Texto_Sintegra)
                Formata_Texto_Sintegra = Texto_Sintegra & Space(Falta)
                Exit Function
            End If
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces the type 60 analytic record, with the same structure as the master record routine.
    ''' Each supported model calls its own analytic function.
    ''' </summary>
    Public Function Relatorio60AECF(ByVal ModeloECF As String, ByVal SerieECF As String, ByVal comTempECF As Boolean, ByVal UF As String) As Boolean
        Relatorio60AECF = False

        frmClear("")
        Try
            If serieCompara(ModeloECF, True, UF, True) = False Then
                Relatorio60AECF = False
                Exit Function
            End If

            If comTempECF Then
                If totalCompara(ModeloECF, True) = False Then
                    Relatorio60AECF = False
                    Exit Function
                End If
            End If

            Select Case ModeloECF
                Case "AFRAC"

                Case "G-ECF"
                    If ClasseGECF.GECFRelatorioTipo60Analitico() Then
                        Relatorio60AECF = True

                    Else
                        Relatorio60AECF = False

                    End If

                Case "DARUMA 345"

                Case "DARUMA 600"

                Case "DARUMA318"

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If DeclaracoesBematech.Bematech_FI_RelatorioTipo60Analitico() = 0 Then
                        Relatorio60AECF = False
                        RetornoErro = _ecfBema.ExibeErro

                    Else
                        Relatorio60AECF = True
                        RetornoTexto = _ecfBema.ExibeRetorno
                    End If


                Case "EPSON"

                Case "SWEDA MFD"
                    If DeclaracoesSweda.ECF_RelatorioTipo60Analitico() = 0 Then
                        Relatorio60AECF = False
                        RetornoErro = ClassesSweda.ExibeErro

                    Else
                        Relatorio60AECF = True
                        RetornoTexto = ClassesSweda.ExibeRetorno

                    End If

                Case "ZPM"
                    Relatorio60AECF = True

                Case "ELGIN LOGGER"
                    ' The Elgin analytic call uses the same zero test and fills RetornoErro or
                    ' RetornoTexto from _ecfElgin, as its master record branch does.
                    If DeclaracoesElgin.Elgin_RelatorioTipo60Analitico() = 0 Then
                        Relatorio60AECF = False
                        RetornoErro = _ecfElgin.ExibeErro

                    Else
                        Relatorio60AECF = True
                        RetornoTexto = _ecfElgin.ExibeRetorno

                    End If

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Relatorio60AECF = False

            End Select
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Function

End Class
