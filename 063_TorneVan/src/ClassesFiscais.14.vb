' Sends fiscal printer (ECF) read requests to the driver for the printer brand named by a model
' string. Each function picks a branch by exact model name, converts the requested download type
' into the code that driver expects, calls the driver, and copies the driver's reply into
' RetornoTexto or its error into RetornoErro. Bematech goes through a singleton or the _ecfBema
' field, and Elgin through _ecfElgin. Daruma, Epson and Sweda are called through their class
' names. Exceptions are shown in a message box and the function then returns its fallback value.
Imports System
Imports System.IO.Ports
Imports System.Data.SqlTypes
Imports System.Math
Imports Microsoft.Win32
Imports ClassesSelleRioNet.Configuracoes
Imports System.Threading.Thread
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms
Imports System.Windows.Forms.Keys
Imports TorneVan.ClassesSweda
Imports TorneVan.ECF.Bematech
Imports TorneVan.DARUMA32
Imports TorneVan.ClassesEpson

Partial Public Class ClassesFiscais

#Region "Métodos - Leitura Arquivo MFD/ECF"

    ''' <summary>
    ''' Gerar Leitura Memória Fiscal Completo ECF
    ''' </summary>
    Public Function LeituraArquivoMFDECF(ModeloECF As String, Dado1ECF As String, Dado2ECF As String, TipoDownload As ClassesFiscais.enumTipoDownload, Optional ByVal TipoLayout As Integer = 0, Optional ByVal TelaEscolheMF As Boolean = False) As Boolean

        Dim ecfBema As ClassesBematech
        ' Stays False unless a driver call succeeds. Model names with empty branches and names
        ' that match no case also leave it False, so the function returns False for them.
        Dim r As Boolean = False
        ' Holds the range-type code sent to the driver. Each brand uses its own letters or digits
        ' for the same download type.
        Dim resultado As String

        frmClear("")

        ' A new instance is created on each call. Its PublicKeyPAF and PrivateKeyPAF are passed to
        ' the Bematech and Elgin drivers, which take a key pair.
        Dim _ClasseSegurancaInterna As New ClassesSelleRioNet.ClasseSegurancaInterna()

        resultado = String.Empty
        ' This function and LeituraArquivoMFECF use the singleton instance. The later methods in
        ' this file use the _ecfBema field instead.
        ecfBema = Singleton(Of ClassesBematech).Instance

        Try


            Select Case (ModeloECF)

                ' The AFRAC, G-ECF, DARUMA 345 and DARUMA318 branches have no statements, so the
                ' Select exits with r still False.
                Case "AFRAC"
                

                Case "G-ECF"


                Case "DARUMA 345"


                Case "DARUMA318"
                   

                Case "DARUMA 600"
                   
                    ' COO maps to "C". Every other download type, including Total, maps to "D".
                    If TipoDownload = ClassesFiscais.enumTipoDownload.COO Then
                      
                        resultado = "C"

                    Else
                       
                        resultado = "D"

                    End If

                    ' On failure, Exit Select leaves r False. RetornoErro is not set on this path,
                    ' unlike the Bematech path.
                    If Not DARUMA32.DarumaLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, resultado, TipoLayout) Then
                        r = False

                        Exit Select

                    End If

                    r = True

                    Exit Select

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                   
                    ' Only COO and Data are mapped. Any other type sends resultado to the driver
                    ' as String.Empty.
                    If TipoDownload = ClassesFiscais.enumTipoDownload.COO Then
                        
                        resultado = "C"

                    ElseIf TipoDownload = ClassesFiscais.enumTipoDownload.Data Then
                       
                        resultado = "D"

                    End If

                    ' Bematech returns straight from the branch instead of going through r. On
                    ' failure its error text is copied to RetornoErro before returning False.
                    If ecfBema.BematechLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, resultado, _ClasseSegurancaInterna.PublicKeyPAF, _ClasseSegurancaInterna.PrivateKeyPAF, TipoLayout) = False Then

                        Me.RetornoErro = ecfBema.ExibeErro
                        Return False

                    End If

                    Me.RetornoTexto = ecfBema.ExibeRetorno

                    Return True

                Case "EPSON"
                   
                    ' Data maps to "0". A COO request only shows a not-supported message and
                    ' returns True without reading anything.
                    If TipoDownload = ClassesFiscais.enumTipoDownload.Data Then
                       
                        resultado = "0"

                    ElseIf TipoDownload = ClassesFiscais.enumTipoDownload.COO Then

                        MsgBox("Função não suportada pelo modelo de ECF utilizado!", MsgBoxStyle.Information, Config.paf_aplicativo)

                        Return True

                    End If

                    If Not ClassesEpson.EpsonLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, resultado, TipoLayout) Then

                        r = False

                        Exit Select
                    End If

                    r = True

                    Exit Select

                Case "SWEDA MFD"

                    If TipoDownload = ClassesFiscais.enumTipoDownload.COO Then

                        resultado = "C"

                    ElseIf TipoDownload = ClassesFiscais.enumTipoDownload.Data Then

                        resultado = "D"

                    End If

                    ' When TelaEscolheMF is True, layout 9 replaces whatever TipoLayout the caller
                    ' passed. This is the only place that parameter is read.
                    If TelaEscolheMF = True Then TipoLayout = 9

                    If Not ClassesSweda.SwedaLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, resultado, TipoLayout) Then
                        r = False

                        Exit Select
                    End If

                    r = True

                    Exit Select

                ' ZPM has no statements, so it returns False like the other empty branches.
                Case "ZPM"

                Case "ELGIN LOGGER"
                   
                    ' Elgin uses digit codes: COO is "2" and Data is "0".
                    If TipoDownload = ClassesFiscais.enumTipoDownload.COO Then

                        resultado = "2"

                    ElseIf TipoDownload = ClassesFiscais.enumTipoDownload.Data Then

                        resultado = "0"

                    End If

                    ' On failure this returns False without setting RetornoErro. Only RetornoTexto
                    ' is set, and only on success.
                    If Not Me._ecfElgin.ElginLeituraArquivoMFDECF(Dado1ECF, Dado2ECF, resultado, _ClasseSegurancaInterna.PublicKeyPAF, _ClasseSegurancaInterna.PrivateKeyPAF, TipoLayout) Then

                        Return False

                    End If

                    Me.RetornoTexto = Me._ecfElgin.ExibeRetorno

                    Return True
                Case Else
                    r = False
            End Select

        Catch ex As Exception
            ' Every branch sets r True only after its driver call has returned, so r is still
            ' False whenever an exception reaches here.
            MsgBox(ex.Message)

        End Try

        Return r
    End Function

    ''' <summary>
    ''' Gerar Leitura Memória Fiscal Simplificado ECF
    ''' </summary>
    Public Function LeituraArquivoMFECF(ModeloECF As String, Dado1ECF As String, Dado2ECF As String, TipoDownload As ClassesFiscais.enumTipoDownload) As Boolean

        Dim ecfBema As ClassesBematech
        ' Stays False for empty branches and unknown model names.
        Dim r As Boolean = False
        Dim resultado As String

        frmClear("")

        Dim _ClasseSegurancaInterna As New ClassesSelleRioNet.ClasseSegurancaInterna()

        resultado = String.Empty

        ' The download type is mapped once, before the model is checked: Data is "D", COO is "C"
        ' and Total is "3". Any other value leaves resultado empty.
        Select Case (TipoDownload)

            Case Is = ClassesFiscais.enumTipoDownload.Data

                resultado = "D"

                Exit Select

            Case Is = ClassesFiscais.enumTipoDownload.COO

                resultado = "C"

                Exit Select

            Case Is = ClassesFiscais.enumTipoDownload.Total

                resultado = "3"

                Exit Select

        End Select

        ' Fetched before the Try, so a failure in the singleton is not caught by the handler
        ' below.
        ecfBema = Singleton(Of ClassesBematech).Instance

        Try


            Select Case (ModeloECF)

                Case "AFRAC"
                 

                Case "G-ECF"
                  

                Case "DARUMA 345"
                   

                Case "DARUMA318"
                  

                Case "DARUMA 600"
                   
                    ' Daruma receives the shared mapping followed by the two range values.
                    r = DARUMA32.DarumaDownloadMF(resultado, Dado1ECF, Dado2ECF)
                    Exit Select

                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                   
                    ' The first two arguments are fixed at 0 and "C", and resultado comes third.
                    ' RetornoErro is copied whether or not the call succeeded.
                    r = ecfBema.BematechDownloadMF(0, "C", resultado, Dado1ECF, Dado2ECF, _ClasseSegurancaInterna.PublicKeyPAF, _ClasseSegurancaInterna.PrivateKeyPAF)

                    Me.RetornoErro = ecfBema.ExibeErro
                    Exit Select
                   
                Case "EPSON"
                    
                    ' As in the full read, a COO request shows a message and returns True without
                    ' reading anything.
                    If TipoDownload = ClassesFiscais.enumTipoDownload.COO Then

                        MsgBox("Função não suportada pelo modelo de ECF utilizado!", MsgBoxStyle.Information, Config.paf_aplicativo)

                        Return True

                    End If

                    ' The Epson call takes no arguments, so the range values and type code are not
                    ' passed to it.
                    r = ClassesEpson.EpsonDownloadMF()

                    Me.RetornoErro = ClassesEpson.ExibeErro

                    Exit Select

                Case "SWEDA MFD"

                    ' The Sweda call also takes no arguments. Only its result is kept, and no text
                    ' or error is copied.
                    r = ClassesSweda.SwedaDownloadMF()

                    Exit Select

                Case "ZPM"

                Case "ELGIN LOGGER"

                    ' Elgin replaces the shared mapping with its own codes. For example, COO
                    ' becomes "2" instead of "C", while Total keeps the "3" set earlier.
                    If TipoDownload = ClassesFiscais.enumTipoDownload.COO Then

                        resultado = "2"

                    ElseIf TipoDownload = ClassesFiscais.enumTipoDownload.Data Then

                        resultado = "0"

                    End If

                    ' The last two arguments are fixed at 0 and 1. RetornoTexto is copied next
                    ' whether or not the download succeeded.
                    r = Me._ecfElgin.ElginDownloadMFD201(resultado, Dado1ECF, Dado2ECF, 0, 1)

                    Me.RetornoTexto = Me._ecfElgin.ExibeRetorno

                    Exit Select
                Case Else
                    r = False
            End Select

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        Return r
    End Function

#End Region


    ''' <summary>
    ''' LEITURA MARCA, MODELO E VERSAO DA IMPRESSORA
    ''' </summary>
    Public Function LeituraMarcaModeloTipoFisicoVersaoSBImpressora(ModeloECF As String, _
                                               ByRef arzMarca As String, _
                                               ByRef arzModelo As String, _
                                               ByRef arzTipo As String, _
                                               ByRef arzVersaoSB As String) As Boolean

        ' Never assigned, so it is returned, as False, only after an exception.
        Dim resultado As Boolean
        ' Filled by the Daruma call and then split by position below.
        Dim arzRetorno As String

        frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"

                    

                Case "G-ECF"

                   

                Case "DARUMA 345", "DARUMA 600"

                 
                    If Not DARUMA32.DarumaMarcaModeloTipoVersaoSBImpressora(arzRetorno) Then

                        Me.RetornoErro = Me._ecfBema.ExibeErro
                        Return False

                    End If

                    ' The reply is read as three two-character fields. For example, "080203" gives
                    ' brand "08", model "02" and version "03".
                    arzMarca = Mid(arzRetorno, 1, 2)
                    arzModelo = Mid(arzRetorno, 3, 2)
                    arzVersaoSB = Mid(arzRetorno, 5, 2)

                    ' The type is always "ECF-IF" on the Daruma path, whatever the printer
                    ' reports.
                    arzTipo = "ECF-IF"

                    ' Only code "08" is turned into a brand name. Any other code stays as its two
                    ' digits.
                    Select Case arzMarca
                        Case "08"
                            arzMarca = "Daruma"
                    End Select

                    ' This Select must run before the model-name Select below, because it matches
                    ' on the numeric model code that the later Select overwrites. For model "02",
                    ' version "01" becomes "01.00.00" and version "03" becomes "01.03.00".
                    ' Unlisted models keep the raw two-digit version.
                    Select Case arzModelo

                        Case "02" ' FS-2100T
                            If arzVersaoSB = "01" Then
                                arzVersaoSB = "01.00.00"
                            Else
                                arzVersaoSB = "01." & arzVersaoSB & ".00"
                            End If

                        Case "09" ' FS-600 USB
                            arzVersaoSB = "01.00.00"

                        Case "13" ' Mach 1
                            arzVersaoSB = "01.00.00"

                        Case "14" ' Mach 2
                            arzVersaoSB = "01.00.00"

                        Case "15" ' MACH 3
                            arzVersaoSB = "01.00.00"

                        Case "08" ' FS-600
                            arzVersaoSB = "01." & arzVersaoSB & ".00"

                        Case "10" ' FS-700L
                            arzVersaoSB = "01.01.00"

                        Case "11" ' FS-700M
                            arzVersaoSB = "01.01.00"

                        Case "12" ' FS-700H
                            arzVersaoSB = "01.01.00"


                        
                    End Select


                    ' Turns the numeric model code into a model name. Codes not listed are left as
                    ' digits.
                    Select Case arzModelo
                        Case "02"
                            arzModelo = "FS-2100T"
                        Case "08"
                            arzModelo = "FS-600"
                        Case "09"
                            arzModelo = "FS-600 USB"
                        Case "10"
                            arzModelo = "FS-700L"
                        Case "11"
                            arzModelo = "FS-700M"
                        Case "12"
                            arzModelo = "FS-700H"
                        Case "13"
                            arzModelo = "MACH 1"
                        Case "14"
                            arzModelo = "MACH 2"
                        Case "15"
                            arzModelo = "MACH 3"
                    End Select

                    Return True

                Case "DARUMA318"

                   
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                 
                    ' The driver fills brand, model and type through the ByRef arguments. A second
                    ' call then reads the firmware version, which is taken from ExibeRetorno.
                    If (Me._ecfBema.BematechMarcaModeloTipoImpressora(arzMarca, arzModelo, arzTipo)) = False Then

                        Me.RetornoErro = Me._ecfBema.ExibeErro
                        Return False

                    End If

                    If (Me._ecfBema.BematechVersaoFirmwareMFD()) = False Then

                        Me.RetornoErro = Me._ecfBema.ExibeErro
                        Return False

                    End If

                    arzVersaoSB = Me._ecfBema.ExibeRetorno

                    Return True

                Case "EPSON"

                    ' Epson follows the same two-step pattern: identity first, then the firmware
                    ' version read from ExibeRetorno.
                    If ClassesEpson.EpsonMarcaModeloTipoImpressora(arzMarca, arzModelo, arzTipo) = False Then

                        Me.RetornoErro = ClassesEpson.ExibeErro
                        Return False

                    End If

                    If ClassesEpson.EpsonVersaoFirmwareMFD() = False Then

                        Me.RetornoErro = ClassesEpson.ExibeErro
                        Return False

                    End If

                    arzVersaoSB = ClassesEpson.ExibeRetorno

                    Return True

                Case "SWEDA MFD"

                    ' Sweda uses the same two-step pattern with its own shared members.
                    If ClassesSweda.SwedaMarcaModeloTipoImpressora(arzMarca, arzModelo, arzTipo) = False Then

                        Me.RetornoErro = ClassesSweda.ExibeErro
                        Return False

                    End If

                    If ClassesSweda.SwedaVersaoFirmwareMFD() = False Then

                        Me.RetornoErro = ClassesSweda.ExibeErro
                        Return False

                    End If

                    arzVersaoSB = ClassesSweda.ExibeRetorno

                    Return True

                Case "ZPM"

                   

                Case "ELGIN LOGGER"

                    ' Elgin takes its version from ElginVersaoFirmware rather than a method named
                    ' for the MFD.
                    If Me._ecfElgin.ElginMarcaModeloTipoImpressora(arzMarca, arzModelo, arzTipo) = False Then

                        Me.RetornoErro = Me._ecfElgin.ExibeErro
                        Return False

                    End If

                    If Me._ecfElgin.ElginVersaoFirmware() = False Then

                        Me.RetornoErro = Me._ecfElgin.ExibeErro
                        Return False

                    End If

                    arzVersaoSB = Me._ecfElgin.ExibeRetorno

                    Return True


            End Select


            ' AFRAC, G-ECF, DARUMA318, ZPM and any unknown model name reach this line. They return
            ' True, and the ByRef outputs keep whatever values the caller passed in.
            Return True


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        ' Reached only after an exception has been shown, so it returns False.
        Return resultado

    End Function


    ''' <summary>
    ''' LEITURA DATA, HORA E GRAVACAO DO USUARIO
    ''' </summary>
    Public Function LeituraDataHoraGravacaoUsuarioSWBasicoMFAdicional(ModeloECF As String) As Boolean

        Dim resultado As Boolean = False

        frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"

                   
                Case "G-ECF"

                 
                Case "DARUMA 345"

                  
                Case "DARUMA 600"
                 
                Case "DARUMA318"

                  
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                   
                    ' Only the Bematech and Elgin branches contact the printer. On success each
                    ' copies the driver reply into RetornoTexto.
                    If Not Me._ecfBema.BematechDataHoraGravacaoUsuarioSWBasicoMFAdicional() Then

                        Me.RetornoErro = Me._ecfBema.ExibeErro

                        Return False

                    End If

                    Me.RetornoTexto = Me._ecfBema.ExibeRetorno

                    Return True

                Case "EPSON"

                  

                Case "SWEDA MFD"

                    

                Case "ZPM"

                    

                Case "ELGIN LOGGER"

                    If Not Me._ecfElgin.ElginDataHoraSoftwareBasico() Then

                        Me.RetornoErro = Me._ecfElgin.ExibeErro

                        Return False

                    End If

                    Me.RetornoTexto = Me._ecfElgin.ExibeRetorno

                    Return True
                ' Unlike the empty branches, an unknown model name sets an error text and returns
                ' False.
                Case Else
                    Me.RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select


            ' The empty model cases reach this line and return True. RetornoTexto is unchanged on
            ' these paths.
            resultado = True


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        ' Holds True only if the Select finished without returning, so it is False after an
        ' exception.
        Return resultado

    End Function

    ''' <summary>
    ''' LEITURA VERSAO DO FIRMWARE MFD
    ''' </summary>
    Public Function LeituraVersaoFirmwareMFD(ModeloECF As String) As Boolean

        Dim resultado As Boolean = False

        frmClear("")

        Try

            Select Case ModeloECF

                Case "AFRAC"

                  
                Case "G-ECF"

                   
                Case "DARUMA 345"

                  
                Case "DARUMA 600"
                
                Case "DARUMA318"

                  
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"

                
                    ' Bematech and Elgin are the only brands queried here. Their firmware text is
                    ' copied into RetornoTexto.
                    If Not Me._ecfBema.BematechVersaoFirmwareMFD() Then
                        Me.RetornoErro = Me._ecfBema.ExibeErro
                        Return False

                    End If

                    Me.RetornoTexto = Me._ecfBema.ExibeRetorno

                    Return True

                Case "EPSON"

                 

                Case "SWEDA MFD"

                    

                Case "ZPM"

                   

                Case "ELGIN LOGGER"

                    If Not Me._ecfElgin.ElginVersaoFirmware() Then
                        Me.RetornoErro = Me._ecfElgin.ExibeErro
                        Return False

                    End If

                    Me.RetornoTexto = Me._ecfElgin.ExibeRetorno

                    Return True

                ' An unknown model name reports an error, while the listed models with empty
                ' branches fall through and return True.
                Case Else
                    Me.RetornoErro = "MODELO NAO EXISTENTE"
                    Return False
            End Select


            ' The empty model cases reach this line and return True.
            resultado = True


        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

        ' False here means either an exception occurred or the function returned earlier from a
        ' branch.
        Return resultado

    End Function

End Class
